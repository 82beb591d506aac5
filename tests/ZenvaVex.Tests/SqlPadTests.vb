Imports ZenvaVex

''' <summary>
''' Starts logged in through LoggedInTest. Rows this class adds use EMPNO 9999 and are deleted again
''' in Dispose.
''' </summary>
Public Class SqlPadTests
    Inherits LoggedInTest

    Private Const mcst_strEmp As String = "SELECT ENAME, SAL FROM TESTUSER.EMP ORDER BY EMPNO"

    Public Overrides Sub Dispose()
        ' Runs before the base Dispose closes the windows. A DELETE that matches no row does
        ' nothing, so tests that add no row are unaffected.
        gsub_execute("DELETE FROM TESTUSER.EMP WHERE EMPNO = ?", 9999)
        MyBase.Dispose()
    End Sub

    Private Sub msub_addEmp()
        ' Adds a fifth EMP row, so a rerun of mcst_strEmp shows 5 rows where the first run showed
        ' 4. Values are bound to the ? markers in column order.
        gsub_execute("INSERT INTO TESTUSER.EMP VALUES (?, ?, ?, ?)", 9999, "SCOTT", "ANALYST", 3000)
    End Sub

    <Fact>
    Public Sub QueryFillsTheDataGrid()
        ' gsub_query ends by opening the Data tab, which is what runs the SQL.
        gsub_query(m_objPad, mcst_strEmp)
        Assert.Equal("ENAME" & vbTab & "SAL" & vbLf & "SMITH" & vbTab & "800.00" & vbLf & "ALLEN" & vbTab & "1600.00" & vbLf &
                     "JONES" & vbTab & "2975.00" & vbLf & "KING" & vbTab & "5000.00", gfnc_strGrid(m_objPad))
        Assert.True(m_objPad.cmdRefresh.Enabled)
        ' Returning to the SQL tab must empty the grid and disable Refresh.
        m_objPad.TabControl1.SelectedIndex = 0
        Assert.Equal(0, m_objPad.DataGridView1.Columns.Count)
        Assert.False(m_objPad.cmdRefresh.Enabled)

        ' Each query closes its connection: the stand-in holds no other session of the account.
        gsub_query(m_objPad, "SELECT COUNT(*) AS N FROM information_schema.PROCESSLIST WHERE ID <> CONNECTION_ID()")
        ' A connection left open by an earlier query would make N greater than 0.
        Assert.Equal("N" & vbLf & "0", gfnc_strGrid(m_objPad))
    End Sub

    <Fact>
    Public Sub TransposeShowsEachRowAsAColumn()
        gsub_query(m_objPad, mcst_strEmp)
        ' Transposing turns each field into a row. Column 0 is headed "フィールド名", and each result
        ' row becomes a column Row_n.
        m_objPad.cmdDirection.PerformClick()
        Assert.Equal("横方向", m_objPad.lblDirection.Text)
        Assert.Equal("フィールド名" & vbTab & "Row_1" & vbTab & "Row_2" & vbTab & "Row_3" & vbTab & "Row_4" & vbLf &
                     "ENAME" & vbTab & "SMITH" & vbTab & "ALLEN" & vbTab & "JONES" & vbTab & "KING" & vbLf &
                     "SAL" & vbTab & "800.00" & vbTab & "1600.00" & vbTab & "2975.00" & vbTab & "5000.00", gfnc_strGrid(m_objPad))
        ' The label toggles the direction just as the button does.
        m_objPad.lblDirection.PerformClick()
        Assert.Equal("縦方向", m_objPad.lblDirection.Text)
        Assert.Equal(4, m_objPad.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub TransposedRowNamesArePaddedAndRefused256RowsOrMore()
        ' The Row_n numbers are zero-padded to the digit count of the row count: 12 rows give
        ' Row_01 to Row_12.
        gsub_query(m_objPad, "SELECT SEQ FROM TESTUSER.seq_1_to_12")
        m_objPad.cmdDirection.PerformClick()
        Dim objColumns As DataGridViewColumnCollection = m_objPad.DataGridView1.Columns
        ' Column 0 holds the field names, so the 12 data rows fill columns 1 to 12.
        Assert.Equal({"フィールド名", "Row_01", "Row_12"}, {objColumns(0).HeaderText, objColumns(1).HeaderText, objColumns(12).HeaderText})

        m_objPad.TabControl1.SelectedIndex = 0
        ' 255 rows is the limit that still passes: no box appears, and there are 256 columns, 255
        ' plus the field-name column.
        Assert.Equal("", gfnc_strAnswer(Sub() gsub_query(m_objPad, "SELECT SEQ FROM TESTUSER.seq_1_to_255"), DialogResult.OK))
        Assert.Equal(256, m_objPad.DataGridView1.Columns.Count)
        m_objPad.TabControl1.SelectedIndex = 0
        ' 256 rows is refused with a message, and the grid is left with no columns.
        Dim strSeen As String = gfnc_strAnswer(Sub() gsub_query(m_objPad, "SELECT SEQ FROM TESTUSER.seq_1_to_256"), DialogResult.OK)
        Assert.Contains("255列を超えるデータを横位置表示することはできません", strSeen)
        Assert.Equal(0, m_objPad.DataGridView1.Columns.Count)
    End Sub

    <Fact>
    Public Sub RefreshRunsTheQueryAgain()
        gsub_query(m_objPad, mcst_strEmp)
        ' The row is added after the query ran, so the grid keeps 4 rows until Refresh reruns the
        ' SQL.
        msub_addEmp()
        Assert.Equal(4, m_objPad.DataGridView1.Rows.Count)
        m_objPad.cmdRefresh.PerformClick()
        Assert.Equal(5, m_objPad.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub TimedRefreshTakesAWholeNumberOfSecondsAndRerunsTheQuery()
        gsub_query(m_objPad, mcst_strEmp)
        ' Text, zero and a fraction must each be refused, leaving the label at "0 秒".
        For Each strInput As String In {"abc", "0", "1.5"}
            Dim strSeen As String = gfnc_strAnswer(Sub() m_objPad.lblIntervalSecond.PerformClick(), DialogResult.OK, strInput)
            Assert.Contains("秒数には１以上の整数を指定してください", strSeen)
            Assert.Equal("0 秒", m_objPad.lblIntervalSecond.Text)
        Next
        ' cmdInterval opens the same seconds prompt. A valid 1 turns timed refresh on ("する").
        gfnc_strAnswer(Sub() m_objPad.cmdInterval.PerformClick(), DialogResult.OK, "1")
        Assert.Equal("1 秒", m_objPad.lblIntervalSecond.Text)
        Assert.Equal("する", m_objPad.lblInterval.Text)

        msub_addEmp()
        ' Waits up to 5 seconds, pumping messages so the form timer's Tick can run on this thread,
        ' and stops as soon as 5 rows show.
        Dim dtmEnd As Date = Now.AddSeconds(5)
        Do While Now < dtmEnd AndAlso m_objPad.DataGridView1.Rows.Count < 5
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal(5, m_objPad.DataGridView1.Rows.Count)

        ' Clicking the label switches timed refresh off and must stop Timer1.
        m_objPad.lblInterval.PerformClick()
        Assert.Equal("しない", m_objPad.lblInterval.Text)
        Assert.False(m_objPad.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ErrorMessagesShowOnceWhenSwitchedOnAndNeverWhenOff()
        ' Message display is switched on, so the failing query's box must name the missing table.
        m_objPad.cmdShowError.PerformClick()
        Assert.Equal("表示する", m_objPad.lblShowError.Text)
        Dim strSeen As String = gfnc_strAnswer(Sub() gsub_query(m_objPad, "SELECT * FROM TESTUSER.NOTABLE"), DialogResult.OK)
        Assert.Contains("NOTABLE", strSeen)
        ' Refreshing the same failing SQL must show no second box.
        Assert.Equal("", gfnc_strAnswer(Sub() m_objPad.cmdRefresh.PerformClick(), DialogResult.OK))

        m_objPad.lblShowError.PerformClick()
        Assert.Equal("表示しない", m_objPad.lblShowError.Text)
        m_objPad.TabControl1.SelectedIndex = 0
        ' With display off, a failure shows no box at all.
        Assert.Equal("", gfnc_strAnswer(Sub() gsub_query(m_objPad, "SELECT * FROM TESTUSER.NOTABLE"), DialogResult.OK))

        ' A query that fails part way through its rows (the third does not fit a Decimal) shows none.
        m_objPad.TabControl1.SelectedIndex = 0
        ' Rows 1 and 2 give 1, but row 3 gives a 38-digit number beyond Decimal's range of about
        ' 7.9×10^28. Reading fails after two rows, and the grid must then be empty rather than
        ' partial.
        gfnc_strAnswer(Sub() gsub_query(m_objPad, "SELECT CASE WHEN SEQ < 3 THEN 1 ELSE 99999999999999999999999999999999999999 END AS N FROM TESTUSER.seq_1_to_5"), DialogResult.OK)
        Assert.Equal(0, m_objPad.DataGridView1.Rows.Count)
    End Sub

End Class
