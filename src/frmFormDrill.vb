Imports System.Data.SQLite

Public Class frmFormDrill

    Private Initialized As Boolean = False

    Private VocabForm As frmSollaNo

    ''' <summary>
    ''' Starts True so option clicks are ignored until NewWord has filled in the choices.
    ''' </summary>
    Private IgnoreEvents As Boolean = True
    Private RunningScore As Integer = 0
    Private CorrectAnswer As String = ""

    ''' <summary>
    ''' The form must be shown with a frmSollaNo owner; the database, language box and random
    ''' generator all come from it.
    ''' </summary>
    Private Sub frmFormDrill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VocabForm = CType(Me.Owner, frmSollaNo)
        UpdateFonts()
        NewWord()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub UpdateFonts()
        ' Only the first Settings row is read.
        Dim cmdFont As SQLiteCommand = New SQLiteCommand("SELECT * FROM Settings", CType(Me.Owner, frmSollaNo).VocabDatabase)
        Dim rdrFont As SQLiteDataReader = cmdFont.ExecuteReader
        ' Called again at the end of NewWord, so this also clears the previous selection, and the
        ' font reset removes strikeouts from the last question.
        rdOpt1.Checked = False
        rdOpt2.Checked = False
        rdOpt3.Checked = False
        rdOpt4.Checked = False
        rdOpt5.Checked = False
        rdOpt6.Checked = False
        rdOpt7.Checked = False
        If rdrFont.Read Then
            Dim BigFont As Font = New Font(rdrFont("FontName").ToString, Single.Parse(rdrFont("FontSize").ToString))
            Dim SmallFont As Font
            Try
                SmallFont = New Font(rdrFont("FontNameAnswers").ToString, Single.Parse(rdrFont("FontSizeAnswers").ToString))
            Catch
                SmallFont = New Font(rdrFont("FontName").ToString, Single.Parse(rdrFont("FontSize").ToString))
            End Try

            lblQuestion.Font = BigFont
            rdOpt1.Font = SmallFont
            rdOpt2.Font = SmallFont
            rdOpt3.Font = SmallFont
            rdOpt4.Font = SmallFont
            rdOpt5.Font = SmallFont
            rdOpt6.Font = SmallFont
            rdOpt7.Font = SmallFont
            ' Under Mono a choice whose text does not fit it is left blank, so the choices are sized
            ' to the font (with the margin they have at the default font) and to their texts, and the
            ' group, the controls below it and the form grow by as much.
            Dim Choices() As RadioButton = {rdOpt1, rdOpt2, rdOpt3, rdOpt4, rdOpt5, rdOpt6, rdOpt7}
            Dim ChoiceHeight As Integer = SmallFont.Height + 5
            Dim ChoiceWidth As Integer = rdOpt1.Width
            For Each rd As RadioButton In Choices
                ChoiceWidth = Math.Max(ChoiceWidth, TextRenderer.MeasureText(rd.Text, SmallFont).Width + 24)
            Next
            Dim Grow As New Size(ChoiceWidth - rdOpt1.Width, 7 * (ChoiceHeight - rdOpt1.Height))
            For i As Integer = 0 To 6
                Choices(i).SetBounds(rdOpt1.Left, rdOpt1.Top + i * (ChoiceHeight + 2), ChoiceWidth, ChoiceHeight)
            Next
            ' The question box grows to the lines its text wraps to in the word font, and the group
            ' and all below it move down by as much.
            Dim QuestionGrow As Integer = Math.Max(0, lblQuestion.GetPreferredSize(New Size(lblQuestion.ClientSize.Width, 0)).Height - lblQuestion.ClientSize.Height)
            lblQuestion.Height += QuestionGrow
            For Each c As Control In Me.Controls
                If c.Top > GroupBox2.Top Then c.Top += Grow.Height + QuestionGrow
            Next
            GroupBox2.Top += QuestionGrow
            GroupBox2.Size += Grow
            Button1.Left += Grow.Width
            ' A scrolling form keeps its height; what it scrolls over grows.
            Me.ClientSize += Grow + New Size(0, If(Me.AutoScroll, 0, QuestionGrow))
        End If
    End Sub

    ''' <summary>
    ''' The form grown for large fonts is moved up or down onto the screen, as the study forms are;
    ''' one taller than the screen keeps to its height and scrolls.
    ''' </summary>
    Private Sub frmFormDrill_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Area As Rectangle = Screen.FromControl(Me).WorkingArea
        Me.AutoScroll = Me.Height > Area.Height
        If Me.AutoScroll Then
            ' It is widened by the scroll bar, so that only its height scrolls, and Mono scrolls to
            ' the active control, so the question is made active to show it first rather than Close.
            Me.Size = New Size(Me.Width + SystemInformation.VerticalScrollBarWidth, Area.Height)
            Me.ActiveControl = lblQuestion
        End If
        Me.Top = Math.Max(Area.Top, Math.Min(Me.Top, Area.Bottom - Me.Height))
    End Sub

    Private Sub rdOpts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdOpt1.Click, rdOpt2.Click, rdOpt3.Click, rdOpt4.Click, rdOpt5.Click, rdOpt6.Click, rdOpt7.Click
        ' Blocks re-entry while the answer is handled, since a correct answer calls NewWord from
        ' inside this handler.
        If IgnoreEvents Then Exit Sub
        IgnoreEvents = True
        ' Matches on text, so any choice showing the same text as the answer counts as correct.
        If CType(sender, RadioButton).Text = CorrectAnswer Then
            Me.NotifyAnswer(True, CType(sender, RadioButton))
        Else
            Me.NotifyAnswer(False, CType(sender, RadioButton))
        End If
        IgnoreEvents = False
    End Sub

    Private Sub NewWord()
        IgnoreEvents = True
        ' Lowest Right minus Wrong comes first, so the prompt is drawn from the 30 weakest
        ' entries.
        Dim cmdGetAWord As SQLiteCommand = New SQLiteCommand("SELECT * FROM Grammar WHERE Language = @Language ORDER BY (RIGHT-WRONG) LIMIT 30", VocabForm.VocabDatabase)
        cmdGetAWord.Parameters.AddWithValue("@Language", VocabForm.cmbLang.Text)
        ' COUNT(*) returns one row, so LIMIT does not cap it; Math.Min keeps the bound within 30,
        ' e.g. 50 rows give 30 and 12 give 12. Reading that many rows lands on the chosen one.
        Dim cmdGetCount As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM Grammar WHERE Language = @Language ORDER BY (RIGHT-WRONG) LIMIT 30", VocabForm.VocabDatabase)
        cmdGetCount.Parameters.AddWithValue("@Language", VocabForm.cmbLang.Text)
        Dim rdrGetAWord As SQLiteDataReader = cmdGetAWord.ExecuteReader
        Dim intWordCount As Integer = Integer.Parse(cmdGetCount.ExecuteScalar.ToString)
        Dim intWord As Integer = VocabForm.RandomGenerator.GetNext(1, Math.Min(30, intWordCount))
        For i As Integer = 0 To intWord - 1
            rdrGetAWord.Read()
        Next
        Dim Options As ArrayList = New ArrayList
        CorrectAnswer = rdrGetAWord("L2").ToString
        Options.Add(CorrectAnswer)
        lblQuestion.Text = rdrGetAWord("L1").ToString
        Try
            ' Shows 0 when Right or Wrong is empty or not numeric.
            lblWordScore.Text = (Integer.Parse(rdrGetAWord("Right").ToString) - Integer.Parse(rdrGetAWord("Wrong").ToString)).ToString
        Catch
            lblWordScore.Text = "0"
        End Try
        rdrGetAWord.Close()
        Do While Options.Count < 7
            Dim cmdGetAnOption As SQLiteCommand = New SQLiteCommand("SELECT * FROM Grammar WHERE Language = @Language", VocabForm.VocabDatabase)
            cmdGetAnOption.Parameters.AddWithValue("@Language", VocabForm.cmbLang.Text)
            Dim cmdGetOptionCount As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM Grammar WHERE Language = @Language", VocabForm.VocabDatabase)
            cmdGetOptionCount.Parameters.AddWithValue("@Language", VocabForm.cmbLang.Text)
            Dim rdrGetAnOption As SQLiteDataReader = cmdGetAnOption.ExecuteReader
            Dim intOptionCount As Integer = Integer.Parse(cmdGetOptionCount.ExecuteScalar.ToString)
            Dim intOption As Integer = VocabForm.RandomGenerator.GetNext(1, intWordCount)
            For i As Integer = 0 To intOption - 1
                rdrGetAnOption.Read()
            Next
            Options.Add(rdrGetAnOption("L2"))
        Loop

        Dim rdOptions As ArrayList = New ArrayList
        rdOptions.Add(rdOpt1)
        rdOptions.Add(rdOpt2)
        rdOptions.Add(rdOpt3)
        rdOptions.Add(rdOpt4)
        rdOptions.Add(rdOpt5)
        rdOptions.Add(rdOpt6)
        rdOptions.Add(rdOpt7)

        ' Options(0) is the correct answer, so it lands on a random button; each button gets
        ' exactly one text.
        Do While rdOptions.Count > 0
            Dim rdTmp As Integer = CType(Me.Owner, frmSollaNo).RandomGenerator.GetNext(0, rdOptions.Count - 1)
            CType(rdOptions.Item(rdTmp), RadioButton).Text = Options.Item(0).ToString
            Options.RemoveAt(0)
            rdOptions.RemoveAt(rdTmp)
        Loop

        UpdateFonts()

        IgnoreEvents = False
    End Sub

    Private Sub NotifyAnswer(ByVal Correct As Boolean, ByRef rd As RadioButton)
        If Correct Then
            Dim ogCol As Color = lblQuestion.BackColor
            lblQuestion.BackColor = Color.LightGreen
            lblQuestion.Text = frmSollaNo.GeneralStrings.GetString("Correct")
            RunningScore += 1
            ' Sleep blocks the UI thread, so the green label must be painted first.
            Me.Refresh()
            System.Threading.Thread.Sleep(600)
            lblQuestion.BackColor = ogCol
            lblSessionScore.Text = RunningScore.ToString
            ' Matches on L2 only, so every row with that text is updated, whatever its language.
            Dim cmdUpdateScore As SQLiteCommand = New SQLiteCommand("UPDATE Grammar SET Right = Right + 1 WHERE L2 = @L2", VocabForm.VocabDatabase)
            cmdUpdateScore.Parameters.AddWithValue("@L2", CorrectAnswer)
            cmdUpdateScore.ExecuteNonQuery()
            NewWord()
        Else
            ' A wrong answer keeps the same question and costs a point each time.
            rd.Font = New Font(rd.Font, FontStyle.Strikeout)
            RunningScore -= 1
            lblSessionScore.Text = RunningScore.ToString
            Dim cmdUpdateScore As SQLiteCommand = New SQLiteCommand("UPDATE Grammar SET Wrong = Wrong + 1 WHERE L2 = @L2", VocabForm.VocabDatabase)
            cmdUpdateScore.Parameters.AddWithValue("@L2", CorrectAnswer)
            cmdUpdateScore.ExecuteNonQuery()
        End If
    End Sub

End Class
