' A Windows Forms SQL scratch pad. The user types or loads a query on the SQL tab, and switching
' to the data tab runs it through a clsOdbc object and binds the resulting DataTable to a grid,
' either as returned or transposed so each source column becomes a row. The query text reaches the
' data path only through m_strSQL, which is refreshed when the editor loses focus, when a file is
' opened and when New clears it. On the data tab a timer can rerun the query every chosen number
' of seconds, and the grid can be exported as quoted Shift_JIS CSV or handed to mngExcelD together
' with the SQL. SQL files are read and written as Shift_JIS, and the title, icon and clone window
' reuse the connection and display strings held in fields.
Imports System.IO
Imports System.Text
Imports System.Reflection


Public Class frmSqlPad
    ''' <summary>
    ''' Title part shown after the display text. The literal "SQL Pad" doubles as the default that
    ''' mfnc_strTitleString tests for, so changing one without the other changes how titles are
    ''' built.
    ''' </summary>
    Private m_strFormTitle As String = "SQL Pad"
    ''' <summary>
    ''' Connection string used for the clsOdbc instance and passed unchanged to clones made by
    ''' cmdMakeClone_Click.
    ''' </summary>
    Private _ConnectString As String = ""
    ''' <summary>
    ''' Text shown in the title bar in place of the connection string. It is set only through the
    ''' ShowConnectString property.
    ''' </summary>
    Private _ShowConnectString As String = ""
    Private m_objOdbc As clsOdbc
    ''' <summary>
    ''' Query that mfnc_objGetData runs. It can lag behind txtSQL.Text until the editor loses focus.
    ''' </summary>
    Private m_strSQL As String = ""
    Private m_intIntervalSecond As Integer = 0 ' 定周期処理間隔（秒）
    Private m_intTimerCounter As Integer = 0 ' Timer稼働時間（秒）
    Private m_strNextActionTime As String = "" ' 定周期の次動作時間
    ''' <summary>
    ''' Source of every embedded image and icon this form loads by manifest resource name.
    ''' </summary>
    Private m_objAssembly As [Assembly] = Assembly.GetExecutingAssembly()
    Private m_blnOnError As Boolean = False
    ''' <summary>
    ''' Manifest resource name of the current icon, or empty when none was chosen.
    ''' cmdMakeClone_Click passes it on so the clone shows the same icon.
    ''' </summary>
    Private m_strIconName As String = ""

    ''' <summary>
    ''' Designer constructor. It creates no clsOdbc, so m_objOdbc stays Nothing on a form built this
    ''' way.
    ''' </summary>
    Friend Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    ''' Builds the form around one connection. The clsOdbc object is created here and kept for the
    ''' form's lifetime, and an optional icon resource name is applied and remembered for clones.
    ''' </summary>
    Friend Sub New(ByVal strConnectString As String, Optional ByVal IconName As String = "")
        InitializeComponent()
        _ConnectString = strConnectString
        m_objOdbc = New clsOdbc(_ConnectString)
        If IconName.Trim.Length > 0 Then
            ' IconName must be a manifest resource name such as "ZenvaVex.A.ico", the same form
            ' the icon menu handlers use.
            Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(IconName))
            m_strIconName = IconName
        End If
        AddHandler m_objOdbc.On_Error, AddressOf Odbc_OnError
    End Sub
    ''' <summary>
    ''' Runs whenever clsOdbc raises On_Error, through the handler attached in the constructor.
    ''' </summary>
    Private Sub Odbc_OnError()
        m_blnOnError = True
    End Sub
    ''' <summary>
    ''' Starts with no file name shown and the data-tab controls disabled, matching the SQL tab.
    ''' </summary>
    Private Sub frmSqlPad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblFileName.Text = ""
        Call msub_setTabChange("tabSql")
    End Sub
    ''' <summary>
    ''' Setting it rebuilds the title as "&lt;value&gt; - &lt;current title&gt;". For example, value
    ''' "PROD" with the default title gives "PROD - SQL Pad".
    ''' </summary>
    Friend WriteOnly Property ShowConnectString As String
        Set(ByVal value As String)
            _ShowConnectString = value
            Me.Text = _ShowConnectString & " - " & m_strFormTitle
        End Set
    End Property
    ''' <summary>
    ''' Tab switches drive the query. Leaving for tabSql unbinds the grid, and entering tabData runs
    ''' m_strSQL again, so every visit to the data tab shows fresh results.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Call msub_setTabChange(TabControl1.SelectedTab.Name)

        Select Case TabControl1.SelectedTab.Name
        Case "tabSql"
            DataGridView1.DataSource = Nothing
        Case "tabData"
            Try
                DataGridView1.DataSource = mfnc_objGetData()

            Catch ex As Exception

                ' mfnc_objGetData absorbs its own exceptions and returns an empty table. This
                ' branch is therefore reached by exceptions outside it, such as binding, and it
                ' sends the user back to the first tab.
                Dim strMessage As String = "データの取得に失敗しました。"
                MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TabControl1.SelectedIndex = 0
            End Try
        End Select
    End Sub
    ''' <summary>
    ''' Enables the interval, refresh, direction and export controls only for the data tab and
    ''' disables them for any other tab name. Entering the data tab also resets the OnError property
    ''' of clsOdbc to False before the query runs.
    ''' </summary>
    Private Sub msub_setTabChange(ByVal strTabName As String)

        Dim blnEnable As Boolean = False
        If strTabName = "tabData" Then
            blnEnable = True
            m_objOdbc.OnError = False
        End If
        cmdInterval.Enabled = blnEnable
        lblInterval.Enabled = blnEnable
        lblIntervalSecond.Enabled = blnEnable
        cmdRefresh.Enabled = blnEnable
        cmdDirection.Enabled = blnEnable
        lblDirection.Enabled = blnEnable
        cmdExcel.Enabled = blnEnable
        cmdCsv.Enabled = blnEnable
    End Sub
    Private Sub txtSQL_LostFocus(sender As Object, e As EventArgs) Handles txtSQL.LostFocus
        ' The trimmed copy taken here is what the data tab runs, so leading and trailing blanks
        ' never reach clsOdbc by this path.
        m_strSQL = txtSQL.Text.Trim
    End Sub

    ''' <summary>
    ''' The label text is the on/off state: "しない" means the timer is stopped and "する" means it is
    ''' running. Starting while the seconds label still reads "0 秒" first asks for a value, and a
    ''' cancelled or invalid entry leaves the timer off.
    ''' </summary>
    Private Sub cmdInterval_Click(sender As Object, e As EventArgs) Handles cmdInterval.Click, lblInterval.Click
        If lblInterval.Text = "しない" Then
            ' 秒数が0の場合、秒数設定が行われます
            If lblIntervalSecond.Text = "0 秒" Then
                If Not mfnc_blnSetInterval() Then
                    Exit Sub
                End If
            End If
            cmdInterval.Image = New Bitmap(m_objAssembly.GetManifestResourceStream("ZenvaVex.time_go.png"))
            lblInterval.Text = "する"
            Timer1.Enabled = True ' インターバルタイマー起動

            ' 定周期操作を行った場合
            ' ・サーバーエラーの判断は無効にする
            ' ・サーバーエラーでも、最後に正常に取得したデータを表示する
            m_objOdbc.OnError = False

        Else
            cmdInterval.Image = New Bitmap(m_objAssembly.GetManifestResourceStream("ZenvaVex.time.png"))
            Timer1.Enabled = False ' インターバルタイマー停止
            lblInterval.Text = "しない"
        End If
    End Sub

    ''' <summary>
    ''' Lets the user change the interval while the timer runs. The new value takes effect only
    ''' after the run already scheduled, because m_strNextActionTime is not recomputed here.
    ''' </summary>
    Private Sub lblIntervalSecond_Click(sender As Object, e As EventArgs) Handles lblIntervalSecond.Click
        Call mfnc_blnSetInterval()
    End Sub
    ''' <summary>
    ''' Prompts for the refresh interval, prefilled with the number part of the label, and returns
    ''' True only when a whole number of at least 1 was stored. An empty answer, which InputBox also
    ''' returns on Cancel, gives False with no message. Input such as "abc", "0" or "-5" gives False
    ''' after a warning.
    ''' </summary>
    Private Function mfnc_blnSetInterval() As Boolean
        Dim blnReturn As Boolean = False
        Try
            Dim strLine As String = ""
            Dim strMessage As String = ""
            strMessage = strMessage & "再表示間隔（秒数）を指定してください"
            ' The label text has the form "<seconds> 秒", so splitting on the space and taking
            ' element 0 yields the number. For example, "30 秒" gives "30".
            Dim strInterval As String() = lblIntervalSecond.Text.Split(" "c)
            strLine = InputBox(strMessage, Me.m_strFormTitle, strInterval(0))
            If strLine.Trim.Length > 0 Then
                Dim intSecond As Integer = 0
                If Integer.TryParse(strLine, intSecond) Then
                    If intSecond > 0 Then
                        m_intIntervalSecond = intSecond
                        ' m_intIntervalSecond and the label are updated together, so the label
                        ' mirrors the stored value. For example, an entry of "15" stores 15 and
                        ' shows "15 秒".
                        lblIntervalSecond.Text = intSecond.ToString & " 秒"
                        blnReturn = True
                    Else
                        strMessage = "秒数には１以上の整数を指定してください"
                        MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    strMessage = "秒数には１以上の整数を指定してください"
                    MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception

        End Try
        Return (blnReturn)
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The times are compared as "yyyyMMddHHmmss" strings. This works because the fixed-width,
        ' zero-padded digits sort the same way as the times they encode. The field starts as "",
        ' which sorts before any timestamp, so the first tick after the timer starts always runs
        ' the query. Ticks while the SQL tab is open run nothing, so its grid stays cleared.
        If TabControl1.SelectedTab.Name = "tabData" AndAlso m_strNextActionTime <= Now.ToString("yyyyMMddHHmmss") Then
            ' The next run is computed from the time before the query starts. With a 30 second
            ' interval, a run starting at time T schedules the next one for T+30 s, however long
            ' the query takes.
            m_strNextActionTime = Now.AddSeconds(m_intIntervalSecond).ToString("yyyyMMddHHmmss")
            DataGridView1.DataSource = mfnc_objGetData()
        End If
    End Sub

    ''' <summary>
    ''' Prefixes every cell with an apostrophe, changing the given table in place and returning that
    ''' same table. A null or row-less table returns Nothing, as does any failure inside the loop.
    ''' The values are concatenated as strings, which fits the String columns that mfnc_objGridData
    ''' builds.
    ''' </summary>
    Private Function mfnc_objCharactorCheck(ByVal objDataTable As DataTable) As DataTable
        Dim objReturn As DataTable = Nothing
        Try
            If objDataTable IsNot Nothing AndAlso objDataTable.Rows.Count > 0 Then

                objReturn = objDataTable
                For i As Integer = 0 To objDataTable.Rows.Count - 1
                    For j As Integer = 0 To objDataTable.Columns.Count - 1
                        objDataTable.Rows(i)(j) = "'" & objDataTable.Rows(i)(j)

                    Next
                Next
            End If
        Catch ex As Exception
            objReturn = Nothing
        End Try
        Return (objReturn)
    End Function
    ''' <summary>
    ''' Copies what the grid shows into a new DataTable with one String column per grid column,
    ''' named by its header text, and one row per grid row. Two columns with the same header text
    ''' make Columns.Add throw, and the catch then returns Nothing.
    ''' </summary>
    Private Function mfnc_objGridData() As DataTable
        Dim objDataTable As DataTable = New DataTable()
        Try
            ' datagriidのデータをDatatableへ格納する
            For i As Integer = 0 To DataGridView1.Columns.Count - 1
                objDataTable.Columns.Add(DataGridView1.Columns(i).HeaderText)
            Next
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                objDataTable.Rows.Add()
                For j As Integer = 0 To DataGridView1.Columns.Count - 1
                    objDataTable.Rows(i)(j) = DataGridView1.Rows(i).Cells(j).Value
                Next
            Next
        Catch ex As Exception
            objDataTable = Nothing
        End Try
        Return (objDataTable)
    End Function
    ''' <summary>
    ''' Toggles the ShowError property of clsOdbc. The label text is the state, with "表示しない" meaning
    ''' off.
    ''' </summary>
    Private Sub cmdShowError_Click(sender As Object, e As EventArgs) Handles cmdShowError.Click, lblShowError.Click
        If lblShowError.Text = "表示しない" Then
            lblShowError.Text = "表示する"
            m_objOdbc.ShowError = True
        Else
            lblShowError.Text = "表示しない"
            m_objOdbc.ShowError = False
        End If
    End Sub
    ''' <summary>
    ''' The clone gets the same connection, display string and icon resource. It starts with the
    ''' default title and its own clsOdbc, interval and SQL.
    ''' </summary>
    Private Sub cmdMakeClone_Click(sender As Object, e As EventArgs) Handles cmdMakeClone.Click
        Dim objSqlPad As New ZenvaVex.frmSqlPad(_ConnectString, m_strIconName)
        objSqlPad.ShowConnectString = _ShowConnectString
        objSqlPad.Show()
    End Sub
    ''' <summary>
    ''' After the discard check, opens a fresh login form and closes this one.
    ''' </summary>
    Private Sub cmdLogin_Click(sender As Object, e As EventArgs) Handles cmdLogin.Click
        If mfnc_blnEditCheck() Then
            Dim objLogin As frmLogin = New ZenvaVex.frmLogin()
            objLogin.Show()
            Me.Close()
        End If
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        If mfnc_blnEditCheck() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Asks before ending the whole application. No is the default button, so pressing Enter keeps
    ''' everything open.
    ''' </summary>
    Private Sub cmdQuit_Click(sender As Object, e As EventArgs) Handles cmdQuit.Click
        Dim strMessage As String = ""
        strMessage = "現在の画面を含めすべての画面を終了します。" & vbCrLf
        strMessage = strMessage & "よろしいですか？"
        If MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the editor is blank or the user agrees to discard its text. No is the
    ''' default answer, and any exception also yields False.
    ''' </summary>
    Private Function mfnc_blnEditCheck() As Boolean ' 編集中の内容を破棄するチェック
        Dim blnReturn As Boolean = False
        Try
            If txtSQL.Text.Trim.Length = 0 Then
                blnReturn = True
                Exit Try
            End If
            Dim strMessage As String = ""
            strMessage = "現在の編集内容を破棄します。" & vbCrLf
            strMessage = strMessage & "よろしいですか？"
            If MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                blnReturn = True
            End If

        Catch ex As Exception

        End Try
        Return (blnReturn)
    End Function

    ''' <summary>
    ''' Toggles between the row layout ("縦方向") and the transposed layout ("横方向") and reloads at
    ''' once. The reload reruns the query rather than reshaping the current grid.
    ''' </summary>
    Private Sub cmdDirection_Click(sender As Object, e As EventArgs) Handles cmdDirection.Click, lblDirection.Click
        If lblDirection.Text = "縦方向" Then
            lblDirection.Text = "横方向"
            cmdDirection.Image = New Bitmap(m_objAssembly.GetManifestResourceStream("ZenvaVex.arrow_right.png"))
        Else
            lblDirection.Text = "縦方向"
            cmdDirection.Image = New Bitmap(m_objAssembly.GetManifestResourceStream("ZenvaVex.arrow_down.png"))
        End If
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = mfnc_objGetData()
    End Sub
    ''' <summary>
    ''' Runs m_strSQL and returns a table for the grid. The result is an empty table when the query
    ''' yields Nothing or no rows, when transposition is refused, or when anything throws. In the
    ''' transposed layout the first column holds each source column's caption and the remaining
    ''' columns hold one source row each.
    ''' </summary>
    Private Function mfnc_objGetData() As DataTable
        Dim objReturn, objDataTable As DataTable
        objReturn = New DataTable
        Try
            objDataTable = m_objOdbc.ffnc_objDataTable(m_strSQL)
            If objDataTable IsNot Nothing AndAlso objDataTable.Rows.Count > 0 Then

                If lblDirection.Text = "縦方向" Then
                    objReturn = objDataTable
                Else
                    ' Transposition makes one output column per source row plus the caption
                    ' column, so it is limited to 255 source rows. At 256 or more a message is
                    ' shown and the empty table is returned.
                    If objDataTable.Rows.Count < 256 Then
                        ' Builds a zero-pad format with as many digits as the row count. For
                        ' example, 12 rows give "00" and names Row_01 to Row_12, while 150 rows
                        ' give "000" and Row_001 to Row_150, so the names sort in row order.
                        Dim strRowFormat As String = Space(objDataTable.Rows.Count.ToString.Length).Replace(" ", "0")
                        ' The loop runs to Rows.Count inclusive because index 0 is the caption
                        ' column. For example, 12 source rows make 13 columns.
                        For i As Integer = 0 To objDataTable.Rows.Count
                            If i = 0 Then
                                objReturn.Columns.Add("フィールド名")
                            Else
                                objReturn.Columns.Add("Row_" & i.ToString(strRowFormat))
                            End If
                        Next
                        For i As Integer = 0 To objDataTable.Columns.Count - 1
                            objReturn.Rows.Add()
                        Next
                        For i As Integer = 0 To objDataTable.Columns.Count - 1
                            ' Output row i is source column i. Its caption goes in column 0, and
                            ' the value from source row j lands in column j + 1.
                            objReturn.Rows(i)(0) = objDataTable.Columns(i).Caption
                            For j As Integer = 0 To objDataTable.Rows.Count - 1
                                objReturn.Rows(i)(j + 1) = objDataTable.Rows(j)(i)
                            Next
                        Next
                    Else
                        Dim strMessage As String = ""
                        strMessage = "255列を超えるデータを横位置表示することはできません"
                        MessageBox.Show(strMessage, Me.m_strFormTitle)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
        Return (objReturn)
    End Function
    Private Sub cmdCsv_Click(sender As Object, e As EventArgs) Handles cmdCsv.Click
        Call mfnc_blnPutCsv()
    End Sub

    ''' <summary>
    ''' Builds the CSV text, asks for a file name, writes it as Shift_JIS and then opens it in
    ''' Notepad. Nothing is written if the text is empty, which happens when the grid has no columns
    ''' or mfnc_strCsv failed. It returns False on every path, and errors appear in a message box.
    ''' </summary>
    Private Function mfnc_blnPutCsv() As Boolean
        Dim blnReturn As Boolean = False
        Try
            Dim strCsvData As String = mfnc_strCsv()
            If strCsvData.Trim.Length > 0 Then
                SaveFileDialog1.FileName = "*.csv"
                SaveFileDialog1.Filter = "CSVファイル(*.csv)|*.csv"
                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim strFilename As String = SaveFileDialog1.FileName
                    Using sw As New StreamWriter(strFilename, False, System.Text.Encoding.GetEncoding("shift_jis"))
                        sw.Write(strCsvData)
                    End Using
                    System.Diagnostics.Process.Start("notepad.exe", strFilename)
                End If
            End If
        Catch ex As Exception
            Dim strMessage As String = "CSVファイルの出力に失敗しました。" & vbCrLf & ex.Message
            MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return (blnReturn)
    End Function

    ''' <summary>
    ''' Produces one header line and one line per grid row. Every field is wrapped in double quotes,
    ''' fields are joined by commas, lines end in CRLF, and each line is built with a leading comma
    ''' that Substring(1) removes. For example, headers ID and Na"me with a row 1, Bob give
    ''' "ID","Na""me" then "1","Bob". With no columns the Substring call throws and the result is
    ''' empty.
    ''' </summary>
    Private Function mfnc_strCsv() As String
        Dim strReturn As String = ""

        Try
            Dim strLine As String = ""

            For i As Integer = 0 To DataGridView1.Columns.Count - 1
                strLine = strLine & ",""" & DataGridView1.Columns(i).HeaderText.Replace("""", """""") & """"
            Next
            strReturn = strLine.Substring(1) & vbCrLf

            For i = 0 To DataGridView1.Rows.Count - 1
                strLine = ""
                For j = 0 To DataGridView1.Columns.Count - 1
                    ' A cell whose Value is Nothing is written as an empty quoted field. A quote in
                    ' a header or cell is doubled.
                    strLine = strLine + ",""" & (DataGridView1.Rows(i).Cells(j).Value & "").Replace("""", """""") & """"
                Next
                strReturn = strReturn & strLine.Substring(1) & vbCrLf
            Next
        Catch objException As Exception
            strReturn = ""
        End Try

        Return strReturn

    End Function
    ''' <summary>
    ''' Clears both the editor and m_strSQL so the data tab runs nothing stale. It also forgets the
    ''' file name, so the next Save asks for one.
    ''' </summary>
    Private Sub cmdNewFile_Click(sender As Object, e As EventArgs) Handles cmdNewFile.Click
        m_strSQL = ""
        txtSQL.Text = ""
        lblFileName.Text = ""
    End Sub

    ''' <summary>
    ''' The chosen path is kept in lblFileName, which cmdSaveFile_Click later treats as the current
    ''' file. m_strSQL is set from the raw, untrimmed text here, while LostFocus stores a trimmed
    ''' copy.
    ''' </summary>
    Private Sub cmdOpenFile_Click(sender As Object, e As EventArgs) Handles cmdOpenFile.Click
        OpenFileDialog1.FileName = "*.sql"
        OpenFileDialog1.Filter = "SQLファイル(*.sql)|*.sql|全ファイル(*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            lblFileName.Text = OpenFileDialog1.FileName()
            Dim sr As New StreamReader(lblFileName.Text(), System.Text.Encoding.GetEncoding("shift_jis"))
            txtSQL.Text = sr.ReadToEnd()
            sr.Close()
            m_strSQL = txtSQL.Text
        End If
    End Sub

    ''' <summary>
    ''' An empty file-name label means there is no current file, so Save behaves as Save As.
    ''' Otherwise an overwrite needs a Yes, with No as the default. The editor text is saved, not
    ''' m_strSQL.
    ''' </summary>
    Private Sub cmdSaveFile_Click(sender As Object, e As EventArgs) Handles cmdSaveFile.Click
        Dim strMessage As String = ""
        If lblFileName.Text = "" Then
            Call mfnc_blnSaveAs()
        Else
            strMessage = lblFileName.Text & " を上書きします。" & vbCrLf
            strMessage = strMessage & "よろしいですか？"
            If MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Call mfnc_blnSaveFile(lblFileName.Text, txtSQL.Text)
            End If
        End If
    End Sub

    Private Sub cmdSaveAsFile_Click(sender As Object, e As EventArgs) Handles cmdSaveAsFile.Click
        Call mfnc_blnSaveAs()
    End Sub

    ''' <summary>
    ''' Records the chosen name in lblFileName before writing, so the label names the new file even
    ''' if the write fails. Returns True whenever no exception escapes, including when the dialog is
    ''' cancelled.
    ''' </summary>
    Private Function mfnc_blnSaveAs() As Boolean
        Dim blnReturn As Boolean = False
        Try
            SaveFileDialog1.FileName = "*.sql"
            SaveFileDialog1.Filter = "SQLファイル(*.sql)|*.sql|全ファイル(*.*)|*.*"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                lblFileName.Text = SaveFileDialog1.FileName
                Call mfnc_blnSaveFile(lblFileName.Text, txtSQL.Text)
            End If
            blnReturn = True
        Catch ex As Exception

        End Try
        Return (blnReturn)

    End Function
    ''' <summary>
    ''' Replaces any existing content, because the writer is opened with append set to False. The
    ''' text is encoded as Shift_JIS, like the file reader.
    ''' </summary>
    Private Function mfnc_blnSaveFile(strFileName As String, strData As String) As Boolean

        Dim blnReturn As Boolean = False
        Try
            ' A write error is shown in a box. The function always returns False.
            Using sw As New StreamWriter(strFileName, False, System.Text.Encoding.GetEncoding("shift_jis"))
                sw.Write(strData)
            End Using
        Catch ex As Exception
            Dim strMessage As String = "ファイルの保存に失敗しました。" & vbCrLf & ex.Message
            MessageBox.Show(strMessage, Me.m_strFormTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return blnReturn

    End Function

    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so cancelling sets a blank title, and
    ''' mfnc_strTitleString then shows only the display text.
    ''' </summary>
    Private Sub cmdChangeTitle_Click(sender As Object, e As EventArgs) Handles cmdChangeTitle.Click
        m_strFormTitle = InputBox("任意のタイトルを入力してください", Me.m_strFormTitle, Me.m_strFormTitle)
        Me.Text = mfnc_strTitleString()
    End Sub
    ''' <summary>
    ''' Handles three cases. The default "SQL Pad" gives "&lt;display&gt; - SQL Pad", and a blank
    ''' title gives just the display text. Anything else replaces the whole title and drops the
    ''' display text, so "Orders" shows "Orders".
    ''' </summary>
    Private Function mfnc_strTitleString() As String
        Dim strReturn As String = ""
        Try
            If Me.m_strFormTitle = "SQL Pad" Then
                strReturn = _ShowConnectString & " - SQL Pad"
            ElseIf Me.m_strFormTitle.Trim = "" Then
                strReturn = _ShowConnectString
            Else
                strReturn = m_strFormTitle
            End If
        Catch ex As Exception

        End Try
        Return strReturn
    End Function

    ''' <summary>
    ''' Each icon button stores its resource name before applying it, so that cmdMakeClone_Click can
    ''' give a clone the same icon. The name must match an embedded resource, or the stream is
    ''' Nothing.
    ''' </summary>
    Private Sub cmdDarumaRed_Click(sender As Object, e As EventArgs) Handles cmdDarumaRed.Click
        m_strIconName = "ZenvaVex.DARUMA_R.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdDarumaBlue_Click(sender As Object, e As EventArgs) Handles cmdDarumaBlue.Click
        m_strIconName = "ZenvaVex.DARUMA_B.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdDarumaGreen_Click(sender As Object, e As EventArgs) Handles cmdDarumaGreen.Click
        m_strIconName = "ZenvaVex.DARUMA_G.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdDarumaYellow_Click(sender As Object, e As EventArgs) Handles cmdDarumaYellow.Click
        m_strIconName = "ZenvaVex.DARUMA_Y.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdDarumaWhite_Click(sender As Object, e As EventArgs) Handles cmdDarumaWhite.Click
        m_strIconName = "ZenvaVex.DARUMA_W.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdDarumaBlack_Click(sender As Object, e As EventArgs) Handles cmdDarumaBlack.Click
        m_strIconName = "ZenvaVex.DARUMA_BK.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdNumber0_Click(sender As Object, e As EventArgs) Handles cmdNumber0.Click
        m_strIconName = "ZenvaVex.0.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber1_Click(sender As Object, e As EventArgs) Handles cmdNumber1.Click
        m_strIconName = "ZenvaVex.1.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber2_Click(sender As Object, e As EventArgs) Handles cmdNumber2.Click
        m_strIconName = "ZenvaVex.2.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber3_Click(sender As Object, e As EventArgs) Handles cmdNumber3.Click
        m_strIconName = "ZenvaVex.3.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber4_Click(sender As Object, e As EventArgs) Handles cmdNumber4.Click
        m_strIconName = "ZenvaVex.4.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber5_Click(sender As Object, e As EventArgs) Handles cmdNumber5.Click
        m_strIconName = "ZenvaVex.5.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber6_Click(sender As Object, e As EventArgs) Handles cmdNumber6.Click
        m_strIconName = "ZenvaVex.6.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber7_Click(sender As Object, e As EventArgs) Handles cmdNumber7.Click
        m_strIconName = "ZenvaVex.7.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber8_Click(sender As Object, e As EventArgs) Handles cmdNumber8.Click
        m_strIconName = "ZenvaVex.8.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdNumber9_Click(sender As Object, e As EventArgs) Handles cmdNumber9.Click
        m_strIconName = "ZenvaVex.9.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetA_Click(sender As Object, e As EventArgs) Handles cmdAlphabetA.Click
        m_strIconName = "ZenvaVex.A.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetB_Click(sender As Object, e As EventArgs) Handles cmdAlphabetB.Click
        m_strIconName = "ZenvaVex.B.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetC_Click(sender As Object, e As EventArgs) Handles cmdAlphabetC.Click
        m_strIconName = "ZenvaVex.C.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetD_Click(sender As Object, e As EventArgs) Handles cmdAlphabetD.Click
        m_strIconName = "ZenvaVex.D.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetE_Click(sender As Object, e As EventArgs) Handles cmdAlphabetE.Click
        m_strIconName = "ZenvaVex.E.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetF_Click(sender As Object, e As EventArgs) Handles cmdAlphabetF.Click
        m_strIconName = "ZenvaVex.F.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetG_Click(sender As Object, e As EventArgs) Handles cmdAlphabetG.Click
        m_strIconName = "ZenvaVex.G.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetH_Click(sender As Object, e As EventArgs) Handles cmdAlphabetH.Click
        m_strIconName = "ZenvaVex.H.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdAlphabetI_Click(sender As Object, e As EventArgs) Handles cmdAlphabetI.Click
        m_strIconName = "ZenvaVex.I.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdAlphabetJ_Click(sender As Object, e As EventArgs) Handles cmdAlphabetJ.Click
        m_strIconName = "ZenvaVex.J.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub
    Private Sub cmdAlphabetK_Click(sender As Object, e As EventArgs) Handles cmdAlphabetK.Click
        m_strIconName = "ZenvaVex.K.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetL_Click(sender As Object, e As EventArgs) Handles cmdAlphabetL.Click
        m_strIconName = "ZenvaVex.L.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetM_Click(sender As Object, e As EventArgs) Handles cmdAlphabetM.Click
        m_strIconName = "ZenvaVex.M.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetN_Click(sender As Object, e As EventArgs) Handles cmdAlphabetN.Click
        m_strIconName = "ZenvaVex.N.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetO_Click(sender As Object, e As EventArgs) Handles cmdAlphabetO.Click
        m_strIconName = "ZenvaVex.O.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetP_Click(sender As Object, e As EventArgs) Handles cmdAlphabetP.Click
        m_strIconName = "ZenvaVex.P.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetQ_Click(sender As Object, e As EventArgs) Handles cmdAlphabetQ.Click
        m_strIconName = "ZenvaVex.Q.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetR_Click(sender As Object, e As EventArgs) Handles cmdAlphabetR.Click
        m_strIconName = "ZenvaVex.R.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetS_Click(sender As Object, e As EventArgs) Handles cmdAlphabetS.Click
        m_strIconName = "ZenvaVex.S.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetT_Click(sender As Object, e As EventArgs) Handles cmdAlphabetT.Click
        m_strIconName = "ZenvaVex.T.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetU_Click(sender As Object, e As EventArgs) Handles cmdAlphabetU.Click
        m_strIconName = "ZenvaVex.U.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetV_Click(sender As Object, e As EventArgs) Handles cmdAlphabetV.Click
        m_strIconName = "ZenvaVex.V.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetW_Click(sender As Object, e As EventArgs) Handles cmdAlphabetW.Click
        m_strIconName = "ZenvaVex.W.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetX_Click(sender As Object, e As EventArgs) Handles cmdAlphabetX.Click
        m_strIconName = "ZenvaVex.X.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetY_Click(sender As Object, e As EventArgs) Handles cmdAlphabetY.Click
        m_strIconName = "ZenvaVex.Y.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    Private Sub cmdAlphabetZ_Click(sender As Object, e As EventArgs) Handles cmdAlphabetZ.Click
        m_strIconName = "ZenvaVex.Z.ico"
        Me.Icon = New Icon(m_objAssembly.GetManifestResourceStream(m_strIconName))
    End Sub

    ''' <summary>
    ''' Copies the grid, prefixes each cell with an apostrophe through mfnc_objCharactorCheck, and
    ''' hands the table to mngExcelD. The SQL then goes to sheet 2, one piece per row in column 1.
    ''' If the grid copy fails or has no rows, Nothing is passed on. Any exception is swallowed
    ''' without a message.
    ''' </summary>
    Private Sub cmdComma_Click(sender As Object, e As EventArgs) Handles cmdComma.Click
        Try
            If TabControl1.SelectedTab.Name = "tabData" Then

                Dim objExcel As New mngExcelD
                objExcel.gsub_setDataTable(mfnc_objCharactorCheck(mfnc_objGridData()))
                ' Excel出力
                ' SQL
                objExcel.gsub_setSheet(2)
                Dim strSql() As String
                ' Splits on carriage return only, so with CRLF line ends every piece after the
                ' first begins with the line feed.
                strSql = m_strSQL.Split(vbCr)
                For i As Integer = 0 To strSql.Length - 1
                    objExcel.gsub_setValue(i + 1, 1, strSql(i), False)
                Next
                objExcel.gsub_ShowFile()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Performs the same export as cmdComma_Click, except that the grid values go to mngExcelD
    ''' unchanged.
    ''' </summary>
    Private Sub cmdUnComma_Click(sender As Object, e As EventArgs) Handles cmdUnComma.Click
        Try
            If TabControl1.SelectedTab.Name = "tabData" Then

                Dim objExcel As New mngExcelD
                objExcel.gsub_setDataTable(mfnc_objGridData())
                ' Excel出力
                ' SQL
                objExcel.gsub_setSheet(2)
                Dim strSql() As String
                strSql = m_strSQL.Split(vbCr)
                For i As Integer = 0 To strSql.Length - 1
                    objExcel.gsub_setValue(i + 1, 1, strSql(i), False)
                Next
                objExcel.gsub_ShowFile()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes now and pushes the next timed run a full interval ahead, so an automatic refresh
    ''' does not follow right after a manual one. With the interval at 0 the next time is now, and
    ''' the timer may rerun the query on its next tick.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click

        m_strNextActionTime = Now.AddSeconds(m_intIntervalSecond).ToString("yyyyMMddHHmmss")
        DataGridView1.DataSource = mfnc_objGetData()

    End Sub
End Class
