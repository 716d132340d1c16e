' Drills the conjugations of one regular French verb group (ER, IR or RE, fixed in the
' constructor) by checking each typed form against the database row of the verb picked in the
' list. Load fills the list from the group's table. Selecting an entry clears the grid, loads that
' verb's row into Answers keyed by column name, and keeps the recordset in rs. Every text change
' or entry into an answer box goes through CheckAnswer, which greens a correct box and moves focus
' on. ClearingAll silences that check while the form blanks itself, and ShowAnswers fills every
' box from Answers on request.
Option Strict Off
Option Explicit On
Public Class frmFrenchRegularVerbsSimple
	
	''' <summary>
	''' Set once in New and read by FillVerbList and the selection handler to choose which of the
	''' three tables to query.
	''' </summary>
	Private CurrentVerbType As FrenchVerbType
	''' <summary>
	''' Holds the list query while FillVerbList runs, then the selected verb's row; CheckAnswer and
	''' ShowAnswers do nothing while it is Nothing or past its last row.
	''' </summary>
	Private rs As SQLiteDAOReplacement
	''' <summary>
	''' Keys are column names with spaces removed, and they must equal the answer text box names; a
	''' '----' cell is stored as an empty string.
	''' </summary>
	Private Answers As Hashtable 'contains the answers to the current verb
	''' <summary>
	''' True only inside ClearAll, so the TextChanged events raised by blanking boxes skip the
	''' check.
	''' </summary>
	Private ClearingAll As Boolean = False
	
    ''' <summary>
    ''' The check runs on every keystroke, so a box turns green as soon as the text typed so far
    ''' matches the whole answer: with a stored 'parle', 'parl' stays white and 'parle' turns green.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImperativeTu.TextChanged, ImperativeVosotros.TextChanged, ImperativeNosotros.TextChanged, ImperfectSubjunctiveYO.TextChanged, ImperfectSubjunctiveVOSOTROS.TextChanged, ImperfectSubjunctiveUDS.TextChanged, ImperfectSubjunctiveUD.TextChanged, ImperfectSubjunctiveTU.TextChanged, ImperfectSubjunctiveNOSOTROS.TextChanged, ImperfectIndicativeYO.TextChanged, ImperfectIndicativeVOSOTROS.TextChanged, ImperfectIndicativeUDS.TextChanged, ImperfectIndicativeUD.TextChanged, ImperfectIndicativeTU.TextChanged, ImperfectIndicativeNOSOTROS.TextChanged, FutureYO.TextChanged, FutureVOSOTROS.TextChanged, FutureUDS.TextChanged, FutureUD.TextChanged, FutureTU.TextChanged, FutureNOSOTROS.TextChanged, Gerund.TextChanged, PreteritYO.TextChanged, PreteriteVOSOTROS.TextChanged, PreteriteUDS.TextChanged, PreteriteUD.TextChanged, PreteritTU.TextChanged, PreteriteNOSOTROS.TextChanged, PresentSubjunctiveYO.TextChanged, PresentSubjunctiveVOSOTROS.TextChanged, PresentSubjunctiveUDS.TextChanged, PresentSubjunctiveUD.TextChanged, PresentSubjunctiveTU.TextChanged, PresentSubjunctiveNOSOTROS.TextChanged, PresentIndicativeYO.TextChanged, PresentIndicativeVOSOTROS.TextChanged, PresentIndicativeUDS.TextChanged, PresentIndicativeUD.TextChanged, PresentIndicativeTU.TextChanged, PresentIndicativeNOSOTROS.TextChanged, ConditionalYO.TextChanged, ConditionalVOSOTROS.TextChanged, ConditionalUDS.TextChanged, ConditionalUD.TextChanged, ConditionalTU.TextChanged, ConditionalNOSOTROS.TextChanged, PassiveParticiple.TextChanged

        CheckAnswer(sender)

    End Sub

    ''' <summary>
    ''' Checking on entry makes focus skip past boxes that are already right. A '----' form has an
    ''' empty answer, so entering its empty box matches at once, greens it and hands focus to the
    ''' next control.
    ''' </summary>
    Private Sub Fields_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImperativeNosotros.Enter, ImperativeVosotros.Enter, ImperativeTu.Enter, ImperfectSubjunctiveYO.Enter, ImperfectSubjunctiveVOSOTROS.Enter, ImperfectSubjunctiveUDS.Enter, ImperfectSubjunctiveUD.Enter, ImperfectSubjunctiveTU.Enter, ImperfectSubjunctiveNOSOTROS.Enter, ImperfectIndicativeYO.Enter, ImperfectIndicativeVOSOTROS.Enter, ImperfectIndicativeUDS.Enter, ImperfectIndicativeUD.Enter, ImperfectIndicativeTU.Enter, ImperfectIndicativeNOSOTROS.Enter, FutureYO.Enter, FutureVOSOTROS.Enter, FutureUDS.Enter, FutureUD.Enter, FutureTU.Enter, FutureNOSOTROS.Enter, Gerund.Enter, PreteritYO.Enter, PreteriteVOSOTROS.Enter, PreteriteUDS.Enter, PreteriteUD.Enter, PreteritTU.Enter, PreteriteNOSOTROS.Enter, PresentSubjunctiveYO.Enter, PresentSubjunctiveVOSOTROS.Enter, PresentSubjunctiveUDS.Enter, PresentSubjunctiveUD.Enter, PresentSubjunctiveTU.Enter, PresentSubjunctiveNOSOTROS.Enter, PresentIndicativeYO.Enter, PresentIndicativeVOSOTROS.Enter, PresentIndicativeUDS.Enter, PresentIndicativeUD.Enter, PresentIndicativeTU.Enter, PresentIndicativeNOSOTROS.Enter, ConditionalYO.Enter, ConditionalVOSOTROS.Enter, ConditionalUDS.Enter, ConditionalUD.Enter, ConditionalTU.Enter, ConditionalNOSOTROS.Enter, PassiveParticiple.Enter

        CheckAnswer(sender)

    End Sub

    ''' <summary>
    ''' Compares one answer box with Answers by the box's Name, ignoring case because both sides are
    ''' lowercased, with both sides also passed through frmSollaNo.RemoveDiacritics.
    ''' </summary>
    Private Sub CheckAnswer(ByVal sender As System.Object)

        ' Each guard leaves the box untouched when there is nothing to compare against: mid-clear,
        ' no verb loaded, no selection, or no current row.
        If ClearingAll = True Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub
        If lstVerbs.SelectedIndex = -1 Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        Dim tb As TextBox = CType(sender, TextBox)

        If frmSollaNo.RemoveDiacritics(tb.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers.Item(tb.Name).ToString.ToLower) Then
            tb.BackColor = Color.LightGreen
            ' Replacing the typed text with the stored answer restores the exact spelling and case
            ' that the comparison ignored.
            tb.Text = Answers.Item(tb.Name).ToString.ToString
            ' Focus moves to the next control in tab order, so a correct entry advances the drill
            ' without a click.
            Me.GetNextControl(tb, True).Focus()
        Else
            ' A mismatch resets the color, so a box turns white again if it is edited after being
            ' correct.
            tb.BackColor = Color.White
        End If

    End Sub

	
	''' <summary>
	''' Raising the flag first and dropping it last keeps CheckAnswer from running for each box
	''' blanked here; every answer box, plus txtInf and txtEng, ends empty and white.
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
		
		txtEng.Text = ""
		txtInf.Text = ""
		
		txtEng.BackColor = System.Drawing.Color.White
		txtInf.BackColor = System.Drawing.Color.White
		PresentIndicativeYO.BackColor = System.Drawing.Color.White
		PresentIndicativeTU.BackColor = System.Drawing.Color.White
		PresentIndicativeUD.BackColor = System.Drawing.Color.White
		PresentIndicativeNOSOTROS.BackColor = System.Drawing.Color.White
		PresentIndicativeVOSOTROS.BackColor = System.Drawing.Color.White
		PresentIndicativeUDS.BackColor = System.Drawing.Color.White
		ImperfectIndicativeYO.BackColor = System.Drawing.Color.White
		ImperfectIndicativeTU.BackColor = System.Drawing.Color.White
		ImperfectIndicativeUD.BackColor = System.Drawing.Color.White
		ImperfectIndicativeNOSOTROS.BackColor = System.Drawing.Color.White
		ImperfectIndicativeVOSOTROS.BackColor = System.Drawing.Color.White
		ImperfectIndicativeUDS.BackColor = System.Drawing.Color.White
		PreteritYO.BackColor = System.Drawing.Color.White
		PreteritTU.BackColor = System.Drawing.Color.White
		PreteriteUD.BackColor = System.Drawing.Color.White
		PreteriteNOSOTROS.BackColor = System.Drawing.Color.White
		PreteriteVOSOTROS.BackColor = System.Drawing.Color.White
		PreteriteUDS.BackColor = System.Drawing.Color.White
		FutureYO.BackColor = System.Drawing.Color.White
		FutureTU.BackColor = System.Drawing.Color.White
		FutureUD.BackColor = System.Drawing.Color.White
		FutureNOSOTROS.BackColor = System.Drawing.Color.White
		FutureVOSOTROS.BackColor = System.Drawing.Color.White
		FutureUDS.BackColor = System.Drawing.Color.White
		ConditionalYO.BackColor = System.Drawing.Color.White
		ConditionalTU.BackColor = System.Drawing.Color.White
		ConditionalUD.BackColor = System.Drawing.Color.White
		ConditionalNOSOTROS.BackColor = System.Drawing.Color.White
		ConditionalVOSOTROS.BackColor = System.Drawing.Color.White
		ConditionalUDS.BackColor = System.Drawing.Color.White
		PresentSubjunctiveYO.BackColor = System.Drawing.Color.White
		PresentSubjunctiveTU.BackColor = System.Drawing.Color.White
		PresentSubjunctiveUD.BackColor = System.Drawing.Color.White
		PresentSubjunctiveNOSOTROS.BackColor = System.Drawing.Color.White
		PresentSubjunctiveVOSOTROS.BackColor = System.Drawing.Color.White
		PresentSubjunctiveUDS.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveYO.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveTU.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveUD.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveNOSOTROS.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveVOSOTROS.BackColor = System.Drawing.Color.White
		ImperfectSubjunctiveUDS.BackColor = System.Drawing.Color.White
		ImperativeNosotros.BackColor = System.Drawing.Color.White
		ImperativeTu.BackColor = System.Drawing.Color.White
		ImperativeVosotros.BackColor = System.Drawing.Color.White
		PassiveParticiple.BackColor = System.Drawing.Color.White
		Gerund.BackColor = System.Drawing.Color.White
		
        ClearingAll = False

	End Sub
	
    Private Sub frmFrenchRegularVerbsSimple_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' CurrentVerbType is already set by New at this point, and filling the list also selects
		' its first entry.
		FillVerbList()
		
	End Sub
	
	''' <summary>
	''' The database comes from the owner form, so Me.Owner must be a frmSollaNo by the time the
	''' form loads. This is why the list is filled in Load and not in New.
	''' </summary>
	Private Sub FillVerbList()
		
		lstVerbs.Items.Clear()
		If CurrentVerbType = FrenchVerbType.ER Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleER ORDER BY Infinitive")
		ElseIf CurrentVerbType = FrenchVerbType.IR Then 
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleIR ORDER BY Infinitive")
		Else 
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleRE ORDER BY Infinitive")
		End If
		
		' Each non-blank infinitive becomes an entry of the form 'infinitive (english)'; the
		' selection handler relies on that '(' to cut the infinitive back out.
		While rs.EOF = False
			If IsDBNull(rs.Item("Infinitive").Value.ToString) = False Then
				If rs.Item("Infinitive").Value.ToString.Trim <> "" Then
					lstVerbs.Items.Add(rs.Item("Infinitive").Value.ToString & " (" & rs.Item("English").Value.ToString & ")")
				End If
			End If
			rs.MoveNext()
		End While
		' rs is closed here before the selection below reopens it for a single verb.
		rs.Close()
		
		If lstVerbs.Items.Count > 0 Then
			' Setting the index raises SelectedIndexChanged, which loads the first verb, so the
			' form opens with a verb ready; an empty table leaves nothing selected and every check
			' inert.
			lstVerbs.SelectedIndex = 0
		End If
		
	End Sub
	
	
	''' <summary>
	''' Writes each answer into the box of the same name; AnswersWhiteInsteadOfGreen only picks the
	''' final color.
	''' </summary>
	Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)
		
		If lstVerbs.SelectedIndex = -1 Then Exit Sub
		If rs Is Nothing Then Exit Sub
		If rs.EOF = True Then Exit Sub
		
		' Me.Controls looks each key up by control name, so columns with no matching box are
		' skipped.
		Dim enum1 As IDictionaryEnumerator = Answers.GetEnumerator
		
		While enum1.MoveNext
			If Me.Controls(enum1.Key.ToString.Replace(" ", "")) Is Nothing = False Then
                ' Setting Text fires TextChanged, and CheckAnswer greens the box and moves focus,
                ' so the color must be set after this line to honor the parameter.
                Me.Controls(enum1.Key.ToString.Replace(" ", "")).Text = (enum1.Value.ToString)
				CType(Me.Controls(enum1.Key.ToString.Replace(" ", "")), Control).BackColor = IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen)
			End If
		End While
		
		' txtInf and txtEng do not share names with the Infinitive and English keys, so they are
		' filled here; any error in this block is swallowed.
		Try
			txtInf.Text = Answers.Item("Infinitive").ToString
			txtEng.Text = Answers.Item("English").ToString
			txtEng.BackColor = Color.LightGreen
			txtInf.BackColor = Color.LightGreen
		Catch ex As Exception
			
		End Try
		
	End Sub
	
	Public Sub New(ByVal VerbType As FrenchVerbType)
		
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
		' This is the one place the verb group is assigned, so the form has to be created with it.
		CurrentVerbType = VerbType
		
		' The title joins the 'French' resource string, the group suffix and the
		' 'VerbsSimpleTenses' resource string with spaces, e.g. French string, then 'IR', then
		' tenses string.
		Text = frmSollaNo.GeneralStrings.GetString("French") & " "
		If CurrentVerbType = FrenchVerbType.ER Then
			Text = Text & "ER"
		ElseIf CurrentVerbType = FrenchVerbType.IR Then
			Text = Text & "IR"
		Else
			Text = Text & "RE"
		End If
		Text = Text & " " & frmSollaNo.GeneralStrings.GetString("VerbsSimpleTenses")
		
	End Sub
	
    Private Sub lstVerbs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstVerbs.SelectedIndexChanged

        If lstVerbs.SelectedIndex = -1 Then Exit Sub

        ' The grid is cleared before Answers is replaced, so no box is checked against a
        ' half-filled table.
        ClearAll()

        Answers = New Hashtable
        Dim str1 As String
        str1 = lstVerbs.Items.Item(lstVerbs.SelectedIndex).ToString
        ' Everything before the first '(' is the infinitive: 'finir (to finish)' gives 'finir'
        ' after trimming. Every entry contains '(' because FillVerbList builds it that way.
        str1 = str1.Substring(0, str1.IndexOf("(")).Trim
        ' Doubling apostrophes keeps the SQL literal intact, e.g. l'x becomes 'l''x' inside the
        ' query.
        str1 = str1.Replace("'", "''")

		If CurrentVerbType = FrenchVerbType.ER Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleER WHERE Infinitive = '" & str1 & "'")
		ElseIf CurrentVerbType = FrenchVerbType.IR Then 
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleIR WHERE Infinitive = '" & str1 & "'")
		Else 
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM FrenchSimpleRE WHERE Infinitive = '" & str1 & "'")
		End If
		
		' Every column of the row becomes one entry, Infinitive and English included; two column
		' names that match once spaces are removed would make Add throw.
		For i As Integer = 0 To rs.Fields.Count - 1
			' '----' marks a form to leave blank, so its answer is empty and an empty box counts
			' as correct.
			If rs.Item(i).Value.ToString = "----" Then
				Answers.Add(CType(rs.Item(i).Name.Replace(" ", ""), Object), "")
			Else
				Answers.Add(CType(rs.Item(i).Name.Replace(" ", ""), Object), rs.Item(i).Value.ToString)
			End If
		Next
		
		' rs stays open on this row, which is what the rs.EOF guards in CheckAnswer and
		' ShowAnswers test.
		txtInf.Text = rs.Item("Infinitive").Value.ToString
		txtEng.Text = rs.Item("English").Value.ToString
        txtEng.BackColor = System.Drawing.Color.LightGreen
        txtInf.BackColor = System.Drawing.Color.LightGreen

    End Sub

    Private Sub btnShowAnswers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnShowAnswers.Click
		
		' Called with the default, so every filled box ends green.
		ShowAnswers()
		
	End Sub
	
    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
		
		Me.Close()
		
	End Sub
End Class
