''' <summary>
''' A small input box: a prompt, a text box holding the default, OK and Cancel. ShowInputBox gives
''' the text on OK and "" on Cancel.
''' </summary>
Public Class frmInputBoxReplacement
    Inherits Form

    Friend WithEvents lblPrompt As New Label
    Friend WithEvents txtInput As New TextBox
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Me.Name = "frmInputBoxReplacement"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(380, 130)
        lblPrompt.SetBounds(12, 9, 356, 44)
        txtInput.SetBounds(12, 60, 356, 20)
        btnOK.SetBounds(212, 94, 75, 25)
        btnOK.Text = "OK"
        ' A button with a DialogResult closes the modal dialog with that result, so no click
        ' handler is needed.
        btnOK.DialogResult = DialogResult.OK
        btnCancel.SetBounds(293, 94, 75, 25)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lblPrompt, txtInput, btnOK, btnCancel})
        ' Enter presses OK and Escape presses Cancel.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public Shared Function ShowInputBox(ByVal Prompt As String, ByVal Title As String, ByVal DefaultResponse As String) As String
        ' The text is read before Using disposes the form.
        Using box As New frmInputBoxReplacement
            box.Text = Title
            box.lblPrompt.Text = Prompt
            box.txtInput.Text = DefaultResponse
            ' Closing with the title-bar button also returns Cancel, and an empty OK returns "",
            ' so callers cannot tell cancel from empty input.
            If box.ShowDialog() = DialogResult.OK Then Return box.txtInput.Text
            Return ""
        End Using
    End Function

End Class
