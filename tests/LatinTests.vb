''' <summary>
''' The Latin drills (Grammar Drills › Latin) as the main window opens them: pick a noun, pronoun or
''' verb, type forms, show the answers, close.
''' </summary>
Public Class LatinTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so this start call runs before
    ''' every test.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>Types a form into a box and returns its colour and the name of the box that has the focus then.</summary>
    Private Shared Function Type(ByVal f As Form, ByVal box As String, ByVal text As String) As String
        ' Focusing first and then setting the text lets the form react as if the box were being
        ' typed in, so the name read afterwards shows where the focus went.
        Return Ui.Run(Function()
                          Dim t As Control = f.Controls(box)
                          t.Focus()
                          t.Text = text
                          ' Any colour but LightGreen reads as "white", so the result only says
                          ' whether the form accepted the form typed. The text is read back after
                          ' the change, so it shows what the form put in the box: "REGIS" comes
                          ' back as "rēgis".
                          Return If(t.BackColor = Color.LightGreen, "green ", "white ") & t.Text & " > " & f.ActiveControl.Name
                      End Function)
    End Function

    ''' <summary>Shows the answers, returns every box's text in tab order, then closes the form.</summary>
    Private Shared Function ShowAndClose(ByVal f As Form) As List(Of String)
        Dim shown = Ui.Run(Function()
                               CType(f.Controls("btnShowAnswers"), Button).PerformClick()
                               ' Boxes are listed by TabIndex, which is the drill order. A box
                               ' that is not green after Show Answers reads "?". A green but empty
                               ' box, for a form that does not exist, reads "".
                               Return f.Controls.OfType(Of TextBox).OrderBy(Function(t) t.TabIndex).Select(Function(t) If(t.BackColor = Color.LightGreen, t.Text, "?")).ToList
                           End Function)
        ' The answers are captured before closing, and the close is awaited, so the next test does
        ' not start while this form is still visible.
        Ui.Run(Sub() CType(f.Controls("btnClose"), Button).PerformClick())
        Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible))
        Return shown
    End Function

    <Fact>
    Public Sub DeclensionDrillChecksANounsFormsInDrillOrder()
        Dim f As Form = Ui.Open(Ui.Main.ThirdDeclensionToolStripMenuItem, "frmLatinDeclensions")
        Assert.Equal("Latin Third Declension", Ui.Run(Function() f.Text))
        Assert.Equal({"corpus (body)", "rēx (king)"}, Ui.Run(Function() CType(f.Controls("lstVerbs"), ListBox).Items.Cast(Of String).ToArray))
        ' Index 1 is "rēx (king)", so the forms typed below are checked against rēx.
        Ui.Run(Sub() CType(f.Controls("lstVerbs"), ListBox).SelectedIndex = 1)
        ' "rex" is the nominative, not the genitive rēgis, so the box stays white and keeps the
        ' focus.
        Assert.Equal("white rex > GenSing", Type(f, "GenSing", "rex"))
        ' Accents are ignored and the stored form is shown; the singular column leads on to the plural.
        Assert.Equal("green rēgis > DatSing", Type(f, "GenSing", "REGIS"))
        Assert.Equal("green rēge > NomPlur", Type(f, "AblSing", "rege"))
        ' AblPlur is the last box, so the focus leaves the grid for the Show Answers button.
        Assert.Equal("green rēgibus > btnShowAnswers", Type(f, "AblPlur", "regibus"))
        ' Ten boxes, singular cases then plural: nominative, genitive, dative, accusative,
        ' ablative.
        Assert.Equal("rēx rēgis rēgī rēgem rēge rēgēs rēgum rēgibus rēgēs rēgibus", String.Join(" ", ShowAndClose(f)))
    End Sub

    <Fact>
    Public Sub PronounDrillPassesOverFormsThatDoNotExist()
        Dim f As Form = Ui.Open(Ui.Main.IrregularDeclensionsToolStripMenuItem, "frmLatinDeclensionsIrr")
        Assert.Equal("green illīus > DatSingM", Type(f, "GenSingM", "illius"))
        ' The radio buttons sit inside Frame1, so they are looked up in its Controls rather than
        ' in the form's.
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdREFLEXIVE"), RadioButton).Checked = True)
        ' The reflexive has no nominative: its empty boxes are passed over.
        Assert.Equal("green  > GenSingM", Type(f, "NomSingM", ""))
        ' After AblSingN the next box is NomPlurM, which is empty for the reflexive, so the focus
        ' passes over it to GenPlurM.
        Assert.Equal("green sē > GenPlurM", Type(f, "AblSingN", "se"))
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdHIC"), RadioButton).Checked = True)
        ' After switching to hic, the focus goes from NomSingF down the same column to GenSingF:
        ' cases run downward within one gender.
        Assert.Equal("green haec > GenSingF", Type(f, "NomSingF", "haec"))
        Dim shown = ShowAndClose(f)
        ' 30 is 3 genders × 2 numbers × 5 cases. The first ten entries are masculine then feminine
        ' singular, and the last five are the neuter plural.
        Assert.Equal(30, shown.Count)
        Assert.Equal("hic huius huic hunc hōc haec huius huic hanc hāc", String.Join(" ", shown.Take(10)))
        Assert.Equal("haec hōrum hīs haec hīs", String.Join(" ", shown.Skip(25)))
    End Sub

    <Fact>
    Public Sub IndicativeDrillListsTheVerbsOfItsConjugation()
        Dim f As Form = Ui.Open(Ui.Main.IndicativeToolStripMenuItem3, "frmLatinVerbsIndic")
        Assert.Equal("Latin Indicative (Fourth)", Ui.Run(Function() f.Text))
        Assert.Equal({"audīre (to hear)", "mūnīre (to fortify)"}, Ui.Run(Function() CType(f.Controls("lstVerbs"), ListBox).Items.Cast(Of String).ToArray))
        Ui.Run(Sub() CType(f.Controls("lstVerbs"), ListBox).SelectedIndex = 1)
        ' The last person of the present leads to the first person of the imperfect, so tenses
        ' follow one another in tab order.
        Assert.Equal("green mūniunt > _1stSingImperf", Type(f, "_3rdPlurPres", "muniunt"))
        ' "munibant" is not the stored imperfect form, so it stays white and the focus stays.
        Assert.Equal("white munibant > _3rdPlurImperf", Type(f, "_3rdPlurImperf", "munibant"))
        ' After the last active box the focus goes to the first passive box; passive boxes carry a
        ' trailing z.
        Assert.Equal("green mūnīverint > _1stSingPresz", Type(f, "_3rdPlurFutPerf", "muniverint"))
        Dim shown = ShowAndClose(f)
        ' 72 is 12 tenses × 6 persons. No "?" means every box is green after Show Answers.
        Assert.Equal(72, shown.Count)
        Assert.DoesNotContain("?", shown)
        ' Every sixth entry is a tense's first person singular, which confirms the tense order:
        ' present through future perfect, active then passive.
        Assert.Equal({"mūniō", "mūniēbam", "mūniam", "mūnīvī", "mūnīveram", "mūnīverō", "mūnior", "mūniēbar", "mūniar", "mūnītus sum", "mūnītus eram", "mūnītus erō"}, Enumerable.Range(0, 12).Select(Function(i) shown(i * 6)))
    End Sub

    <Fact>
    Public Sub IrregularIndicativeDrillSwitchesVerbs()
        Dim f As Form = Ui.Open(Ui.Main.IndicativeToolStripMenuItem4, "frmLatinIrregularVerbsIndic")
        Assert.Equal("green sum > _2ndSingPres", Type(f, "_1stSingPres", "sum"))
        ' Esse has no passive: its boxes stay empty and are passed over up to the last, then Show Answers.
        Assert.Equal("green  > btnShowAnswers", Type(f, "_1stSingPresz", ""))
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdFERRE"), RadioButton).Checked = True)
        Assert.Equal("green fers > _3rdSingPres", Type(f, "_2ndSingPres", "fers"))
        Assert.Equal("green lātī erunt > btnShowAnswers", Type(f, "_3rdPlurFutPerfz", "lati erunt"))
        ' Ire is chosen before Show Answers, so the answers below are ire's.
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdIre"), RadioButton).Checked = True)
        Dim shown = ShowAndClose(f)
        Assert.Equal({"eō", "īs", "it", "īmus", "ītis", "eunt"}, shown.Take(6))
        ' Entries 36 to 41 are the present passive. Only the third person singular ītur exists;
        ' the other boxes are green but empty, so "?" is mapped to "" in the expected list.
        Assert.Equal({"?", "?", "ītur", "?", "?", "?"}.Select(Function(s) If(s = "?", "", s)), shown.Skip(36).Take(6))
    End Sub
    <Fact>
    Public Sub SubjunctiveDrillLaysOutItsTablesColumns()
        Dim f As Form = Ui.Open(Ui.Main.SubjunctiveToolStripMenuItem2, "frmLatinVerbsSubj")
        Assert.Equal("Latin Subjunctive (Third)", Ui.Run(Function() f.Text))
        Ui.Run(Sub() CType(f.Controls("lstVerbs"), ListBox).SelectedIndex = 1)
        Assert.Equal("green regam > _2ndSingPresentActive", Type(f, "_1stSingPresentActive", "regam"))
        ' The last active pluperfect box leads straight to the first passive present box.
        Assert.Equal("green rēxissent > _1stSingPresentPassive", Type(f, "_3rdPlurPluperfectActive", "rexissent"))
        Dim shown = ShowAndClose(f)
        ' 48 is 8 tenses × 6 persons. Every sixth entry in the check below is a tense's first
        ' person singular.
        Assert.Equal(48, shown.Count)
        Assert.DoesNotContain("?", shown)
        Assert.Equal({"regam", "regerem", "rēxerim", "rēxissem", "regar", "regerer", "rēctus sim", "rēctus essem"}, Enumerable.Range(0, 8).Select(Function(i) shown(i * 6)))
    End Sub

    <Fact>
    Public Sub OtherFormsDrillPassesOverMissingForms()
        Dim f As Form = Ui.Open(Ui.Main.OtherFormsToolStripMenuItem, "frmLatinVerbsMisc")
        Assert.Equal({"amāre (to love)", "laudāre (to praise)"}, Ui.Run(Function() CType(f.Controls("lstVerbs"), ListBox).Items.Cast(Of String).ToArray))
        Ui.Run(Sub() CType(f.Controls("lstVerbs"), ListBox).SelectedIndex = 1)
        ' No present passive or perfect active participle: their empty boxes are passed over.
        Assert.Equal("green laudāns > PerfectParticiplePassive", Type(f, "PresentParticipleActive", "laudans"))
        Assert.Equal("green laudandus > GerundActive", Type(f, "FutureParticiplePassive", "laudandus"))
        Dim shown = ShowAndClose(f)
        Assert.Equal({"laudāre", "laudārī", "laudāvisse", "laudātus esse"}, shown.Take(4))
        ' Assert.Equal compares whole sequences, so Skip(26) yielding exactly two items also fixes
        ' the total at 28 boxes.
        Assert.Equal({"laudantō", "laudantor"}, shown.Skip(26))
    End Sub

    <Fact>
    Public Sub IrregularSubjunctiveAndOtherFormsDrillTheFourVerbs()
        Dim f As Form = Ui.Open(Ui.Main.SubjunctiveToolStripMenuItem4, "frmLatinIrregularVerbsSubj")
        Assert.Equal("green sim > _2ndSingPresentActive", Type(f, "_1stSingPresentActive", "sim"))
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdVELLE"), RadioButton).Checked = True)
        Assert.Equal("green vellēmus > _2ndPlurImperfectActive", Type(f, "_1stPlurImperfectActive", "vellemus"))
        Assert.Equal({"velim", "velīs", "velit"}, ShowAndClose(f).Take(3))
        ' The irregular subjunctive form was closed by ShowAndClose, so the other-forms drill is
        ' opened as a fresh form.
        f = Ui.Open(Ui.Main.OtherFormsToolStripMenuItem4, "frmLatinIrregularVerbsMisc")
        Ui.Run(Sub() CType(f.Controls("Frame1").Controls("rdFERRE"), RadioButton).Checked = True)
        Assert.Equal("green fer > PresentImperative2ndSingPassive", Type(f, "PresentImperative2ndSingActive", "fer"))
        Assert.Equal({"ferre", "ferrī", "tulisse", "lātus esse", "lātūrus esse", "lātum īrī"}, ShowAndClose(f).Take(6))
    End Sub
    <Fact>
    Public Sub EveryRegularTableHoldsAtLeastTwoWords()
        ' 5 declension tables plus 3 kinds × 4 conjugations make 17 tables, each needing at least
        ' two words like the verb lists checked above.
        Dim tables = {"1ST", "2ND", "3RD", "4TH", "5TH"}.Select(Function(k) "LatinDeclension" & k).Concat(
            From kind In {"Indic", "Subj", "Misc"} From k In {"1ST", "2ND", "3RD", "4TH"} Select "LatinConjugation" & kind & k)
        For Each t As String In tables
            ' The table name is passed as the assertion message, so a failure names the table that
            ' is short.
            Assert.True(Ui.Run(Function() CLng(New SQLiteCommand("SELECT COUNT(*) FROM " & t, Ui.Main.GrammarDatabase).ExecuteScalar())) >= 2, t)
        Next
    End Sub
End Class
