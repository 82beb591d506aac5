Imports ZenvaVex

Public Class ExportTests
    Inherits LoggedInTest

    Private Const mcst_strSQL As String = "SELECT ENAME, SAL FROM TESTUSER.EMP WHERE EMPNO < 7500 ORDER BY EMPNO"

    ' Clicks an Excel menu item; returns what the Excel stand-in printed when it was shown.
    Private Function mfnc_strExcel(ByVal objItem As ToolStripMenuItem) As String
        Dim objConsole As IO.TextWriter = Console.Out
        Dim objOut As New IO.StringWriter()
        Console.SetOut(objOut)
        Try
            objItem.PerformClick()
        Finally
            Console.SetOut(objConsole)
        End Try
        Return objOut.ToString().Replace(vbCr, "")
    End Function

    ' What the Excel stand-in prints for mcst_strSQL's grid, each cell prefixed with strPrefix.
    Private Function mfnc_strSheets(ByVal strPrefix As String) As String
        Return "Sheet1" & vbLf & "ENAME" & vbTab & "SAL" & vbLf & strPrefix & "SMITH" & vbTab & strPrefix & "800.00" & vbLf &
               strPrefix & "ALLEN" & vbTab & strPrefix & "1600.00" & vbLf & "Sheet2" & vbLf & mcst_strSQL & vbLf
    End Function

    <Fact>
    Public Sub ExcelPutsTheGridOnSheet1WithOrWithoutApostrophesAndTheSqlOnSheet2()
        gsub_query(m_objPad, mcst_strSQL)
        Assert.Equal(mfnc_strSheets("'"), mfnc_strExcel(m_objPad.cmdComma))
        Assert.Equal(mfnc_strSheets(""), mfnc_strExcel(m_objPad.cmdUnComma))
    End Sub

    <Fact>
    Public Sub CsvWritesTheQuotedGridInShiftJis()
        gsub_query(m_objPad, "SELECT '""' || ENAME AS ""名""""前"", SAL FROM TESTUSER.EMP WHERE EMPNO < 7500 ORDER BY EMPNO")
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        gfnc_strAnswer(Sub() m_objPad.cmdCsv.PerformClick(), DialogResult.OK, strFile)
        Assert.Equal("""名""""前"",""SAL""" & vbCrLf & """""""SMITH"",""800.00""" & vbCrLf & """""""ALLEN"",""1600.00""" & vbCrLf,
                     IO.File.ReadAllText(strFile, Text.Encoding.GetEncoding("shift_jis")))

        ' A file that can't be written (its folder is missing) is told, not passed over.
        Assert.Contains("CSVファイルの出力に失敗しました。", gfnc_strAnswer(Sub() m_objPad.cmdCsv.PerformClick(), DialogResult.OK, IO.Path.Combine(strFile, "x.csv")))
    End Sub

End Class
