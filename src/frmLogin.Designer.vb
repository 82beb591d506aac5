<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.txtUID = New ZenvaVex.CustomControl.cctTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPWD = New ZenvaVex.CustomControl.cctTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDBN = New ZenvaVex.CustomControl.cctTextBox()
        Me.cmdLogin = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtUID
        '
        Me.txtUID.BlackList = ""
        Me.txtUID.clrError = System.Drawing.Color.Pink
        Me.txtUID.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtUID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtUID.FormatString = ""
        Me.txtUID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUID.Location = New System.Drawing.Point(99, 12)
        Me.txtUID.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtUID.MaxFigure = 7
        Me.txtUID.MaxLength = 30
        Me.txtUID.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtUID.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtUID.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtUID.MinTime = New Date(CType(0, Long))
        Me.txtUID.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtUID.Name = "txtUID"
        Me.txtUID.Size = New System.Drawing.Size(217, 20)
        Me.txtUID.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.DefaultText
        Me.txtUID.TabIndex = 0
        Me.txtUID.Value = ""
        Me.txtUID.WhiteList = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ユーザーID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "パスワード"
        '
        'txtPWD
        '
        Me.txtPWD.BlackList = ""
        Me.txtPWD.clrError = System.Drawing.Color.Pink
        Me.txtPWD.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtPWD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtPWD.FormatString = ""
        Me.txtPWD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPWD.Location = New System.Drawing.Point(99, 38)
        Me.txtPWD.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtPWD.MaxFigure = 7
        Me.txtPWD.MaxLength = 30
        Me.txtPWD.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtPWD.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtPWD.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtPWD.MinTime = New Date(CType(0, Long))
        Me.txtPWD.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtPWD.Name = "txtPWD"
        Me.txtPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWD.Size = New System.Drawing.Size(217, 20)
        Me.txtPWD.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.Password
        Me.txtPWD.TabIndex = 2
        Me.txtPWD.Value = ""
        Me.txtPWD.WhiteList = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ホスト名"
        '
        'txtDBN
        '
        Me.txtDBN.BlackList = ""
        Me.txtDBN.clrError = System.Drawing.Color.Pink
        Me.txtDBN.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtDBN.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtDBN.FormatString = ""
        Me.txtDBN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDBN.Location = New System.Drawing.Point(99, 64)
        Me.txtDBN.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtDBN.MaxFigure = 7
        Me.txtDBN.MaxLength = 30
        Me.txtDBN.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtDBN.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtDBN.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtDBN.MinTime = New Date(CType(0, Long))
        Me.txtDBN.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtDBN.Name = "txtDBN"
        Me.txtDBN.Size = New System.Drawing.Size(217, 20)
        Me.txtDBN.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.DefaultText
        Me.txtDBN.TabIndex = 4
        Me.txtDBN.Value = ""
        Me.txtDBN.WhiteList = ""
        '
        'cmdLogin
        '
        Me.cmdLogin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdLogin.Location = New System.Drawing.Point(13, 105)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(75, 23)
        Me.cmdLogin.TabIndex = 6
        Me.cmdLogin.Text = "ログイン"
        Me.cmdLogin.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(241, 105)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDBN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPWD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUID)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogin"
        Me.Text = "ログイン"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtUID As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPWD As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDBN As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents cmdLogin As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
