<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSqlPad
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSqlPad))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNewFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSaveAsFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdMakeClone = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.出力OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdComma = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdUnComma = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdCsv = New System.Windows.Forms.ToolStripMenuItem()
        Me.識別SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アイコン変更IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ﾀﾞﾙﾏDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaRed = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaYellow = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDarumaBlack = New System.Windows.Forms.ToolStripMenuItem()
        Me.数字NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdNumber9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.アルファベットAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABCDEFGAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetA = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetB = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetC = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetE = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetF = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetG = New System.Windows.Forms.ToolStripMenuItem()
        Me.HIJKLMNHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetH = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetI = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetK = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetL = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetM = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetN = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPQRSTUOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetP = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetR = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetS = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetT = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetU = New System.Windows.Forms.ToolStripMenuItem()
        Me.VWXYZVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetV = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetW = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetX = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetY = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdAlphabetZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdChangeTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdInterval = New System.Windows.Forms.ToolStripButton()
        Me.lblInterval = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.lblIntervalSecond = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdDirection = New System.Windows.Forms.ToolStripButton()
        Me.lblDirection = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdShowError = New System.Windows.Forms.ToolStripButton()
        Me.lblShowError = New System.Windows.Forms.ToolStripLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblFileName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSql = New System.Windows.Forms.TabPage()
        Me.txtSQL = New System.Windows.Forms.TextBox()
        Me.tabData = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabSql.SuspendLayout()
        Me.tabData.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.出力OToolStripMenuItem, Me.識別SToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(860, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNewFile, Me.cmdOpenFile, Me.cmdSaveFile, Me.cmdSaveAsFile, Me.ToolStripMenuItem1, Me.cmdLogin, Me.cmdMakeClone, Me.ToolStripMenuItem2, Me.cmdClose, Me.cmdQuit})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'cmdNewFile
        '
        Me.cmdNewFile.Name = "cmdNewFile"
        Me.cmdNewFile.Size = New System.Drawing.Size(180, 22)
        Me.cmdNewFile.Text = "新規(&N)"
        '
        'cmdOpenFile
        '
        Me.cmdOpenFile.Name = "cmdOpenFile"
        Me.cmdOpenFile.Size = New System.Drawing.Size(180, 22)
        Me.cmdOpenFile.Text = "開く(&O)"
        '
        'cmdSaveFile
        '
        Me.cmdSaveFile.Name = "cmdSaveFile"
        Me.cmdSaveFile.Size = New System.Drawing.Size(180, 22)
        Me.cmdSaveFile.Text = "上書き保存(&S)"
        '
        'cmdSaveAsFile
        '
        Me.cmdSaveAsFile.Name = "cmdSaveAsFile"
        Me.cmdSaveAsFile.Size = New System.Drawing.Size(180, 22)
        Me.cmdSaveAsFile.Text = "名前を付けて保存(&A)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 6)
        '
        'cmdLogin
        '
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(180, 22)
        Me.cmdLogin.Text = "接続先変更(&L)"
        '
        'cmdMakeClone
        '
        Me.cmdMakeClone.Name = "cmdMakeClone"
        Me.cmdMakeClone.Size = New System.Drawing.Size(180, 22)
        Me.cmdMakeClone.Text = "クローン生成(&M)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
        '
        'cmdClose
        '
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(180, 22)
        Me.cmdClose.Text = "閉じる(&C)"
        '
        'cmdQuit
        '
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(180, 22)
        Me.cmdQuit.Text = "終了(&Q)"
        '
        '出力OToolStripMenuItem
        '
        Me.出力OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdExcel, Me.cmdCsv})
        Me.出力OToolStripMenuItem.Name = "出力OToolStripMenuItem"
        Me.出力OToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.出力OToolStripMenuItem.Text = "出力(&O)"
        '
        'cmdExcel
        '
        Me.cmdExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdComma, Me.cmdUnComma})
        Me.cmdExcel.Enabled = False
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(121, 22)
        Me.cmdExcel.Text = "Excel(&E)"
        '
        'cmdComma
        '
        Me.cmdComma.Name = "cmdComma"
        Me.cmdComma.Size = New System.Drawing.Size(139, 22)
        Me.cmdComma.Text = "カンマ付(&C)"
        '
        'cmdUnComma
        '
        Me.cmdUnComma.Name = "cmdUnComma"
        Me.cmdUnComma.Size = New System.Drawing.Size(139, 22)
        Me.cmdUnComma.Text = "カンマなし(&N)"
        '
        'cmdCsv
        '
        Me.cmdCsv.Enabled = False
        Me.cmdCsv.Name = "cmdCsv"
        Me.cmdCsv.Size = New System.Drawing.Size(121, 22)
        Me.cmdCsv.Text = "CSV(&C)"
        '
        '識別SToolStripMenuItem
        '
        Me.識別SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.アイコン変更IToolStripMenuItem, Me.cmdChangeTitle})
        Me.識別SToolStripMenuItem.Name = "識別SToolStripMenuItem"
        Me.識別SToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.識別SToolStripMenuItem.Text = "識別(&S)"
        '
        'アイコン変更IToolStripMenuItem
        '
        Me.アイコン変更IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾀﾞﾙﾏDToolStripMenuItem, Me.数字NToolStripMenuItem, Me.アルファベットAToolStripMenuItem})
        Me.アイコン変更IToolStripMenuItem.Name = "アイコン変更IToolStripMenuItem"
        Me.アイコン変更IToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.アイコン変更IToolStripMenuItem.Text = "アイコン変更(&I)"
        '
        'ﾀﾞﾙﾏDToolStripMenuItem
        '
        Me.ﾀﾞﾙﾏDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDarumaRed, Me.cmdDarumaBlue, Me.cmdDarumaGreen, Me.cmdDarumaYellow, Me.cmdDarumaWhite, Me.cmdDarumaBlack})
        Me.ﾀﾞﾙﾏDToolStripMenuItem.Name = "ﾀﾞﾙﾏDToolStripMenuItem"
        Me.ﾀﾞﾙﾏDToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ﾀﾞﾙﾏDToolStripMenuItem.Text = "ダルマ(&D)"
        '
        'cmdDarumaRed
        '
        Me.cmdDarumaRed.Name = "cmdDarumaRed"
        Me.cmdDarumaRed.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaRed.Text = "赤(&R)"
        '
        'cmdDarumaBlue
        '
        Me.cmdDarumaBlue.Name = "cmdDarumaBlue"
        Me.cmdDarumaBlue.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaBlue.Text = "青(&B)"
        '
        'cmdDarumaGreen
        '
        Me.cmdDarumaGreen.Name = "cmdDarumaGreen"
        Me.cmdDarumaGreen.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaGreen.Text = "緑(&G)"
        '
        'cmdDarumaYellow
        '
        Me.cmdDarumaYellow.Name = "cmdDarumaYellow"
        Me.cmdDarumaYellow.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaYellow.Text = "黄(&Y)"
        '
        'cmdDarumaWhite
        '
        Me.cmdDarumaWhite.Name = "cmdDarumaWhite"
        Me.cmdDarumaWhite.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaWhite.Text = "白(&W)"
        '
        'cmdDarumaBlack
        '
        Me.cmdDarumaBlack.Name = "cmdDarumaBlack"
        Me.cmdDarumaBlack.Size = New System.Drawing.Size(108, 22)
        Me.cmdDarumaBlack.Text = "黒(&K)"
        '
        '数字NToolStripMenuItem
        '
        Me.数字NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNumber0, Me.cmdNumber1, Me.cmdNumber2, Me.cmdNumber3, Me.cmdNumber4, Me.cmdNumber5, Me.cmdNumber6, Me.cmdNumber7, Me.cmdNumber8, Me.cmdNumber9})
        Me.数字NToolStripMenuItem.Name = "数字NToolStripMenuItem"
        Me.数字NToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.数字NToolStripMenuItem.Text = "数字(&N)"
        '
        'cmdNumber0
        '
        Me.cmdNumber0.Name = "cmdNumber0"
        Me.cmdNumber0.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber0.Text = "0(&0)"
        '
        'cmdNumber1
        '
        Me.cmdNumber1.Name = "cmdNumber1"
        Me.cmdNumber1.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber1.Text = "1(&1)"
        '
        'cmdNumber2
        '
        Me.cmdNumber2.Name = "cmdNumber2"
        Me.cmdNumber2.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber2.Text = "2(&2)"
        '
        'cmdNumber3
        '
        Me.cmdNumber3.Name = "cmdNumber3"
        Me.cmdNumber3.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber3.Text = "3(&3)"
        '
        'cmdNumber4
        '
        Me.cmdNumber4.Name = "cmdNumber4"
        Me.cmdNumber4.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber4.Text = "4(&4)"
        '
        'cmdNumber5
        '
        Me.cmdNumber5.Name = "cmdNumber5"
        Me.cmdNumber5.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber5.Text = "5(&5)"
        '
        'cmdNumber6
        '
        Me.cmdNumber6.Name = "cmdNumber6"
        Me.cmdNumber6.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber6.Text = "6(&6)"
        '
        'cmdNumber7
        '
        Me.cmdNumber7.Name = "cmdNumber7"
        Me.cmdNumber7.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber7.Text = "7(&7)"
        '
        'cmdNumber8
        '
        Me.cmdNumber8.Name = "cmdNumber8"
        Me.cmdNumber8.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber8.Text = "8(&8)"
        '
        'cmdNumber9
        '
        Me.cmdNumber9.Name = "cmdNumber9"
        Me.cmdNumber9.Size = New System.Drawing.Size(98, 22)
        Me.cmdNumber9.Text = "9(&9)"
        '
        'アルファベットAToolStripMenuItem
        '
        Me.アルファベットAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABCDEFGAToolStripMenuItem, Me.HIJKLMNHToolStripMenuItem, Me.OPQRSTUOToolStripMenuItem, Me.VWXYZVToolStripMenuItem})
        Me.アルファベットAToolStripMenuItem.Name = "アルファベットAToolStripMenuItem"
        Me.アルファベットAToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.アルファベットAToolStripMenuItem.Text = "アルファベット(&A)"
        '
        'ABCDEFGAToolStripMenuItem
        '
        Me.ABCDEFGAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAlphabetA, Me.cmdAlphabetB, Me.cmdAlphabetC, Me.cmdAlphabetD, Me.cmdAlphabetE, Me.cmdAlphabetF, Me.cmdAlphabetG})
        Me.ABCDEFGAToolStripMenuItem.Name = "ABCDEFGAToolStripMenuItem"
        Me.ABCDEFGAToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ABCDEFGAToolStripMenuItem.Text = "ABCDEFG(&A)"
        '
        'cmdAlphabetA
        '
        Me.cmdAlphabetA.Name = "cmdAlphabetA"
        Me.cmdAlphabetA.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetA.Text = "A(&A)"
        '
        'cmdAlphabetB
        '
        Me.cmdAlphabetB.Name = "cmdAlphabetB"
        Me.cmdAlphabetB.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetB.Text = "B(&B)"
        '
        'cmdAlphabetC
        '
        Me.cmdAlphabetC.Name = "cmdAlphabetC"
        Me.cmdAlphabetC.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetC.Text = "C(&C)"
        '
        'cmdAlphabetD
        '
        Me.cmdAlphabetD.Name = "cmdAlphabetD"
        Me.cmdAlphabetD.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetD.Text = "D(&D)"
        '
        'cmdAlphabetE
        '
        Me.cmdAlphabetE.Name = "cmdAlphabetE"
        Me.cmdAlphabetE.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetE.Text = "E(&E)"
        '
        'cmdAlphabetF
        '
        Me.cmdAlphabetF.Name = "cmdAlphabetF"
        Me.cmdAlphabetF.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetF.Text = "F(&F)"
        '
        'cmdAlphabetG
        '
        Me.cmdAlphabetG.Name = "cmdAlphabetG"
        Me.cmdAlphabetG.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetG.Text = "G(&G)"
        '
        'HIJKLMNHToolStripMenuItem
        '
        Me.HIJKLMNHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAlphabetH, Me.cmdAlphabetI, Me.cmdAlphabetJ, Me.cmdAlphabetK, Me.cmdAlphabetL, Me.cmdAlphabetM, Me.cmdAlphabetN})
        Me.HIJKLMNHToolStripMenuItem.Name = "HIJKLMNHToolStripMenuItem"
        Me.HIJKLMNHToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.HIJKLMNHToolStripMenuItem.Text = "HIJKLMN(&H)"
        '
        'cmdAlphabetH
        '
        Me.cmdAlphabetH.Name = "cmdAlphabetH"
        Me.cmdAlphabetH.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetH.Text = "H(&H)"
        '
        'cmdAlphabetI
        '
        Me.cmdAlphabetI.Name = "cmdAlphabetI"
        Me.cmdAlphabetI.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetI.Text = "I(&I)"
        '
        'cmdAlphabetJ
        '
        Me.cmdAlphabetJ.Name = "cmdAlphabetJ"
        Me.cmdAlphabetJ.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetJ.Text = "J(&J)"
        '
        'cmdAlphabetK
        '
        Me.cmdAlphabetK.Name = "cmdAlphabetK"
        Me.cmdAlphabetK.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetK.Text = "K(&K)"
        '
        'cmdAlphabetL
        '
        Me.cmdAlphabetL.Name = "cmdAlphabetL"
        Me.cmdAlphabetL.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetL.Text = "L(&L)"
        '
        'cmdAlphabetM
        '
        Me.cmdAlphabetM.Name = "cmdAlphabetM"
        Me.cmdAlphabetM.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetM.Text = "M(&M)"
        '
        'cmdAlphabetN
        '
        Me.cmdAlphabetN.Name = "cmdAlphabetN"
        Me.cmdAlphabetN.Size = New System.Drawing.Size(104, 22)
        Me.cmdAlphabetN.Text = "N(&N)"
        '
        'OPQRSTUOToolStripMenuItem
        '
        Me.OPQRSTUOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAlphabetO, Me.cmdAlphabetP, Me.cmdAlphabetQ, Me.cmdAlphabetR, Me.cmdAlphabetS, Me.cmdAlphabetT, Me.cmdAlphabetU})
        Me.OPQRSTUOToolStripMenuItem.Name = "OPQRSTUOToolStripMenuItem"
        Me.OPQRSTUOToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OPQRSTUOToolStripMenuItem.Text = "OPQRSTU(&O)"
        '
        'cmdAlphabetO
        '
        Me.cmdAlphabetO.Name = "cmdAlphabetO"
        Me.cmdAlphabetO.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetO.Text = "O(&O)"
        '
        'cmdAlphabetP
        '
        Me.cmdAlphabetP.Name = "cmdAlphabetP"
        Me.cmdAlphabetP.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetP.Text = "P(&P)"
        '
        'cmdAlphabetQ
        '
        Me.cmdAlphabetQ.Name = "cmdAlphabetQ"
        Me.cmdAlphabetQ.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetQ.Text = "Q(&Q)"
        '
        'cmdAlphabetR
        '
        Me.cmdAlphabetR.Name = "cmdAlphabetR"
        Me.cmdAlphabetR.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetR.Text = "R(&R)"
        '
        'cmdAlphabetS
        '
        Me.cmdAlphabetS.Name = "cmdAlphabetS"
        Me.cmdAlphabetS.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetS.Text = "S(&S)"
        '
        'cmdAlphabetT
        '
        Me.cmdAlphabetT.Name = "cmdAlphabetT"
        Me.cmdAlphabetT.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetT.Text = "T(&T)"
        '
        'cmdAlphabetU
        '
        Me.cmdAlphabetU.Name = "cmdAlphabetU"
        Me.cmdAlphabetU.Size = New System.Drawing.Size(102, 22)
        Me.cmdAlphabetU.Text = "U(&U)"
        '
        'VWXYZVToolStripMenuItem
        '
        Me.VWXYZVToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAlphabetV, Me.cmdAlphabetW, Me.cmdAlphabetX, Me.cmdAlphabetY, Me.cmdAlphabetZ})
        Me.VWXYZVToolStripMenuItem.Name = "VWXYZVToolStripMenuItem"
        Me.VWXYZVToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.VWXYZVToolStripMenuItem.Text = "VWXYZ(&V)"
        '
        'cmdAlphabetV
        '
        Me.cmdAlphabetV.Name = "cmdAlphabetV"
        Me.cmdAlphabetV.Size = New System.Drawing.Size(108, 22)
        Me.cmdAlphabetV.Text = "V(&V)"
        '
        'cmdAlphabetW
        '
        Me.cmdAlphabetW.Name = "cmdAlphabetW"
        Me.cmdAlphabetW.Size = New System.Drawing.Size(108, 22)
        Me.cmdAlphabetW.Text = "W(&W)"
        '
        'cmdAlphabetX
        '
        Me.cmdAlphabetX.Name = "cmdAlphabetX"
        Me.cmdAlphabetX.Size = New System.Drawing.Size(108, 22)
        Me.cmdAlphabetX.Text = "X(&X)"
        '
        'cmdAlphabetY
        '
        Me.cmdAlphabetY.Name = "cmdAlphabetY"
        Me.cmdAlphabetY.Size = New System.Drawing.Size(108, 22)
        Me.cmdAlphabetY.Text = "Y(&Y)"
        '
        'cmdAlphabetZ
        '
        Me.cmdAlphabetZ.Name = "cmdAlphabetZ"
        Me.cmdAlphabetZ.Size = New System.Drawing.Size(108, 22)
        Me.cmdAlphabetZ.Text = "Z(&Z)"
        '
        'cmdChangeTitle
        '
        Me.cmdChangeTitle.Name = "cmdChangeTitle"
        Me.cmdChangeTitle.Size = New System.Drawing.Size(151, 22)
        Me.cmdChangeTitle.Text = "タイトル変更(&T)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cmdInterval, Me.lblInterval, Me.ToolStripSeparator1, Me.ToolStripLabel3, Me.lblIntervalSecond, Me.ToolStripSeparator2, Me.ToolStripLabel4, Me.cmdRefresh, Me.ToolStripSeparator4, Me.ToolStripLabel6, Me.cmdDirection, Me.lblDirection, Me.ToolStripSeparator3, Me.ToolStripLabel2, Me.cmdShowError, Me.lblShowError})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(860, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripLabel1.Text = "定周期表示："
        '
        'cmdInterval
        '
        Me.cmdInterval.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdInterval.Image = My.Resources.Resources.time
        Me.cmdInterval.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInterval.Name = "cmdInterval"
        Me.cmdInterval.Size = New System.Drawing.Size(23, 22)
        '
        'lblInterval
        '
        Me.lblInterval.Enabled = False
        Me.lblInterval.Name = "lblInterval"
        Me.lblInterval.Size = New System.Drawing.Size(36, 22)
        Me.lblInterval.Text = "しない"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripLabel3.Text = "定周期間隔："
        '
        'lblIntervalSecond
        '
        Me.lblIntervalSecond.Enabled = False
        Me.lblIntervalSecond.Name = "lblIntervalSecond"
        Me.lblIntervalSecond.Size = New System.Drawing.Size(30, 22)
        Me.lblIntervalSecond.Text = "0 秒"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripLabel4.Text = "再表示："
        '
        'cmdRefresh
        '
        Me.cmdRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(23, 22)
        Me.cmdRefresh.Text = "ToolStripButton1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripLabel6.Text = "縦横変換："
        '
        'cmdDirection
        '
        Me.cmdDirection.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDirection.Enabled = False
        Me.cmdDirection.Image = My.Resources.Resources.arrow_down
        Me.cmdDirection.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDirection.Name = "cmdDirection"
        Me.cmdDirection.Size = New System.Drawing.Size(23, 22)
        '
        'lblDirection
        '
        Me.lblDirection.Enabled = False
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.Size = New System.Drawing.Size(43, 22)
        Me.lblDirection.Text = "縦方向"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripLabel2.Text = "エラーメッセージ："
        '
        'cmdShowError
        '
        Me.cmdShowError.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdShowError.Image = My.Resources.Resources._error
        Me.cmdShowError.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdShowError.Name = "cmdShowError"
        Me.cmdShowError.Size = New System.Drawing.Size(23, 22)
        '
        'lblShowError
        '
        Me.lblShowError.Name = "lblShowError"
        Me.lblShowError.Size = New System.Drawing.Size(60, 22)
        Me.lblShowError.Text = "表示しない"
        '
        'SaveFileDialog1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblFileName})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 495)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(860, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblFileName
        '
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(135, 17)
        Me.lblFileName.Text = "ToolStripStatusLabel1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabSql)
        Me.TabControl1.Controls.Add(Me.tabData)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(860, 446)
        Me.TabControl1.TabIndex = 4
        '
        'tabSql
        '
        Me.tabSql.Controls.Add(Me.txtSQL)
        Me.tabSql.Location = New System.Drawing.Point(4, 22)
        Me.tabSql.Name = "tabSql"
        Me.tabSql.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSql.Size = New System.Drawing.Size(852, 420)
        Me.tabSql.TabIndex = 0
        Me.tabSql.Text = "SQL"
        Me.tabSql.UseVisualStyleBackColor = True
        '
        'txtSQL
        '
        Me.txtSQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSQL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSQL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSQL.Location = New System.Drawing.Point(3, 3)
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSQL.Size = New System.Drawing.Size(846, 414)
        Me.txtSQL.TabIndex = 0
        '
        'tabData
        '
        Me.tabData.Controls.Add(Me.DataGridView1)
        Me.tabData.Location = New System.Drawing.Point(4, 22)
        Me.tabData.Name = "tabData"
        Me.tabData.Padding = New System.Windows.Forms.Padding(3)
        Me.tabData.Size = New System.Drawing.Size(852, 420)
        Me.tabData.TabIndex = 1
        Me.tabData.Text = "Data"
        Me.tabData.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(846, 414)
        Me.DataGridView1.TabIndex = 1
        '
        'frmSqlPad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 517)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmSqlPad"
        Me.Text = "TESTUSER@XE_S - frmSqlPad"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabSql.ResumeLayout(False)
        Me.tabSql.PerformLayout()
        Me.tabData.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNewFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOpenFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSaveFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSaveAsFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出力OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCsv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdInterval As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblInterval As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblIntervalSecond As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdDirection As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDirection As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdShowError As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblShowError As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdMakeClone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabSql As System.Windows.Forms.TabPage
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents tabData As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblFileName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 識別SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アイコン変更IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ﾀﾞﾙﾏDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaRed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaGreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaYellow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaWhite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDarumaBlack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数字NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アルファベットAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdChangeTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNumber9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABCDEFGAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HIJKLMNHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPQRSTUOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VWXYZVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAlphabetZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdComma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdUnComma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
