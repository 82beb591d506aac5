Imports ZenvaVex

Public Class SqlPadTests
    Implements IDisposable

    Private ReadOnly m_objPad As frmSqlPad = gfnc_objSqlPad()

    Public Sub Dispose() Implements IDisposable.Dispose
        gsub_closeAll()
    End Sub

    ' Types the SQL on the SQL tab and opens the Data tab, as a person does.
    Private Sub msub_query(ByVal strSQL As String)
        m_objPad.TabControl1.SelectedIndex = 0
        m_objPad.txtSQL.Focus()
        m_objPad.txtSQL.Text = strSQL
        m_objPad.TabControl1.Focus()
        m_objPad.TabControl1.SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub QueryFillsTheDataGrid()
        msub_query("SELECT ENAME, SAL FROM TESTUSER.EMP ORDER BY EMPNO")
        Dim objGrid As DataGridView = m_objPad.DataGridView1
        Assert.Equal({"ENAME", "SAL"}, objGrid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        Assert.Equal(4, objGrid.Rows.Count)
        Assert.Equal("SMITH", objGrid.Rows(0).Cells(0).Value)
        Assert.Equal("KING", objGrid.Rows(3).Cells(0).Value)
    End Sub

End Class
