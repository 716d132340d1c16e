Imports System.Data.SQLite

''' <summary>
''' What learning and mastering share: one word of the main window's selected stack at a time, the
''' fonts and the first language's name from Settings, the word's recording, the answer bookkeeping
''' and the progress. The form must be shown with frmSollaNo as its owner. When no word is left to
''' mark it closes and the owner congratulates.
''' </summary>
Public MustInherit Class frmStudy
    Inherits Form

    ''' <summary>Right answers in a row that mark a word (SetLastTry takes 1 to 5).</summary>
    Protected Const NumCorrectForMark As Integer = 3

    Protected ReadOnly IsLearningOtherwiseMastering As Boolean
    Protected VocabForm As frmSollaNo
    Protected CurrentWord As clsVocabWord
    Protected L1Font As New Font("Microsoft Sans Serif", 12)
    Protected L2Font As Font = L1Font
    Private SoundPath As String = ""
    Private AllMarked As Boolean = False

    Friend lblQuestionLang As New Label
    Friend lblWord As New Label
    Friend lblAnswerLang As New Label
    Friend lblResult As New Label
    Friend lblProgress As New Label
    Friend pbProgress As New ProgressBar
    Friend WithEvents btnPlay As New Button

    Protected Sub New(ByVal IsLearningOtherwiseMastering As Boolean)
        Me.IsLearningOtherwiseMastering = IsLearningOtherwiseMastering
        Me.Name = Me.GetType.Name
        Me.ClientSize = New Size(420, 352)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' The form grows with the controls ShowText sizes, also over its stored bounds.
        Me.AutoSize = True
        lblQuestionLang.SetBounds(12, 12, 396, 20)
        lblWord.SetBounds(12, 34, 350, 40)
        lblWord.BorderStyle = BorderStyle.Fixed3D
        lblWord.TextAlign = ContentAlignment.MiddleCenter
        btnPlay.SetBounds(368, 34, 40, 40)
        btnPlay.Text = "♪"
        lblAnswerLang.SetBounds(12, 84, 396, 20)
        lblResult.SetBounds(12, 290, 396, 24)
        pbProgress.SetBounds(12, 322, 280, 20)
        lblProgress.SetBounds(298, 322, 110, 20)
        Me.Controls.AddRange(New Control() {lblQuestionLang, lblWord, btnPlay, lblAnswerLang, lblResult, pbProgress, lblProgress})
    End Sub

    ''' <summary>Puts CurrentWord into the question and answer controls.</summary>
    Protected MustOverride Sub ShowWord()

    Private Sub frmStudy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        VocabForm = CType(Me.Owner, frmSollaNo)
        Dim L1Name As String = "English"
        ' A missing Settings row or column keeps the defaults, as in frmEditStack.
        Try
            Dim Reader As SQLiteDataReader = New SQLiteCommand("SELECT * FROM Settings", VocabForm.VocabDatabase).ExecuteReader
            If Reader.Read Then
                L1Name = Reader.Item("L1Name").ToString
                L1Font = New Font(Reader.Item("FontName").ToString, Single.Parse(Reader.Item("FontSize").ToString))
                Try
                    L2Font = New Font(Reader.Item("FontNameAnswers").ToString, Single.Parse(Reader.Item("FontSizeAnswers").ToString))
                Catch
                    L2Font = L1Font
                End Try
            End If
            Reader.Close()
        Catch
        End Try

        ' Learning asks the target word with L1 choices; mastering asks the L1 word for the typed
        ' target word.
        Dim Languages() As String = {VocabForm.cmbLang.Text & ":", L1Name & ":"}
        If Not IsLearningOtherwiseMastering Then Array.Reverse(Languages)
        lblQuestionLang.Text = Languages(0)
        lblAnswerLang.Text = Languages(1)
        Me.Text = frmSollaNo.GeneralStrings.GetString(IIf(IsLearningOtherwiseMastering, "CurrentlyLearning", "CurrentlyMastering").ToString) & " - " & VocabForm.dgvStacks.SelectedRows(0).Cells(0).Value.ToString
        NextWord()
    End Sub

    ''' <summary>
    ''' Shows a text in a control in the given font, the control sized to the text with the margin it
    ''' has at the default font (Mono draws no line that does not fit) and at least as wide as given;
    ''' the controls below it move by as much as it grows.
    ''' </summary>
    Protected Sub ShowText(ByVal c As Control, ByVal text As String, ByVal f As Font, ByVal width As Integer, ByVal margin As Integer)
        Dim grow As Integer = f.Height + margin - c.Height
        For Each other As Control In Me.Controls
            If other.Top > c.Top Then other.Top += grow
        Next
        c.Font = f
        c.Text = text
        c.Size = New Size(Math.Max(width, TextRenderer.MeasureText(text, f).Width + margin), c.Height + grow)
    End Sub

    ''' <summary>
    ''' Mono centres a form grown for large fonts on its owner even where its top or left is then
    ''' off the screen, and stored bounds may put its bottom off; it is moved onto the screen.
    ''' </summary>
    Private Sub frmStudy_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Area As Rectangle = Screen.FromControl(Me).WorkingArea
        Me.Location = New Point(Math.Max(Area.Left, Math.Min(Me.Left, Area.Right - Me.Width)), Math.Max(Area.Top, Math.Min(Me.Top, Area.Bottom - Me.Height)))
    End Sub

    ''' <summary>
    ''' Picks the next word still to be marked (FindRandomWord honours DoNotPickFromLastX) and
    ''' shows it, or closes once every word is marked.
    ''' </summary>
    Protected Sub NextWord()
        Try
            CurrentWord = VocabForm.FindRandomWord(IsLearningOtherwiseMastering, True)
        Catch ex As AllWordsLearnedException
            AllMarked = True
            Me.Close()
            Exit Sub
        End Try
        VocabForm.MarkWordShown(CurrentWord.ID)
        SoundPath = FindRecording(CurrentWord.Foreign)
        btnPlay.Visible = SoundPath <> ""
        ShowWord()
        btnPlay.Left = lblWord.Right + 6
        pbProgress.Value = CInt(Math.Min(100, VocabForm.CountProgress(IsLearningOtherwiseMastering)))
        lblProgress.Text = frmSollaNo.GeneralStrings.GetString("WordsLeftinPhase") & ": " & VocabForm.CountUnmarkedWords(IsLearningOtherwiseMastering).ToString
    End Sub

    ''' <summary>
    ''' The recording's path from the sounds index of the language listed in the main window, or ""
    ''' when there is none.
    ''' </summary>
    Private Function FindRecording(ByVal word As String) As String
        Try
            Dim cmd As New SQLiteCommand("SELECT path FROM sounds WHERE word = @word", VocabForm.SoundDB)
            cmd.Parameters.AddWithValue("@word", word)
            Dim found As Object = cmd.ExecuteScalar
            If found IsNot Nothing Then Return found.ToString
        Catch
        End Try
        Return ""
    End Function

    Protected Sub PlayRecording() Handles btnPlay.Click
        If SoundPath <> "" Then VocabForm.PlaySound(SoundPath)
    End Sub

    ''' <summary>Records the answer to the current word, shows the outcome and moves on.</summary>
    Protected Sub Answer(ByVal Correct As Boolean)
        VocabForm.SetLastTry(IsLearningOtherwiseMastering, CurrentWord.ID, Correct, NumCorrectForMark)
        If Correct Then
            lblResult.ForeColor = Color.Green
            lblResult.Text = frmSollaNo.GeneralStrings.GetString("Correct")
        Else
            lblResult.ForeColor = Color.Red
            lblResult.Text = CurrentWord.Foreign & " = " & CurrentWord.English
        End If
        NextWord()
    End Sub

    ''' <summary>
    ''' The congratulation is posted to the owner, so it comes once this form is hidden, not from
    ''' inside its close.
    ''' </summary>
    Private Sub frmStudy_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Not AllMarked Then Exit Sub
        If IsLearningOtherwiseMastering Then
            VocabForm.BeginInvoke(New MethodInvoker(AddressOf VocabForm.NotifyAllLearned))
        Else
            VocabForm.BeginInvoke(New MethodInvoker(AddressOf VocabForm.NotifyAllMastered))
        End If
    End Sub
