''' <summary>
''' Mastering: the L1 word is shown and the learner types the target word, compared ignoring case
''' and accents; the recording plays once the answer is given.
''' </summary>
Public Class frmMastering
    Inherits frmStudy

    Friend txtAnswer As New TextBox
    Friend WithEvents btnCheck As New Button

    Public Sub New()
        MyBase.New(False)
        txtAnswer.SetBounds(12, 106, 300, 28)
        btnCheck.SetBounds(318, 105, 90, 30)
        btnCheck.Text = "OK"
        Me.Controls.AddRange(New Control() {txtAnswer, btnCheck})
        lblResult.Top = 146
        pbProgress.Top = 178
        lblProgress.Top = 178
        Me.ClientSize = New Size(420, 210)
        Me.AcceptButton = btnCheck
    End Sub

    Protected Overrides Sub ShowWord()
        ShowText(lblWord, CurrentWord.English, L1Font, 350, 21)
        ShowText(txtAnswer, "", L2Font, 300, 7)
        txtAnswer.Focus()
    End Sub

    Private Sub btnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        PlayRecording()
        Answer(frmSollaNo.RemoveDiacritics(txtAnswer.Text.Trim.ToLower) = frmSollaNo.RemoveDiacritics(CurrentWord.Foreign.Trim.ToLower))
    End Sub
End Class
