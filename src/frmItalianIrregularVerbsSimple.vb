' Drills irregular verb tables. Choosing a verb button reads the current row of a per-verb table
' from the Owner form's grammar database, and keeps each column as the expected answer for the
' text box of the same name. Typing into a box or entering it compares its text with that answer.
' A match turns the box green, writes the stored form back, and moves focus to the next control in
' tab order, whose Enter event runs the same check. ClearAll empties every box before a new verb
' is loaded, and the ClearingAll flag mutes the checks its edits raise. The show-answers button
' fills every matching box at once.
Imports System.Data.SQLite
Public Class frmItalianIrregularVerbsSimple

    ''' <summary>
    ''' Reader left by the last query in ShowIrregularVerb; CheckAnswer and ShowAnswers do nothing
    ''' until it exists and is not at EOF.
    ''' </summary>
    Dim rs As SQLiteDAOReplacement
    ''' <summary>
    ''' Expected forms keyed by column name with spaces removed; each key must equal the Name of the
    ''' matching text box.
    ''' </summary>
    Dim Answers As Hashtable

    ''' <summary>
    ''' Runs on every edit, so a box is marked correct the moment its text matches, with no submit
    ''' step.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImperfectSubjunctiveTU.TextChanged, ImperfectSubjunctiveUD.TextChanged, ImperfectSubjunctiveNOSOTROS.TextChanged, ImperfectSubjunctiveVOSOTROS.TextChanged, ImperfectSubjunctiveUDS.TextChanged, ImperfectSubjunctiveYO.TextChanged, PresentSubjunctiveTU.TextChanged, PresentSubjunctiveUD.TextChanged, PresentSubjunctiveNOSOTROS.TextChanged, PresentSubjunctiveVOSOTROS.TextChanged, PresentSubjunctiveUDS.TextChanged, PresentSubjunctiveYO.TextChanged, ConditionalTU.TextChanged, ConditionalUD.TextChanged, ConditionalNOSOTROS.TextChanged, ConditionalVOSOTROS.TextChanged, ConditionalUDS.TextChanged, ConditionalYO.TextChanged, FutureTU.TextChanged, FutureUD.TextChanged, FutureNOSOTROS.TextChanged, FutureVOSOTROS.TextChanged, FutureUDS.TextChanged, FutureYO.TextChanged, PreteritTU.TextChanged, PreteriteUD.TextChanged, PreteriteNOSOTROS.TextChanged, PreteriteVOSOTROS.TextChanged, PreteriteUDS.TextChanged, PreteritYO.TextChanged, ImperfectIndicativeTU.TextChanged, ImperfectIndicativeUD.TextChanged, ImperfectIndicativeNOSOTROS.TextChanged, ImperfectIndicativeVOSOTROS.TextChanged, ImperfectIndicativeUDS.TextChanged, ImperfectIndicativeYO.TextChanged, PresentIndicativeYO.TextChanged, PresentIndicativeTU.TextChanged, PresentIndicativeUD.TextChanged, PresentIndicativeNOSOTROS.TextChanged, PresentIndicativeVOSOTROS.TextChanged, PresentIndicativeUDS.TextChanged, Gerund.TextChanged, PassiveParticiple.TextChanged, ImperativeVosotros.TextChanged, ImperativeUds.TextChanged, ImperativeUd.TextChanged, ImperativeTu.TextChanged, ImperativeNosotros.TextChanged
        CheckAnswer(sender)
    End Sub

    ''' <summary>
    ''' Checking on Enter lets a box whose expected form is empty pass straight away: its empty text
    ''' can match, so it turns green and focus jumps on.
    ''' </summary>
    Private Sub Fields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImperfectSubjunctiveTU.Enter, ImperfectSubjunctiveUD.Enter, ImperfectSubjunctiveNOSOTROS.Enter, ImperfectSubjunctiveVOSOTROS.Enter, ImperfectSubjunctiveUDS.Enter, ImperfectSubjunctiveYO.Enter, PresentSubjunctiveTU.Enter, PresentSubjunctiveUD.Enter, PresentSubjunctiveNOSOTROS.Enter, PresentSubjunctiveVOSOTROS.Enter, PresentSubjunctiveUDS.Enter, PresentSubjunctiveYO.Enter, ConditionalTU.Enter, ConditionalUD.Enter, ConditionalNOSOTROS.Enter, ConditionalVOSOTROS.Enter, ConditionalUDS.Enter, ConditionalYO.Enter, FutureTU.Enter, FutureUD.Enter, FutureNOSOTROS.Enter, FutureVOSOTROS.Enter, FutureUDS.Enter, FutureYO.Enter, PreteritTU.Enter, PreteriteUD.Enter, PreteriteNOSOTROS.Enter, PreteriteVOSOTROS.Enter, PreteriteUDS.Enter, PreteritYO.Enter, ImperfectIndicativeTU.Enter, ImperfectIndicativeUD.Enter, ImperfectIndicativeNOSOTROS.Enter, ImperfectIndicativeVOSOTROS.Enter, ImperfectIndicativeUDS.Enter, ImperfectIndicativeYO.Enter, PresentIndicativeYO.Enter, PresentIndicativeTU.Enter, PresentIndicativeUD.Enter, PresentIndicativeNOSOTROS.Enter, PresentIndicativeVOSOTROS.Enter, PresentIndicativeUDS.Enter, Gerund.Enter, PassiveParticiple.Enter, ImperativeVosotros.Enter, ImperativeUds.Enter, ImperativeUd.Enter, ImperativeTu.Enter, ImperativeNosotros.Enter
        CheckAnswer(sender)
    End Sub

    ''' <summary>
    ''' Shared check for one text box; it returns quietly while boxes are being cleared or before a
    ''' verb row is loaded.
    ''' </summary>
    Private Sub CheckAnswer(ByVal sender As Object)

        If ClearingAll Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub

        Dim sentTextBox As TextBox

        sentTextBox = CType(sender, TextBox)

        ' Case is ignored by lower-casing both sides, and both sides pass through
        ' frmSollaNo.RemoveDiacritics before comparing. Every handled box needs a key in Answers
        ' for this lookup.
        If frmSollaNo.RemoveDiacritics(sentTextBox.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers.Item(sentTextBox.Name).ToString.ToLower) Then
            sentTextBox.BackColor = Color.LightGreen
            ' Replaces the typed text with the stored spelling. When the two differ, this raises
            ' TextChanged again, and the nested check compares the answer with itself and matches.
            sentTextBox.Text = Answers.Item(sentTextBox.Name).ToString
            ' Moving focus raises Enter on the next box, which runs CheckAnswer there too, so a
            ' run of boxes with empty answers is skipped in one go.
            Me.GetNextControl(sentTextBox, True).Focus()
        Else
            ' A non-match resets the box to white, so a green box loses its colour once its text
            ' is edited away from the answer.
            sentTextBox.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Resets the text and colour of every answer box. The flag goes up first because each emptied
    ''' box raises TextChanged. Without it, CheckAnswer would compare the empty text with the
    ''' previous verb's answers and could colour boxes or move focus mid-reset.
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

        ImperativeUds.Text = ""
        ImperativeUd.Text = ""

        ImperativeUds.BackColor = Color.White
        ImperativeUd.BackColor = Color.White

        ClearingAll = False

    End Sub

    Private Sub frmItalianIrregularVerbsSimple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The explicit call below loads ESSERE even when the button was already checked and so
        ' raised no CheckedChanged.
        rdEssere.Checked = True
        ShowIrregularVerb("ESSERE")

    End Sub

    ''' <summary>
    ''' Writes every expected form into the control whose Name equals its key. A key with no such
    ''' control among the form's direct Controls is skipped, because the lookup by name returns
    ''' Nothing.
    ''' </summary>
    Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)

        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub

        Dim AnswerChecker As IDictionaryEnumerator = Answers.GetEnumerator
        While AnswerChecker.MoveNext()
            If Me.Controls(AnswerChecker.Key.ToString.Replace(" ", "")) IsNot Nothing Then
                ' Where the text changes, this raises TextChanged, so CheckAnswer runs for the
                ' box, colours it green and moves focus.
                Me.Controls(AnswerChecker.Key.ToString.Replace(" ", "")).Text = AnswerChecker.Value.ToString
                ' The colour is assigned after Text, so it overrides the green set by CheckAnswer;
                ' IIf returns Object, hence the cast.
                Me.Controls(AnswerChecker.Key.ToString.Replace(" ", "")).BackColor = CType(IIf(AnswersWhiteInsteadOfGreen = True, Color.White, Color.LightGreen), System.Drawing.Color)
            End If
        End While
    End Sub
    ''' <summary>
    ''' Set only by ClearAll while it rewrites the boxes; CheckAnswer reads it to ignore the events
    ''' those writes raise.
    ''' </summary>
    Private ClearingAll As Boolean = False
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnShowAnswers_Click(sender As System.Object, e As System.EventArgs) Handles btnShowAnswers.Click
        ShowAnswers()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The verb comes from the button name: rdFare becomes FARE, which selects the table
    ''' ItalianSimpleFARE.
    ''' </summary>
    Private Sub rdIrregRadio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdEssere.CheckedChanged, rdAvere.CheckedChanged, rdFare.CheckedChanged, rdStare.CheckedChanged, rdAndare.CheckedChanged
        If sender Is Nothing Then Exit Sub
        Dim rd As RadioButton = CType(sender, RadioButton)
        If rd.Name = "" Then Exit Sub
        ShowIrregularVerb(rd.Name.Replace("rd", "").ToUpper)

    End Sub

    ''' <summary>
    ''' Order matters: the boxes are cleared while ClearingAll is up and the old Answers is still in
    ''' place, and then a fresh table replaces it.
    ''' </summary>
    Private Sub ShowIrregularVerb(ByVal currentVerb As String)

        ClearAll()

        Answers = New Hashtable
        ' Owner must be the frmSollaNo that supplies GrammarDatabase. Only the current row of
        ' the table is read.
        rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM ItalianSimple" & currentVerb)
        Dim count As Integer
        ' Every column becomes an entry, so a table with no columns leaves Answers empty and both
        ' check routines exit early. Hashtable.Add throws on a duplicate key, so two column names
        ' that differ only by spaces cannot both be loaded.
        For count = 0 To rs.Fields.Count - 1
            ' The value "----" marks a form with no answer. It is stored as an empty string, which
            ' an empty box can match on Enter.
            If rs(count).Value.ToString = "----" Then
                Answers.Add(rs(count).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs(count).Name.Replace(" ", ""), rs(count).Value.ToString)
            End If
        Next
    End Sub

End Class
