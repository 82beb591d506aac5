' Excel出力（遅延バインディングによるExcelの操作）
Public Class mngExcelD
    Private m_objExcel As Object
    Private m_objBook As Object
    Private m_objSheet As Object

    Friend Sub New()
        ' All Excel calls are late bound on Object, so they are resolved only at run time.
        m_objExcel = CreateObject("Excel.Application")
        m_objBook = m_objExcel.Workbooks.Add()
        ' Excel collections count from 1, so this is the first sheet.
        m_objSheet = m_objBook.Worksheets(1)
    End Sub

    ' 1行目に列名、2行目以降にデータを書き込みます
    Friend Sub gsub_setDataTable(ByVal objDataTable As DataTable)
        ' Writes column by column: the name goes in row 1, and table row i goes in sheet row i +
        ' 2. For example, a 2×2 table fills A1:A3, then B1:B3.
        For j As Integer = 0 To objDataTable.Columns.Count - 1
            gsub_setValue(1, j + 1, objDataTable.Columns(j).ColumnName, False)
            For i As Integer = 0 To objDataTable.Rows.Count - 1
                ' blnText is False, so Excel may convert values such as number-like strings or
                ' dates.
                gsub_setValue(i + 2, j + 1, objDataTable.Rows(i)(j), False)
            Next
        Next
    End Sub

    ' 新しいブックはシートが1枚のことがあるため、足りないシートは末尾に追加します
    Friend Sub gsub_setSheet(ByVal intSheet As Integer)
        Do While m_objBook.Worksheets.Count < intSheet
            ' Each new sheet is placed after the last one. For example, asking for sheet 3 in a
            ' one-sheet book adds two sheets.
            m_objBook.Worksheets.Add(After:=m_objBook.Worksheets(m_objBook.Worksheets.Count))
        Loop
        m_objSheet = m_objBook.Worksheets(intSheet)
    End Sub

    Friend Sub gsub_setValue(ByVal intRow As Integer, ByVal intColumn As Integer, ByVal objValue As Object, ByVal blnText As Boolean)
        ' A leading apostrophe makes Excel keep the cell as text. With a Nothing value the cell
        ' gets just "'".
        If blnText Then objValue = "'" & objValue
        m_objSheet.Cells(intRow, intColumn).Value = objValue
    End Sub

    Friend Sub gsub_ShowFile()
        ' Only makes Excel visible. The workbook stays open for the user.
        m_objExcel.Visible = True
    End Sub

End Class
