''' <summary>
''' Verb drill built in code from its table's columns, shared by the compound-tense forms and the
''' Spanish irregular simple-tense form. A column named "tense person", the person being YO, TU,
''' UD, NOSOTROS, VOSOTROS or UDS in any case, gets a box in that tense's row under that person;
''' any other column but Infinitive and English gets a row of its own. Each box is named after its
''' column with the spaces removed and is checked as in the sibling forms: accents and case are
''' ignored, a right form turns green and moves focus on, a wrong one stays white.
''' </summary>
Public Class frmVerbDrill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The person suffixes of the column names, in the order of the grid's columns.
    ''' </summary>
    Public Shared ReadOnly Persons() As String = {"YO", "TU", "UD", "NOSOTROS", "VOSOTROS", "UDS"}
    Friend Shared ReadOnly FrenchPronouns() As String = {"je", "tu", "il/elle", "nous", "vous", "ils/elles"}
    Friend Shared ReadOnly ItalianPronouns() As String = {"io", "tu", "lui/lei", "noi", "voi", "loro"}
    Friend Shared ReadOnly SpanishPronouns() As String = {"yo", "tú", "él/ella/Ud.", "nosotros", "vosotros", "ellos/ellas/Uds."}
    Protected Const CompoundTenses As String = "Verbs: Compound Tenses"

    ''' <summary>
    ''' Without Verbs, the table whose rows are the verbs of the list. With Verbs, the prefix of each
    ''' verb's one-row table, which is the prefix followed by the verb in capitals.
    ''' </summary>
    Private TableName As String
    Private Verbs() As String
    Private Pronouns() As String
    ''' <summary>
    ''' The current verb's row once a verb is chosen; while it is Nothing or at EOF no box is checked.
    ''' </summary>
    Private rs As SQLiteDAOReplacement
    Private Answers As Hashtable
    ''' <summary>
    ''' Set while the boxes are blanked, so the TextChanged events that raises are not checked.
    ''' </summary>
    Private ClearingAll As Boolean = False
    Private lstVerbs As ListBox
    Private Radios As New List(Of RadioButton)
    Private Boxes As New List(Of TextBox)
    Private txtInf As New TextBox With {.Name = "txtInf", .ReadOnly = True, .TabStop = False, .TabIndex = 1, .Location = New Point(640, 12), .Size = New Size(200, 20)}
    Private txtEng As New TextBox With {.Name = "txtEng", .ReadOnly = True, .TabStop = False, .TabIndex = 1, .Location = New Point(640, 40), .Size = New Size(200, 20)}
    Private WithEvents btnShowAnswers As New Button With {.Name = "btnShowAnswers", .Text = "Show Answers", .Size = New Size(110, 26)}
    Private WithEvents btnClose As New Button With {.Name = "btnClose", .Text = "Close", .Size = New Size(110, 26)}

    ''' <summary>
    ''' Verbs Nothing: the verbs are the rows of table Table, picked from a list. Otherwise each verb
    ''' has a radio button and its own table Table &amp; verb in capitals.
    ''' </summary>
    Protected Sub New(ByVal Title As String, ByVal Table As String, ByVal Verbs() As String, ByVal Pronouns() As String)
        MyBase.New()
        Name = Me.GetType.Name
        Text = Title
        TableName = Table
        Me.Verbs = Verbs
        Me.Pronouns = Pronouns
        MaximizeBox = False
        FormBorderStyle = FormBorderStyle.FixedSingle
        If Verbs Is Nothing Then
            lstVerbs = New ListBox With {.Name = "lstVerbs", .Location = New Point(12, 12), .Size = New Size(300, 82), .TabIndex = 0}
            AddHandler lstVerbs.SelectedIndexChanged, AddressOf lstVerbs_SelectedIndexChanged
            Controls.Add(lstVerbs)
        Else
            Dim grpVerbs As New GroupBox With {.Location = New Point(12, 6), .Size = New Size(Verbs.Length * 100 + 12, 48), .TabIndex = 0}
            For i As Integer = 0 To Verbs.Length - 1
                ' "ser" gives rdSer, whose table is for example SpanishSimple_SER.
                Dim rd As New RadioButton With {.Name = "rd" & StrConv(Verbs(i), VbStrConv.ProperCase), .Text = Verbs(i), .Location = New Point(8 + i * 100, 18), .Size = New Size(96, 22)}
                AddHandler rd.CheckedChanged, AddressOf rdVerb_CheckedChanged
                grpVerbs.Controls.Add(rd)
                Radios.Add(rd)
            Next
            Controls.Add(grpVerbs)
        End If
        Controls.Add(txtInf)
        Controls.Add(txtEng)
        Controls.Add(btnShowAnswers)
        Controls.Add(btnClose)
    End Sub

    ''' <summary>
    ''' The database comes from the owner, a frmSollaNo by the time the form loads. All verbs of a
    ''' form share their columns, so the first verb's query lays out the boxes.
    ''' </summary>
    Private Sub frmVerbDrill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenVerb(0)
        LayOutBoxes()
        If lstVerbs Is Nothing Then
            ' Checking the first radio button loads its verb.
            Radios(0).Checked = True
        Else
            ' List entries read "infinitive (English)", in the order of the table's query.
            While rs.EOF = False
                lstVerbs.Items.Add(rs("Infinitive").Value.ToString & " (" & rs("English").Value.ToString & ")")
                rs.MoveNext()
            End While
            If lstVerbs.Items.Count > 0 Then lstVerbs.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Opens the Index-th verb: the Index-th row of the list's table, or the row of the Index-th
    ''' radio verb's table.
    ''' </summary>
    Private Sub OpenVerb(ByVal Index As Integer)
        If Verbs Is Nothing Then
            rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & TableName & " ORDER BY Infinitive")
            For i As Integer = 1 To Index
                rs.MoveNext()
            Next
        Else
            rs = SQLiteDAOReplacement.Open(CType(Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & TableName & Verbs(Index).ToUpper)
        End If
    End Sub

    ''' <summary>
    ''' One row per tense with its caption, one column per pronoun. The boxes take consecutive
    ''' TabIndex values in column order, so the drill follows the table; the buttons come after.
    ''' </summary>
    Private Sub LayOutBoxes()
        Dim Tenses As New List(Of String)
        For i As Integer = 0 To Pronouns.Length - 1
            Controls.Add(New Label With {.Text = Pronouns(i), .TabIndex = 1, .Location = New Point(212 + i * 124, 108), .AutoSize = True})
        Next
        For i As Integer = 0 To rs.Fields.Count - 1
            Dim strColumn As String = rs.Fields(i).Name
            If strColumn = "Infinitive" Or strColumn = "English" Then Continue For
            Dim strTense As String = strColumn
            Dim intPerson As Integer = Array.IndexOf(Persons, strColumn.Substring(strColumn.LastIndexOf(" ") + 1).ToUpper)
            If intPerson >= 0 Then
                strTense = strColumn.Substring(0, strColumn.LastIndexOf(" "))
            Else
                intPerson = 0
            End If
            If Tenses.Contains(strTense) = False Then
                Tenses.Add(strTense)
                Controls.Add(New Label With {.Text = strTense, .TabIndex = 1, .Location = New Point(12, 107 + Tenses.Count * 26), .AutoSize = True})
            End If
            Dim tb As New TextBox With {.Name = strColumn.Replace(" ", ""), .TabIndex = 10 + Boxes.Count, .Location = New Point(210 + intPerson * 124, 104 + Tenses.Count * 26), .Size = New Size(120, 20)}
            AddHandler tb.TextChanged, AddressOf CheckAnswer
            AddHandler tb.Enter, AddressOf CheckAnswer
            Controls.Add(tb)
            Boxes.Add(tb)
        Next
        ClientSize = New Size(222 + Pronouns.Length * 124, 174 + Tenses.Count * 26)
        btnShowAnswers.TabIndex = 10 + Boxes.Count
        btnShowAnswers.Location = New Point(ClientSize.Width - 244, ClientSize.Height - 38)
        btnClose.TabIndex = 11 + Boxes.Count
        btnClose.Location = New Point(ClientSize.Width - 122, ClientSize.Height - 38)
    End Sub

    ''' <summary>
    ''' Runs on Enter and on every TextChanged of a box, so a box already right, or whose answer is
    ''' empty ("----" in the table), is passed over.
    ''' </summary>
    Private Sub CheckAnswer(ByVal sender As Object, ByVal e As System.EventArgs)
        If ClearingAll = True Then Exit Sub
        If Answers Is Nothing Then Exit Sub
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        Dim tb As TextBox = CType(sender, TextBox)
        If frmSollaNo.RemoveDiacritics(tb.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers(tb.Name).ToString.ToLower) Then
            tb.BackColor = Color.LightGreen
            ' Puts back the stored spelling, with its accents.
            tb.Text = Answers(tb.Name).ToString
            Me.GetNextControl(tb, True).Focus()
        Else
            tb.BackColor = Color.White
        End If
    End Sub

    Private Sub ShowVerb(ByVal Index As Integer)
        ClearingAll = True
        For Each tb As TextBox In Boxes
            tb.Text = ""
            tb.BackColor = Color.White
        Next
        ClearingAll = False

        OpenVerb(Index)
        Answers = New Hashtable
        For i As Integer = 0 To rs.Fields.Count - 1
            ' "----" marks a form that does not exist: an empty box is right.
            If rs(i).Value.ToString = "----" Then
                Answers.Add(rs(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs(i).Name.Replace(" ", ""), rs(i).Value.ToString)
            End If
        Next
        txtInf.Text = rs("Infinitive").Value.ToString
        txtEng.Text = rs("English").Value.ToString
        txtInf.BackColor = Color.LightGreen
        txtEng.BackColor = Color.LightGreen
    End Sub

    Private Sub ShowAnswers()
        If rs Is Nothing Then Exit Sub
        If rs.EOF = True Then Exit Sub

        For Each tb As TextBox In Boxes
            ' Setting Text runs CheckAnswer first; the colour is set after it.
            tb.Text = Answers(tb.Name).ToString
            tb.BackColor = Color.LightGreen
        Next
    End Sub

    Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If lstVerbs.SelectedIndex = -1 Then Exit Sub
        ShowVerb(lstVerbs.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Loads the verb of the button being checked; the one being unchecked is ignored.
    ''' </summary>
    Private Sub rdVerb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        ShowVerb(Radios.IndexOf(CType(sender, RadioButton)))
    End Sub

    Private Sub btnShowAnswers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAnswers.Click
        ShowAnswers()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
