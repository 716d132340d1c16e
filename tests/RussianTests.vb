''' <summary>
''' Grammar Drills › Russian: each drill opened from the main window's menu, and the rules and data
''' underneath.
''' </summary>
Public Class RussianTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so this constructor runs before
    ''' every test here.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>
    ''' Searches every nested container of f, not just its top level, and casts the first control
    ''' with that name to T. A missing name throws when the empty result is indexed, and a control
    ''' of another type fails the cast.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return Ui.Run(Function() CType(f.Controls.Find(name, True)(0), T))
    End Function

    Private Shared Function Green(ByVal tb As TextBox) As Boolean
        ' Colours are compared by ARGB value because Color equality also weighs whether a colour
        ' was made from a known name. Without that, a back colour equal in value to LightGreen
        ' could still fail.
        Return Ui.Run(Function() tb.BackColor.ToArgb = Color.LightGreen.ToArgb)
    End Function

    Private Shared Sub Type(ByVal tb As TextBox, ByVal text As String)
        Ui.Run(Sub() tb.Text = text)
    End Sub

    Private Shared Function Text(ByVal c As Control) As String
        Return Ui.Run(Function() c.Text)
    End Function

    ''' <summary>Moves the drill, closes it, opens it again and checks it comes back where it was.</summary>
    Private Shared Sub KeepsPosition(ByVal f As Form, ByVal item As Func(Of ToolStripMenuItem))
        ' Next(200) gives 0 to 199, so X lands between 40 and 239. A random place makes it
        ' unlikely that a window reopening at a fixed default spot passes by chance.
        Dim where As New Point(40 + New Random().Next(200), 50)
        Ui.Run(Sub() f.Location = where)
        ' The close is only sent once the form reports the new place, so the place it closes at is
        ' the one the reopened window must match.
        Ui.WaitFor(Function() Ui.Run(Function() f.Location = where))
        Ui.Run(Sub() f.Close())
        Dim again As Form = Ui.Open(item(), f.GetType.Name)
        Ui.WaitFor(Function() Ui.Run(Function() again.Location = where), 5, "Position kept")
        Ui.Run(Sub() again.Close())
    End Sub

    <Fact>
    Public Sub PronounsShowEachWordTheirCasesAndKeepTheirPlace()
        Dim item As Func(Of ToolStripMenuItem) = Function() Ui.Main.PronounsQuestionsToolStripMenuItem
        Dim f As Form = Ui.Open(item(), "frmRussianGrammarProQue")
        Dim prompt As TextBox = Find(Of TextBox)(f, "_txtFields_3")
        Assert.Equal("я", Text(prompt))
        ' Option13 comes twice, so choosing a button a second time must still set the prompt.
        ' After each pick the prompt box must hold that button's text.
        For Each n As String In {"Option11", "Option12", "Option13", "Option14", "Option15", "Option16", "Option8", "Option9", "Option13"}
            Dim rb As RadioButton = Find(Of RadioButton)(f, n)
            Ui.Run(Sub() rb.Checked = True)
            Assert.Equal(Text(rb), Text(prompt))
        Next
        Dim genitive As TextBox = Find(Of TextBox)(f, "_txtFields_4")
        Dim dative As TextBox = Find(Of TextBox)(f, "_txtFields_5")
        ' A right form goes in the genitive box and a wrong one in the dative box. Only the
        ' genitive may turn green, with no other step between typing and the colour check.
        Type(genitive, "вас")
        Type(dative, "вами")
        Assert.True(Green(genitive))
        Assert.False(Green(dative))
        Dim show As Button = Find(Of Button)(f, "cmdShow")
        Ui.Run(Sub() show.PerformClick())
        ' Show fills the dative box with the stored form and relabels the button Hide Answers. It
        ' also fills _txtFields_1 with a text that is checked from its second character on.
        Assert.Equal({"вам", "ами", "Hide Answers"}, {Text(dative), Text(Find(Of TextBox)(f, "_txtFields_1")).Substring(1), Text(show)})
        Ui.Run(Sub() show.PerformClick())
        ' A second click takes the wrong answer out of the dative box but leaves the right
        ' genitive entry in place.
        Assert.Equal({"вас", "", "вы"}, {Text(genitive), Text(dative), Text(prompt)})
        KeepsPosition(f, item)
    End Sub

    ''' <summary>
    ''' Opens a drill from its menu item, picks an item and checks its prompt; a right form turns
    ''' green, a wrong one not; Show Answers reveals, Hide Answers keeps only the right one; the
    ''' window keeps its place. Forms are given as "column=text".
    ''' </summary>
    Private Shared Sub Drill(ByVal item As Func(Of ToolStripMenuItem), ByVal formName As String, ByVal index As Integer, ByVal prompt As String, ByVal right As String, ByVal wrong As String, ByVal shown As String)
        Dim f As Form = Ui.Open(item(), formName)
        Dim list As ListBox = Find(Of ListBox)(f, "lstItems")
        Ui.Run(Sub() list.SelectedIndex = index)
        Assert.Equal(prompt, Text(Find(Of Label)(f, "lblPrompt")))
        ' Each argument splits on '=' into a text box name at index 0 and a form at index 1.
        ' 'present1=' gives an empty form, so that box is typed as empty.
        Dim rightBox As TextBox = Find(Of TextBox)(f, right.Split("="c)(0))
        Dim wrongBox As TextBox = Find(Of TextBox)(f, wrong.Split("="c)(0))
        Dim shownBox As TextBox = Find(Of TextBox)(f, shown.Split("="c)(0))
        Type(rightBox, right.Split("="c)(1))
        Type(wrongBox, wrong.Split("="c)(1))
        Ui.Run(Sub() rightBox.Focus())
        Assert.True(Green(rightBox))
        Assert.False(Green(wrongBox))
        Dim show As Button = Find(Of Button)(f, "cmdShow")
        Ui.Run(Sub() show.PerformClick())
        Assert.Equal(shown.Split("="c)(1), Text(shownBox))
        Ui.Run(Sub() show.PerformClick())
        Assert.Equal({"", "", "Show Answers"}, {Text(wrongBox), Text(shownBox), Text(show)})
        Assert.True(Green(rightBox))
        KeepsPosition(f, item)
    End Sub

    <Fact>
    Public Sub AdjectivesDrillByCaseAndGender()
        Drill(Function() Ui.Main.AdjectivesToolStripMenuItem, "frmRussianGrammarAdj", 3, "синий — dark blue", "accfem=синюю", "genplur=синых", "instplur=синими")
    End Sub

    <Fact>
    Public Sub NounsDrillByCaseAndNumber()
        Drill(Function() Ui.Main.NounsToolStripMenuItem, "frmRussianGrammarNouns", 1, "брат — brother", "accsing=брата", "nomplur=браты", "genplur=братьев")
    End Sub

    <Fact>
    Public Sub PossessivesModifiersDrillByCaseAndGender()
        Drill(Function() Ui.Main.PossessivesModifiersToolStripMenuItem, "frmRussianGrammarPossessivesModifiers", 6, "весь — all, whole", "nomneut=всё", "prepmasc=всем", "datplur=всем")
    End Sub

    ''' <summary>
    ''' Index 11 is the twelfth verb. An empty present1 counts as right because this perfective verb
    ''' stores dashes for that form, and present6 reveals those dashes as stored.
    ''' </summary>
    <Fact>
    Public Sub VerbsDrillWhereAnEmptyBoxMatchesAFormThatDoesNotExist()
        ' The last of the 12 verbs comes from the 5.21 update that the first start runs.
        Drill(Function() Ui.Main.VerbsToolStripMenuItem, "frmRussianGrammarVerbs", 11, "построить — Perfective, Type 2", "present1=", "future1=построит", "present6=----")
        Assert.Equal(5.21, CDbl(Ui.Sql("SELECT GrammarVersion FROM Settings")))
    End Sub

    <Fact>
    Public Sub AFormIsRightOnlyAsWrittenAndDashesMarkNone()
        ' Against the dash placeholder, an empty answer or a single hyphen is right and a real
        ' word is wrong. Any other form must match exactly, including letter case and ё against е.
        Assert.True(frmRussianGrammarDrill.IsRight("", "----"))
        Assert.True(frmRussianGrammarDrill.IsRight("-", "----"))
        Assert.False(frmRussianGrammarDrill.IsRight("читаю", "----"))
        Assert.True(frmRussianGrammarDrill.IsRight("моё", "моё"))
        Assert.False(frmRussianGrammarDrill.IsRight("мое", "моё"))
        Assert.False(frmRussianGrammarDrill.IsRight("Моё", "моё"))
    End Sub

    ''' <summary>Runs a query on the grammar template the program ships and returns its rows.</summary>
    Private Shared Function Template(ByVal query As String) As DataTable
        ' The embedded database is copied to a temporary file because the SQLite connection opens
        ' a file path. Each call works on its own copy, which is deleted once the table is filled.
        Dim file As String = Path.GetTempFileName()
        Using s As Stream = GetType(frmSollaNo).Assembly.GetManifestResourceStream("SollaNo.GrammarTables.db.template"), o As Stream = IO.File.Create(file)
            s.CopyTo(o)
        End Using
        Dim t As New DataTable
        Using c As New SQLiteConnection("Data Source=" & file), da As New SQLiteDataAdapter(query, c)
            da.Fill(t)
        End Using
        IO.File.Delete(file)
        Return t
    End Function

    <Fact>
    Public Sub TemplateVerbsComeInAspectPairsNumberedFromOne()
        Dim verbs As DataTable = Template("SELECT * FROM RussianGrammarVerbs ORDER BY recordnumber")
        Assert.True(verbs.Rows.Count >= 4)
        For i As Integer = 0 To verbs.Rows.Count - 1
            Dim v As DataRow = verbs.Rows(i)
            ' Sorted by recordnumber, row i must hold number i + 1, so numbers run 1, 2, 3 with no
            ' gap or repeat.
            Assert.Equal(CLng(i + 1), CLng(v("recordnumber")))
            Assert.Contains(v("type").ToString, {"Type 1", "Type 2"})
            ' Single throws unless exactly one verb has this row's pairword as its infinitive.
            ' That partner must then name this verb back and have the other aspect.
            Dim pair As DataRow = verbs.Select("infinitive = '" & v("pairword").ToString & "'").Single
            Assert.Equal(v("infinitive"), pair("pairword"))
            Assert.NotEqual(v("aspect"), pair("aspect"))
            If v("aspect").ToString = "Perfective" Then
                ' Perfective rows hold the dash placeholder for the first and sixth present forms
                ' and the first participle.
                Assert.Equal({"----", "----", "----"}, {v("present1"), v("present6"), v("participle1")})
            Else
                Assert.Equal("Imperfective", v("aspect"))
                Assert.StartsWith("буду ", v("future1").ToString)
            End If
        Next
    End Sub

    <Fact>
    Public Sub TemplateDrillTablesHaveNoEmptyForm()
        For Each table As String In {"RussianGrammarProQue", "RussianGrammarAdj", "RussianGrammarNouns", "RussianGrammarPossessivesModifiers", "RussianGrammarVerbs"}
            Dim t As DataTable = Template("SELECT * FROM " & table)
            Assert.NotEmpty(t.Rows)
            ' Every cell of every row is checked, and a DBNull or a blank or whitespace-only value
            ' fails. Forms that don't exist therefore can't be left empty in these tables.
            Assert.DoesNotContain(t.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray), Function(v) IsDBNull(v) OrElse v.ToString.Trim = "")
        Next
    End Sub
End Class
