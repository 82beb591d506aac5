#!/bin/sh
# Stand-in for the Oracle server (Oracle itself can't be had here): MariaDB on this machine in
# sql_mode ORACLE, reached through MariaDB's ODBC driver registered under the driver name
# "Oracle in XE", with the demo account TESTUSER (password TESTPASS) and its table TESTUSER.EMP.
# Run as root; safe to run twice.
set -e
cat > /etc/mysql/mariadb.conf.d/99-oracle-standin.cnf <<'CNF'
[mysqld]
sql_mode = ORACLE
CNF
service mariadb restart >/dev/null
odbcinst -i -d -r >/dev/null <<'INI'
[Oracle in XE]
Description=MariaDB Connector/ODBC standing in for Oracle
Driver=libmaodbc.so
INI
mariadb <<'SQL'
CREATE DATABASE IF NOT EXISTS TESTUSER;
CREATE USER IF NOT EXISTS 'TESTUSER'@'localhost' IDENTIFIED BY 'TESTPASS';
GRANT ALL ON TESTUSER.* TO 'TESTUSER'@'localhost';
CREATE OR REPLACE TABLE TESTUSER.EMP (EMPNO NUMBER(4) PRIMARY KEY, ENAME VARCHAR2(10), JOB VARCHAR2(9), SAL NUMBER(7,2));
INSERT INTO TESTUSER.EMP VALUES (7369, 'SMITH', 'CLERK', 800), (7499, 'ALLEN', 'SALESMAN', 1600),
  (7566, 'JONES', 'MANAGER', 2975), (7839, 'KING', 'PRESIDENT', 5000);
SQL
