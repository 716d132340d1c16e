' Drills the indicative forms of four irregular verbs: the user picks a verb, and the form checks
' what is typed into a grid of answer boxes against the forms read from the database. Choosing a
' verb runs ShowIrregularVerb, which clears every box and fills the shared Answers table with one
' record, keyed by the name of the text box each form belongs to. Each keystroke in a box, and
' each entry into one, runs CheckAnswer against that table. CheckAnswer turns a correct box green
' and moves focus on, and ShowAnswers writes all forms in at once. The ClearingAll flag stops
' checks from running while ClearAll blanks the boxes, and the guards on Answers and rs make every
' check do nothing until a verb has been loaded.
Imports System.Data.OleDb
Partial Friend Class frmLatinIrregularVerbsIndic
    Inherits System.Windows.Forms.Form

    Public WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its name has to equal a key built in ShowIrregularVerb, for example a column "1st Sing
    ''' Presz" becomes "_1stSingPresz", or the box is never matched to a form.
    ''' </summary>
    Public WithEvents _1stSingPresz As System.Windows.Forms.TextBox
    Public WithEvents _lblLabels_24 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_40 As System.Windows.Forms.Label
    ''' <summary>
    ''' The verb each radio button loads comes from its Name, so renaming a button changes which
    ''' table is queried.
    ''' </summary>
    Public WithEvents rdIre As System.Windows.Forms.RadioButton
    Public WithEvents rdESSE As System.Windows.Forms.RadioButton
    Public WithEvents rdVELLE As System.Windows.Forms.RadioButton
    Public WithEvents rdFERRE As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Checks on every keystroke, so a box turns green as soon as its text matches the stored form
    ''' and no confirm step is needed.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _1stSingPres.TextChanged _
    , _2ndSingPres.TextChanged, _3rdSingPres.TextChanged, _1stPlurPres.TextChanged, _2ndPlurPres.TextChanged _
    , _3rdPlurPres.TextChanged, _1stSingImperf.TextChanged, _2ndSingImperf.TextChanged, _3rdSingImperf.TextChanged _
    , _1stPlurImperf.TextChanged, _2ndPlurImperf.TextChanged, _3rdPlurImperf.TextChanged, _1stSingFut.TextChanged _
    , _2ndSingFut.TextChanged, _3rdSingFut.TextChanged, _1stPlurFut.TextChanged, _2ndPlurFut.TextChanged _
    , _3rdPlurFut.TextChanged, _1stSingPerf.TextChanged, _2ndSingPerf.TextChanged, _3rdSingPerf.TextChanged _
    , _1stPlurPerf.TextChanged, _2ndPlurPerf.TextChanged, _3rdPlurPerf.TextChanged, _1stSingPlup.TextChanged _
    , _2ndSingPlup.TextChanged, _3rdSingPlup.TextChanged, _1stPlurPlup.TextChanged, _2ndPlurPlup.TextChanged _
    , _3rdPlurPlup.TextChanged, _1stSingFutPerf.TextChanged, _2ndSingFutPerf.TextChanged, _3rdSingFutPerf.TextChanged _
    , _1stPlurFutPerf.TextChanged, _2ndPlurFutPerf.TextChanged, _3rdPlurFutPerf.TextChanged, _1stSingPresz.TextChanged _
    , _2ndSingPresz.TextChanged, _3rdSingPresz.TextChanged, _1stPlurPresz.TextChanged, _2ndPlurPresz.TextChanged _
    , _3rdPlurPresz.TextChanged, _1stSingImperfz.TextChanged, _2ndSingImperfz.TextChanged, _3rdSingImperfz.TextChanged _
    , _1stPlurImperfz.TextChanged, _2ndPlurImperfz.TextChanged, _3rdPlurImperfz.TextChanged, _1stSingFutz.TextChanged _
    , _2ndSingFutz.TextChanged, _3rdSingFutz.TextChanged, _1stPlurFutz.TextChanged, _2ndPlurFutz.TextChanged _
    , _3rdPlurFutz.TextChanged, _1stSingPerfz.TextChanged, _2ndSingPerfz.TextChanged, _3rdSingPerfz.TextChanged _
    , _1stPlurPerfz.TextChanged, _2ndPlurPerfz.TextChanged, _3rdPlurPerfz.TextChanged, _1stSingPlupz.TextChanged _
    , _2ndSingPlupz.TextChanged, _3rdSingPlupz.TextChanged, _1stPlurPlupz.TextChanged, _2ndPlurPlupz.TextChanged _
    , _3rdPlurPlupz.TextChanged, _1stSingFutPerfz.TextChanged, _2ndSingFutPerfz.TextChanged, _3rdSingFutPerfz.TextChanged _
    , _1stPlurFutPerfz.TextChanged, _2ndPlurFutPerfz.TextChanged, _3rdPlurFutPerfz.TextChanged
        CheckAnswer(sender)
    End Sub
    ''' <summary>
    ''' Checking on entry lets a box whose stored form is empty pass at once: an empty box matches
    ''' "", turns green and focus moves straight past it.
    ''' </summary>
    Private Sub Fields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _1stSingPres.Enter, _2ndSingPres.Enter, _3rdSingPres.Enter _
    , _1stPlurPres.Enter, _2ndPlurPres.Enter, _3rdPlurPres.Enter, _1stSingImperf.Enter, _2ndSingImperf.Enter, _3rdSingImperf.Enter _
    , _1stPlurImperf.Enter, _2ndPlurImperf.Enter, _3rdPlurImperf.Enter, _1stSingFut.Enter, _2ndSingFut.Enter, _3rdSingFut.Enter _
    , _1stPlurFut.Enter, _2ndPlurFut.Enter, _3rdPlurFut.Enter, _1stSingPerf.Enter, _2ndSingPerf.Enter, _3rdSingPerf.Enter _
    , _1stPlurPerf.Enter, _2ndPlurPerf.Enter, _3rdPlurPerf.Enter, _1stSingPlup.Enter, _2ndSingPlup.Enter, _3rdSingPlup.Enter _
    , _1stPlurPlup.Enter, _2ndPlurPlup.Enter, _3rdPlurPlup.Enter, _1stSingFutPerf.Enter, _2ndSingFutPerf.Enter, _3rdSingFutPerf.Enter _
    , _1stPlurFutPerf.Enter, _2ndPlurFutPerf.Enter, _3rdPlurFutPerf.Enter, _1stSingPresz.Enter, _2ndSingPresz.Enter, _3rdSingPresz.Enter _
    , _1stPlurPresz.Enter, _2ndPlurPresz.Enter, _3rdPlurPresz.Enter, _1stSingImperfz.Enter, _2ndSingImperfz.Enter, _3rdSingImperfz.Enter _
    , _1stPlurImperfz.Enter, _2ndPlurImperfz.Enter, _3rdPlurImperfz.Enter, _1stSingFutz.Enter, _2ndSingFutz.Enter, _3rdSingFutz.Enter _
    , _1stPlurFutz.Enter, _2ndPlurFutz.Enter, _3rdPlurFutz.Enter, _1stSingPerfz.Enter, _2ndSingPerfz.Enter, _3rdSingPerfz.Enter _
    , _1stPlurPerfz.Enter, _2ndPlurPerfz.Enter, _3rdPlurPerfz.Enter, _1stSingPlupz.Enter, _2ndSingPlupz.Enter, _3rdSingPlupz.Enter _
    , _1stPlurPlupz.Enter, _2ndPlurPlupz.Enter, _3rdPlurPlupz.Enter, _1stSingFutPerfz.Enter, _2ndSingFutPerfz.Enter, _3rdSingFutPerfz.Enter _
    , _1stPlurFutPerfz.Enter, _2ndPlurFutPerfz.Enter, _3rdPlurFutPerfz.Enter
        CheckAnswer(sender)
    End Sub
    Private Sub CheckAnswer(ByVal sender As Object)
        ' ClearAll raises TextChanged on every box it blanks, and this flag keeps those events
        ' from being judged as answers.
        If ClearingAll Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub
        ' The cast succeeds for every handled event because both handlers are wired only to the
        ' answer text boxes.
        Dim c As TextBox = CType(sender, System.Windows.Forms.TextBox)
        ' Both sides go through ToLower and frmSollaNo.RemoveDiacritics, so the comparison ignores
        ' case and whatever that step strips. For example, a typed "EST" against a stored "est"
        ' counts as a match.
        If frmSollaNo.RemoveDiacritics(c.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers.Item(c.Name).ToString.ToLower) Then
            c.BackColor = Color.LightGreen
            ' The stored spelling replaces what was typed, so "EST" is shown as "est". When the
            ' text actually changes, TextChanged fires again and re-enters this method, and that
            ' second pass matches as well.
            c.Text = Answers.Item(c.Name).ToString.ToString
            ' FocusNext receives both the box and the Answers table, so the next box can be picked
            ' from the same keys used here.
            frmLatinVerbDrill.FocusNext(c, Answers)
        Else
            ' A wrong or partial answer only resets the colour; the typed text is left for the
            ' user to keep editing.
            c.BackColor = Color.White
        End If
    End Sub

    Private Sub ClearAll()
        ' The flag stays set until every box has been blanked and turned white, which covers all
        ' 72 TextChanged events raised below.
        ClearingAll = True
        _1stSingPres.Text = ""
        _2ndSingPres.Text = ""
        _3rdSingPres.Text = ""
        _1stPlurPres.Text = ""
        _2ndPlurPres.Text = ""
        _3rdPlurPres.Text = ""
        _1stSingImperf.Text = ""
        _2ndSingImperf.Text = ""
        _3rdSingImperf.Text = ""
        _1stPlurImperf.Text = ""
        _2ndPlurImperf.Text = ""
        _3rdPlurImperf.Text = ""
        _1stSingFut.Text = ""
        _2ndSingFut.Text = ""
        _3rdSingFut.Text = ""
        _1stPlurFut.Text = ""
        _2ndPlurFut.Text = ""
        _3rdPlurFut.Text = ""
        _1stSingPerf.Text = ""
        _2ndSingPerf.Text = ""
        _3rdSingPerf.Text = ""
        _1stPlurPerf.Text = ""
        _2ndPlurPerf.Text = ""
        _3rdPlurPerf.Text = ""
        _1stSingPlup.Text = ""
        _2ndSingPlup.Text = ""
        _3rdSingPlup.Text = ""
        _1stPlurPlup.Text = ""
        _2ndPlurPlup.Text = ""
        _3rdPlurPlup.Text = ""
        _1stSingFutPerf.Text = ""
        _2ndSingFutPerf.Text = ""
        _3rdSingFutPerf.Text = ""
        _1stPlurFutPerf.Text = ""
        _2ndPlurFutPerf.Text = ""
        _3rdPlurFutPerf.Text = ""
        _1stSingPresz.Text = ""
        _2ndSingPresz.Text = ""
        _3rdSingPresz.Text = ""
        _1stPlurPresz.Text = ""
        _2ndPlurPresz.Text = ""
        _3rdPlurPresz.Text = ""
        _1stSingImperfz.Text = ""
        _2ndSingImperfz.Text = ""
        _3rdSingImperfz.Text = ""
        _1stPlurImperfz.Text = ""
        _2ndPlurImperfz.Text = ""
        _3rdPlurImperfz.Text = ""
        _1stSingFutz.Text = ""
        _2ndSingFutz.Text = ""
        _3rdSingFutz.Text = ""
        _1stPlurFutz.Text = ""
        _2ndPlurFutz.Text = ""
        _3rdPlurFutz.Text = ""
        _1stSingPerfz.Text = ""
        _2ndSingPerfz.Text = ""
        _3rdSingPerfz.Text = ""
        _1stPlurPerfz.Text = ""
        _2ndPlurPerfz.Text = ""
        _3rdPlurPerfz.Text = ""
        _1stSingPlupz.Text = ""
        _2ndSingPlupz.Text = ""
        _3rdSingPlupz.Text = ""
        _1stPlurPlupz.Text = ""
        _2ndPlurPlupz.Text = ""
        _3rdPlurPlupz.Text = ""
        _1stSingFutPerfz.Text = ""
        _2ndSingFutPerfz.Text = ""
        _3rdSingFutPerfz.Text = ""
        _1stPlurFutPerfz.Text = ""
        _2ndPlurFutPerfz.Text = ""
        _3rdPlurFutPerfz.Text = ""
        _1stSingPres.BackColor = Color.White
        _2ndSingPres.BackColor = Color.White
        _3rdSingPres.BackColor = Color.White
        _1stPlurPres.BackColor = Color.White
        _2ndPlurPres.BackColor = Color.White
        _3rdPlurPres.BackColor = Color.White
        _1stSingImperf.BackColor = Color.White
        _2ndSingImperf.BackColor = Color.White
        _3rdSingImperf.BackColor = Color.White
        _1stPlurImperf.BackColor = Color.White
        _2ndPlurImperf.BackColor = Color.White
        _3rdPlurImperf.BackColor = Color.White
        _1stSingFut.BackColor = Color.White
        _2ndSingFut.BackColor = Color.White
        _3rdSingFut.BackColor = Color.White
        _1stPlurFut.BackColor = Color.White
        _2ndPlurFut.BackColor = Color.White
        _3rdPlurFut.BackColor = Color.White
        _1stSingPerf.BackColor = Color.White
        _2ndSingPerf.BackColor = Color.White
        _3rdSingPerf.BackColor = Color.White
        _1stPlurPerf.BackColor = Color.White
        _2ndPlurPerf.BackColor = Color.White
        _3rdPlurPerf.BackColor = Color.White
        _1stSingPlup.BackColor = Color.White
        _2ndSingPlup.BackColor = Color.White
        _3rdSingPlup.BackColor = Color.White
        _1stPlurPlup.BackColor = Color.White
        _2ndPlurPlup.BackColor = Color.White
        _3rdPlurPlup.BackColor = Color.White
        _1stSingFutPerf.BackColor = Color.White
        _2ndSingFutPerf.BackColor = Color.White
        _3rdSingFutPerf.BackColor = Color.White
        _1stPlurFutPerf.BackColor = Color.White
        _2ndPlurFutPerf.BackColor = Color.White
        _3rdPlurFutPerf.BackColor = Color.White
        _1stSingPresz.BackColor = Color.White
        _2ndSingPresz.BackColor = Color.White
        _3rdSingPresz.BackColor = Color.White
        _1stPlurPresz.BackColor = Color.White
        _2ndPlurPresz.BackColor = Color.White
        _3rdPlurPresz.BackColor = Color.White
        _1stSingImperfz.BackColor = Color.White
        _2ndSingImperfz.BackColor = Color.White
        _3rdSingImperfz.BackColor = Color.White
        _1stPlurImperfz.BackColor = Color.White
        _2ndPlurImperfz.BackColor = Color.White
        _3rdPlurImperfz.BackColor = Color.White
        _1stSingFutz.BackColor = Color.White
        _2ndSingFutz.BackColor = Color.White
        _3rdSingFutz.BackColor = Color.White
        _1stPlurFutz.BackColor = Color.White
        _2ndPlurFutz.BackColor = Color.White
        _3rdPlurFutz.BackColor = Color.White
        _1stSingPerfz.BackColor = Color.White
        _2ndSingPerfz.BackColor = Color.White
        _3rdSingPerfz.BackColor = Color.White
        _1stPlurPerfz.BackColor = Color.White
        _2ndPlurPerfz.BackColor = Color.White
        _3rdPlurPerfz.BackColor = Color.White
        _1stSingPlupz.BackColor = Color.White
        _2ndSingPlupz.BackColor = Color.White
        _3rdSingPlupz.BackColor = Color.White
        _1stPlurPlupz.BackColor = Color.White
        _2ndPlurPlupz.BackColor = Color.White
        _3rdPlurPlupz.BackColor = Color.White
        _1stSingFutPerfz.BackColor = Color.White
        _2ndSingFutPerfz.BackColor = Color.White
        _3rdSingFutPerfz.BackColor = Color.White
        _1stPlurFutPerfz.BackColor = Color.White
        _2ndPlurFutPerfz.BackColor = Color.White
        _3rdPlurFutPerfz.BackColor = Color.White
        ' The flag has to be reset here, or every later keystroke would be ignored by CheckAnswer.
        ClearingAll = False
    End Sub
    Private Sub frmLatinIrregularVerbsIndic_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Checking rdESSE can raise CheckedChanged and load ESSE through
        ' rdIrregRadio_CheckedChanged. The explicit call below makes sure ESSE is loaded even if
        ' the button was already checked and no event fires.
        Me.rdESSE.Checked = True
        ShowIrregularVerb("ESSE")
    End Sub
    ''' <summary>
    ''' The handler does not test rd.Checked, so it runs for the button losing its check as well as
    ''' the one gaining it, and each run reloads its own verb.
    ''' </summary>
    Private Sub rdIrregRadio_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdFERRE.CheckedChanged _
    , rdESSE.CheckedChanged, rdIre.CheckedChanged, rdVELLE.CheckedChanged
        If sender Is Nothing Then Exit Sub
        Dim rd As RadioButton = CType(sender, RadioButton)
        If rd.Name = "" Then Exit Sub
        ' The verb comes from the name: "rdIre" has "rd" removed to give "Ire", then ToUpper gives
        ' "IRE", so ShowIrregularVerb queries LatinConjugationIndicIRE.
        ShowIrregularVerb(rd.Name.Replace("rd", "").ToUpper)
    End Sub
    Private Sub ShowIrregularVerb(ByVal currentVerb As String)
        ' Clearing comes first so no box keeps text or a green colour from the previous verb.
        ClearAll()
        ' A fresh table replaces the old one, so no key from the previous verb survives.
        Answers = New System.Collections.Hashtable
        ' The table name is built from the verb, e.g. "ESSE" reads LatinConjugationIndicESSE.
        ' Owner must be a frmSollaNo, so this form has to be shown with one as its owner.
        rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinConjugationIndic" & currentVerb)
        ' Only the record rs is positioned on is read. Each column becomes one key and its value
        ' one answer, and the boxes stay empty until the user types or asks for the answers.
        For n As Integer = 0 To rs.Fields.Count - 1
            ' A cell holding "----" becomes an empty answer, which an empty box matches as soon as
            ' it is entered.
            If rs.Item(n).Value.ToString = "----" Then
                ' Hashtable.Add throws on a duplicate key, so column names must stay distinct once
                ' spaces are removed and NumberWrap is applied.
                Answers.Add(NumberWrap(rs.Item(n).Name.Replace(" ", "")), "")
            Else
                Answers.Add(NumberWrap(rs.Item(n).Name.Replace(" ", "")), rs.Item(n).Value.ToString)
            End If

        Next
    End Sub
    ''' <summary>
    ''' VB identifiers cannot start with a digit, so the text boxes are named with a leading
    ''' underscore. This function gives a column name the same form, for example "1stSingPres"
    ''' becomes "_1stSingPres", and names not starting with 1, 2 or 3 come back unchanged.
    ''' </summary>
    Private Function NumberWrap(ByVal s As String) As String
        ' Replace acts on every occurrence of the digit, not only the first, so a name such as
        ' "1st1" would become "_1st_1".
        If s.StartsWith("1") Then Return s.Replace("1", "_1")
        If s.StartsWith("2") Then Return s.Replace("2", "_2")
        If s.StartsWith("3") Then Return s.Replace("3", "_3")
        Return s
    End Function
    ''' <summary>
    ''' Writes every stored form into its box. The optional flag chooses white instead of the
    ''' default green background.
    ''' </summary>
    Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)
        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        ' A Hashtable has no fixed order, so boxes are filled in no particular sequence; each one
        ' is handled independently.
        Dim d As System.Collections.IDictionaryEnumerator = Answers.GetEnumerator
        While d.MoveNext
            ' Controls.Item looks a name up only among the form's direct children and returns
            ' Nothing when none matches. Keys with no such control are skipped, and boxes inside a
            ' container such as a group box are not reached.
            If Me.Controls.Item(d.Key.ToString.Replace(" ", "")) IsNot Nothing Then
                ' Setting Text raises TextChanged when the value changes, so CheckAnswer also runs
                ' for each box filled here.
                Me.Controls.Item(d.Key.ToString.Replace(" ", "")).Text = d.Value.ToString
                Me.Controls.Item(d.Key.ToString.Replace(" ", "")).BackColor = IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen)
            End If
        End While
    End Sub

    Private Sub btnShowAnswers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAnswers.Click
        ' Called with the default flag, so every filled box turns green.
        ShowAnswers()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
