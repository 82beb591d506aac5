Imports ZenvaVex

' Drives the program as a person does: the login window with the demo account of the Oracle
' stand-in, then SQL Pad.
Friend Module modProgram
    Friend Const gcst_strApp As String = "ZenvaVex"

    ' Clears the remembered login and writes the driver name that a first start asks for.
    Friend Sub gsub_newStart()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & gcst_strApp, False)
        IO.File.WriteAllText(gfnc_strIniFile(), "[SYSTEM]" & vbCrLf & "ORACLE=Oracle in XE" & vbCrLf)
    End Sub

    Friend Function gfnc_strIniFile() As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmLogin).Assembly.Location), gcst_strApp & ".ini")
    End Function

    ' Fills the login window and clicks ログイン; returns the login window.
    Friend Function gfnc_objLogin(ByVal strUID As String, ByVal strPWD As String, ByVal strDBN As String) As frmLogin
        Dim objLogin As New frmLogin()
        objLogin.Show()
        objLogin.txtUID.Text = strUID
        objLogin.txtPWD.Text = strPWD
        objLogin.txtDBN.Text = strDBN
        objLogin.cmdLogin.PerformClick()
        Return objLogin
    End Function

    ' The SQL Pad windows that are open.
    Friend Function gfnc_objSqlPads() As List(Of frmSqlPad)
        Return Application.OpenForms.OfType(Of frmSqlPad).ToList()
    End Function

    ' Logs in with the demo account and returns the SQL Pad that it opens.
    Friend Function gfnc_objSqlPad() As frmSqlPad
        gsub_newStart()
        gfnc_objLogin("TESTUSER", "TESTPASS", "XE_S")
        Return gfnc_objSqlPads().Last()
    End Function

    ' Types the SQL on the SQL tab and opens the Data tab.
    Friend Sub gsub_query(ByVal objPad As frmSqlPad, ByVal strSQL As String)
        objPad.TabControl1.SelectedIndex = 0
        objPad.txtSQL.Focus()
        objPad.txtSQL.Text = strSQL
        objPad.TabControl1.Focus()
        objPad.TabControl1.SelectedIndex = 1
    End Sub

    ' Runs SQL on the Oracle stand-in as the demo account, with its values as parameters.
    Friend Sub gsub_execute(ByVal strSQL As String, ByVal ParamArray objValues() As Object)
        Using objConnection As New Data.Odbc.OdbcConnection("Driver={Oracle in XE};DBQ=XE_S;UID=TESTUSER;PWD=TESTPASS")
            objConnection.Open()
            Dim objCommand As New Data.Odbc.OdbcCommand(strSQL, objConnection)
            For Each objValue As Object In objValues
                objCommand.Parameters.AddWithValue("?", objValue)
            Next
            objCommand.ExecuteNonQuery()
        End Using
    End Sub

    ' The grid's header texts and cells, a line a row, tab-separated.
    Friend Function gfnc_strGrid(ByVal objPad As frmSqlPad) As String
        Dim objGrid As DataGridView = objPad.DataGridView1
        Dim objLines As New List(Of String) From {String.Join(vbTab, objGrid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))}
        For Each objRow As DataGridViewRow In objGrid.Rows
            objLines.Add(String.Join(vbTab, objRow.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
        Next
        Return String.Join(vbLf, objLines)
    End Function

    ' Closes every window that a test left open.
    Friend Sub gsub_closeAll()
        For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            objForm.Dispose()
        Next
    End Sub

End Module

' A test that starts logged in with the demo account, in SQL Pad, and closes every window at its end.
Public MustInherit Class LoggedInTest
    Implements IDisposable

    Protected ReadOnly m_objPad As frmSqlPad = gfnc_objSqlPad()

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        gsub_closeAll()
    End Sub

End Class
