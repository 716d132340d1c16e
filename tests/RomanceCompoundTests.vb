''' <summary>
''' The compound-tense drills and the Spanish irregular drills (frmVerbDrill), opened from their
''' menu items as the main window opens them.
''' </summary>
Public Class RomanceCompoundTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so this call runs before every test.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function Box(ByVal f As Form, ByVal name As String) As Control
        ' Find with True searches nested containers as well. Single throws unless exactly one
        ' control has the name, so names must be unique across the whole form.
        Return f.Controls.Find(name, True).Single
    End Function

    ''' <summary>
    ''' Opens the drill, types a wrong then an unaccented right form into one box, picks a second
    ''' verb, shows the answers, checks one of them and closes the drill.
    ''' </summary>
    Private Shared Function Drill(ByVal item As ToolStripMenuItem, ByVal formName As String, ByVal title As String, ByVal boxName As String, ByVal typed As String, ByVal stored As String, ByVal nextBox As String, ByVal verb2 As String, ByVal box2 As String, ByVal answer2 As String) As Form
        Dim f As Form = Ui.Open(item, formName)
        Ui.Run(Sub()
                   Assert.Equal(title, f.Text)
                   Dim tb As Control = Box(f, boxName)
                   tb.Focus()
                   ' The first three characters, e.g. "eut" of "eut choisi", are an incomplete
                   ' answer and must leave the box white.
                   tb.Text = typed.Substring(0, 3)
                   Assert.Equal(Color.White, tb.BackColor)
                   tb.Text = typed
                   ' Colours are compared by Name so the three values fit one string array. The
                   ' box must show the stored, accented form, turn green and hand the focus to
                   ' nextBox.
                   Assert.Equal({stored, Color.LightGreen.Name, nextBox}, {tb.Text, tb.BackColor.Name, f.ActiveControl.Name})
                   ' SingleOrDefault gives Nothing on forms without a verb list. There the verb is
                   ' picked by a radio button named "rd" plus the proper-cased verb, e.g. "hacer"
                   ' gives "rdHacer".
                   Dim lst As ListBox = f.Controls.Find("lstVerbs", True).Cast(Of ListBox).SingleOrDefault
                   If lst Is Nothing Then
                       CType(Box(f, "rd" & StrConv(verb2, VbStrConv.ProperCase)), RadioButton).Checked = True
                   Else
                       ' The entry is found by its "verb (" prefix, e.g. "finir (". If no entry
                       ' matches, FindIndex gives -1, which leaves no verb selected.
                       lst.SelectedIndex = lst.Items.Cast(Of String).ToList.FindIndex(Function(s) s.StartsWith(verb2 & " ("))
                   End If
                   ' A new verb puts its infinitive in txtInf and clears the answered box back to
                   ' white.
                   Assert.Equal({verb2, "", Color.White.Name}, {Box(f, "txtInf").Text, tb.Text, tb.BackColor.Name})
                   CType(Box(f, "btnShowAnswers"), Button).PerformClick()
                   Assert.Equal(answer2, Box(f, box2).Text)
                   ' Only text boxes placed directly on the form are checked here, unlike Box,
                   ' which also searches nested containers.
                   Assert.All(f.Controls.OfType(Of TextBox), Sub(t) Assert.Equal(Color.LightGreen, t.BackColor))
               End Sub)
        Ui.Run(Sub() CType(Box(f, "btnClose"), Button).PerformClick())
        ' The form is only hidden, not disposed, so the caller can still read its controls, as
        ' SpanishIrregularSimpleTenses does with their positions.
        Ui.WaitFor(Function() Ui.Run(Function() Not f.Visible))
        Return f
    End Function

    <Fact>
    Public Sub FrenchCompoundTenses()
        Drill(Ui.Main.CompoundTensesToolStripMenuItem3, "frmFrenchRegularVerbsCompound", "French IR Verbs: Compound Tenses",
              "PastPerfectSubjunctiveUD", "eut choisi", "eût choisi", "PastPerfectSubjunctiveNOSOTROS", "finir", "PresentPerfectIndicativeYO", "ai fini")
    End Sub

    <Fact>
    Public Sub SpanishCompoundTenses()
        Drill(Ui.Main.CompoundTensesToolStripMenuItem4, "frmSpanishRegularVerbsCompound", "Spanish AR Verbs: Compound Tenses",
              "PastPerfectNOSOTROS", "habiamos hablado", "habíamos hablado", "PastPerfectVOSOTROS", "trabajar", "FuturePerfectVOSOTROS", "habréis trabajado")
    End Sub

    <Fact>
    Public Sub ItalianCompoundTenses()
        Drill(Ui.Main.CompoundTensesToolStripMenuItem9, "frmItalianRegularVerbsCompound", "Italian ERE Verbs: Compound Tenses",
              "FuturePerfectUD", "avra creduto", "avrà creduto", "FuturePerfectNOSOTROS", "vendere", "PastSubjunctiveVOSOTROS", "abbiate venduto")
    End Sub

    ''' <summary>
    ''' Also the layout rule: a column "tense person" sits in its tense's row under its person, any
    ''' other column in a row of its own under the first person.
    ''' </summary>
    <Fact>
    Public Sub SpanishIrregularSimpleTenses()
        Dim f As Form = Drill(Ui.Main.SimpleTensesToolStripMenuItem7, "frmSpanishIrregularVerbsSimple", "Spanish Irregular Verbs: Simple Tenses",
              "PresentSubjunctiveVOSOTROS", "seais", "seáis", "PresentSubjunctiveUDS", "ir", "Gerund", "yendo")
        Dim at = Function(name As String) Ui.Run(Function() Box(f, name).Location)
        ' ImperativeTu is a "tense person" column, so it sits under the TU person column;
        ' ImperativeUds shares its row.
        Assert.Equal(at("PresentIndicativeTU").X, at("ImperativeTu").X)
        Assert.Equal(at("ImperativeTu").Y, at("ImperativeUds").Y)
        Assert.Equal(at("PresentIndicativeYO").X, at("Gerund").X)
        ' Gerund and PassiveParticiple are columns of their own, each in its own row below the
        ' imperative, in that order.
        Assert.True(at("Gerund").Y > at("PassiveParticiple").Y And at("PassiveParticiple").Y > at("ImperativeTu").Y)
    End Sub

    <Fact>
    Public Sub SpanishIrregularCompoundTenses()
        Drill(Ui.Main.CompoundTensesToolStripMenuItem7, "frmSpanishIrregularVerbsCompound", "Spanish Irregular Verbs: Compound Tenses",
              "ConditionalPerfectYO", "habria sido", "habría sido", "ConditionalPerfectTU", "hacer", "PresentPerfectIndicativeUD", "ha hecho")
    End Sub

    <Fact>
    Public Sub ItalianIrregularCompoundTenses()
        Drill(Ui.Main.CompoundTensesToolStripMenuItem11, "frmItalianIrregularVerbsCompound", "Italian Irregular Verbs: Compound Tenses",
              "PresentPerfectIndicativeUD", "e stato", "è stato", "PresentPerfectIndicativeNOSOTROS", "andare", "PastPerfectUDS", "erano andati")
    End Sub
End Class
