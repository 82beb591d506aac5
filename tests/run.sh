#!/bin/bash
# Builds the program and its tests, then runs the tests with xunit's console runner under Mono.
# Needs a display (xvfb-run -a) and the Oracle stand-in (stubs/oracle-standin.sh) running.
# The tests keep their registry in a home of their own, so a remembered login stays as it is.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/ZenvaVex.Tests
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
PATH="$PWD/stubs:$PATH" HOME=$(mktemp -d) MONO_IOMAP=all mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/ZenvaVex.Tests/bin/Debug/net48/ZenvaVex.Tests.dll -parallel none
