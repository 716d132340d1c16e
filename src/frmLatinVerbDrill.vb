''' <summary>
''' The Latin verb drills built in code, shared by frmLatinVerbsSubj and frmLatinVerbsMisc (one
''' conjugation, with its verb list) and frmLatinIrregularVerbsSubj and frmLatinIrregularVerbsMisc
''' (esse, īre, velle, ferre as radio buttons). The answer boxes are laid out from the table's
''' columns: a column "Row Heading" (e.g. "1stSing PresentActive") gets a box in that row under that
''' heading, in column order; columns without a space (Infinitive, English) get none. Its shared
''' rules also serve frmLatinVerbsIndic.
''' </summary>
Public Class frmLatinVerbDrill
    Inherits Form

    ''' <summary>Table name endings of the four regular conjugations.</summary>
    Friend Shared ReadOnly Suffix() As String = {"1ST", "2ND", "3RD", "4TH"}

    ' "Subj" or "Misc": the tables read are "LatinConjugation" & Kind & a Suffix or an irregular verb.
    Private ReadOnly Kind As String
    Private ReadOnly VerbType As LatinVerbType
    Private ReadOnly Irregular As Boolean
    Private CurrentTable As String
    Private rs As SQLiteDAOReplacement
    Private Answers As Hashtable
    Private ClearingAll As Boolean = False
    Friend WithEvents lstVerbs As New ListBox With {.Name = "lstVerbs"}
    Friend WithEvents btnShowAnswers As New Button With {.Name = "btnShowAnswers"}
    Friend WithEvents btnClose As New Button With {.Name = "btnClose"}

    Public Sub New(ByVal Kind As String, ByVal VerbType As LatinVerbType, ByVal Irregular As Boolean)
        Me.Kind = Kind
        Me.VerbType = VerbType
        Me.Irregular = Irregular
        Name = Me.GetType.Name
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
    End Sub

    Private Sub frmLatinVerbDrill_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = frmSollaNo.GeneralStrings.GetString("Latin") & " " & If(Irregular, "Irregular Verbs: ", "") & If(Kind = "Subj", "Subjunctive", "Other Forms")
        Dim Side As Control = lstVerbs
        If Irregular Then
            Side = New GroupBox With {.Name = "Frame1", .Text = "Verb", .Size = New Size(150, 135)}
            Dim Verbs() As String = {"ESSE", "IRE", "VELLE", "FERRE"}
            For i As Integer = 0 To 3
                Dim rd As New RadioButton With {.Name = "rd" & Verbs(i), .Text = {"esse", "īre", "velle", "ferre"}(i), .Location = New Point(10, 22 + i * 26), .TabIndex = i}
                AddHandler rd.CheckedChanged, AddressOf rds_CheckedChanged
                Side.Controls.Add(rd)
            Next
            CurrentTable = "LatinConjugation" & Kind & "ESSE"
        Else
            Text &= " (" & frmSollaNo.GeneralStrings.GetString(VerbType.ToString) & ")"
            CurrentTable = "LatinConjugation" & Kind & Suffix(VerbType)
        End If
        Side.SetBounds(12, 12, 150, If(Irregular, 135, 200))
        Controls.Add(Side)
        rs = OpenTable(Me, CurrentTable)
        Dim Lowest As Integer = BuildBoxes(Math.Max(Side.Bottom, 32))
        btnShowAnswers.Text = "Show Answers"
        btnClose.Text = "Close"
        btnShowAnswers.SetBounds(ClientSize.Width - 226, Lowest + 10, 105, 25)
        btnClose.SetBounds(ClientSize.Width - 115, Lowest + 10, 105, 25)
        btnClose.TabStop = False
        Controls.AddRange({btnShowAnswers, btnClose})
        ClientSize = New Size(ClientSize.Width, Lowest + 45)
        If Irregular Then
            CType(Side.Controls("rdESSE"), RadioButton).Checked = True
        Else
            FillVerbList(lstVerbs, rs)
        End If
    End Sub

    ''' <summary>
    ''' Lays out a captioned box per "Row Heading" column right of the list, at most four headings to a
    ''' band (the subjunctive's passive below its active), with TabIndex in column order; sizes the
    ''' form to fit and returns the lowest point used.
    ''' </summary>
    Private Function BuildBoxes(ByVal MinBottom As Integer) As Integer
        Dim Rows As New List(Of String), Heads As New List(Of String), Cells As New List(Of String())
        For i As Integer = 0 To rs.Fields.Count - 1
            Dim Parts() As String = rs.Fields(i).Name.Split(" "c)
            If Parts.Length <> 2 Then Continue For
            If Not Rows.Contains(Parts(0)) Then Rows.Add(Parts(0))
            If Not Heads.Contains(Parts(1)) Then Heads.Add(Parts(1))
            Cells.Add(Parts)
        Next
        ' "1stSing" reads "1st Sing", "FutureImperative3rdPlur" reads "Future Imperative 3rd Plur".
        Dim Caption As Func(Of String, String) = Function(s) System.Text.RegularExpressions.Regex.Replace(s, "(?<=[a-z])(?=[A-Z0-9])|(?<=[0-9])(?=[A-Z])", " ")
        Dim RowWidth As Integer = Rows.Max(Function(r) TextRenderer.MeasureText(Caption(r), Font).Width) + 8
        Dim x0 As Integer = 175 + RowWidth, BandHeight As Integer = Rows.Count * 24 + 32, t As Integer = 1000
        ' Place(head, row) is the top left of a box; row -1 is the heading's caption.
        Dim Place As Func(Of Integer, Integer, Point) = Function(h, r) New Point(x0 + (h Mod 4) * 108, 12 + (h \ 4) * BandHeight + 20 + r * 24)
        For h As Integer = 0 To Heads.Count - 1
            Controls.Add(New Label With {.Text = Caption(Heads(h)), .TabIndex = t, .AutoSize = False, .Size = New Size(105, 16), .Location = Place(h, -1) + New Size(0, 4)})
            For r As Integer = 0 To Rows.Count - 1
                If h Mod 4 = 0 Then Controls.Add(New Label With {.Text = Caption(Rows(r)), .TabIndex = t + 1 + r, .AutoSize = False, .Size = New Size(RowWidth, 16), .Location = New Point(175, Place(h, r).Y + 3)})
            Next
            t += Rows.Count + 1
        Next
        t = 1
        For Each c As String() In Cells
            Dim tb As New TextBox With {.Name = Key(c(0) & c(1)), .TabIndex = t, .Size = New Size(105, 20), .Location = Place(Heads.IndexOf(c(1)), Rows.IndexOf(c(0)))}
            AddHandler tb.TextChanged, AddressOf Fields_Changed
            AddHandler tb.Enter, AddressOf Fields_Changed
            Controls.Add(tb)
            t += 1
        Next
        btnShowAnswers.TabIndex = t
        btnClose.TabIndex = t + 1
        ClientSize = New Size(x0 + Math.Min(Heads.Count, 4) * 108 + 4, 100)
        Return Math.Max(MinBottom, 12 + ((Heads.Count + 3) \ 4) * BandHeight - 12)
    End Function

    Private Sub rds_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim rd As RadioButton = CType(sender, RadioButton)
        If Not rd.Checked Then Exit Sub
        ' "rdIRE" reads LatinConjugationSubjIRE or LatinConjugationMiscIRE.
        CurrentTable = "LatinConjugation" & Kind & rd.Name.Substring(2)
        ShowVerb(0)
    End Sub

    Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstVerbs.SelectedIndexChanged
        If lstVerbs.SelectedIndex = -1 Then Exit Sub
        ShowVerb(lstVerbs.SelectedIndex)
    End Sub

    ''' <summary>Loads the answers of the verb at the given place in the list.</summary>
    Private Sub ShowVerb(ByVal Row As Integer)
        ClearingAll = True
        ClearBoxes(Controls)
        ClearingAll = False
        rs = OpenTable(Me, CurrentTable, Row)
        Answers = ReadAnswers(rs)
    End Sub

    Private Sub Fields_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If ClearingAll Or rs Is Nothing OrElse rs.EOF Then Exit Sub
        CheckAnswer(CType(sender, TextBox), Answers)
    End Sub

    Private Sub btnShowAnswers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowAnswers.Click
        If rs Is Nothing OrElse rs.EOF Then Exit Sub
        ShowAnswers(Controls, Answers)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All rows of a grammar table in the order of their Infinitive, standing on the row at the given
    ''' place (the verb lists hold the rows in this order).
    ''' </summary>
    Friend Shared Function OpenTable(ByVal f As Form, ByVal Table As String, Optional ByVal Row As Integer = 0) As SQLiteDAOReplacement
        Dim rs As SQLiteDAOReplacement = SQLiteDAOReplacement.Open(CType(f.Owner, frmSollaNo).GrammarDatabase, "SELECT * FROM " & Table & " ORDER BY Infinitive")
        For i As Integer = 1 To Row
            rs.MoveNext()
        Next
        Return rs
    End Function

    ''' <summary>Lists the verbs as "infinitive (English)" in table order and selects the first.</summary>
    Friend Shared Sub FillVerbList(ByVal lst As ListBox, ByVal rs As SQLiteDAOReplacement)
        lst.Items.Clear()
        Do While Not rs.EOF
            lst.Items.Add(rs("Infinitive").Value.ToString & " (" & rs("English").Value.ToString & ")")
            rs.MoveNext()
        Loop
        If lst.Items.Count > 0 Then lst.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The box name of a column: spaces removed, and "_" before a leading digit, since control names
    ''' cannot start with one ("1st Sing Pres" names _1stSingPres).
    ''' </summary>
    Friend Shared Function Key(ByVal Column As String) As String
        Column = Column.Replace(" ", "")
        If Char.IsDigit(Column(0)) Then Return "_" & Column
        Return Column
    End Function

    ''' <summary>The current row as box name to form; "----" (no such form) becomes "", so an empty box passes.</summary>
    Friend Shared Function ReadAnswers(ByVal rs As SQLiteDAOReplacement) As Hashtable
        Dim Answers As New Hashtable
        For i As Integer = 0 To rs.Fields.Count - 1
            Dim Value As String = rs(i).Value.ToString
            Answers.Add(Key(rs(i).Name), If(Value = "----", "", Value))
        Next
        Return Answers
    End Function

    ''' <summary>
    ''' A box whose text matches its form, ignoring case and diacritics, turns green, shows the stored
    ''' form and hands the focus on.
    ''' </summary>
    Friend Shared Sub CheckAnswer(ByVal t As TextBox, ByVal Answers As Hashtable)
        If Answers Is Nothing OrElse Not Answers.ContainsKey(t.Name) Then Exit Sub
        If frmSollaNo.RemoveDiacritics(t.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers(t.Name).ToString.ToLower) Then
            t.BackColor = Color.LightGreen
            t.Text = Answers(t.Name).ToString
            FocusNext(t, Answers)
        Else
            t.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Hands the focus on in tab order from a box answered right, passing over (and marking green) the
    ''' empty boxes of missing forms: under Mono a focus chained through their Enter events from within
    ''' TextChanged stops short.
    ''' </summary>
    Friend Shared Sub FocusNext(ByVal t As Control, ByVal Answers As Hashtable)
        Dim n As Control = t.FindForm.GetNextControl(t, True)
        Do While Answers.ContainsKey(n.Name) AndAlso Answers(n.Name).ToString = "" AndAlso n.Text = ""
            n.BackColor = Color.LightGreen
            n = t.FindForm.GetNextControl(n, True)
        Loop
        n.Focus()
    End Sub

    Friend Shared Sub ShowAnswers(ByVal Boxes As Control.ControlCollection, ByVal Answers As Hashtable)
        For Each t As TextBox In Boxes.OfType(Of TextBox)()
            If Answers.ContainsKey(t.Name) Then
                t.Text = Answers(t.Name).ToString
                t.BackColor = Color.LightGreen
            End If
        Next
    End Sub

    Friend Shared Sub ClearBoxes(ByVal Boxes As Control.ControlCollection)
        For Each t As TextBox In Boxes.OfType(Of TextBox)()
            t.Text = ""
            t.BackColor = Color.White
        Next
    End Sub

End Class
