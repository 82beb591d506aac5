Imports System.Windows.Forms

''' <summary>
''' Login form that builds an ODBC connect string from the typed credentials and a driver name kept
''' in an INI file, tests it with a query, and on success opens frmSqlPad and remembers the entries
''' in the registry.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' Template whose bracketed placeholders are replaced one by one in mfnc_strConnectString; any
    ''' placeholder that is not replaced stays in the string.
    ''' </summary>
    Const mcst_strConnectString As String = "Driver={[ORACLE]};DBQ=[DBN];UID=[UID];PWD=[PWD]"
    ''' <summary>
    ''' Set by mfnc_blnConnectDatabase, so cmdLogin_Click must call that before passing this value
    ''' to frmSqlPad.
    ''' </summary>
    Private _ConnectString As String = ""

    Private m_objRegistry As New edtRegistryD
    ''' <summary>
    ''' The INI file sits beside the executable and is named after ProductName.
    ''' </summary>
    Private m_objIni As New ediIniD(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) + "\" + Me.ProductName + ".ini")

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        If (mfnc_blnConnectDatabase() = True) Then
            Dim MainForm As frmSqlPad = New frmSqlPad(_ConnectString, "")
            MainForm.ShowConnectString = txtUID.Text.Trim + "@" + txtDBN.Text.Trim
            MainForm.Show()

            Me.Close()
        Else

            Dim strMessage As String
            '文字列の設定
            strMessage = "ログインに失敗しました。"

            MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the test query gives at least one row, and any exception is swallowed
    ''' and gives False. The registry is written only on success, so a failed attempt leaves the
    ''' saved entries as they were.
    ''' </summary>
    Private Function mfnc_blnConnectDatabase() As Boolean

        mfnc_blnConnectDatabase = False

        Try
            _ConnectString = mfnc_strConnectString()

            Dim objDataTable As DataTable
            Dim objOdbc As New clsOdbc(_ConnectString)
            objOdbc.ShowError = True
            ' On a working Oracle connection this query returns exactly one row, so a non-empty
            ' table proves the login.
            objDataTable = objOdbc.ffnc_objDataTable("SELECT SYSDATE FROM DUAL")

            If objDataTable IsNot Nothing AndAlso objDataTable.Rows.Count > 0 Then
                m_objRegistry.gfnc_blnSetRegistry(Me.ProductName, _
                                          "UID", _
                                           txtUID.Text.Trim, _
                                          False)

                m_objRegistry.gfnc_blnSetRegistry(Me.ProductName, _
                                                  "PWD", _
                                                   txtPWD.Text.Trim, _
                                                  False)

                m_objRegistry.gfnc_blnSetRegistry(Me.ProductName, _
                                                  "DBN", _
                                                   txtDBN.Text.Trim, _
                                                  False)

                mfnc_blnConnectDatabase = True
            End If

        Catch ex As Exception
            'なにもしない
        End Try

    End Function

    ''' <summary>
    ''' Fills the placeholders in the order driver, UID, PWD, DBN. Once one value is blank, blnError
    ''' stays True and every later placeholder is skipped, so the result can still hold bracket
    ''' tokens. Only an exception yields "".
    ''' </summary>
    Private Function mfnc_strConnectString() As String
        mfnc_strConnectString = ""

        Try
            Dim blnError As Boolean = False
            mfnc_strConnectString = mcst_strConnectString
            Dim strDriverName As String = m_objIni.gfnc_strGetIni("SYSTEM", "ORACLE", "").Trim
            If blnError = False AndAlso strDriverName.Length > 0 Then
                mfnc_strConnectString = mfnc_strConnectString.Replace("[ORACLE]", strDriverName)
            Else
                blnError = True
            End If

            If blnError = False AndAlso txtUID.Text.Trim.Length > 0 Then
                ' Each value is wrapped in braces with every "}" doubled, following ODBC
                ' connect-string quoting, so a ";" or "=" in the entry cannot start a new
                ' attribute. Example: a}b becomes {a}}b}.
                mfnc_strConnectString = mfnc_strConnectString.Replace("[UID]", "{" & txtUID.Text.Trim.Replace("}", "}}") & "}")
            Else
                blnError = True
            End If

            If blnError = False AndAlso txtPWD.Text.Trim.Length > 0 Then
                mfnc_strConnectString = mfnc_strConnectString.Replace("[PWD]", "{" & txtPWD.Text.Trim.Replace("}", "}}") & "}")
            Else
                blnError = True
            End If

            If blnError = False AndAlso txtDBN.Text.Trim.Length > 0 Then
                mfnc_strConnectString = mfnc_strConnectString.Replace("[DBN]", "{" & txtDBN.Text.Trim.Replace("}", "}}") & "}")
            Else
                blnError = True
            End If

        Catch ex As Exception
            mfnc_strConnectString = ""
        End Try

    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' First makes sure the INI holds a driver name, prompting with a default if it does not.
    ''' Cancelling or entering blank text closes the form before any box is filled.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_objIni.gfnc_strGetIni("SYSTEM", "ORACLE", "").Trim.Length = 0 Then
            Dim strDriverName As String = InputBox("OracleのODBCドライバ名を入力してください", "ODBC ドライバ", "Oracle in XE")
            If strDriverName.Trim.Length > 0 Then
                m_objIni.gsub_putIni("SYSTEM", "ORACLE", strDriverName)
            Else
                Me.Close()
                Exit Sub
            End If
        End If

        ' Pre-fills the three boxes with the values saved by the last successful login.
        txtUID.Text = m_objRegistry.gfnc_strRegistry(Me.ProductName, _
                                                        "UID", _
                                                        False)

        txtPWD.Text = m_objRegistry.gfnc_strRegistry(Me.ProductName, _
                                                             "PWD", _
                                                             False)

        txtDBN.Text = m_objRegistry.gfnc_strRegistry(Me.ProductName, _
                                                     "DBN", _
                                                     False)


    End Sub
End Class
