Imports ZenvaVex

''' <summary>
''' xUnit creates an instance per test, so each test starts from the state the constructor sets and
''' ends with every window closed.
''' </summary>
Public Class LoginTests
    Implements IDisposable

    Public Sub New()
        ' Clears the remembered login and writes an ini file that already names the driver, so a
        ' login window skips the first-start prompt.
        gsub_newStart()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        gsub_closeAll()
    End Sub

    Private Function mfnc_strRegistry(ByVal strKey As String) As String
        ' Registry.GetValue gives Nothing for a missing key and "" for a missing value, and CStr
        ' makes both "".
        Return CStr(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\" & gcst_strApp, strKey, ""))
    End Function

    <Fact>
    Public Sub FirstStartAsksForTheDriverAndStoresIt()
        ' Removing the ini file the constructor wrote makes the login window act as on a first
        ' start.
        IO.File.Delete(gfnc_strIniFile())
        Dim objLogin As New frmLogin()
        ' The driver prompt is answered OK with the name typed, and that name must then appear in
        ' the ini file as ORACLE.
        Dim strSeen As String = gfnc_strAnswer(Sub() objLogin.Show(), DialogResult.OK, "Oracle in XE")
        Assert.Contains("OracleのODBCドライバ名を入力してください", strSeen)
        Assert.Contains("ORACLE=Oracle in XE", IO.File.ReadAllText(gfnc_strIniFile()))
        Assert.True(objLogin.Visible)
    End Sub

    <Fact>
    Public Sub FirstStartWithNoDriverClosesTheProgram()
        IO.File.Delete(gfnc_strIniFile())
        Dim objLogin As New frmLogin()
        ' Cancelling the driver prompt must dispose the window and leave no ini file behind.
        gfnc_strAnswer(Sub() objLogin.Show(), DialogResult.Cancel)
        Assert.True(objLogin.IsDisposed)
        Assert.False(IO.File.Exists(gfnc_strIniFile()))
    End Sub

    <Fact>
    Public Sub LoginOpensSqlPadAndRemembersTheLogin()
        ' A successful login disposes the login window, opens one SQL Pad titled "user@database -
        ' SQL Pad" and stores all three fields.
        Dim objLogin As frmLogin = gfnc_objLogin("TESTUSER", "TESTPASS", "XE_S")
        Assert.Equal("TESTUSER@XE_S - SQL Pad", gfnc_objSqlPads().Single().Text)
        Assert.True(objLogin.IsDisposed)
        Assert.Equal("TESTUSER", mfnc_strRegistry("UID"))
        Assert.Equal("TESTPASS", mfnc_strRegistry("PWD"))
        Assert.Equal("XE_S", mfnc_strRegistry("DBN"))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndOpensNothing()
        Dim objLogin As frmLogin = Nothing
        ' Runs inside gfnc_strAnswer so the failure message box gets closed. objLogin is assigned
        ' inside the lambda.
        Dim strSeen As String = gfnc_strAnswer(Sub() objLogin = gfnc_objLogin("TESTUSER", "WRONG", "XE_S"), DialogResult.OK)
        Assert.Contains("ログインに失敗しました。", strSeen)
        Assert.Empty(gfnc_objSqlPads())
        Assert.True(objLogin.Visible)
        ' The constructor cleared the key, so "" proves a failed login stores nothing.
        Assert.Equal("", mfnc_strRegistry("UID"))
    End Sub

    <Fact>
    Public Sub NewLoginWindowFillsTheBoxesFromTheRegistry()
        ' The first login stores the values, and a second window must read them back when shown.
        gfnc_objLogin("TESTUSER", "TESTPASS", "XE_S")
        Dim objLogin As New frmLogin()
        objLogin.Show()
        Assert.Equal("TESTUSER", objLogin.txtUID.Text)
        Assert.Equal("TESTPASS", objLogin.txtPWD.Text)
        Assert.Equal("XE_S", objLogin.txtDBN.Text)
    End Sub

    ' A key typed into a box: True when the box takes it.
    Private Function mfnc_blnTyped(ByVal objBox As TextBox, ByVal chrKey As Char) As Boolean
        Dim objArgs As New KeyPressEventArgs(chrKey)
        ' OnKeyPress is protected, so it is called through reflection. The call resolves to the
        ' box's own override, and Handled afterwards means the key was refused.
        objBox.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objBox, {objArgs})
        Return Not objArgs.Handled
    End Function

    <Fact>
    Public Sub BoxesShowTheFocusColourAndKeepToTheirLists()
        Dim objLogin As New frmLogin()
        objLogin.Show()
        Dim clrBack As Drawing.Color = objLogin.txtPWD.BackColor
        objLogin.txtPWD.Focus()
        ' Yellow is clrGotFocus's default.
        Assert.Equal(Drawing.Color.Yellow, objLogin.txtPWD.BackColor)
        objLogin.txtDBN.Focus()
        ' Moving focus raises LostFocus on txtPWD, which must restore the colour saved before
        ' focusing.
        Assert.Equal(clrBack, objLogin.txtPWD.BackColor)

        ' With both lists empty, any key is taken.
        Assert.True(mfnc_blnTyped(objLogin.txtUID, "%"c))
        objLogin.txtUID.WhiteList = "ABC"
        Assert.True(mfnc_blnTyped(objLogin.txtUID, "B"c))
        Assert.False(mfnc_blnTyped(objLogin.txtUID, "D"c))
        ' Backspace is a control character, so it passes even though "ABC" lacks it.
        Assert.True(mfnc_blnTyped(objLogin.txtUID, ChrW(8)))
        objLogin.txtUID.WhiteList = ""
        ' The WhiteList is emptied first, so only the BlackList decides.
        objLogin.txtUID.BlackList = "%"
        Assert.False(mfnc_blnTyped(objLogin.txtUID, "%"c))
        Assert.True(mfnc_blnTyped(objLogin.txtUID, "D"c))
    End Sub

    <Fact>
    Public Sub CancelClosesTheLoginWindow()
        Dim objLogin As New frmLogin()
        objLogin.Show()
        objLogin.cmdCancel.PerformClick()
        Assert.True(objLogin.IsDisposed)
    End Sub

End Class
