Imports Microsoft.Win32

' レジストリの読み書き（Software\<アプリケーション名> の下）
Public Class edtRegistryD

    ''' <summary>
    ''' CreateSubKey opens the key or makes it. Any failure, such as no write access under
    ''' LocalMachine, returns False instead of throwing.
    ''' </summary>
    Friend Function gfnc_blnSetRegistry(ByVal strAppName As String, ByVal strKey As String, ByVal strValue As String, ByVal blnLocalMachine As Boolean) As Boolean
        Dim blnReturn As Boolean = False
        Try
            Dim objKey As RegistryKey = If(blnLocalMachine, Registry.LocalMachine, Registry.CurrentUser).CreateSubKey("Software\" & strAppName)
            ' A String value is stored as a REG_SZ entry.
            objKey.SetValue(strKey, strValue)
            objKey.Close()
            blnReturn = True
        Catch ex As Exception

        End Try
        Return blnReturn
    End Function

    ''' <summary>
    ''' Returns "" when the key or value is missing, or when reading fails.
    ''' </summary>
    Friend Function gfnc_strRegistry(ByVal strAppName As String, ByVal strKey As String, ByVal blnLocalMachine As Boolean) As String
        Dim strReturn As String = ""
        Try
            Dim objKey As RegistryKey = If(blnLocalMachine, Registry.LocalMachine, Registry.CurrentUser).OpenSubKey("Software\" & strAppName)
            If objKey IsNot Nothing Then
                ' CStr turns a non-string value, for example a DWORD, into text.
                strReturn = CStr(objKey.GetValue(strKey, ""))
                objKey.Close()
            End If
        Catch ex As Exception

        End Try
        Return strReturn
    End Function

End Class
