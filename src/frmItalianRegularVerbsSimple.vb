''' <summary>
''' Drills the simple-tense conjugations of one Italian regular verb class against a grammar
''' database owned by a frmSollaNo; the class is chosen by the constructor's ItalianVerbType. On
''' load the verb list is filled from the matching table and its first item is selected. That
''' selection fires the selection handler, which clears the grid, reopens rs on the chosen verb's
''' row and copies every column into Answers keyed by column name. Each entry box is then checked on
''' every keystroke and on focus against the Answers entry named like the box, with ClearingAll
''' muting those checks while the form itself blanks the boxes. The Show Answers button writes all
''' stored forms into their boxes at once.
''' </summary>
Public Class frmItalianRegularVerbsSimple

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Chooses which of the three tables (ERE, IRE, otherwise ARE) both the verb list and each verb
    ''' lookup read; it is set by the constructor and first read during Load.
    ''' </summary>
    Private CurrentVerbType As ItalianVerbType
    ''' <summary>
    ''' Holds the most recent query; after a selection it stays open on the chosen verb's row, and
    ''' CheckAnswer and ShowAnswers test it as a sign that a verb is loaded.
    ''' </summary>
    Dim rs As SQLiteDAOReplacement
    ''' <summary>
    ''' Maps each column name of the chosen verb's row, with spaces removed, to its form as text; a
    ''' column whose value is "----" maps to an empty string. Boxes are looked up by their Name, so
    ''' box names must equal these keys.
    ''' </summary>
    Dim Answers As Hashtable

    ''' <summary>
    ''' Runs on every keystroke in any conjugation box, so a box turns green the moment its text
    ''' matches.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresentIndicativeYO.TextChanged, PresentIndicativeTU.TextChanged, PresentIndicativeUD.TextChanged, PresentIndicativeNOSOTROS.TextChanged, PresentIndicativeVOSOTROS.TextChanged, PresentIndicativeUDS.TextChanged, ImperfectIndicativeYO.TextChanged, ImperfectIndicativeVOSOTROS.TextChanged, ImperfectIndicativeUDS.TextChanged, ImperfectIndicativeUD.TextChanged, ImperfectIndicativeTU.TextChanged, ImperfectIndicativeNOSOTROS.TextChanged, PreteritTU.TextChanged, PreteritYO.TextChanged, PreteriteVOSOTROS.TextChanged, PreteriteUDS.TextChanged, PreteriteUD.TextChanged, PreteriteNOSOTROS.TextChanged, FutureTU.TextChanged, FutureYO.TextChanged, FutureVOSOTROS.TextChanged, FutureUDS.TextChanged, FutureUD.TextChanged, FutureNOSOTROS.TextChanged, ConditionalUDS.TextChanged, ConditionalYO.TextChanged, ConditionalVOSOTROS.TextChanged, ConditionalUD.TextChanged, ConditionalNOSOTROS.TextChanged, ConditionalTU.TextChanged, PresentSubjunctiveYO.TextChanged, PresentSubjunctiveVOSOTROS.TextChanged, PresentSubjunctiveUDS.TextChanged, PresentSubjunctiveUD.TextChanged, PresentSubjunctiveTU.TextChanged, PresentSubjunctiveNOSOTROS.TextChanged, ImperfectSubjunctiveYO.TextChanged, ImperfectSubjunctiveVOSOTROS.TextChanged, ImperfectSubjunctiveUDS.TextChanged, ImperfectSubjunctiveUD.TextChanged, ImperfectSubjunctiveTU.TextChanged, ImperfectSubjunctiveNOSOTROS.TextChanged, PassiveParticiple.TextChanged, Gerund.TextChanged, ImperativeUds.TextChanged, ImperativeVosotros.TextChanged, ImperativeNosotros.TextChanged, ImperativeUd.TextChanged, ImperativeTu.TextChanged
        CheckAnswer(sender)
    End Sub

    ''' <summary>
    ''' Checking on focus as well means a box whose text already matches is colored and skipped as
    ''' soon as it is entered.
    ''' </summary>
    Private Sub Fields_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresentIndicativeYO.Enter, PresentIndicativeTU.Enter, PresentIndicativeUD.Enter, PresentIndicativeNOSOTROS.Enter, PresentIndicativeVOSOTROS.Enter, PresentIndicativeUDS.Enter, ImperfectIndicativeUDS.Enter, ImperfectIndicativeVOSOTROS.Enter, ImperfectIndicativeYO.Enter, ImperfectIndicativeUD.Enter, ImperfectIndicativeTU.Enter, ImperfectIndicativeNOSOTROS.Enter, PreteritYO.Enter, PreteritTU.Enter, PreteriteVOSOTROS.Enter, PreteriteUDS.Enter, PreteriteUD.Enter, PreteriteNOSOTROS.Enter, FutureYO.Enter, FutureVOSOTROS.Enter, FutureUDS.Enter, FutureUD.Enter, FutureNOSOTROS.Enter, FutureTU.Enter, ConditionalYO.Enter, ConditionalVOSOTROS.Enter, ConditionalUDS.Enter, ConditionalUD.Enter, ConditionalNOSOTROS.Enter, ConditionalTU.Enter, PresentSubjunctiveYO.Enter, PresentSubjunctiveVOSOTROS.Enter, PresentSubjunctiveUDS.Enter, PresentSubjunctiveUD.Enter, PresentSubjunctiveTU.Enter, PresentSubjunctiveNOSOTROS.Enter, ImperfectSubjunctiveYO.Enter, ImperfectSubjunctiveVOSOTROS.Enter, ImperfectSubjunctiveUDS.Enter, ImperfectSubjunctiveUD.Enter, ImperfectSubjunctiveTU.Enter, ImperfectSubjunctiveNOSOTROS.Enter, PassiveParticiple.Enter, Gerund.Enter, ImperativeUds.Enter, ImperativeVosotros.Enter, ImperativeNosotros.Enter, ImperativeUd.Enter, ImperativeTu.Enter
        CheckAnswer(sender)
    End Sub

    ''' <summary>
    ''' Compares one box with its stored form after lowercasing both and passing both through
    ''' frmSollaNo.RemoveDiacritics, so typing "PARLO" against a stored "parlo" counts as a match.
    ''' On a match the box turns green, its text is rewritten with the stored spelling and focus
    ''' moves on; otherwise the box reverts to white.
    ''' </summary>
    Private Sub CheckAnswer(ByVal sender As Object)
        ' ClearAll blanks every box, which raises TextChanged; without this exit each box would be
        ' checked in the middle of the reset.
        If ClearingAll = True Then Exit Sub
        ' Before any verb has been selected Answers is Nothing, so the check does nothing.
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        If lstVerbs.SelectedIndex = -1 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        Dim TB As TextBox = CType(sender, TextBox)
        If (frmSollaNo.RemoveDiacritics(TB.Text.ToLower()) = frmSollaNo.RemoveDiacritics(Answers(TB.Name).ToString.ToLower) = True) Then
            TB.BackColor = Color.LightGreen
            ' Replacing the typed text with the stored one gives the box the stored spelling and
            ' case, e.g. "PARLO" becomes "parlo".
            TB.Text = Answers(TB.Name).ToString.ToString
            ' GetNextControl follows tab order, so the tab order of the boxes decides where focus
            ' jumps after a correct answer.
            Me.GetNextControl(TB, True).Focus()
        Else
            TB.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' True only while ClearAll runs; CheckAnswer returns at once while it is set.
    ''' </summary>
    Private ClearingAll As Boolean = False

    ''' <summary>
    ''' Blanks and whitens every conjugation box plus the infinitive and English boxes, with
    ''' ClearingAll raised for the whole run so the TextChanged handlers skip their checks.
    ''' </summary>
    Private Sub ClearAll()

        ClearingAll = True

        PresentIndicativeYO.Text = ""
        PresentIndicativeTU.Text = ""
        PresentIndicativeUD.Text = ""
        PresentIndicativeNOSOTROS.Text = ""
        PresentIndicativeVOSOTROS.Text = ""
        PresentIndicativeUDS.Text = ""

        ImperfectIndicativeYO.Text = ""
        ImperfectIndicativeTU.Text = ""
        ImperfectIndicativeUD.Text = ""
        ImperfectIndicativeNOSOTROS.Text = ""
        ImperfectIndicativeVOSOTROS.Text = ""
        ImperfectIndicativeUDS.Text = ""

        PreteritYO.Text = ""
        PreteritTU.Text = ""
        PreteriteUD.Text = ""
        PreteriteNOSOTROS.Text = ""
        PreteriteVOSOTROS.Text = ""
        PreteriteUDS.Text = ""

        FutureYO.Text = ""
        FutureTU.Text = ""
        FutureUD.Text = ""
        FutureNOSOTROS.Text = ""
        FutureVOSOTROS.Text = ""
        FutureUDS.Text = ""

        ConditionalYO.Text = ""
        ConditionalTU.Text = ""
        ConditionalUD.Text = ""
        ConditionalNOSOTROS.Text = ""
        ConditionalVOSOTROS.Text = ""
        ConditionalUDS.Text = ""

        PresentSubjunctiveYO.Text = ""
        PresentSubjunctiveTU.Text = ""
        PresentSubjunctiveUD.Text = ""
        PresentSubjunctiveNOSOTROS.Text = ""
        PresentSubjunctiveVOSOTROS.Text = ""
        PresentSubjunctiveUDS.Text = ""

        ImperfectSubjunctiveYO.Text = ""
        ImperfectSubjunctiveTU.Text = ""
        ImperfectSubjunctiveUD.Text = ""
        ImperfectSubjunctiveNOSOTROS.Text = ""
        ImperfectSubjunctiveVOSOTROS.Text = ""
        ImperfectSubjunctiveUDS.Text = ""

        ImperativeNosotros.Text = ""
        ImperativeTu.Text = ""
        ImperativeVosotros.Text = ""

        PassiveParticiple.Text = ""

        Gerund.Text = ""

        ImperativeUd.Text = ""
        ImperativeUds.Text = ""

        ImperativeUd.BackColor = Color.White
        ImperativeUds.BackColor = Color.White

        txtEng.Text = ""
        txtInf.Text = ""
        txtEng.BackColor = Color.White
        txtInf.BackColor = Color.White

        PresentIndicativeYO.BackColor = Color.White
        PresentIndicativeTU.BackColor = Color.White
        PresentIndicativeUD.BackColor = Color.White
        PresentIndicativeNOSOTROS.BackColor = Color.White
        PresentIndicativeVOSOTROS.BackColor = Color.White
        PresentIndicativeUDS.BackColor = Color.White

        ImperfectIndicativeYO.BackColor = Color.White
        ImperfectIndicativeTU.BackColor = Color.White
        ImperfectIndicativeUD.BackColor = Color.White
        ImperfectIndicativeNOSOTROS.BackColor = Color.White
        ImperfectIndicativeVOSOTROS.BackColor = Color.White
        ImperfectIndicativeUDS.BackColor = Color.White

        PreteritYO.BackColor = Color.White
        PreteritTU.BackColor = Color.White
        PreteriteUD.BackColor = Color.White
        PreteriteNOSOTROS.BackColor = Color.White
        PreteriteVOSOTROS.BackColor = Color.White
        PreteriteUDS.BackColor = Color.White

        FutureYO.BackColor = Color.White
        FutureTU.BackColor = Color.White
        FutureUD.BackColor = Color.White
        FutureNOSOTROS.BackColor = Color.White
        FutureVOSOTROS.BackColor = Color.White
        FutureUDS.BackColor = Color.White

        ConditionalYO.BackColor = Color.White
        ConditionalTU.BackColor = Color.White
        ConditionalUD.BackColor = Color.White
        ConditionalNOSOTROS.BackColor = Color.White
        ConditionalVOSOTROS.BackColor = Color.White
        ConditionalUDS.BackColor = Color.White

        PresentSubjunctiveYO.BackColor = Color.White
        PresentSubjunctiveTU.BackColor = Color.White
        PresentSubjunctiveUD.BackColor = Color.White
        PresentSubjunctiveNOSOTROS.BackColor = Color.White
        PresentSubjunctiveVOSOTROS.BackColor = Color.White
        PresentSubjunctiveUDS.BackColor = Color.White

        ImperfectSubjunctiveYO.BackColor = Color.White
        ImperfectSubjunctiveTU.BackColor = Color.White
        ImperfectSubjunctiveUD.BackColor = Color.White
        ImperfectSubjunctiveNOSOTROS.BackColor = Color.White
        ImperfectSubjunctiveVOSOTROS.BackColor = Color.White
        ImperfectSubjunctiveUDS.BackColor = Color.White

        ImperativeNosotros.BackColor = Color.White
        ImperativeTu.BackColor = Color.White
        ImperativeVosotros.BackColor = Color.White

        PassiveParticiple.BackColor = Color.White

        Gerund.BackColor = Color.White

        ' Lowered only at the end, so any box added to this reset must sit between the two flag
        ' assignments.
        ClearingAll = False

    End Sub

    Private Sub frmItalianRegularVerbsSimple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillVerbList()
    End Sub

    ''' <summary>
    ''' Lists every verb of the current class as "Infinitive (English)", a format
    ''' lstVerbs_SelectedIndexChanged parses back by cutting at the first "(", so the two must
    ''' change together.
    ''' </summary>
    Private Sub FillVerbList()
        lstVerbs.Items.Clear()

        If Me.CurrentVerbType = ItalianVerbType.Ere Then
            ' Me.Owner must be a frmSollaNo, so the form has to be shown with that owner. The
            ' Else branch treats any other verb type as -are.
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleERE ORDER BY Infinitive")
        ElseIf Me.CurrentVerbType = ItalianVerbType.Ire Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleIRE ORDER BY Infinitive")
        Else
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleARE ORDER BY Infinitive")
        End If

        Do While rs.EOF = False
            ' Rows whose infinitive is blank after trimming are left out of the list.
            If Not IsDBNull(rs("Infinitive").Value.ToString()) AndAlso rs("Infinitive").Value.ToString().Trim() <> "" Then
                lstVerbs.Items.Add(rs("Infinitive").Value.ToString() & " (" & rs("English").Value.ToString() & ")")
            End If
            rs.MoveNext()
        Loop


        rs.Close()

        ' The list query was closed above; moving the selection from -1 to 0 fires
        ' SelectedIndexChanged, which reopens rs on that single verb's row and loads its answers.
        If lstVerbs.Items.Count > 0 Then
            lstVerbs.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes every stored form into the form-level control of the same name, green by default or
    ''' white when AnswersWhiteInsteadOfGreen is True; keys with no matching control are skipped.
    ''' Me.Controls searches only the form's direct children, not controls nested in containers.
    ''' </summary>
    Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)

        If lstVerbs.SelectedIndex = -1 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        With Answers.GetEnumerator()

            Do While .MoveNext
                If Me.Controls(.Key.ToString.Replace(" ", "")) Is Nothing = False Then
                    Me.Controls(.Key.ToString.Replace(" ", "")).Text = .Value.ToString
                    ' Text is set before BackColor because setting Text raises TextChanged, whose
                    ' CheckAnswer may color a matching box green; this later assignment makes the
                    ' requested color win.
                    Me.Controls(.Key.ToString.Replace(" ", "")).BackColor = CType(IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen), Color)
                End If
            Loop

        End With


        ' Infinitive and English are read from Answers too; if either key is missing, the
        ' exception is swallowed and both boxes keep their current text.
        Try
            txtInf.Text = Answers("Infinitive").ToString
            txtEng.Text = Answers("English").ToString
            txtEng.BackColor = Color.LightGreen
            txtInf.BackColor = Color.LightGreen
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The verb class must be given here, because Load fills the list from the table
    ''' CurrentVerbType selects.
    ''' </summary>
    Public Sub New(ByVal VerbType As ItalianVerbType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.CurrentVerbType = VerbType

        ' The caption joins two localized strings around the class suffix, e.g. the localized
        ' "Italian" label, then "Ire", then the localized simple-tenses label.
        Me.Text = frmSollaNo.GeneralStrings.GetString("Italian") & " "
        If Me.CurrentVerbType = ItalianVerbType.Ere Then
            Me.Text = Me.Text & "Ere"
        ElseIf Me.CurrentVerbType = ItalianVerbType.Ire Then
            Me.Text = Me.Text & "Ire"
        Else
            Me.Text = Me.Text & "Are"
        End If
        Me.Text = Me.Text & " " & frmSollaNo.GeneralStrings.GetString("VerbsSimpleTenses")

    End Sub


    ''' <summary>
    ''' Loads the chosen verb: clears the grid, then rebuilds Answers from that verb's row, leaving
    ''' every conjugation box blank and white for the user to fill.
    ''' </summary>
    Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVerbs.SelectedIndexChanged

        If lstVerbs.SelectedIndex = -1 Then Exit Sub

        ClearAll()
        Answers = New Hashtable

        Dim Verb As String = lstVerbs.Items(lstVerbs.SelectedIndex).ToString
        ' Cuts the list text back to the infinitive, e.g. "parlare (to speak)" becomes "parlare ("
        ' cut to "parlare " and then trimmed to "parlare".
        Verb = Verb.Substring(0, Verb.IndexOf("(")).Trim
        ' Doubling apostrophes keeps an infinitive containing ' inside the SQL string literal,
        ' e.g. a'b becomes a''b.
        Dim SafeVerb As String = Verb.Replace("'", "''")

        If Me.CurrentVerbType = ItalianVerbType.Ere Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleERE WHERE Infinitive = '" & SafeVerb & "'")
        ElseIf Me.CurrentVerbType = ItalianVerbType.Ire Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleIRE WHERE Infinitive = '" & SafeVerb & "'")
        Else
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimpleARE WHERE Infinitive = '" & SafeVerb & "'")
        End If

        ' Copies every column of the current row, Infinitive and English included; Hashtable.Add
        ' throws if two column names differ only by spaces, since both map to the same key.
        For i As Integer = 0 To rs.Fields.Count - 1
            ' "----" marks a form with no value; storing it as an empty string means a box left
            ' empty compares equal to it.
            If rs(i).Value.ToString() = "----" Then
                Answers.Add(rs(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs(i).Name.Replace(" ", ""), rs(i).Value.ToString)
            End If
        Next

        ' The infinitive and English meaning are shown at once as prompts, already green, while
        ' the conjugation boxes start blank.
        txtInf.Text = rs("Infinitive").Value.ToString
        txtEng.Text = rs("English").Value.ToString
        txtEng.BackColor = Color.LightGreen
        txtInf.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Reveals every form with the default green coloring.
    ''' </summary>
    Private Sub btnShowAnswers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAnswers.Click
        ShowAnswers()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
