''' <summary>
''' Drills the conjugations of one verb at a time: choosing a radio button loads that verb's
''' database row into Answers, keyed by column name with spaces removed, and each text box is graded
''' against the entry whose key equals its control Name. CheckAnswer runs on every keystroke and
''' whenever a box is entered; a match turns the box green, rewrites it with the stored spelling and
''' moves focus on, so matches can chain from box to box. ClearAll wipes the boxes between verbs
''' with ClearingAll set, so the TextChanged events it raises are not graded. ShowAnswers fills
''' every box from the same table on demand.
''' </summary>
Public Class frmFrenchIrregularVerbsSimple
    ''' <summary>
    ''' Filled by ShowIrregularVerb; CheckAnswer and ShowAnswers do nothing while it is Nothing or
    ''' rs.EOF is True.
    ''' </summary>
    Private rs As SQLiteDAOReplacement
    ''' <summary>
    ''' Expected text per field, keyed by column name with spaces removed so keys equal text box
    ''' names; "----" cells are stored as "".
    ''' </summary>
    Private Answers As Hashtable
    ''' <summary>
    ''' True only while ClearAll runs, so the TextChanged events from its Text = "" resets are
    ''' ignored.
    ''' </summary>
    Private ClearingAll As Boolean = False
    ''' <summary>
    ''' Grading on every change turns a box green the moment its text matches, with no key press
    ''' needed.
    ''' </summary>
    Private Sub Fields_TextChanged(sender As System.Object, e As System.EventArgs) Handles ImperfectSubjunctiveTU.TextChanged, ImperfectSubjunctiveUD.TextChanged, ImperfectSubjunctiveNOSOTROS.TextChanged, ImperfectSubjunctiveVOSOTROS.TextChanged, ImperfectSubjunctiveUDS.TextChanged, ImperfectSubjunctiveYO.TextChanged, PresentSubjunctiveTU.TextChanged, PresentSubjunctiveUD.TextChanged, PresentSubjunctiveNOSOTROS.TextChanged, PresentSubjunctiveVOSOTROS.TextChanged, PresentSubjunctiveUDS.TextChanged, PresentSubjunctiveYO.TextChanged, ConditionalTU.TextChanged, ConditionalUD.TextChanged, ConditionalNOSOTROS.TextChanged, ConditionalVOSOTROS.TextChanged, ConditionalUDS.TextChanged, ConditionalYO.TextChanged, FutureTU.TextChanged, FutureUD.TextChanged, FutureNOSOTROS.TextChanged, FutureVOSOTROS.TextChanged, FutureUDS.TextChanged, FutureYO.TextChanged, PreteritTU.TextChanged, PreteriteUD.TextChanged, PreteriteNOSOTROS.TextChanged, PreteriteVOSOTROS.TextChanged, PreteriteUDS.TextChanged, PreteritYO.TextChanged, ImperfectIndicativeTU.TextChanged, ImperfectIndicativeUD.TextChanged, ImperfectIndicativeNOSOTROS.TextChanged, ImperfectIndicativeVOSOTROS.TextChanged, ImperfectIndicativeUDS.TextChanged, ImperfectIndicativeYO.TextChanged, PresentIndicativeYO.TextChanged, PresentIndicativeTU.TextChanged, PresentIndicativeUD.TextChanged, PresentIndicativeNOSOTROS.TextChanged, PresentIndicativeVOSOTROS.TextChanged, PresentIndicativeUDS.TextChanged, Gerund.TextChanged, PassiveParticiple.TextChanged, ImperativeVosotros.TextChanged, ImperativeTu.TextChanged, ImperativeNosotros.TextChanged
        CheckAnswer(sender)
    End Sub
    ''' <summary>
    ''' Grading on Enter catches boxes whose answer is "" (from "----"): an empty box matches at
    ''' once, goes green and passes focus on.
    ''' </summary>
    Private Sub Fields_Enter(sender As System.Object, e As System.EventArgs) Handles ImperfectSubjunctiveTU.Enter, ImperfectSubjunctiveUD.Enter, ImperfectSubjunctiveNOSOTROS.Enter, ImperfectSubjunctiveVOSOTROS.Enter, ImperfectSubjunctiveUDS.Enter, ImperfectSubjunctiveYO.Enter, PresentSubjunctiveTU.Enter, PresentSubjunctiveUD.Enter, PresentSubjunctiveNOSOTROS.Enter, PresentSubjunctiveVOSOTROS.Enter, PresentSubjunctiveUDS.Enter, PresentSubjunctiveYO.Enter, ConditionalTU.Enter, ConditionalUD.Enter, ConditionalNOSOTROS.Enter, ConditionalVOSOTROS.Enter, ConditionalUDS.Enter, ConditionalYO.Enter, FutureTU.Enter, FutureUD.Enter, FutureNOSOTROS.Enter, FutureVOSOTROS.Enter, FutureUDS.Enter, FutureYO.Enter, PreteritTU.Enter, PreteriteUD.Enter, PreteriteNOSOTROS.Enter, PreteriteVOSOTROS.Enter, PreteriteUDS.Enter, PreteritYO.Enter, ImperfectIndicativeTU.Enter, ImperfectIndicativeUD.Enter, ImperfectIndicativeNOSOTROS.Enter, ImperfectIndicativeVOSOTROS.Enter, ImperfectIndicativeUDS.Enter, ImperfectIndicativeYO.Enter, PresentIndicativeYO.Enter, PresentIndicativeTU.Enter, PresentIndicativeUD.Enter, PresentIndicativeNOSOTROS.Enter, PresentIndicativeVOSOTROS.Enter, PresentIndicativeUDS.Enter, Gerund.Enter, PassiveParticiple.Enter, ImperativeVosotros.Enter, ImperativeTu.Enter, ImperativeNosotros.Enter
        CheckAnswer(sender)
    End Sub
    ''' <summary>
    ''' Guards run first so nothing is graded before a verb is loaded or while boxes are being
    ''' cleared; every handled box's Name must be a key in Answers.
    ''' </summary>
    Private Sub CheckAnswer(sender As Object)

        If ClearingAll = True Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        ' The cast assumes each control wired to the two handlers above is a TextBox.
        Dim Control As TextBox = CType(sender, TextBox)
        ' Both sides are lowercased and passed through the same RemoveDiacritics call, e.g. typed
        ' "Suis" against stored "suis" gives "suis" = "suis", a match.
        If frmSollaNo.RemoveDiacritics(Control.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers(Control.Name).ToString().ToLower) Then
            Control.BackColor = Color.LightGreen
            ' Replaces what was typed with the stored spelling, restoring its case and anything
            ' RemoveDiacritics left out of the comparison.
            Control.Text = Answers(Control.Name).ToString().ToString()
            ' GetNextControl follows tab order; focusing the next box raises its Enter event, so
            ' it is graded in turn.
            Me.GetNextControl(Control, True).Focus()
        Else
            ' A box that was green goes back to white as soon as its text stops matching.
            Control.BackColor = Color.White
        End If
    End Sub
    Private Sub ClearAll()

        ' Must be set before the Text resets below, since each one raises TextChanged.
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

        ' Colours are reset separately because CheckAnswer is skipped during clearing and would
        ' not whiten them itself.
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

        ' Grading resumes only once every box is empty and white.
        ClearingAll = False

    End Sub
    Private Sub frmFrenchIrregularVerbsSimple_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' rdEtre is checked so the radio group matches the verb loaded on the next line.
        rdEtre.Checked = True
        ShowIrregularVerb("ETRE")
    End Sub
    ''' <summary>
    ''' Writes each stored answer into the control of the same name; each Text assignment raises
    ''' TextChanged, and since ClearingAll is False, CheckAnswer grades it as a match and moves
    ''' focus.
    ''' </summary>
    Private Sub ShowAnswers(Optional AnswersWhiteInsteadOfGreen As Boolean = False)

        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub

        ' Hashtable enumeration order is unspecified, so boxes are filled in no fixed order.
        Dim enumerator As IDictionaryEnumerator = Answers.GetEnumerator()
        While enumerator.MoveNext()
            ' Controls(key) searches only the form's direct children and returns Nothing for a
            ' column with no such control, which is then skipped.
            If Controls(enumerator.Key.ToString().Replace(" ", "")) IsNot Nothing Then
                Controls(enumerator.Key.ToString().Replace(" ", "")).Text = enumerator.Value.ToString()
                ' IIf returns Object, hence the CType back to Color.
                Controls(enumerator.Key.ToString().Replace(" ", "")).BackColor = CType(IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen), Color)
            End If
        End While

    End Sub
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    Private Sub btnShowAnswers_Click(sender As System.Object, e As System.EventArgs) Handles btnShowAnswers.Click
        ShowAnswers()
    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves all six verb buttons; the verb is derived from the button's Name.
    ''' </summary>
    Private Sub rdIrregRadio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdAller.CheckedChanged, rdAvoir.CheckedChanged, rdEtre.CheckedChanged, rdFaire.CheckedChanged, rdPouvoir.CheckedChanged, rdVouloir.CheckedChanged

        If sender Is Nothing Then Exit Sub

        Dim radio As RadioButton = CType(sender, RadioButton)
        ' An unnamed button has no verb to derive.
        If radio.Name = "" Then Exit Sub

        ' Every "rd" in the Name is removed and the rest uppercased, e.g. "rdAller" gives "Aller",
        ' then "ALLER", selecting table FrenchSimpleALLER.
        ShowIrregularVerb(radio.Name.Replace("rd", "").ToUpper())

    End Sub
    Private Sub ShowIrregularVerb(currentVerb As String)

        ' Clearing comes before the new table is built, so no box keeps text or colour from the
        ' previous verb.
        ClearAll()
        ' A fresh table per verb, so no answers from the previous verb survive.
        Answers = New Hashtable

        ' Owner must be a frmSollaNo. Only the current row is read, one row per verb.
        rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimple" & currentVerb)

        ' Every column of the row becomes one entry; Hashtable.Add throws if two column names
        ' collapse to the same key once spaces are removed.
        For i As Integer = 0 To rs.Fields.Count - 1
            ' A "----" cell is stored as "" so that an empty box counts as correct.
            If rs(i).Value.ToString() = "----" Then
                Answers.Add(rs(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs(i).Name.Replace(" ", ""), rs(i).Value.ToString())
            End If
        Next

    End Sub
End Class
