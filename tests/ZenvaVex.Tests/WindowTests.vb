Imports ZenvaVex

' SQL Pad's File menu, its windows and how they are told apart.
Public Class WindowTests
    Inherits LoggedInTest

    ''' <summary>
    ''' The fixture is written and the saved files are read back in Shift_JIS, so the Japanese
    ''' aliases check the program's encoding.
    ''' </summary>
    Private ReadOnly m_objShiftJis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")

    Private Function mfnc_strTempFile() As String
        ' A GUID name in the temp folder keeps test runs from sharing files.
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".sql")
    End Function

    <Fact>
    Public Sub FileMenuOpensAndSavesSqlFilesInShiftJis()
        Dim strFile As String = mfnc_strTempFile()
        IO.File.WriteAllText(strFile, "SELECT ENAME AS 名前 FROM TESTUSER.EMP", m_objShiftJis)
        ' The Open dialog gets the path typed in and its Open button clicked.
        gfnc_strAnswer(Sub() m_objPad.cmdOpenFile.PerformClick(), DialogResult.OK, strFile)
        Assert.Equal("SELECT ENAME AS 名前 FROM TESTUSER.EMP", m_objPad.txtSQL.Text)
        ' The label holds the current path, and Save writes there without asking for a name.
        Assert.Equal(strFile, m_objPad.lblFileName.Text)

        m_objPad.txtSQL.Text = "SELECT ENAME AS 氏名 FROM TESTUSER.EMP"
        ' Answering No to the overwrite prompt must leave the file as it was.
        Dim strSeen As String = gfnc_strAnswer(Sub() m_objPad.cmdSaveFile.PerformClick(), DialogResult.No)
        Assert.Contains(strFile & " を上書きします。", strSeen)
        Assert.Equal("SELECT ENAME AS 名前 FROM TESTUSER.EMP", IO.File.ReadAllText(strFile, m_objShiftJis))
        gfnc_strAnswer(Sub() m_objPad.cmdSaveFile.PerformClick(), DialogResult.Yes)
        Assert.Equal("SELECT ENAME AS 氏名 FROM TESTUSER.EMP", IO.File.ReadAllText(strFile, m_objShiftJis))

        Dim strNewFile As String = mfnc_strTempFile()
        ' Save As writes to the new path and makes it the current one.
        gfnc_strAnswer(Sub() m_objPad.cmdSaveAsFile.PerformClick(), DialogResult.OK, strNewFile)
        Assert.Equal("SELECT ENAME AS 氏名 FROM TESTUSER.EMP", IO.File.ReadAllText(strNewFile, m_objShiftJis))
        Assert.Equal(strNewFile, m_objPad.lblFileName.Text)

        ' A file that can't be written (a folder took its place) is told, not passed over.
        IO.File.Delete(strNewFile)
        ' A folder with the file's name makes the write fail, so a message must show.
        IO.Directory.CreateDirectory(strNewFile)
        Assert.Contains("ファイルの保存に失敗しました。", gfnc_strAnswer(Sub() m_objPad.cmdSaveFile.PerformClick(), DialogResult.Yes))

        ' New must empty both the SQL text and the current path.
        m_objPad.cmdNewFile.PerformClick()
        Assert.Equal("", m_objPad.txtSQL.Text)
        Assert.Equal("", m_objPad.lblFileName.Text)
    End Sub

    <Fact>
    Public Sub ChangeConnectionAsksBeforeDroppingTheSqlAndOpensTheLogin()
        m_objPad.txtSQL.Text = "SELECT * FROM DUAL"
        ' Answering No keeps SQL Pad open and opens no login window.
        gfnc_strAnswer(Sub() m_objPad.cmdLogin.PerformClick(), DialogResult.No)
        Assert.False(m_objPad.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of frmLogin))

        ' Answering Yes disposes SQL Pad and opens a login window filled from the registry.
        Dim strSeen As String = gfnc_strAnswer(Sub() m_objPad.cmdLogin.PerformClick(), DialogResult.Yes)
        Assert.Contains("現在の編集内容を破棄します。", strSeen)
        Assert.True(m_objPad.IsDisposed)
        Assert.Equal("TESTUSER", Application.OpenForms.OfType(Of frmLogin).Single().txtUID.Text)
    End Sub

    <Fact>
    Public Sub CloseAsksOnlyWhenThereIsSql()
        m_objPad.txtSQL.Text = "SELECT * FROM DUAL"
        ' With SQL present, Close asks first: No keeps the window and Yes disposes it.
        gfnc_strAnswer(Sub() m_objPad.cmdClose.PerformClick(), DialogResult.No)
        Assert.False(m_objPad.IsDisposed)
        gfnc_strAnswer(Sub() m_objPad.cmdClose.PerformClick(), DialogResult.Yes)
        Assert.True(m_objPad.IsDisposed)

        ' Whitespace-only SQL counts as empty, so Close shows no box and closes at once.
        Dim objPad As frmSqlPad = gfnc_objSqlPad()
        objPad.txtSQL.Text = "  "
        Assert.Equal("", gfnc_strAnswer(Sub() objPad.cmdClose.PerformClick(), DialogResult.No))
        Assert.True(objPad.IsDisposed)
    End Sub

    <Fact>
    Public Sub QuitAsksAndEndsEveryWindow()
        ' The clone makes two pads, and answering No to Quit must keep both.
        m_objPad.cmdMakeClone.PerformClick()
        gfnc_strAnswer(Sub() m_objPad.cmdQuit.PerformClick(), DialogResult.No)
        Assert.Equal(2, gfnc_objSqlPads().Count)
        ' Answering Yes must close every SQL Pad, not only the current one.
        Dim strSeen As String = gfnc_strAnswer(Sub() m_objPad.cmdQuit.PerformClick(), DialogResult.Yes)
        Assert.Contains("現在の画面を含めすべての画面を終了します。", strSeen)
        Assert.Empty(gfnc_objSqlPads())
        Application.DoEvents() ' takes the quit message that Application.Exit leaves for the next window
    End Sub

    ' The icon that a window took from the embedded resources.
    Private Function mfnc_strIconName(ByVal objPad As frmSqlPad) As String
        ' Reads the private field through reflection; it holds the embedded resource name of the
        ' last icon set.
        Return CStr(GetType(frmSqlPad).GetField("m_strIconName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(objPad))
    End Function

    <Fact>
    Public Sub EveryIconMenuItemSetsItsIconAndTheCloneKeepsIt()
        ' The items of these six submenus are clicked in order: six DARUMA colours, then 0 to 9
        ' and A to Z.
        Dim objMenus As ToolStripMenuItem() = {m_objPad.ﾀﾞﾙﾏDToolStripMenuItem, m_objPad.数字NToolStripMenuItem, m_objPad.ABCDEFGAToolStripMenuItem,
                                                m_objPad.HIJKLMNHToolStripMenuItem, m_objPad.OPQRSTUOToolStripMenuItem, m_objPad.VWXYZVToolStripMenuItem}
        Dim objNames As New List(Of String)
        For Each objItem As ToolStripMenuItem In objMenus.SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripMenuItem))
            Dim objIcon As Drawing.Icon = m_objPad.Icon
            objItem.PerformClick()
            ' Each click must replace Icon with a new object.
            Assert.NotSame(objIcon, m_objPad.Icon)
            objNames.Add(mfnc_strIconName(m_objPad))
        Next
        ' 6 + 36 = 42 names, each shaped "ZenvaVex.<name>.ico".
        Assert.Equal({"DARUMA_R", "DARUMA_B", "DARUMA_G", "DARUMA_Y", "DARUMA_W", "DARUMA_BK"}.Concat(
                     "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ".Select(Function(c) c.ToString())).Select(Function(n) "ZenvaVex." & n & ".ico"), objNames)

        m_objPad.cmdMakeClone.PerformClick()
        ' This is a clone of a clone. Z was the last icon set, and each clone must carry the icon,
        ' title and a working connection.
        gfnc_objSqlPads().Last().cmdMakeClone.PerformClick()
        Dim objClone As frmSqlPad = gfnc_objSqlPads().Last()
        Assert.Equal(3, gfnc_objSqlPads().Count)
        Assert.Equal("ZenvaVex.Z.ico", mfnc_strIconName(objClone))
        Assert.Equal("TESTUSER@XE_S - SQL Pad", objClone.Text)
        ' A query on the clone proves its connection works: EMPNO 7839 is KING.
        gsub_query(objClone, "SELECT ENAME FROM TESTUSER.EMP WHERE EMPNO = 7839")
        Assert.Equal("ENAME" & vbLf & "KING", gfnc_strGrid(objClone))
    End Sub

    <Fact>
    Public Sub TitleChangeKeepsTheConnectionOnlyForTheDefault()
        ' A custom title replaces the whole text.
        gfnc_strAnswer(Sub() m_objPad.cmdChangeTitle.PerformClick(), DialogResult.OK, "本番DB")
        Assert.Equal("本番DB", m_objPad.Text)
        ' Entering "SQL Pad" brings back the default title with the user@database prefix.
        gfnc_strAnswer(Sub() m_objPad.cmdChangeTitle.PerformClick(), DialogResult.OK, "SQL Pad")
        Assert.Equal("TESTUSER@XE_S - SQL Pad", m_objPad.Text)
        ' Cancelling the prompt leaves only the user@database part.
        gfnc_strAnswer(Sub() m_objPad.cmdChangeTitle.PerformClick(), DialogResult.Cancel)
        Assert.Equal("TESTUSER@XE_S", m_objPad.Text)
    End Sub

End Class
