Imports System.IO
Imports System.Text
Imports System.Collections.Generic

' INIファイルの読み書き（セクション・キーは大文字小文字を区別しません）
Public Class ediIniD
    Private m_strFileName As String = ""
    ''' <summary>
    ''' Reads and writes both use Shift_JIS, so Japanese values survive a write and a later read.
    ''' </summary>
    Private m_objEncoding As Encoding = Encoding.GetEncoding("shift_jis")

    Friend Sub New(ByVal strFileName As String)
        m_strFileName = strFileName
    End Sub

    ''' <summary>
    ''' Reads the whole file on each call. A missing file reads as no lines and yields strDefault.
    ''' </summary>
    Friend Function gfnc_strGetIni(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim strReturn As String = strDefault
        Try
            Dim objLines As List(Of String) = mfnc_objReadLines()
            ' The 0 passed for the ByRef insert position is only a throwaway; mfnc_intFindKey
            ' resets it to -1 and the result is ignored.
            Dim intKey As Integer = mfnc_intFindKey(objLines, strSection, strKey, 0)
            If intKey >= 0 Then
                ' The value is everything after the first "=", trimmed. For example, "ORACLE =
                ' Oracle in XE" gives "Oracle in XE", and a value may itself contain "=".
                strReturn = objLines(intKey).Substring(objLines(intKey).IndexOf("=") + 1).Trim
            End If
        Catch ex As Exception

        End Try
        ' Any failure while reading is swallowed, so callers then get strDefault rather than an
        ' exception.
        Return strReturn
    End Function

    ''' <summary>
    ''' There is no Try here, so a failure to write the file reaches the caller.
    ''' </summary>
    Friend Sub gsub_putIni(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String)
        Dim objLines As List(Of String) = mfnc_objReadLines()
        Dim intInsert As Integer = -1
        ' intInsert comes back as the line after the section's last non-blank line, or -1 when the
        ' section is absent.
        Dim intKey As Integer = mfnc_intFindKey(objLines, strSection, strKey, intInsert)
        If intKey >= 0 Then
            ' Replaces the whole line, so spacing around "=" is lost and the key takes the
            ' caller's casing.
            objLines(intKey) = strKey & "=" & strValue
        Else
            ' セクションがなければ末尾に追加します
            If intInsert < 0 Then
                ' For example, with an empty file, section "SYSTEM" and key "ORACLE", the header
                ' lands at index 0, intInsert becomes 1 and the key line follows it.
                objLines.Add("[" & strSection & "]")
                intInsert = objLines.Count
            End If
            objLines.Insert(intInsert, strKey & "=" & strValue)
        End If
        File.WriteAllLines(m_strFileName, objLines, m_objEncoding)
    End Sub

    Private Function mfnc_objReadLines() As List(Of String)
        Dim objLines As New List(Of String)
        ' A missing file is not an error: it reads as no lines, and gsub_putIni then creates it.
        If File.Exists(m_strFileName) Then
            objLines.AddRange(File.ReadAllLines(m_strFileName, m_objEncoding))
        End If
        Return objLines
    End Function

    ' キーの行番号を返します（なければ -1）。intInsert にはセクション内で新しいキーを置く行
    ' （セクションがなければ -1）を返します。
    Private Function mfnc_intFindKey(ByVal objLines As List(Of String), ByVal strSection As String, ByVal strKey As String, ByRef intInsert As Integer) As Integer
        Dim blnSection As Boolean = False
        intInsert = -1
        For i As Integer = 0 To objLines.Count - 1
            Dim strLine As String = objLines(i).Trim
            ' A header line ends the current section. Once inside the wanted section, the next
            ' header stops the scan, so only the first matching section is searched.
            If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
                If blnSection Then
                    Exit For
                End If
                ' Trims the name and ignores case, so "[ system ]" matches "SYSTEM".
                blnSection = (String.Compare(strLine.Substring(1, strLine.Length - 2).Trim, strSection, True) = 0)
                If blnSection Then
                    intInsert = i + 1
                End If
            ElseIf blnSection AndAlso strLine.Length > 0 Then
                ' Every non-blank line in the section moves the insert point past it, so trailing
                ' blank lines stay below a new key.
                intInsert = i + 1
                ' IndexOf > 0 skips lines that have no "=" or that start with it. The key is the
                ' trimmed text before the first "=", compared without case.
                If strLine.IndexOf("=") > 0 AndAlso String.Compare(strLine.Substring(0, strLine.IndexOf("=")).Trim, strKey, True) = 0 Then
                    Return i
                End If
            End If
        Next
        ' -1 is also returned when the section exists but lacks the key; intInsert then tells the
        ' caller where to add it.
        Return -1
    End Function

End Class
