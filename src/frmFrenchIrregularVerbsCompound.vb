' Runs a quiz form for the compound tenses of a few irregular French verbs, with one text box per
' tense and person. Choosing a verb clears every box, then loads a table named after that verb and
' stores each column's value in Answers under the column name with spaces removed. Each keystroke
' or focus entry in a box compares its text with the stored answer. A match turns the box green
' and moves focus on. ClearAll, CheckAnswer and ShowIrregularVerb share the ClearingAll flag and
' the rs and Answers fields.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmFrenchIrregularVerbsCompound
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' The record set for the verb on display; CheckAnswer and ShowAnswers do nothing while it is
	''' Nothing or at EOF.
	''' </summary>
	Dim rs As SQLiteDAOReplacement
	''' <summary>
	''' Maps a column name with its spaces removed to the expected text. Each checked text box's
	''' Name must be one of these keys, because CheckAnswer calls ToString on the looked-up value.
	''' </summary>
	Dim Answers As Hashtable
	
	''' <summary>
	''' Checks a box on entry as well as on typing, so a box that already holds the right text turns
	''' green and passes focus on as soon as it is reached.
	''' </summary>
	Private Sub Fields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
		PastPerfectSubjunctiveTU.Enter, PastPerfectSubjunctiveUD.Enter, PastPerfectSubjunctiveNOSOTROS.Enter, PastPerfectSubjunctiveVOSOTROS.Enter, PastPerfectSubjunctiveUDS.Enter, PastPerfectSubjunctiveYO.Enter, _
		PresentPerfectIndicativeTU.Enter, PresentPerfectIndicativeUD.Enter, PresentPerfectIndicativeNOSOTROS.Enter, PresentPerfectIndicativeVOSOTROS.Enter, PresentPerfectIndicativeUDS.Enter, PresentPerfectIndicativeYO.Enter, _
		PastSubjunctiveTU.Enter, PastSubjunctiveUD.Enter, PastSubjunctiveNOSOTROS.Enter, PastSubjunctiveVOSOTROS.Enter, PastSubjunctiveUDS.Enter, PastSubjunctiveYO.Enter, _
		ConditionalPerfectTU.Enter, ConditionalPerfectUD.Enter, ConditionalPerfectNOSOTROS.Enter, ConditionalPerfectVOSOTROS.Enter, ConditionalPerfectUDS.Enter, ConditionalPerfectYO.Enter, _
		FuturePerfectTU.Enter, FuturePerfectUD.Enter, FuturePerfectNOSOTROS.Enter, FuturePerfectVOSOTROS.Enter, FuturePerfectUDS.Enter, FuturePerfectYO.Enter, _
		PreteritPerfectTU.Enter, PreteritPerfectUD.Enter, PreteritPerfectNOSOTROS.Enter, PreteritPerfectVOSOTROS.Enter, PreteritPerfectUDS.Enter, PreteritPerfectYO.Enter, _
		PastPerfectTU.Enter, PastPerfectUD.Enter, PastPerfectNOSOTROS.Enter, PastPerfectVOSOTROS.Enter, PastPerfectUDS.Enter, PastPerfectYO.Enter
		CheckAnswer(sender)
	End Sub
	
	Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
		PastPerfectSubjunctiveTU.TextChanged, PastPerfectSubjunctiveUD.TextChanged, PastPerfectSubjunctiveNOSOTROS.TextChanged, PastPerfectSubjunctiveVOSOTROS.TextChanged, PastPerfectSubjunctiveUDS.TextChanged, PastPerfectSubjunctiveYO.TextChanged, _
		PresentPerfectIndicativeTU.TextChanged, PresentPerfectIndicativeUD.TextChanged, PresentPerfectIndicativeNOSOTROS.TextChanged, PresentPerfectIndicativeVOSOTROS.TextChanged, PresentPerfectIndicativeUDS.TextChanged, PresentPerfectIndicativeYO.TextChanged, _
		PastSubjunctiveTU.TextChanged, PastSubjunctiveUD.TextChanged, PastSubjunctiveNOSOTROS.TextChanged, PastSubjunctiveVOSOTROS.TextChanged, PastSubjunctiveUDS.TextChanged, PastSubjunctiveYO.TextChanged, _
		ConditionalPerfectTU.TextChanged, ConditionalPerfectUD.TextChanged, ConditionalPerfectNOSOTROS.TextChanged, ConditionalPerfectVOSOTROS.TextChanged, ConditionalPerfectUDS.TextChanged, ConditionalPerfectYO.TextChanged, _
		FuturePerfectTU.TextChanged, FuturePerfectUD.TextChanged, FuturePerfectNOSOTROS.TextChanged, FuturePerfectVOSOTROS.TextChanged, FuturePerfectUDS.TextChanged, FuturePerfectYO.TextChanged, _
		PreteritPerfectTU.TextChanged, PreteritPerfectUD.TextChanged, PreteritPerfectNOSOTROS.TextChanged, PreteritPerfectVOSOTROS.TextChanged, PreteritPerfectUDS.TextChanged, PreteritPerfectYO.TextChanged, _
		PastPerfectTU.TextChanged, PastPerfectUD.TextChanged, PastPerfectNOSOTROS.TextChanged, PastPerfectVOSOTROS.TextChanged, PastPerfectUDS.TextChanged, PastPerfectYO.TextChanged
		CheckAnswer(sender)
	End Sub
	
	''' <summary>
	''' Blanks all 42 boxes and resets them to white. Each Text assignment raises TextChanged and so
	''' reaches CheckAnswer, which the flag makes return at once. Without it, a blank box whose
	''' answer is "" (a "----" column) would match, turn green and steal focus during the reset.
	''' </summary>
	Private Sub ClearAll()
		
		ClearingAll = True
		
		PresentPerfectIndicativeYO.Text = ""
		PresentPerfectIndicativeTU.Text = ""
		PresentPerfectIndicativeUD.Text = ""
		PresentPerfectIndicativeNOSOTROS.Text = ""
		PresentPerfectIndicativeVOSOTROS.Text = ""
		PresentPerfectIndicativeUDS.Text = ""
		
		PastPerfectYO.Text = ""
		PastPerfectTU.Text = ""
		PastPerfectUD.Text = ""
		PastPerfectNOSOTROS.Text = ""
		PastPerfectVOSOTROS.Text = ""
		PastPerfectUDS.Text = ""
		
		PreteritPerfectYO.Text = ""
		PreteritPerfectTU.Text = ""
		PreteritPerfectUD.Text = ""
		PreteritPerfectNOSOTROS.Text = ""
		PreteritPerfectVOSOTROS.Text = ""
		PreteritPerfectUDS.Text = ""
		
		FuturePerfectYO.Text = ""
		FuturePerfectTU.Text = ""
		FuturePerfectUD.Text = ""
		FuturePerfectNOSOTROS.Text = ""
		FuturePerfectVOSOTROS.Text = ""
		FuturePerfectUDS.Text = ""

		ConditionalPerfectYO.Text = ""
		ConditionalPerfectTU.Text = ""
		ConditionalPerfectUD.Text = ""
		ConditionalPerfectNOSOTROS.Text = ""
		ConditionalPerfectVOSOTROS.Text = ""
		ConditionalPerfectUDS.Text = ""

		PastSubjunctiveYO.Text = ""
		PastSubjunctiveTU.Text = ""
		PastSubjunctiveUD.Text = ""
		PastSubjunctiveNOSOTROS.Text = ""
		PastSubjunctiveVOSOTROS.Text = ""
		PastSubjunctiveUDS.Text = ""

		PastPerfectSubjunctiveYO.Text = ""
		PastPerfectSubjunctiveTU.Text = ""
		PastPerfectSubjunctiveUD.Text = ""
		PastPerfectSubjunctiveNOSOTROS.Text = ""
		PastPerfectSubjunctiveVOSOTROS.Text = ""
		PastPerfectSubjunctiveUDS.Text = ""

		PresentPerfectIndicativeYO.BackColor = Color.White
		PresentPerfectIndicativeTU.BackColor = Color.White
		PresentPerfectIndicativeUD.BackColor = Color.White
		PresentPerfectIndicativeNOSOTROS.BackColor = Color.White
		PresentPerfectIndicativeVOSOTROS.BackColor = Color.White
		PresentPerfectIndicativeUDS.BackColor = Color.White
		
		PastPerfectYO.BackColor = Color.White
		PastPerfectTU.BackColor = Color.White
		PastPerfectUD.BackColor = Color.White
		PastPerfectNOSOTROS.BackColor = Color.White
		PastPerfectVOSOTROS.BackColor = Color.White
		PastPerfectUDS.BackColor = Color.White

		PreteritPerfectYO.BackColor = Color.White
		PreteritPerfectTU.BackColor = Color.White
		PreteritPerfectUD.BackColor = Color.White
		PreteritPerfectNOSOTROS.BackColor = Color.White
		PreteritPerfectVOSOTROS.BackColor = Color.White
		PreteritPerfectUDS.BackColor = Color.White
		
		FuturePerfectYO.BackColor = Color.White
		FuturePerfectTU.BackColor = Color.White
		FuturePerfectUD.BackColor = Color.White
		FuturePerfectNOSOTROS.BackColor = Color.White
		FuturePerfectVOSOTROS.BackColor = Color.White
		FuturePerfectUDS.BackColor = Color.White

		ConditionalPerfectYO.BackColor = Color.White
		ConditionalPerfectTU.BackColor = Color.White
		ConditionalPerfectUD.BackColor = Color.White
		ConditionalPerfectNOSOTROS.BackColor = Color.White
		ConditionalPerfectVOSOTROS.BackColor = Color.White
		ConditionalPerfectUDS.BackColor = Color.White

		PastSubjunctiveYO.BackColor = Color.White
		PastSubjunctiveTU.BackColor = Color.White
		PastSubjunctiveUD.BackColor = Color.White
		PastSubjunctiveNOSOTROS.BackColor = Color.White
		PastSubjunctiveVOSOTROS.BackColor = Color.White
		PastSubjunctiveUDS.BackColor = Color.White

		PastPerfectSubjunctiveYO.BackColor = Color.White
		PastPerfectSubjunctiveTU.BackColor = Color.White
		PastPerfectSubjunctiveUD.BackColor = Color.White
		PastPerfectSubjunctiveNOSOTROS.BackColor = Color.White
		PastPerfectSubjunctiveVOSOTROS.BackColor = Color.White
		PastPerfectSubjunctiveUDS.BackColor = Color.White
		
		ClearingAll = False
		
	End Sub
	
	''' <summary>
	''' True only while ClearAll runs; CheckAnswer tests it first.
	''' </summary>
	Dim ClearingAll As Boolean = False
	
	''' <summary>
	''' Compares the sender's text with Answers(tb.Name). Both sides are lowercased and passed
	''' through frmSollaNo.RemoveDiacritics, so typing without accents or capitals can still match.
	''' The sender must be a TextBox, because CType throws on anything else.
	''' </summary>
	Private Sub CheckAnswer(ByVal sender As Object)
		
		If ClearingAll = True Then
			Exit Sub
		End If
		
		If Answers Is Nothing = True Then
			Exit Sub
		End If
		
		If Answers.Count = 0 Then
			Exit Sub
		End If
		
		If rs Is Nothing = True Then
			Exit Sub
		End If
		
		If rs.EOF = True Then
			Exit Sub
		End If
		
		Dim tb As TextBox
		
		tb = CType(sender, TextBox)
		
		' On a match the stored answer replaces the typed text, restoring its exact accents and
		' case. GetNextControl then moves focus forward in tab order.
		If frmSollaNo.RemoveDiacritics(tb.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers(tb.Name).ToString.ToLower) Then
			tb.BackColor = Color.LightGreen
			tb.Text = Answers(tb.Name).ToString.ToString
			Me.GetNextControl(tb, True).Focus()
		Else
			' A mismatch resets the colour, so a box that was green turns white again once the
			' user edits it away from the answer.
			tb.BackColor = Color.White
		End If
		
	End Sub
	
	''' <summary>
	''' Fills every box that has a stored answer: green by default, or white when the flag is True.
	''' Controls.Item looks a name up only among the form's direct child controls, and any key
	''' without a matching control is skipped.
	''' </summary>
	Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)
		
		If rs Is Nothing = True Then
			Exit Sub
		End If
		
		If rs.EOF = True Then
			Exit Sub
		End If
		
		Dim Enumerator As IDictionaryEnumerator
		
		Enumerator = Answers.GetEnumerator
		
		While Enumerator.MoveNext
			
			If Controls.Item(Enumerator.Key.ToString.Replace(" ", "")) Is Nothing = False Then
				Controls.Item(Enumerator.Key.ToString.Replace(" ", "")).Text = Enumerator.Value.ToString
				' IIf returns Object under Option Strict, so the chosen colour has to be cast back
				' to Color.
				Controls.Item(Enumerator.Key.ToString.Replace(" ", "")).BackColor = CType(IIf(AnswersWhiteInsteadOfGreen, System.Drawing.Color.White, System.Drawing.Color.LightGreen), System.Drawing.Color)
			End If
			
		End While
		
	End Sub
	
	Private Sub btnShowAnswers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnShowAnswers.Click
		ShowAnswers()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Setting rdEtre.Checked raises CheckedChanged if the button was not already checked, so the
	''' ETRE table can be loaded twice here, and the second load gives the same result.
	''' </summary>
	Private Sub frmFrenchIrregularVerbsCompound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		rdEtre.Checked = True
		ShowIrregularVerb("ETRE")
		
	End Sub
	
	''' <summary>
	''' CheckedChanged fires for the button being unchecked as well as for the one being checked. A
	''' switch therefore loads the old verb and then the new one, and the last load wins.
	''' </summary>
	Private Sub rdIrregRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdEtre.CheckedChanged, rdAvoir.CheckedChanged, rdAller.CheckedChanged, rdVouloir.CheckedChanged, rdPouvoir.CheckedChanged, rdFaire.CheckedChanged
		
		If sender Is Nothing = True Then
			Exit Sub
		End If
		
		Dim CurrentVerbRadioButton As RadioButton = CType(sender, RadioButton)
		
		If CurrentVerbRadioButton.Name = "" Then
			Exit Sub
		End If
		
        ' The "rd" prefix is removed and the rest uppercased, e.g. rdAvoir gives "AVOIR", which
        ' selects the table FrenchCompoundAVOIR.
        ShowIrregularVerb(CurrentVerbRadioButton.Name.Replace("rd", "").ToUpper)

	End Sub
	
	''' <summary>
	''' Clears the boxes while the old Answers is still in place, then builds a new Answers from the
	''' current row of FrenchCompound plus the verb. Owner must be a frmSollaNo, because its
	''' GrammarDatabase supplies the connection.
	''' </summary>
	Private Sub ShowIrregularVerb(ByVal currentVerb As String)
		
        ClearAll()
        Answers = New Hashtable
        rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchCompound" & currentVerb)

        ' Each column of the current row becomes one entry, keyed by its name without spaces. Two
        ' column names that are equal once spaces are removed would make Hashtable.Add throw.
        For i As Integer = 0 To rs.Fields.Count - 1
            ' A "----" cell is stored as an empty answer, so an empty box counts as correct for
            ' that person and tense.
            If rs.Fields(i).Value.ToString = "----" Then
                Answers.Add(rs.Fields(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs.Fields(i).Name.Replace(" ", ""), rs.Fields(i).Value.ToString)
            End If
        Next i

	End Sub
	
End Class