End Class

''' <summary>
''' Learning: the target word is shown (and its recording played) and the learner picks its
''' translation among words of the same stack.
''' </summary>
Public Class frmLearning
    Inherits frmStudy

    Friend btnChoices As New List(Of Button)

    Public Sub New()
        MyBase.New(True)
        For i As Integer = 0 To 4
            Dim b As New Button
            b.SetBounds(12, 106 + i * 36, 396, 32)
            AddHandler b.Click, AddressOf btnChoice_Click
            btnChoices.Add(b)
            Me.Controls.Add(b)
        Next
    End Sub

    Protected Overrides Sub ShowWord()
        ShowText(lblWord, CurrentWord.Foreign, L2Font, 350, 21)
        Dim Choices As New ArrayList
        VocabForm.FindRandomWords(True, Choices, btnChoices.Count - 1, False, CurrentWord)
        Choices.Insert(VocabForm.RandomGenerator.GetNext(0, Choices.Count), CurrentWord)
        For i As Integer = 0 To btnChoices.Count - 1
            ShowText(btnChoices(i), CType(Choices(i), clsVocabWord).English, L1Font, 396, 13)
        Next
        PlayRecording()
    End Sub

    ''' <summary>Matches on text, so a choice showing the same translation counts as right.</summary>
    Private Sub btnChoice_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Answer(CType(sender, Button).Text = CurrentWord.English)
    End Sub
End Class
