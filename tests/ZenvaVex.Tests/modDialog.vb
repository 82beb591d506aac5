' Answers the modal boxes (MessageBox, InputBox, file dialogs) that a form opens, as a person would.
Friend Module modDialog

    ' Runs objAction. Each modal box it opens gets strInput typed into its text box (when given) and
    ' is closed with objResult (OK is a file dialog's Save or Open button). Returns the texts that
    ' the boxes showed, one line each.
    Friend Function gfnc_strAnswer(ByVal objAction As Action, ByVal objResult As DialogResult, Optional ByVal strInput As String = Nothing) As String
        Dim objSeen As New List(Of String)
        Dim objTimer As New Timer With {.Interval = 100}
        AddHandler objTimer.Tick, Sub()
                                      For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If objForm.Modal Then msub_answer(objForm, objResult, strInput, objSeen)
                                      Next
                                  End Sub
        objTimer.Start()
        Try
            objAction()
        Finally
            objTimer.Stop()
        End Try
        Return String.Join(vbLf, objSeen)
    End Function

    Private Sub msub_answer(ByVal objForm As Form, ByVal objResult As DialogResult, ByVal strInput As String, ByVal objSeen As List(Of String))
        Dim objTexts As New List(Of String) From {objForm.Text}
        Dim objField = objForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If objField IsNot Nothing Then objTexts.Add(CStr(objField.GetValue(objForm)))
        Dim objButton As Button = Nothing
        For Each objControl As Control In mfnc_objControls(objForm)
            Dim blnInput As Boolean = TypeOf objControl Is TextBox OrElse (TypeOf objControl Is ComboBox AndAlso CType(objControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
            If blnInput AndAlso strInput IsNot Nothing Then objControl.Text = strInput
            If TypeOf objControl Is Label Then objTexts.Add(objControl.Text)
            If TypeOf objControl Is Button AndAlso objResult = DialogResult.OK AndAlso {"Save", "Open"}.Contains(objControl.Text) Then objButton = CType(objControl, Button)
        Next
        objSeen.Add(String.Join(" ", objTexts))
        If objButton IsNot Nothing Then
            objButton.PerformClick()
        Else
            objForm.DialogResult = objResult
        End If
    End Sub

    Private Function mfnc_objControls(ByVal objParent As Control) As IEnumerable(Of Control)
        Return objParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(mfnc_objControls(c)))
    End Function

End Module
