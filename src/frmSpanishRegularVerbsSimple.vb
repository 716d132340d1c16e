''' <summary>
''' Runs a conjugation drill for regular Spanish verbs of one ending group, fixed when the form is
''' constructed. On load, the verb list is filled from that group's table in the owner's grammar
''' database. Choosing a verb loads its single row into Answers, keyed by column name with spaces
''' removed. Every answer box checks itself against the entry under its own name whenever its text
''' changes and whenever it is entered. A correct box turns green, takes the stored spelling and
''' passes focus on, while ClearAll raises ClearingAll so its own blanking of the boxes triggers no
''' checks.
''' </summary>
Public Class frmSpanishRegularVerbsSimple
	''' <summary>
	''' Set only in the constructor; ER and IR pick their own tables, and any other value falls
	''' through to the AR table.
	''' </summary>
	Private CurrentVerbType As SpanishVerbType
	''' <summary>
	''' Holds the most recently opened recordset; CheckAnswer and ShowAnswers do nothing while it is
	''' Nothing or at EOF.
	''' </summary>
	Private rs As SQLiteDAOReplacement
	''' <summary>
	''' Maps a column name with spaces removed to the expected text, with "----" stored as an empty
	''' string; keys must equal the answer TextBox names for the lookup in CheckAnswer to work.
	''' </summary>
	Private Answers As Hashtable
	''' <summary>
	''' True only while ClearAll runs, because its blanking of each box raises TextChanged.
	''' </summary>
	Private ClearingAll As Boolean = False

	Private Sub Fields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
		ImperfectSubjunctiveTU.TextChanged, ImperfectSubjunctiveUD.TextChanged, ImperfectSubjunctiveNOSOTROS.TextChanged, _
		ImperfectSubjunctiveVOSOTROS.TextChanged, ImperfectSubjunctiveUDS.TextChanged, ImperfectSubjunctiveYO.TextChanged, _
		PresentSubjunctiveTU.TextChanged, PresentSubjunctiveUD.TextChanged, PresentSubjunctiveNOSOTROS.TextChanged, _
		PresentSubjunctiveVOSOTROS.TextChanged, PresentSubjunctiveUDS.TextChanged, PresentSubjunctiveYO.TextChanged, _
		ConditionalTU.TextChanged, ConditionalUD.TextChanged, ConditionalNOSOTROS.TextChanged, _
		ConditionalVOSOTROS.TextChanged, ConditionalUDS.TextChanged, ConditionalYO.TextChanged, _
		FutureTU.TextChanged, FutureUD.TextChanged, FutureNOSOTROS.TextChanged, _
		FutureVOSOTROS.TextChanged, FutureUDS.TextChanged, FutureYO.TextChanged, _
		PreteritTU.TextChanged, PreteriteUD.TextChanged, PreteriteNOSOTROS.TextChanged, _
		PreteriteVOSOTROS.TextChanged, PreteriteUDS.TextChanged, PreteritYO.TextChanged, _
		ImperfectIndicativeTU.TextChanged, ImperfectIndicativeUD.TextChanged, ImperfectIndicativeNOSOTROS.TextChanged, _
		ImperfectIndicativeVOSOTROS.TextChanged, ImperfectIndicativeUDS.TextChanged, ImperfectIndicativeYO.TextChanged, _
		PresentIndicativeYO.TextChanged, PresentIndicativeTU.TextChanged, PresentIndicativeUD.TextChanged, _
		PresentIndicativeNOSOTROS.TextChanged, PresentIndicativeVOSOTROS.TextChanged, PresentIndicativeUDS.TextChanged, _
		ImperativeVosotros.TextChanged, ImperativeUds.TextChanged, ImperativeTu.TextChanged, _
		ImperativeUd.TextChanged, ImperativeNosotros.TextChanged, Gerund.TextChanged, PassiveParticiple.TextChanged
		' Checking on every keystroke means a box is accepted the moment its text matches, with no
		' need to press Enter or leave it.
		CheckAnswer(sender)
	End Sub

	Private Sub Fields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
		ImperfectSubjunctiveTU.Enter, ImperfectSubjunctiveUD.Enter, ImperfectSubjunctiveNOSOTROS.Enter, _
		ImperfectSubjunctiveVOSOTROS.Enter, ImperfectSubjunctiveUDS.Enter, ImperfectSubjunctiveYO.Enter, _
		PresentSubjunctiveTU.Enter, PresentSubjunctiveUD.Enter, PresentSubjunctiveNOSOTROS.Enter, _
		PresentSubjunctiveVOSOTROS.Enter, PresentSubjunctiveUDS.Enter, PresentSubjunctiveYO.Enter, _
		ConditionalTU.Enter, ConditionalUD.Enter, ConditionalNOSOTROS.Enter, _
		ConditionalVOSOTROS.Enter, ConditionalUDS.Enter, ConditionalYO.Enter, _
		FutureTU.Enter, FutureUD.Enter, FutureNOSOTROS.Enter, _
		FutureVOSOTROS.Enter, FutureUDS.Enter, FutureYO.Enter, _
		PreteritTU.Enter, PreteriteUD.Enter, PreteriteNOSOTROS.Enter, _
		PreteriteVOSOTROS.Enter, PreteriteUDS.Enter, PreteritYO.Enter, _
		ImperfectIndicativeTU.Enter, ImperfectIndicativeUD.Enter, ImperfectIndicativeNOSOTROS.Enter, _
		ImperfectIndicativeVOSOTROS.Enter, ImperfectIndicativeUDS.Enter, ImperfectIndicativeYO.Enter, _
		PresentIndicativeYO.Enter, PresentIndicativeTU.Enter, PresentIndicativeUD.Enter, _
		PresentIndicativeNOSOTROS.Enter, PresentIndicativeVOSOTROS.Enter, PresentIndicativeUDS.Enter, _
		ImperativeVosotros.Enter, ImperativeUds.Enter, ImperativeTu.Enter, _
		ImperativeUd.Enter, ImperativeNosotros.Enter, Gerund.Enter, PassiveParticiple.Enter
		' Checking on entry lets a box whose expected answer is empty (a "----" column) match at
		' once while it is still blank, so it turns green and focus skips past it.
		CheckAnswer(sender)
	End Sub

	Private Sub CheckAnswer(ByVal sender As Object)
		' Each guard covers a state where no verb is loaded yet or a reload is under way.
		If ClearingAll = True Then Exit Sub
		If Answers Is Nothing Then Exit Sub
		If Answers.Count = 0 Then Exit Sub
		If lstVerbs.SelectedIndex = -1 Then Exit Sub
		If rs Is Nothing Then Exit Sub
		If rs.EOF = True Then Exit Sub

		' Every control wired to the two handlers above is a TextBox, so the cast holds for them.
		Dim t0 As TextBox = CType(sender, TextBox)
		' Both sides are lowercased and stripped of diacritics before comparing, so a typed
		' "hable" matches a stored "hablé".
		If frmSollaNo.RemoveDiacritics(t0.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers.Item(t0.Name).ToString.ToLower) Then
			t0.BackColor = Color.LightGreen
			' Replaces what was typed with the stored spelling, restoring accents and case once
			' the loose match succeeds.
			t0.Text = Answers.Item(t0.Name).ToString.ToString
			' Moves to the next control in tab order, so a correct answer advances the drill
			' without the mouse.
			Me.GetNextControl(t0, True).Focus()
		Else
			' A box that was green goes back to white as soon as an edit breaks the match.
			t0.BackColor = Color.White
		End If
	End Sub

	''' <summary>
	''' Blanks every answer box plus the infinitive and English boxes and sets them all white, with
	''' ClearingAll held true throughout so none of these changes is graded.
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

		ClearingAll = False
	End Sub

	Private Sub frmSpanishRegularVerbsSimple_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Loading the list also selects the first verb, which loads its answers.
		FillVerbList()
	End Sub

	''' <summary>
	''' Owner must be a frmSollaNo by the time Load runs, or the DirectCast throws.
	''' </summary>
	Private Sub FillVerbList()
		lstVerbs.Items.Clear()
		If CurrentVerbType = SpanishVerbType.ER Then
			rs = SQLiteDAOReplacement.Open(DirectCast(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & "SpanishSimpleER" & " ORDER BY Infinitive")
		ElseIf CurrentVerbType = SpanishVerbType.IR Then
			rs = SQLiteDAOReplacement.Open(DirectCast(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & "SpanishSimpleIR" & " ORDER BY Infinitive")
		Else
			rs = SQLiteDAOReplacement.Open(DirectCast(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & "SpanishSimpleAR" & " ORDER BY Infinitive")
		End If

		' Each row with a non-blank infinitive becomes "infinitive (English)", in Infinitive
		' order; the selection handler depends on that parenthesis to recover the infinitive.
		Do While rs.EOF = False
			If IsDBNull(rs("Infinitive").Value.ToString) = False Then
				If rs("Infinitive").Value.ToString.Trim <> "" Then
					lstVerbs.Items.Add(rs("Infinitive").Value.ToString & " (" & rs("English").Value.ToString & ")")
				End If
			End If
			rs.MoveNext()
		Loop
		' After this rs is closed, and the selection handler reopens it for a single verb.
		rs.Close()

		' Setting SelectedIndex raises SelectedIndexChanged, so the first verb's answers are ready
		' as soon as the form opens.
		If lstVerbs.Items.Count > 0 Then lstVerbs.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Writes every stored form into the control that shares its key, colouring it green, or white
	''' when the flag is passed.
	''' </summary>
	Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)
		If lstVerbs.SelectedIndex = -1 Then Exit Sub
		If rs Is Nothing Then Exit Sub
		If rs.EOF = True Then Exit Sub

		Dim ih As IDictionaryEnumerator = Answers.GetEnumerator
		Do While ih.MoveNext = True
			' Controls is looked up by name among the form's direct children, and keys with no
			' matching control are skipped.
			If Not Me.Controls(ih.Key.ToString.Replace(" ", "")) Is Nothing Then
				Me.Controls(ih.Key.ToString.Replace(" ", "")).Text = ih.Value.ToString
				Me.Controls(ih.Key.ToString.Replace(" ", "")).BackColor = IIf(AnswersWhiteInsteadOfGreen = True, Color.White, Color.LightGreen)
			End If
		Loop

		' If either key is absent, Item returns Nothing and ToString throws, which is swallowed so
		' that the boxes keep their previous text.
		Try
			txtInf.Text = Answers.Item("Infinitive").ToString
			txtEng.Text = Answers.Item("English").ToString
			txtEng.BackColor = Color.LightGreen
			txtInf.BackColor = Color.LightGreen
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Stores the verb group and builds the window title from two localized strings, with the
	''' group's ending placed between them.
	''' </summary>
	Public Sub New(ByVal VerbType As SpanishVerbType)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		Me.CurrentVerbType = VerbType

		Me.Text = frmSollaNo.GeneralStrings.GetString("Spanish") & " "
		If Me.CurrentVerbType = SpanishVerbType.ER Then
			Me.Text &= "ER"
		ElseIf Me.CurrentVerbType = SpanishVerbType.IR Then
			Me.Text &= "IR"
		Else
			Me.Text &= "AR"
		End If

		Me.Text &= " " & frmSollaNo.GeneralStrings.GetString("VerbsSimpleTenses")
	End Sub

	''' <summary>
	''' Reloads Answers from the database row of the chosen verb, after clearing every box.
	''' </summary>
	Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVerbs.SelectedIndexChanged
		If lstVerbs.SelectedIndex = -1 Then Exit Sub

		' Clearing first leaves no box green from the previous verb, and its TextChanged events
		' are ignored because of ClearingAll.
		ClearAll()
		Answers = New Hashtable

		Dim strInfinitive As String = lstVerbs.Items.Item(lstVerbs.SelectedIndex).ToString
		' Keeps only the text before the parenthesis, so "hablar (to speak)" yields "hablar".
		strInfinitive = strInfinitive.Substring(0, strInfinitive.IndexOf("(")).Trim
		' Doubling single quotes keeps an apostrophe in the infinitive from ending the SQL string
		' literal.
		Dim strSqlInfinitive As String = strInfinitive.Replace("'", "''")
		Dim sql As String
		If Me.CurrentVerbType = SpanishVerbType.ER Then
			sql = "SELECT * FROM SpanishSimpleER WHERE Infinitive = '" & strSqlInfinitive & "'"
		ElseIf Me.CurrentVerbType = SpanishVerbType.IR Then
			sql = "SELECT * FROM SpanishSimpleIR WHERE Infinitive = '" & strSqlInfinitive & "'"
		Else
			sql = "SELECT * FROM SpanishSimpleAR WHERE Infinitive = '" & strSqlInfinitive & "'"
		End If

		' rs stays open on this row; if no row matches, it sits at EOF and CheckAnswer ignores all
		' input.
		rs = SQLiteDAOReplacement.Open(DirectCast(Owner, frmSollaNo).GrammarDatabase, sql)

		' Every column goes in, including Infinitive and English; Hashtable.Add throws if two
		' column names become equal once spaces are removed.
		For i As Integer = 0 To rs.Fields.Count - 1
			' "----" marks a form with no answer, and storing it as empty means a blank box counts
			' as correct.
			If rs(i).Value.ToString = "----" Then
				Answers.Add(rs(i).Name.Replace(" ", ""), "")
			Else
				Answers.Add(rs(i).Name.Replace(" ", ""), rs(i).Value.ToString)
			End If
		Next

		' The infinitive and its meaning are shown already filled in and green, so they act as
		' prompts rather than questions.
		txtInf.Text = rs("Infinitive").Value.ToString
		txtEng.Text = rs("English").Value.ToString
		txtEng.BackColor = Color.LightGreen
		txtInf.BackColor = Color.LightGreen
	End Sub

	Private Sub btnShowAnswers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAnswers.Click
		' Uses the default green, marking every revealed form as correct.
		ShowAnswers()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
End Class
