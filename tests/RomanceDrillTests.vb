Imports System.Reflection

''' <summary>
''' The French, Italian and Spanish verb drills and the form drills, opened from the Grammar Drills
''' menus of the real main window.
''' </summary>
Public Class RomanceDrillTests
    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function MenuItem(ByVal name As String) As ToolStripMenuItem
        Return CType(GetType(frmSollaNo).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Ui.Main), ToolStripMenuItem)
    End Function

    Private Shared Function Box(ByVal f As Form, ByVal name As String) As TextBox
        Return CType(f.Controls(name), TextBox)
    End Function

    ''' <summary>Focuses a box and types the text into it; returns the name of the box that has the focus afterwards.</summary>
    Private Shared Function Type(ByVal f As Form, ByVal name As String, ByVal text As String) As String
        Return Ui.Run(Function()
                          Box(f, name).Focus()
                          Box(f, name).Text = text
                          Return f.ActiveControl.Name
                      End Function)
    End Function

    Private Shared Sub Close(ByVal f As Form)
        Ui.Run(Sub() CType(f.Controls("btnClose"), Button).PerformClick())
        Ui.WaitFor(Function() Ui.Run(Function() Not f.Visible))
        Ui.Run(Sub() f.Dispose())
    End Sub

    Private Shared Function AnswerBoxes(ByVal f As Form) As List(Of TextBox)
        Return Ui.Run(Function() f.Controls.OfType(Of TextBox).Where(Function(t) t.Enabled AndAlso t.TabStop AndAlso Not t.Name.StartsWith("txt")).ToList)
    End Function

    <Theory>
    <InlineData("SimpleTensesToolStripMenuItem", "frmFrenchRegularVerbsSimple", "parler (to speak)", "FutureNOSOTROS", "parlerons", "parlé")>
    <InlineData("SimpleTensesToolStripMenuItem3", "frmFrenchRegularVerbsSimple", "choisir (to choose)", "PresentIndicativeNOSOTROS", "choisissons", "choisi")>
    <InlineData("SimpleTensesToolStripMenuItem1", "frmFrenchRegularVerbsSimple", "vendre (to sell)", "PreteriteNOSOTROS", "vendimes", "vendu")>
    <InlineData("SimpleTensesToolStripMenuItem2", "frmFrenchIrregularVerbsSimple", "rdAvoir", "PreteriteNOSOTROS", "eumes", "eu")>
    <InlineData("CompoundTensesToolStripMenuItem2", "frmFrenchIrregularVerbsCompound", "rdAller", "PresentPerfectIndicativeYO", "suis alle", "suis allé")>
    <InlineData("SimpleTensesToolStripMenuItem8", "frmItalianRegularVerbsSimple", "parlare (to speak)", "PreteriteUD", "parlo", "parlato")>
    <InlineData("SimpleTensesToolStripMenuItem9", "frmItalianRegularVerbsSimple", "credere (to believe)", "PreteriteUD", "crede", "creduto")>
    <InlineData("SimpleTensesToolStripMenuItem10", "frmItalianRegularVerbsSimple", "partire (to leave)", "FutureUD", "partira", "partito")>
    <InlineData("SimpleTensesToolStripMenuItem11", "frmItalianIrregularVerbsSimple", "rdFare", "PresentIndicativeYO", "faccio", "fatto")>
    <InlineData("SimpleTensesToolStripMenuItem4", "frmSpanishRegularVerbsSimple", "hablar (to speak)", "PreteritYO", "hable", "hablado")>
    <InlineData("SimpleTensesToolStripMenuItem5", "frmSpanishRegularVerbsSimple", "comer (to eat)", "ImperfectIndicativeNOSOTROS", "comiamos", "comido")>
    <InlineData("SimpleTensesToolStripMenuItem6", "frmSpanishRegularVerbsSimple", "vivir (to live)", "ImperativeVosotros", "vivid", "vivido")>
    Public Sub VerbDrillChecksTypedFormsAndShowsAnswers(ByVal menu As String, ByVal form As String, ByVal verb As String, ByVal boxName As String, ByVal typed As String, ByVal participle As String)
        Dim f As Form = Ui.Open(MenuItem(menu), form)
        Try
            ' Choosing the verb: a list entry or a radio button.
            Ui.Run(Sub()
                       If verb.StartsWith("rd") Then
                           CType(f.Controls.Find(verb, True)(0), RadioButton).Checked = True
                       Else
                           CType(f.Controls("lstVerbs"), ListBox).SelectedItem = verb
                       End If
                   End Sub)
            Dim b As TextBox = Box(f, boxName)
            Dim nextBox As Control = Ui.Run(Function() f.GetNextControl(b, True))
            ' A wrong form stays white and keeps the focus.
            Assert.Equal(boxName, Type(f, boxName, typed & "x"))
            Assert.Equal(Color.White, Ui.Run(Function() b.BackColor))
            ' The right form, typed without accents, turns green, gets its accents and moves on.
            Assert.Equal(nextBox.Name, Type(f, boxName, typed))
            Assert.Equal(Color.LightGreen, Ui.Run(Function() b.BackColor))
            Assert.Equal(typed, frmSollaNo.RemoveDiacritics(Ui.Run(Function() b.Text)))
            Ui.Run(Sub() CType(f.Controls("btnShowAnswers"), Button).PerformClick())
            Dim boxes As List(Of TextBox) = AnswerBoxes(f)
            Assert.True(boxes.Count >= 42)
            Assert.All(boxes, Sub(t) Assert.Equal(Color.LightGreen, Ui.Run(Function() t.BackColor)))
            Assert.Equal(participle, Ui.Run(Function() If(f.Controls("PassiveParticiple"), f.Controls("PresentPerfectIndicativeYO")).Text))
        Finally
            Close(f)
        End Try
    End Sub

    <Theory>
    <InlineData("FrenchGrammarDrillsToolStripMenuItem", "French", 72, 72)>
    <InlineData("ItalianGrammarDrillsToolStripMenuItem", "Italian", 72, 16)>
    <InlineData("SpanishGrammarDrillsToolStripMenuItem", "Spanish", 12, 12)>
    Public Sub FormDrillScoresRightAndWrongChoices(ByVal menu As String, ByVal language As String, ByVal wordSize As Integer, ByVal fontSize As Integer)
        Dim oldLanguage As String = Ui.Run(Function() Ui.Main.cmbLang.Text)
        Dim sizes As Object() = {Ui.Sql("SELECT FontSize FROM Settings"), Ui.Sql("SELECT FontSizeAnswers FROM Settings")}
        Ui.Sql("UPDATE Settings SET FontSize = @p0, FontSizeAnswers = @p1", wordSize, fontSize)
        Dim f As Form = Ui.Open(MenuItem(menu), "frmFormDrill")
        Ui.Sql("UPDATE Settings SET FontSize = @p0, FontSizeAnswers = @p1", sizes)
        Try
            Dim question As Label = CType(f.Controls("lblQuestion"), Label)
            Dim choices As List(Of RadioButton) = Ui.Run(Function() f.Controls("GroupBox2").Controls.OfType(Of RadioButton).OrderBy(Function(c) c.Top).ToList)
            ' In the answer font each choice holds its text on one line beside its round button (Mono
            ' draws no text that does not fit), above the next choice and inside the group, and the
            ' window stays on the screen, scrolling down to Close where it is taller; at the default
            ' font the layout is as designed.
            Dim rows As Rectangle() = Ui.Run(Function() choices.Select(Function(c) c.Bounds).ToArray)
            Dim texts As Size() = Ui.Run(Function() choices.Select(Function(c) TextRenderer.MeasureText(c.Text, c.Font)).ToArray)
            For i As Integer = 0 To 6
                Assert.True(rows(i).Height >= texts(i).Height AndAlso rows(i).Width >= texts(i).Width + 17, rows(i).ToString & " " & texts(i).ToString)
                Assert.True(rows(i).Bottom <= If(i < 6, rows(i + 1).Top, Ui.Run(Function() f.Controls("GroupBox2").ClientSize.Height)))
            Next
            ' The question box holds the lines its text wraps to in the word font, as the label lays
            ' them out (TextRenderer breaks some prompts, such as "I will be", where it does not).
            Dim lines As Size = Ui.Run(Function() question.GetPreferredSize(New Size(question.ClientSize.Width, 0)))
            Assert.True(Ui.Run(Function() question.ClientSize.Height >= lines.Height AndAlso question.Bottom <= f.Controls("GroupBox2").Top), lines.ToString)
            Assert.True(Ui.Run(Function() f.Controls("GroupBox2").Bottom <= f.Controls("Button1").Top AndAlso Screen.FromControl(f).WorkingArea.Contains(f.Bounds) AndAlso (f.Controls("Button1").Bottom <= f.ClientSize.Height OrElse f.VerticalScroll.Visible)))
            If fontSize = 12 Then Assert.Equal(New Size(404, 326), Ui.Run(Function() f.ClientSize))
            Dim prompt As String = Ui.Run(Function() question.Text)
            Dim right As String = CStr(Ui.Sql("SELECT L2 FROM Grammar WHERE Language = @p0 AND L1 = @p1", language, prompt))
            Assert.Equal(7, choices.Count)
            Assert.Contains(right, Ui.Run(Function() choices.Select(Function(c) c.Text).ToList))
            Dim wrong As RadioButton = Ui.Run(Function() choices.First(Function(c) c.Text <> right))
            Dim wrongBefore As Long = CLng(Ui.Sql("SELECT Wrong FROM Grammar WHERE L2 = @p0", right))
            ' A wrong choice is struck through, costs a point and is counted against the word.
            Ui.Run(Sub() wrong.PerformClick())
            Assert.True(Ui.Run(Function() wrong.Font.Strikeout))
            Assert.Equal("-1", Ui.Run(Function() f.Controls("lblSessionScore").Text))
            Assert.Equal(wrongBefore + 1, CLng(Ui.Sql("SELECT Wrong FROM Grammar WHERE L2 = @p0", right)))
            ' The right choice scores, is counted for the word and brings a new word.
            Dim rightBefore As Long = CLng(Ui.Sql("SELECT Right FROM Grammar WHERE L2 = @p0", right))
            Ui.Run(Sub() choices.First(Function(c) c.Text = right).PerformClick())
            Assert.Equal("0", Ui.Run(Function() f.Controls("lblSessionScore").Text))
            Assert.Equal(rightBefore + 1, CLng(Ui.Sql("SELECT Right FROM Grammar WHERE L2 = @p0", right)))
            Assert.False(Ui.Run(Function() choices.Any(Function(c) c.Font.Strikeout)))
            Assert.Equal(1L, CLng(Ui.Sql("SELECT COUNT(*) FROM Grammar WHERE Language = @p0 AND L1 = @p1", language, Ui.Run(Function() question.Text))))
        Finally
            Ui.Run(Sub() CType(f.Controls("Button1"), Button).PerformClick())
            Ui.WaitFor(Function() Ui.Run(Function() Not f.Visible))
            Ui.Run(Sub() f.Dispose())
            Ui.Run(Sub() Ui.Main.cmbLang.Text = oldLanguage)
        End Try
    End Sub

    <Fact>
    Public Sub MissingFormsAreSkippedAndMatchingIgnoresCaseAndAccents()
        Dim f As Form = Ui.Open(MenuItem("SimpleTensesToolStripMenuItem2"), "frmFrenchIrregularVerbsSimple")
        Try
            ' Pouvoir has no imperative: entering its first box passes over all three to the participle.
            Ui.Run(Sub() CType(f.Controls.Find("rdPouvoir", True)(0), RadioButton).Checked = True)
            Assert.Equal("PassiveParticiple", Ui.Run(Function()
                                                         Box(f, "ImperativeTu").Focus()
                                                         Return f.ActiveControl.Name
                                                     End Function))
            Assert.All({"ImperativeTu", "ImperativeNosotros", "ImperativeVosotros"}, Sub(n) Assert.Equal(Color.LightGreen, Ui.Run(Function() Box(f, n).BackColor)))
            Assert.Equal("Gerund", Type(f, "PassiveParticiple", "PU"))
            Assert.Equal("pu", Ui.Run(Function() Box(f, "PassiveParticiple").Text))
            ' Être: "FUT" and "fût" are the same answer, "fut" for "fûmes" is not.
            Ui.Run(Sub() CType(f.Controls.Find("rdEtre", True)(0), RadioButton).Checked = True)
            Type(f, "ImperfectSubjunctiveUD", "FUT")
            Assert.Equal("fût", Ui.Run(Function() Box(f, "ImperfectSubjunctiveUD").Text))
            Type(f, "PreteriteNOSOTROS", "fut")
            Assert.Equal(Color.White, Ui.Run(Function() Box(f, "PreteriteNOSOTROS").BackColor))
        Finally
            Close(f)
        End Try
    End Sub

    ''' <summary>The answer boxes take the focus tense by tense, person by person, and a button follows the last one.</summary>
    <Fact>
    Public Sub FocusRunsThroughTheGridInDrillOrder()
        Dim forms As Func(Of Form)() = {Function() New frmFrenchRegularVerbsSimple(FrenchVerbType.ER), Function() New frmFrenchIrregularVerbsSimple,
            Function() New frmFrenchIrregularVerbsCompound, Function() New frmItalianRegularVerbsSimple(ItalianVerbType.Are),
            Function() New frmItalianIrregularVerbsSimple, Function() New frmSpanishRegularVerbsSimple(SpanishVerbType.AR)}
        Dim persons As String() = {"YO", "TU", "UD", "NOSOTROS", "VOSOTROS", "UDS"}
        For Each make In forms
            Ui.Run(Sub()
                       Using f As Form = make()
                           Dim boxes = AnswerBoxes(f).OrderBy(Function(t) t.TabIndex).ToList
                           Dim walk As Control = boxes(0)
                           For Each t In boxes.Skip(1)
                               walk = f.GetNextControl(walk, True)
                               Assert.Same(t, walk)
                           Next
                           Assert.IsType(Of Button)(f.GetNextControl(walk, True))
                           ' Within a tense the persons run in order and down one column.
                           Dim grid = boxes.Where(Function(t) persons.Any(Function(p) t.Name.EndsWith(p))).ToList
                           For i As Integer = 0 To grid.Count - 1
                               Dim p As String = persons(i Mod 6)
                               Assert.True(grid(i).Name.EndsWith(p) AndAlso Not (p = "UD" AndAlso grid(i).Name.EndsWith("UDS")), grid(i).Name)
                               If i Mod 6 > 0 Then Assert.Equal(grid(i - 1).Left, grid(i).Left)
                               If i Mod 6 > 0 Then Assert.True(grid(i).Top > grid(i - 1).Top)
                           Next
                           Assert.True(grid.Count >= 42)
                       End Using
                   End Sub)
        Next
    End Sub
End Class
