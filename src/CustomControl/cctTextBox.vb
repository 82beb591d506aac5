Namespace CustomControl

    ' 入力制御付きテキストボックス
    ' 使用しているモード（DefaultText / Password）の動作のみを持ちます。
    ' 他のモードで使用する項目（書式・範囲・エラー色）は設定値を保持するだけです。
    Public Class cctTextBox
        Inherits System.Windows.Forms.TextBox

        Friend Enum genm_StyleMode
            DefaultText
            Password
        End Enum

        ''' <summary>
        ''' Holds the colour that OnGotFocus saved, so that OnLostFocus can put it back. It stays
        ''' Color.Empty until the box first gets focus.
        ''' </summary>
        Private m_clrBackColor As Color = Color.Empty ' フォーカス取得前の背景色

        ''' <summary>
        ''' Characters listed here are refused even when WhiteList lets them in, because the ElseIf
        ''' below runs for every key that passed the WhiteList test.
        ''' </summary>
        Friend Property BlackList As String = ""
        ''' <summary>
        ''' When not empty, only these characters are taken. For example, "ABC" takes "B" and
        ''' refuses "D".
        ''' </summary>
        Friend Property WhiteList As String = ""
        Friend Property clrError As Color = Color.Pink
        Friend Property clrGotFocus As Color = Color.Yellow
        Friend Property FormatString As String = ""
        Friend Property MaxDate As Date
        Friend Property MinDate As Date
        Friend Property MaxTime As Date
        Friend Property MinTime As Date
        Friend Property MaxValue As Decimal
        Friend Property MinValue As Decimal
        Friend Property MaxFigure As Integer
        Friend Property StyleMode As genm_StyleMode = genm_StyleMode.DefaultText

        Friend Property Value As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            ' The colour is saved on every focus, so a BackColor set while the box is unfocused is
            ' what comes back, not the focus colour.
            m_clrBackColor = Me.BackColor
            Me.BackColor = clrGotFocus
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            ' Relies on OnGotFocus having run first; before that this sets Color.Empty.
            Me.BackColor = m_clrBackColor
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' 制御文字（BackSpace など）は制限しません。リストが空の場合も制限しません。
            If Not Char.IsControl(e.KeyChar) Then
                ' An empty WhiteList skips this test, so only BlackList applies. Control
                ' characters such as Backspace (ChrW(8)) never reach here.
                If WhiteList.Length > 0 AndAlso WhiteList.IndexOf(e.KeyChar) < 0 Then
                    e.Handled = True
                ElseIf BlackList.IndexOf(e.KeyChar) >= 0 Then
                    e.Handled = True
                End If
            End If
            ' The filter runs before the base call, so KeyPress handlers already see Handled set
            ' for refused keys.
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
