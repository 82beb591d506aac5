Imports ZenvaVex

Public Class SqlPadTests
    Implements IDisposable

    Private ReadOnly m_objPad As frmSqlPad = gfnc_objSqlPad()

    Public Sub Dispose() Implements IDisposable.Dispose
        gsub_closeAll()
    End Sub

    <Fact>
    Public Sub QueryFillsTheDataGrid()
        gsub_query(m_objPad, "SELECT ENAME, SAL FROM TESTUSER.EMP ORDER BY EMPNO")
        Dim objGrid As DataGridView = m_objPad.DataGridView1
        Assert.Equal({"ENAME", "SAL"}, objGrid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        Assert.Equal(4, objGrid.Rows.Count)
        Assert.Equal("SMITH", objGrid.Rows(0).Cells(0).Value)
        Assert.Equal("KING", objGrid.Rows(3).Cells(0).Value)
    End Sub

End Class
