' Drills the case forms of Latin nouns for one of five declensions, chosen when the form is built.
' Load lists every noun in that declension's table, and picking a noun reads its row into Answers,
' keyed by column name. Each of the ten case boxes is checked against Answers whenever it changes
' or gains focus; a match turns it green, puts in the stored form and moves focus on. The handlers
' share ClearingAll, Answers and rs, and the owner form must be a frmSollaNo because its
' GrammarDatabase is queried.
Option Strict Off
Option Explicit On

Imports System.Data.SQLite

Friend Class frmLatinDeclensions
	Inherits System.Windows.Forms.Form
	
	' Which Difficulty level are we using?
	Dim DeclensionType As LatinDeclensionType
	
	' Recordset of the current set of verbs.
    Dim rs As SQLiteDAOReplacement

    ''' <summary>
    ''' Expected form for each column of the selected noun's row, keyed by column name with spaces
    ''' removed so keys match text box names such as NomSing; "----" cells are stored as an empty
    ''' string.
    ''' </summary>
    Dim Answers As Hashtable
    ''' <summary>
    ''' Set only while ClearAll runs, because blanking each box raises TextChanged and would
    ''' otherwise run CheckAnswer ten times against stale answers.
    ''' </summary>
    Dim ClearingAll As Boolean = False

    ''' <summary>
    ''' Keeps the declension that picks both the table queried and the window title.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New(ByVal inDeclensionType As LatinDeclensionType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DeclensionType = inDeclensionType
    End Sub

	''' <summary>
	''' Checking on every keystroke marks a box green as soon as its text matches, without needing
	''' Enter or Tab.
	''' </summary>
	Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
			NomSing.TextChanged, _
			NomPlur.TextChanged, _
			GenSing.TextChanged, _
			GenPlur.TextChanged, _
			DatSing.TextChanged, _
			DatPlur.TextChanged, _
			AccSing.TextChanged, _
			AccPlur.TextChanged, _
			AblSing.TextChanged, _
			AblPlur.TextChanged
			
		CheckAnswer(sender)
		
	End Sub
    ''' <summary>
    ''' Checking on focus as well handles boxes whose answer is empty: entering one compares "" with
    ''' "", so it goes green and focus moves straight on.
    ''' </summary>
    Private Sub Fields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    NomSing.Enter, _
    NomPlur.Enter, _
    GenSing.Enter, _
    GenPlur.Enter, _
    DatSing.Enter, _
    DatPlur.Enter, _
    AccSing.Enter, _
    AccPlur.Enter, _
    AblSing.Enter, _
    AblPlur.Enter

        CheckAnswer(sender)

    End Sub

    ''' <summary>
    ''' Does nothing until a noun's answers are loaded, so early events during loading or clearing
    ''' are ignored.
    ''' </summary>
    Private Sub CheckAnswer(ByVal sender As Object)
		Dim t As TextBox
		
		' If we are deleting everyone 'cause we're changing to a new verb, don't do
		' anything right now.
        If ClearingAll Then Exit Sub

        ' If there aren't any answers (no verb highlighted/selected yet?)
        If Answers Is Nothing Then Exit Sub

        ' If there are no answers
        If Answers.Count = 0 Then Exit Sub

        ' If the verb list is empty.
        If rs Is Nothing Then Exit Sub

        ' If the verb list is empty.
        If rs.EOF() Then Exit Sub

        t = CType(sender, TextBox)


        ' Both sides are lowercased and run through RemoveDiacritics, so case differences and
        ' whatever that function strips do not count against the user.
        If frmSollaNo.RemoveDiacritics(t.Text.ToLower()) = frmSollaNo.RemoveDiacritics(Answers.Item(t.Name).ToString.ToLower()) Then

            t.BackColor = Color.LightGreen
            ' Replaces the typed text with the stored spelling, so the box shows the database's
            ' case and marks rather than what was typed.
            t.Text = Answers.Item(t.Name).ToString()

            ' Focus moves on in tab order, passing over the empty boxes of "----" forms.
            frmLatinVerbDrill.FocusNext(t, Answers)

        Else
            t.BackColor = Color.White
        End If

    End Sub
    ''' <summary>
    ''' Blanks and whitens all ten boxes under the ClearingAll guard so the resets are not graded.
    ''' </summary>
    Private Sub ClearAll()

        ClearingAll = True


            NomSing.Text = ""
            NomPlur.Text = ""
            GenSing.Text = ""
            GenPlur.Text = ""
            DatSing.Text = ""
            DatPlur.Text = ""
            AccSing.Text = ""
            AblSing.Text = ""
            AblPlur.Text = ""
			AccPlur.Text = ""
			
            NomSing.BackColor = Color.White
            NomPlur.BackColor = Color.White
            GenSing.BackColor = Color.White
            GenPlur.BackColor = Color.White
            DatSing.BackColor = Color.White
            DatPlur.BackColor = Color.White
            AccSing.BackColor = Color.White
            AblSing.BackColor = Color.White
            AblPlur.BackColor = Color.White
            AccPlur.BackColor = Color.White


        ClearingAll = False

    End Sub

    ''' <summary>
    ''' FillVerbList runs first and selects the first noun, so answers are loaded before the form is
    ''' shown.
    ''' </summary>
    Private Sub frmLatinDeclensions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillVerbList()

        ' The title is built from three looked-up strings, e.g. for Third: "Latin", a space, the
        ' "Third" string, a space and the "Declension" string.
        Me.Text = frmSollaNo.GeneralStrings.GetString("Latin") & " "

        If DeclensionType = LatinDeclensionType.First Then Me.Text = Me.Text & frmSollaNo.GeneralStrings.GetString("First")
        If DeclensionType = LatinDeclensionType.Second Then Me.Text = Me.Text & frmSollaNo.GeneralStrings.GetString("Second")
        If DeclensionType = LatinDeclensionType.Third Then Me.Text = Me.Text & frmSollaNo.GeneralStrings.GetString("Third")
        If DeclensionType = LatinDeclensionType.Fourth Then Me.Text = Me.Text & frmSollaNo.GeneralStrings.GetString("Fourth")
        If DeclensionType = LatinDeclensionType.Fifth Then Me.Text = Me.Text & frmSollaNo.GeneralStrings.GetString("Fifth")

        Me.Text = Me.Text & " " & frmSollaNo.GeneralStrings.GetString("Declension")

    End Sub

    Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVerbs.SelectedIndexChanged


        ' If we just cleared the selection, don't do anything.
        If lstVerbs.SelectedIndex = -1 Then Exit Sub

        ' Boxes are cleared before Answers is replaced, while the old answers are still in place
        ' and the guard suppresses checks.
        ClearAll()

        Answers = New Hashtable

        Dim x As String

        x = lstVerbs.Items(lstVerbs.SelectedIndex).ToString()
        ' List entries have the form "NomSing (English)", so "rosa (rose)" becomes "rosa"; every
        ' entry added by FillVerbList contains " (".
        x = x.Substring(0, x.IndexOf("(")).Trim()
        ' Doubles each single quote so the name stays inside the quoted SQL literal, e.g. "a'b"
        ' becomes "a''b".
        x = x.Replace("'", "''")

        If DeclensionType = LatinDeclensionType.First Then rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension1ST WHERE NomSing = '" & x & "'")
        If DeclensionType = LatinDeclensionType.Second Then rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension2ND WHERE NomSing = '" & x & "'")
        If DeclensionType = LatinDeclensionType.Third Then rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension3RD WHERE NomSing = '" & x & "'")
        If DeclensionType = LatinDeclensionType.Fourth Then rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension4TH WHERE NomSing = '" & x & "'")
        If DeclensionType = LatinDeclensionType.Fifth Then rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension5TH WHERE NomSing = '" & x & "'")

        ' Collect the answers.
        Dim i As Integer
        ' Reads every column of the first matching row; Hashtable.Add throws if two column names
        ' become equal once spaces are removed.
        For i = 0 To rs.Fields.Count - 1
            If rs.Item(i).Value.ToString = "----" Then
                Answers.Add(rs.Item(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs.Item(i).Name.Replace(" ", ""), rs.Item(i).Value.ToString())
            End If
        Next

    End Sub
    ''' <summary>
    ''' Fills each box whose name matches an answer key; keys with no such control, such as columns
    ''' that are not case forms, are skipped.
    ''' </summary>
    Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)

        ' If answer key isn't initialized, get the answer and leave.
        If rs Is Nothing Then Exit Sub

        If rs.EOF Then Exit Sub

        ' If there aren't any answers (no verb highlighted/selected yet?)
        If Answers Is Nothing Then Exit Sub

        ' If there are no answers
        If Answers.Count = 0 Then Exit Sub


        Dim Enum1 As System.Collections.IDictionaryEnumerator = Answers.GetEnumerator()

        ' Show each answer.
        While Enum1.MoveNext() = True

            If Controls.Item(Enum1.Key.ToString.Replace(" ", "")) IsNot Nothing Then

                Controls.Item(Enum1.Key.ToString.Replace(" ", "")).Text = Enum1.Value.ToString

                ' IIf returns Object, which Option Strict Off lets be converted to Color here.
                Controls.Item(Enum1.Key.ToString.Replace(" ", "")).BackColor = IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen)

            End If

        End While

    End Sub
    ''' <summary>
    ''' Leaves DeclensionType at its default value.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


    Private Sub btnShowAnswers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAnswers.Click
        ShowAnswers()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rows with a blank NomSing are left out, and each item carries its English meaning in
    ''' brackets for the user.
    ''' </summary>
    Private Sub FillVerbList()
        lstVerbs.Items.Clear()

        If DeclensionType = LatinDeclensionType.First Then
            ' Owner must be a frmSollaNo, so the form has to be shown with that owner set
            ' before Load runs.
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension1ST ORDER BY NomSing")
        ElseIf DeclensionType = LatinDeclensionType.Second Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension2ND ORDER BY NomSing")
        ElseIf DeclensionType = LatinDeclensionType.Third Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension3RD ORDER BY NomSing")
        ElseIf DeclensionType = LatinDeclensionType.Fourth Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension4TH ORDER BY NomSing")
        ElseIf DeclensionType = LatinDeclensionType.Fifth Then
            rs = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM LatinDeclension5TH ORDER BY NomSing")
        End If

        While Not rs.EOF

            If Not IsDBNull(rs.Item("NomSing").Value.ToString) AndAlso
                    Not rs.Item("NomSing").Value.ToString.Trim() = "" Then

                lstVerbs.Items.Add(rs.Item("NomSing").Value.ToString & " (" & rs.Item("English").Value.ToString & ")")

            End If

            rs.MoveNext()
        End While

        ' rs is closed here but still set; selecting an item below opens a new one-row rs for that
        ' noun.
        rs.Close()

        If lstVerbs.Items.Count > 0 Then
            ' Setting SelectedIndex raises SelectedIndexChanged, which loads the first noun's
            ' answers right away.
            lstVerbs.SelectedIndex = 0
        End If


    End Sub

End Class
