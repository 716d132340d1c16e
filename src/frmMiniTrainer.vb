''' <summary>
''' A small window on top that asks words from the stacks selected in the main window (its Owner,
''' hidden meanwhile): the English word shows, the learner types the translation. Each answer is
''' recorded as the study forms do, in learning mode for words not yet learned and in mastering mode
''' for the others. Closing brings the main window back.
''' </summary>
Public Class frmMiniTrainer
    Inherits Form

    Public Const NumCorrectForMark As Integer = 3

    Friend lblQuestion As New Label
    Friend txtAnswer As New TextBox
    Friend WithEvents btnCheck As New Button
    Friend lblResult As New Label
    Private CurrentWord As clsVocabWord

    Public Sub New()
        Name = "frmMiniTrainer"
        Text = "Mini trainer"
        TopMost = True
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ClientSize = New Size(320, 92)
        lblQuestion.Location = New Point(8, 8)
        lblQuestion.Size = New Size(304, 20)
        lblQuestion.Font = New Font(Font, FontStyle.Bold)
        txtAnswer.Location = New Point(8, 34)
        txtAnswer.Width = 226
        btnCheck.Location = New Point(240, 32)
        btnCheck.Text = "Check"
        lblResult.Location = New Point(8, 66)
        lblResult.Size = New Size(304, 20)
        Controls.AddRange(New Control() {lblQuestion, txtAnswer, btnCheck, lblResult})
        AcceptButton = btnCheck
    End Sub

    ''' <summary>
    ''' Runs after Show: asks the first word.
    ''' </summary>
    Public Sub Init()
        NextWord()
    End Sub

    Private Sub NextWord()
        Dim VocabForm As frmSollaNo = CType(Owner, frmSollaNo)
        Try
            CurrentWord = VocabForm.FindRandomWordFromMultipleStacks(False, True, True)
        Catch ex As AllWordsLearnedException
            MsgBox(frmSollaNo.GeneralStrings.GetString("AllWordsMastered"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("Congratulations"))
            Close()
            Exit Sub
        Catch ex As MinimumWordsException
            MsgBox(frmSollaNo.GeneralStrings.GetString("MustHave8Words"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("NotEnoughWords"))
            Close()
            Exit Sub
        End Try
        VocabForm.MarkWordShown(CurrentWord.ID)
        lblQuestion.Text = CurrentWord.English
        txtAnswer.Text = ""
        txtAnswer.Focus()
    End Sub

    Private Sub btnCheck_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheck.Click
        ' Case and accents do not count.
        Dim Correct As Boolean = frmSollaNo.RemoveDiacritics(txtAnswer.Text.Trim.ToLower) = frmSollaNo.RemoveDiacritics(CurrentWord.Foreign.Trim.ToLower)
        CType(Owner, frmSollaNo).SetLastTry(Not CurrentWord.IsMarkedLearned, CurrentWord.ID, Correct, NumCorrectForMark)
        If Correct Then
            lblResult.Text = frmSollaNo.GeneralStrings.GetString("Correct")
        Else
            lblResult.Text = CurrentWord.English & " = " & CurrentWord.Foreign
        End If
        NextWord()
    End Sub

    Private Sub frmMiniTrainer_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Dim VocabForm As frmSollaNo = CType(Owner, frmSollaNo)
        VocabForm.Show()
        VocabForm.doRefreshStackList()
    End Sub
End Class
