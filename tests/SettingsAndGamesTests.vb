''' <summary>
''' Tests the settings dialog, the problem word list, the mini trainer and the word match game, each
''' reached from the main window's menus, and checks their effects in the Settings and Words tables
''' through SQL. Settings is a single row that every test sees, so tests that change it put it back
''' in a Finally block, either with TemplateSettings or by resetting the one column they touched.
''' SettingsRow joins fourteen columns with '|' so one string comparison covers the whole row. Each
''' test that adds stacks gives them a language no other test in this class uses, which keeps its
''' counts and queries apart.
''' </summary>
Public Class SettingsAndGamesTests
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>
    ''' These are the values restored after a test, and other tests rely on them. The list colours
    ''' -1 and -2359297 alternate on the stack rows, L1Name reads English when the dialog opens, and
    ''' MatchingQRGB -61 and MatchingARGB -4128769 colour the word match buttons.
    ''' </summary>
    Private Const TemplateSettings As String = "UPDATE Settings SET DefaultStacksLanguage = '', ProgressInsteadOfCount = 1, StackListColor1 = -1, StackListColor2 = -2359297, " &
        "DaysBeforeStale = 14, DoNotPickFromLastX = 3, L1Name = 'English', FontName = 'Microsoft Sans Serif', FontSize = 12, FontNameAnswers = 'Microsoft Sans Serif', " &
        "FontSizeAnswers = 12, MatchingMode = 0, MatchingARGB = -4128769, MatchingQRGB = -61"

    Private Shared Function SettingsRow() As String
        ' SQLite's || turns each value into text, so the REAL FontSize reads '12.0' and colours
        ' read as signed integers. A NULL in any of these columns would make the whole result
        ' NULL.
        Return CStr(Ui.Sql("SELECT DefaultStacksLanguage || '|' || ProgressInsteadOfCount || '|' || StackListColor1 || '|' || StackListColor2 || '|' || DaysBeforeStale || '|' || " &
            "DoNotPickFromLastX || '|' || L1Name || '|' || FontName || '|' || FontSize || '|' || FontNameAnswers || '|' || FontSizeAnswers || '|' || MatchingMode || '|' || " &
            "MatchingARGB || '|' || MatchingQRGB FROM Settings"))
    End Function

    Private Shared Function OpenSettings() As frmSettings
        Ui.Post(Sub() Ui.Main.SettingsAndPreferencesToolStripMenuItem.PerformClick())
        Return CType(Ui.WaitForm("frmSettings"), frmSettings)
    End Function

    Private Shared Function MessageOf(ByVal item As ToolStripMenuItem) As String
        Ui.Post(Sub() item.PerformClick())
        Return Ui.AnswerMessage()
    End Function

    Private Shared Function Buttons(ByVal game As frmMatchingGame) As List(Of Button)
        ' Only visible buttons are counted, so a word the board hides drops out just as one it
        ' removes.
        Return Ui.Run(Function() game.pnlBoard.Controls.OfType(Of Button).Where(Function(b) b.Visible).ToList)
    End Function

    Private Shared Sub ClickWord(ByVal game As frmMatchingGame, ByVal text As String)
        ' First throws when no visible button carries that exact text, so clicking a word already
        ' cleared fails the test.
        Ui.Run(Sub() Buttons(game).First(Function(b) b.Text = text).PerformClick())
    End Sub

    <Fact>
    Public Sub SettingsChangeTheListAtOnceAndPersist()
        ' Two stacks in one language give two rows, which is enough to see the two list colours
        ' alternate.
        Ui.AddStack("Set one", "Settingese", 1)
        Dim id As Long = Ui.AddStack("Set two", "Settingese", 1)
        Ui.SelectStack("Settingese", id)
        Try
            Dim form As frmSettings = OpenSettings()
            Ui.Run(Sub()
                       form.cmbDefaultLanguage.SelectedItem = "Settingese"
                       form.chkProgressInsteadOfCount.Checked = False
                       form.pnlStackListColor1.BackColor = Color.FromArgb(255, 200, 0, 0)
                       form.pnlStackListColor2.BackColor = Color.FromArgb(255, 0, 0, 200)
                       form.nudDaysBeforeStale.Value = 30
                       form.txtL1Name.Text = "Deutsch"
                       ' NumericUpDown.Value is Decimal, hence 10.5D, and FontSizeAnswers then
                       ' reads '10.5' in SettingsRow.
                       form.nudFontSizeAnswers.Value = 10.5D
                       form.btnOK.PerformClick()
                   End Sub)
            ' Column 3 is headed by the WordsLeftinPhase string once ProgressInsteadOfCount is 0.
            ' The wait lets the list be redrawn before its colours are read.
            Ui.WaitFor(Function() Ui.Run(Function() Ui.Main.dgvStacks.Columns(3).HeaderText = frmSollaNo.GeneralStrings.GetString("WordsLeftinPhase")))
            Dim colours = Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Style.BackColor.ToArgb).ToList)
            Assert.Equal({Color.FromArgb(255, 200, 0, 0).ToArgb, Color.FromArgb(255, 0, 0, 200).ToArgb}, colours)
            ' The expected row holds the new language and 0 for the unticked box, followed by the
            ' two picked colours and 30 days. DoNotPickFromLastX and the fonts stay at their
            ' template values, answers are at 10.5, and the matching values are untouched.
            Assert.Equal("Settingese|0|" & Color.FromArgb(255, 200, 0, 0).ToArgb & "|" & Color.FromArgb(255, 0, 0, 200).ToArgb & "|30|3|Deutsch|Microsoft Sans Serif|12.0|Microsoft Sans Serif|10.5|0|-4128769|-61", SettingsRow())
            ' The next start reads the default language as InitialSetup does.
            Assert.Equal("Settingese", Ui.Sql("SELECT DefaultStacksLanguage FROM Settings"))
        Finally
            ' Puts back the shared row and redraws the list, which still shows the changed colours
            ' and count mode.
            Ui.Sql(TemplateSettings)
            Ui.Run(Sub() Ui.Main.doRefreshStackList())
        End Try
    End Sub

    <Fact>
    Public Sub SettingsShowTheStoredValuesAndCancelKeepsThem()
        ' Gold's ARGB is a negative Int32, stored as an integer like the other colour columns.
        Ui.Sql("UPDATE Settings SET FontName = 'DejaVu Sans', FontSize = 9.5, MatchingMode = 1, MatchingQRGB = @p0, DoNotPickFromLastX = 7", Color.Gold.ToArgb)
        Try
            Dim stored As String = SettingsRow()
            Dim form As frmSettings = OpenSettings()
            ' The size is formatted with the invariant culture so 9.5 never reads '9,5' on a
            ' machine that uses a decimal comma.
            Assert.Equal({"DejaVu Sans", "9.5", "1", CStr(Color.Gold.ToArgb), "7"}, Ui.Run(Function() {form.cmbFontName.Text, form.nudFontSize.Value.ToString("0.0", Globalization.CultureInfo.InvariantCulture), CStr(form.cmbMatchingMode.SelectedIndex), CStr(form.pnlMatchingQRGB.BackColor.ToArgb), CStr(form.nudDoNotPickFromLastX.Value)}))
            Ui.Run(Sub()
                       form.txtL1Name.Text = "Changed"
                       form.btnCancel.PerformClick()
                   End Sub)
            Ui.WaitFor(Function() Not Ui.Run(Function() form.Visible))
            ' Cancel must leave the stored row exactly as it was, even though a text box had been
            ' changed.
            Assert.Equal(stored, SettingsRow())
            ' Reopened, the dialog shows the stored row again, and OK writes it back unchanged.
            form = OpenSettings()
            Assert.Equal("English", Ui.Run(Function() form.txtL1Name.Text))
            Ui.Run(Sub() form.btnOK.PerformClick())
            Ui.WaitFor(Function() Not Ui.Run(Function() form.Visible))
            Assert.Equal(stored, SettingsRow())
        Finally
            Ui.Sql(TemplateSettings)
        End Try
    End Sub

    <Fact>
    Public Sub ProblemWordListBecomesAListedStack()
        Dim id As Long = Ui.AddStack("Hard", "Problemese", 10)
        ' Of the ten words, only 3 and 7 have been missed.
        Ui.Sql("UPDATE Words SET TotalMisses = 2 WHERE StackID = @p0 AND English IN ('Hard en 3', 'Hard en 7')", id)
        Ui.SelectStack("Problemese", id)
        Ui.Post(Sub() Ui.Main.CreateProblemWordListToolStripMenuItem.PerformClick())
        Dim form As frmProblemWordList = CType(Ui.WaitForm("frmProblemWordList"), frmProblemWordList)
        Assert.Equal("Problemese", Ui.Run(Function() form.cmbLanguage.Text))
        Ui.Run(Sub() form.txtStackName.Text = "Hard ones")
        Ui.Post(Sub() form.btnCreate.PerformClick())
        Assert.Contains(frmSollaNo.GeneralStrings.GetString("NewStackAdded"), Ui.AnswerMessage())
        Dim newID As Long = CLng(Ui.Sql("SELECT ID FROM Stacks WHERE Name = 'Hard ones'"))
        ' The new stack holds just those two words, copied with their misses cleared and Learned
        ' 0.
        Assert.Equal("Hard en 3|Hard fo 3,Hard en 7|Hard fo 7", Ui.Sql("SELECT GROUP_CONCAT(English || '|' || Target) FROM Words WHERE StackID = @p0 AND TotalMisses = 0 AND Learned = 0", newID))
        Dim listed = Ui.Run(Function() Ui.Main.dgvStacks.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString & "/" & r.Cells(2).Value.ToString).ToList)
        ' Column 2 is the word count, and the new stack is the only selected row.
        Assert.Equal({"Hard ones/2"}, listed)
    End Sub

    <Fact>
    Public Sub ProblemWordsAreTheMostMissedShareInTheLanguage()
        Dim id As Long = Ui.AddStack("Mixed", "Missese", 5)
        Dim other As Long = Ui.AddStack("Elsewhere", "Otherese", 1)
        ' Misses/corrects: 1: 1/9, 2: never missed, 3: 3/1, 4: 1/1, 5: 6/2; the other language 9/0.
        Dim counts = {({1, 9}), ({0, 4}), ({3, 1}), ({1, 1}), ({6, 2})}
        For i As Integer = 0 To 4
            Ui.Sql("UPDATE Words SET TotalMisses = @p0, TotalCorrects = @p1 WHERE English = @p2", counts(i)(0), counts(i)(1), "Mixed en " & (i + 1))
        Next
        Ui.Sql("UPDATE Words SET TotalMisses = 9 WHERE StackID = @p0", other)
        ' FindProblemWords returns word IDs, and each ID is mapped back to its English text and
        ' cut down to its number. The shares of misses are: word 1 has 1 of 10, word 3 has 3 of 4,
        ' word 4 has 1 of 2 and word 5 has 6 of 8.
        Dim words As Func(Of Integer, String) = Function(max) String.Join(",", Ui.Run(Function() frmProblemWordList.FindProblemWords(Ui.Main.VocabDatabase, "Missese", max)).Select(Function(w) CStr(Ui.Sql("SELECT English FROM Words WHERE ID = @p0", w)).Replace("Mixed en ", "")))
        ' 3 and 5 both missed 3 of 4 times: more misses first.
        Assert.Equal("5,3,4,1", words(10))
        ' With max 2 only the two highest shares stay. Word 2 is never listed, and the Otherese
        ' word's 9 misses play no part in Missese.
        Assert.Equal("5,3", words(2))
    End Sub

    <Fact>
    Public Sub MiniTrainerAsksTheSelectedStacksAndRecordsAnswers()
        Dim first As Long = Ui.AddStack("Mini a", "Minilang", 8)
        Dim second As Long = Ui.AddStack("Mini b", "Minilang", 8)
        Ui.SelectStack("Minilang", first)
        ' With no row selected, the trainer gives the SelectStackFirst message instead of opening.
        Ui.Run(Sub() Ui.Main.dgvStacks.ClearSelection())
        Assert.Contains(frmSollaNo.GeneralStrings.GetString("SelectStackFirst"), MessageOf(Ui.Main.ShowMiniTrainerToolStripMenuItem))

        Ui.Settle()
        ' Both Minilang stacks are selected, so questions can come from either.
        Ui.Run(Sub() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).ToList.ForEach(Sub(r) r.Selected = True))
        Ui.Post(Sub() Ui.Main.ShowMiniTrainerToolStripMenuItem.PerformClick())
        Dim form As frmMiniTrainer = CType(Ui.WaitForm("frmMiniTrainer"), frmMiniTrainer)
        ' The main window is hidden while the trainer is open and shows again after it closes.
        Ui.WaitFor(Function() Ui.Run(Function() form.lblQuestion.Text <> "" And Not Ui.Main.Visible))
        Dim asked As New HashSet(Of String)
        For i As Integer = 1 To 12
            Dim question As String = Ui.Run(Function() form.lblQuestion.Text)
            ' The first six characters, 'Mini a' or 'Mini b', name the stack a question came from.
            asked.Add(question.Substring(0, 6))
            ' Right answers, typed in capitals; one wrong answer.
            Dim answer As String = IIf(i = 1, "wrong", question.Replace(" en ", " fo ").ToUpper).ToString
            Ui.Run(Sub() form.txtAnswer.Text = answer)
            Ui.Post(Sub() form.btnCheck.PerformClick())
            ' Each check adds exactly one to misses plus corrects across both stacks, so after the
            ' i-th answer the sum is i. Waiting on that sum also keeps the next read from catching
            ' the old question.
            Ui.WaitFor(Function() CLng(Ui.Sql("SELECT SUM(TotalMisses + TotalCorrects) FROM Words WHERE StackID IN (@p0, @p1)", first, second)) = i)
            ' A wrong answer shows 'question = right answer'. The capitalised answers of the other
            ' eleven still count as Correct, so the check ignores letter case.
            Assert.Equal(IIf(i = 1, question & " = " & question.Replace(" en ", " fo "), frmSollaNo.GeneralStrings.GetString("Correct")), Ui.Run(Function() form.lblResult.Text))
        Next
        Dim totals As String = CStr(Ui.Sql("SELECT SUM(TotalMisses) || '/' || SUM(TotalCorrects) FROM Words WHERE StackID IN (@p0, @p1) AND ShownBefore = 1", first, second))
        ' One miss and eleven corrects, all on words now marked ShownBefore.
        Assert.Equal("1/11", totals)
        Ui.Run(Sub() form.Close())
        Ui.WaitFor(Function() Ui.Run(Function() Ui.Main.Visible))
        Assert.True(asked.SetEquals({"Mini a", "Mini b"}), String.Join(",", asked))
    End Sub

    <Fact>
    Public Sub WordMatchBoardIsClearedByMatchingEachPair()
        ' 17 words is one short of 18, so the game refuses this stack.
        Dim small As Long = Ui.AddStack("Few", "Matchese", 17)
        Dim id As Long = Ui.AddStack("Match", "Matchese", 18)
        Ui.SelectStack("Matchese", small)
        Assert.Contains(frmSollaNo.GeneralStrings.GetString("Need18WordsForWordMatch"), MessageOf(Ui.Main.PlayWordMatchToolStripMenuItem))
        ' Fewer than 8 words, all mastered: the word list is read with the fallback, which throws.
        Dim done As Long = Ui.AddStack("Done", "Matchese", 5)
        Ui.Sql("UPDATE Words SET Learned = 1, Mastered = 1 WHERE StackID = @p0", done)
        Ui.SelectStack("Matchese", done)
        Assert.Contains(frmSollaNo.GeneralStrings.GetString("Need18WordsForWordMatch"), MessageOf(Ui.Main.PlayWordMatchToolStripMenuItem))

        Ui.SelectStack("Matchese", id)
        Ui.Post(Sub() Ui.Main.PlayWordMatchToolStripMenuItem.PerformClick())
        Dim game As frmMatchingGame = CType(Ui.WaitForm("frmMatchingGame"), frmMatchingGame)
        ' 18 words give 36 buttons, one for each English word and one for each foreign word.
        Assert.Equal(36, Buttons(game).Count)
        ' With MatchingMode 0, English buttons take MatchingQRGB and foreign ones MatchingARGB,
        ' both set by TemplateSettings.
        Assert.Equal(-61, Ui.Run(Function() Buttons(game).First(Function(b) b.Text = "Match en 1").BackColor.ToArgb))
        Assert.Equal(-4128769, Ui.Run(Function() Buttons(game).First(Function(b) b.Text = "Match fo 1").BackColor.ToArgb))
        ' A wrong translation leaves both on the board.
        ClickWord(game, "Match en 1")
        ClickWord(game, "Match fo 2")
        Assert.Equal(36, Buttons(game).Count)
        For i As Integer = 1 To 18
            ClickWord(game, "Match en " & i)
            ClickWord(game, "Match fo " & i)
        Next
        Assert.Empty(Buttons(game))
        Assert.StartsWith("Board finished", Ui.Run(Function() game.lblStatus.Text))
        Ui.Run(Sub() game.Close())
    End Sub

    <Fact>
    Public Sub WordMatchModeOneAsksForeignAndSharedTranslationsMatchEither()
        ' Eighteen rows, with English in column 0 and foreign in column 1; rows 0 and 1 share the
        ' foreign word 'same'.
        Dim items(17, 1) As String
        For k As Integer = 0 To 17
            items(k, 0) = "en " & k
            items(k, 1) = IIf(k < 2, "same", "fo " & k).ToString
        Next
        Ui.Sql("UPDATE Settings SET MatchingMode = 1")
        Try
            ' The game is built straight from the array, with the main window as owner, instead of
            ' from a stack.
            Dim game As frmMatchingGame = Ui.Run(Function()
                                                     Dim g As New frmMatchingGame(items)
                                                     g.Owner = Ui.Main
                                                     g.Show()
                                                     Return g
                                                 End Function)
            ' The foreign words ask now: an English word picked first does nothing.
            ClickWord(game, "en 5")
            ' fo 5 is the word asking now, and en 6 is not its translation, so all 36 buttons
            ' stay. Had the earlier en 5 click counted, fo 5 would have finished a pair.
            ClickWord(game, "fo 5")
            ClickWord(game, "en 6")
            Assert.Equal(36, Buttons(game).Count)
            ' Each 'same' button can be matched with either en 1 or en 0, and clearing two pairs
            ' leaves 32.
            ClickWord(game, "same")
            ClickWord(game, "en 1")
            ClickWord(game, "same")
            ClickWord(game, "en 0")
            Assert.Equal(32, Buttons(game).Count)
            Ui.Run(Sub() game.Close())
        Finally
            ' MatchingMode 0 is the template value the other word match test expects.
            Ui.Sql("UPDATE Settings SET MatchingMode = 0")
        End Try
    End Sub
End Class
