Imports System.Reflection

Public Class StudyTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so Ui.Start runs before every test here.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function S(ByVal key As String) As String
        ' Texts are looked up by key, so the expected messages follow whatever language the
        ' strings hold.
        Return frmSollaNo.GeneralStrings.GetString(key)
    End Function

    Private Shared Function Status(ByVal id As Integer) As String
        ' The status text as the stack grid shows it, built from a status number.
        Return New StackStatus(id).ToString
    End Function

    ''' <summary>The grid row of a stack: name, status, words, progress or words left.</summary>
    Private Shared Function Row(ByVal id As Long) As String()
        ' Finds the row whose sixth cell holds the stack id and returns every cell as text; First
        ' throws when no row has that id.
        Return Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value.ToString = id.ToString).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString).ToArray)
    End Function

    Private Shared Function Study(Of T As Form)(ByVal item As Object) As T
        ' The item is late bound, so a menu item and a button both work; the click is posted
        ' rather than run, and the form it opens is then awaited by the name of its type.
        Ui.Post(Sub() item.PerformClick())
        Return CType(Ui.WaitForm(GetType(T).Name), T)
    End Function

    Private Shared Function Shown(ByVal f As Form) As Boolean
        ' Visible is read on the UI thread; the study loops stop as soon as the form hides.
        Return Ui.Run(Function() f.Visible)
    End Function

    ''' <summary>Clicks the right (or a wrong) translation of the word shown; Ui.AddStack's words pair "x fo i" with "x en i".</summary>
    Private Shared Sub Learn(ByVal f As frmLearning, ByVal right As Boolean)
        Ui.Run(Sub()
                   Dim answer As String = f.lblWord.Text.Replace(" fo ", " en ")
                   ' (b.Text = answer) = right picks the first choice that matches when right is
                   ' True and the first that does not when it is False; for example 'x fo 3' gives
                   ' the answer 'x en 3'.
                   f.btnChoices.First(Function(b) (b.Text = answer) = right).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Types the answer in capitals with an accent, which still counts as right.</summary>
    Private Shared Sub Master(ByVal f As frmMastering)
        Ui.Run(Sub()
                   ' For a shown word 'x en 3' this types 'X FÓ 3', so the check must ignore both
                   ' case and the accent.
                   f.txtAnswer.Text = f.lblWord.Text.Replace(" en ", " fó ").ToUpper
                   f.btnCheck.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnattemptedStackIsLearnedThenMastered()
        Dim id As Long = Ui.AddStack("Tagalog phrases A", "Tagalog", 8)
        Ui.SelectStack("Tagalog", id)
        ' At the largest word font the settings offer each choice holds its translation on one line
        ' with the room Mono's button needs to draw it (4 pixels above and below, 1 at each side),
        ' and the window, wider than the main window it is centred on, lies on the screen.
        Dim size As Object = Ui.Sql("SELECT FontSize FROM Settings")
        Ui.Sql("UPDATE Settings SET FontSize = 72")
        Dim f As frmLearning = Study(Of frmLearning)(Ui.Main.StudySelectedStackToolStripMenuItem)
        Ui.Sql("UPDATE Settings SET FontSize = @p0", size)
        ' The spare room of each button is its size less its measured text; at least 2 wide and 8
        ' high matches one pixel at each side and four above and below.
        Dim room As Size() = Ui.Run(Function() f.btnChoices.Select(Function(b) b.Size - TextRenderer.MeasureText(b.Text, b.Font)).ToArray)
        Assert.All(room, Sub(r) Assert.True(r.Width >= 2 AndAlso r.Height >= 8, r.ToString))
        Assert.True(Ui.Run(Function() Screen.FromControl(f).WorkingArea.Contains(f.Bounds)), Ui.Run(Function() f.Bounds.ToString))
        Assert.Equal({"Tagalog:", "English:"}, Ui.Run(Function() {f.lblQuestionLang.Text, f.lblAnswerLang.Text}))
        ' Three right answers and then one wrong one.
        For i As Integer = 1 To 3
            Learn(f, True)
        Next
        Learn(f, False)
        Ui.Run(Sub() f.Close())
        ' Four different words (none of the last three shown comes again): 3 of 40 points.
        Ui.WaitFor(Function() Row(id)(1) = Status(1))
        ' Three of 40 points is 7.5 percent, which the grid shows rounded as 8%.
        Assert.Equal("8%", Row(id)(3))

        f = Study(Of frmLearning)(Ui.Main.StudySelectedStackToolStripMenuItem)
        ' At most 300 answers keep a failing run from looping forever; the form hides once every
        ' word is learned.
        For i As Integer = 1 To 300
            If Not Shown(f) Then Exit For
            Learn(f, True)
        Next
        ' Answering Yes to the congratulations goes on to mastering, whose window is then closed
        ' unused.
        Assert.Equal(S("Congratulations") & ": " & S("congrats_Learned"), Ui.AnswerMessage("Yes"))
        Dim m As Form = Ui.WaitForm("frmMastering")
        Ui.Run(Sub() m.Close())
        Ui.WaitFor(Function() Row(id)(1) = Status(4))
        Assert.Equal("100%", Row(id)(3))

        ' A learned stack is mastered with typed answers.
        Dim t As frmMastering = Study(Of frmMastering)(Ui.Main.Button1)
        For i As Integer = 1 To 300
            If Not Shown(t) Then Exit For
            Master(t)
        Next
        Assert.Equal(S("Congratulations") & ": " & S("congrats_Mastered"), Ui.AnswerMessage("OK"))
        Ui.WaitFor(Function() Row(id)(1) = Status(5))
        Assert.NotNull(Ui.Sql("SELECT MasteredDate FROM Stacks WHERE ID = @p0", id))
    End Sub

    <Fact>
    Public Sub AMasteredStackOffersToStartOverReviewOrCancel()
        Dim id As Long = Ui.AddStack("Tagalog M", "Tagalog", 8)
        For Each choice As String In {"rdCancel", "rdLearned", "rdUnattempted"}
            ' The flags and the date are set again on each pass, since the previous choice changes
            ' them.
            Ui.Sql("UPDATE Words SET ShownBefore = 1, Learned = 1, Mastered = 1 WHERE StackID = @p0", id)
            ' A date of now is recent, so the stack still counts as mastered and the choice dialog
            ' appears.
            Ui.Sql("UPDATE Stacks SET MasteredDate = @p0 WHERE ID = @p1", Now.ToString, id)
            Ui.SelectStack("Tagalog", id)
            Dim a As frmAmbigStudy = Study(Of frmAmbigStudy)(Ui.Main.StudySelectedStackToolStripMenuItem)
            ' Checking a radio button acts on the choice at once; no other button is pressed.
            Ui.Run(Sub() CType(a.Controls(choice), RadioButton).Checked = True)
            Select Case choice
                Case "rdCancel"
                    Ui.WaitFor(Function() Not Shown(a))
                    Ui.WaitFor(Function() Row(id)(1) = Status(5))
                Case "rdLearned"
                    Dim m As Form = Ui.WaitForm("frmMastering")
                    ' Review keeps all 8 words learned but clears their mastered flag.
                    Assert.Equal(8L, CLng(Ui.Sql("SELECT SUM(Learned) - SUM(Mastered) FROM Words WHERE StackID = @p0", id)))
                    Ui.Run(Sub() m.Close())
                Case "rdUnattempted"
                    Dim l As Form = Ui.WaitForm("frmLearning")
                    ' Starting over clears both flags on all 8 words.
                    Assert.Equal(0L, CLng(Ui.Sql("SELECT SUM(Learned) + SUM(Mastered) FROM Words WHERE StackID = @p0", id)))
                    Ui.Run(Sub() l.Close())
            End Select
        Next
    End Sub

    <Fact>
    Public Sub AStackOfFewerThan8WordsOrTwoStacksGetTheMessage()
        ' Seven words is one short of the minimum of 8; the second stack is there so that
        ' selecting every row later gives two stacks.
        Dim small As Long = Ui.AddStack("Tagalog S", "Tagalog", 7)
        Ui.AddStack("Tagalog T", "Tagalog", 8)
        Ui.SelectStack("Tagalog", small)
        Ui.Post(Sub() Ui.Main.Button1.PerformClick())
        ' StartsWith leaves room for text after the stack's name.
        Assert.StartsWith(S("NotEnoughWords") & ": " & S("TheStack") & " 'Tagalog S' " & S("LessThan8CannotStudy"), Ui.AnswerMessage())
        ' Testable picks can take every other word of the stack, and asking for more ends with the exception.
        Dim word As clsVocabWord = Ui.Run(Function() Ui.Main.FindRandomWord(True, True))
        Dim others As New ArrayList
        ' With the 7-word stack selected, one picked word leaves exactly 6 others to draw.
        Ui.Run(Sub() Ui.Main.FindRandomWords(True, others, 6, True, word))
        Assert.Equal(6, others.Count)
        ' True only when asking for 7 others raises MinimumWordsException.
        Assert.True(Ui.Run(Function()
                               Try
                                   Ui.Main.FindRandomWords(True, New ArrayList, 7, True, word)
                               Catch ex As MinimumWordsException
                                   Return True
                               End Try
                               Return False
                           End Function))
        Ui.Settle()
        ' Selecting every row selects both stacks, which study refuses.
        Ui.Run(Sub() Ui.Main.dgvStacks.SelectAll())
        Ui.Post(Sub() Ui.Main.StudySelectedStackToolStripMenuItem.PerformClick())
        Assert.Equal(S("TooManyStacks") & ": " & S("ChooseOnlyOneStack"), Ui.AnswerMessage())
    End Sub

    <Fact>
    Public Sub RandomNumbersTakeEachValueFromLowerToUpperAlike()
        ' Callers pass the last index as the upper bound, as learning does for the right answer's place.
        Dim counts(2) As Integer
        For i As Integer = 1 To 3000
            counts(Ui.Main.RandomGenerator.GetNext(0, 2)) += 1
        Next
        Assert.All(counts, Sub(c) Assert.InRange(c, 800, 1200))
    End Sub

    <Fact>
    Public Sub StudyRandomTakesTheFirstPriorityWith8WordsAndSelectRandomOnlySelects()
        Dim fresh As Long = Ui.AddStack("Ilocano new", "Ilocano", 8)
        Dim started As Long = Ui.AddStack("Ilocano started", "Ilocano", 8)
        Dim small As Long = Ui.AddStack("Ilocano small", "Ilocano", 3)
        ' The fresh stack has nothing shown, the started one has every word shown, and the small
        ' one has all words learned but only 3 of them.
        Ui.Sql("UPDATE Words SET ShownBefore = 1 WHERE StackID = @p0", started)
        ' Learned comes before Learning, but this stack is too small.
        Ui.Sql("UPDATE Words SET ShownBefore = 1, Learned = 1 WHERE StackID = @p0", small)
        Ui.SelectStack("Ilocano", fresh)
        ' Run waits for the click; the selection must move to the started stack while no study
        ' form opens.
        Ui.Run(Sub() Ui.Main.SelectRandomStackToolStripMenuItem.PerformClick())
        Assert.Equal("Ilocano started", Ui.Run(Function() Ui.Main.dgvStacks.SelectedRows(0).Cells(0).Value.ToString))
        Assert.False(Ui.Run(Function() Application.OpenForms.OfType(Of frmStudy).Any(Function(x) x.Visible)))

        Ui.SelectStack("Ilocano", fresh)
        ' Button2 studies the chosen stack at once, and the learning form's title ends with that
        ' stack's name.
        Ui.Post(Sub() Ui.Main.Button2.PerformClick())
        Dim f As Form = Ui.WaitForm("frmLearning")
        Assert.EndsWith("Ilocano started", Ui.Run(Function() f.Text))
        Ui.Run(Sub() f.Close())

        ' With the two 8-word stacks emptied, only the 3-word stack is left, so no stack
        ' qualifies.
        Ui.Sql("DELETE FROM Words WHERE StackID IN (@p0, @p1)", fresh, started)
        Ui.SelectStack("Ilocano", small)
        Ui.Post(Sub() Ui.Main.StudyRandomStackToolStripMenuItem.PerformClick())
        Assert.Equal(S("InsufficientInformation") & ": " & S("NoStacksWith8Words"), Ui.AnswerMessage())
    End Sub

    <Fact>
    Public Sub ARecordingPlaysForAWordThatHasOne()
        ' Mandarin languages take their recordings from Sounds/cmn-balm-congcong_ogg beside the program.
        Dim folder As String = Path.Combine(Path.GetDirectoryName(GetType(frmSollaNo).Assembly.Location), "Sounds", "cmn-balm-congcong_ogg")
        Directory.CreateDirectory(folder)
        Dim data As String = Path.GetDirectoryName(GetType(StudyTests).Assembly.Location)
        ' Walks up from the test assembly's folder until one of its parents holds data/word.ogg.
        While Not File.Exists(Path.Combine(data, "data", "word.ogg"))
            data = Path.GetDirectoryName(data)
        End While
        File.Copy(Path.Combine(data, "data", "word.ogg"), Path.Combine(folder, "word.ogg"), True)
        ' The index tags the words 'Sound fo 1' to 'Sound fo 7', all with the same file, so word 8
        ' of the stack has no recording.
        File.WriteAllText(Path.Combine(folder, "index.xml"), "<index>" & String.Concat(Enumerable.Range(1, 7).Select(Function(i) "<file path=""word.ogg""><tag swac_text=""Sound fo " & i & """/></file>")) & "</index>")
        Dim player As FieldInfo = GetType(frmSollaNo).GetField("oggPlayer", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The private player is cleared by reflection, so a value found later shows that this test
        ' created one.
        Ui.Run(Sub() player.SetValue(Ui.Main, Nothing))

        Dim id As Long = Ui.AddStack("Sound", "Mandarin (study)", 8)
        Ui.SelectStack("Mandarin (study)", id)
        Dim f As frmLearning = Study(Of frmLearning)(Ui.Main.StudySelectedStackToolStripMenuItem)
        ' Word 8 has no recording; the first other word shown plays its own.
        While Ui.Run(Function() f.lblWord.Text = "Sound fo 8")
            Assert.False(Ui.Run(Function() f.btnPlay.Visible))
            Learn(f, True)
        End While
        Assert.True(Ui.Run(Function() f.btnPlay.Visible))
        ' The player field is filled again once a recording has played.
        Assert.NotNull(Ui.Run(Function() player.GetValue(Ui.Main)))
        Ui.Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub SetLastTryMarksAfterRightAnswersInARowAndAWrongAnswerTakesTheMarkBack()
        Dim id As Long = Ui.AddStack("Tagalog R", "Tagalog", 8)
        Dim word As Long = CLng(Ui.Sql("SELECT MIN(ID) FROM Words WHERE StackID = @p0", id))
        ' Joins Learned, Mastered and the three last-try results, then a space and the correct and
        ' miss totals, into one string.
        Dim Tries As Func(Of String) = Function() CStr(Ui.Sql("SELECT Learned || Mastered || LastTry1Result || LastTry2Result || LastTry3Result || ' ' || TotalCorrects || TotalMisses FROM Words WHERE ID = @p0", word))
        For Each right As Boolean In {True, False, True, True}
            Ui.Run(Sub() Ui.Main.SetLastTry(True, word, right, 3))
        Next
        ' After right, wrong, right, right the totals are 3 and 1, and the tries hold only the two
        ' rights since the miss.
        Assert.Equal("00110 31", Tries())
        Ui.Run(Sub() Ui.Main.SetLastTry(True, word, True, 3))
        ' This fifth answer is the third right in a row with 3 passed, so it sets Learned and
        ' clears the tries.
        Assert.Equal("10000 41", Tries())
        ' Marked: a right answer changes nothing, a wrong one clears the mark and the tries.
        Ui.Run(Sub() Ui.Main.SetLastTry(True, word, True, 3))
        Assert.Equal("10000 41", Tries())
        Ui.Run(Sub() Ui.Main.SetLastTry(True, word, False, 3))
        Assert.Equal("00000 42", Tries())
        ' Mastering marks its own flag and stamps the stack.
        Assert.IsType(Of DBNull)(Ui.Sql("SELECT MasteredDate FROM Stacks WHERE ID = @p0", id))
        ' With 1 passed, a single right answer sets Mastered, making the totals 5 and 2, and fills
        ' MasteredDate.
        Ui.Run(Sub() Ui.Main.SetLastTry(False, word, True, 1))
        Assert.Equal("01000 52", Tries())
        Assert.IsType(Of String)(Ui.Sql("SELECT MasteredDate FROM Stacks WHERE ID = @p0", id))
    End Sub

    <Fact>
    Public Sub AStackMasteredLongerAgoThanTheStaleDaysIsMasteredAgain()
        Dim id As Long = Ui.AddStack("Tagalog O", "Tagalog", 8)
        Ui.Sql("UPDATE Words SET ShownBefore = 1, Learned = 1, Mastered = 1 WHERE StackID = @p0", id)
        ' Mastered 14.5 days ago, which the grid shows as status 3 rather than as mastered.
        Ui.Sql("UPDATE Stacks SET MasteredDate = @p0 WHERE ID = @p1", Now.AddDays(-14.5).ToString, id)
        Ui.SelectStack("Tagalog", id)
        Assert.Equal(Status(3), Row(id)(1))
        Dim m As frmMastering = Study(Of frmMastering)(Ui.Main.StudySelectedStackToolStripMenuItem)
        ' Opening mastering on such a stack clears the mastered flag of every word.
        Assert.Equal(0L, CLng(Ui.Sql("SELECT SUM(Mastered) FROM Words WHERE StackID = @p0", id)))
        Ui.Run(Sub() m.Close())
        ' Once the form closes, the stack is back to status 4.
        Ui.WaitFor(Function() Row(id)(1) = Status(4))
    End Sub
End Class
