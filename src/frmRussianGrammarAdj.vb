Imports System.Data.SQLite

''' <summary>
''' The Russian adjectives drill: the forms of an adjective by case and gender/number.
''' </summary>
Public Class frmRussianGrammarAdj
    Inherits frmRussianGrammarDrill

    Public Sub New()
        MyBase.New("frmRussianGrammarAdj", "Russian Adjectives", "RussianGrammarAdj", "nommasc", New String() {"english"}, GenderHeaders, CaseRows(GenderSuffixes))
    End Sub
End Class

''' <summary>
''' The Russian drills built in code after frmRussianGrammarProQue's pattern: choosing an item in the
''' list shows its prompt, each box typed right turns green, and Show/Hide Answers reveals the forms
''' and hides again those not typed right. A box is named after its column of the drill's table; the
''' main window keeps the window's position (AddGenericFormHandlers), so the form needs its Name.
''' </summary>
Public Class frmRussianGrammarDrill
    Inherits System.Windows.Forms.Form

    Protected Shared ReadOnly GenderHeaders() As String = {"Masculine", "Neuter", "Feminine", "Plural"}
    Protected Shared ReadOnly GenderSuffixes() As String = {"masc", "neut", "fem", "plur"}
    Private Shared ReadOnly CaseNames() As String = {"Nominative", "Genitive", "Dative", "Accusative", "Instrumental", "Prepositional"}
    Private Shared ReadOnly CasePrefixes() As String = {"nom", "gen", "dat", "acc", "inst", "prep"}

    Public WithEvents lstItems As New ListBox With {.Name = "lstItems"}
    Public WithEvents cmdShow As New Button With {.Name = "cmdShow"}
    Public lblPrompt As New Label With {.Name = "lblPrompt"}
    Public txtFields As New List(Of TextBox)
    Private ReadOnly sTable As String
    Private ReadOnly sItemColumn As String
    Private ReadOnly sInfoColumns() As String
    Private gramRows As New DataTable
    Private REVEALING As Boolean
    Dim TagValues As New Hashtable

    ''' <summary>
    ''' Lays the drill out: the item list on the left, the prompt above, a caption over each column
    ''' (Headers) and one line of boxes for each of Rows, written "Caption:column,column,...".
    ''' </summary>
    Protected Sub New(ByVal FormName As String, ByVal Title As String, ByVal Table As String, ByVal ItemColumn As String, ByVal InfoColumns() As String, ByVal Headers() As String, ByVal Rows() As String)
        sTable = Table
        sItemColumn = ItemColumn
        sInfoColumns = InfoColumns
        Me.Name = FormName
        Me.Text = Title
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        AddControl(lstItems, 12, 12, 150, 20)
        AddControl(lblPrompt, 175, 12, 600, 20)
        Dim i As Integer
        For i = 0 To Headers.Length - 1
            AddControl(New Label With {.Text = Headers(i)}, 345 + i * 115, 38, 110, 20)
        Next
        Dim y As Integer = 60
        Dim widest As Integer = 0
        For Each sRow As String In Rows
            Dim parts() As String = sRow.Split(":"c)
            AddControl(New Label With {.Text = parts(0)}, 175, y + 3, 165, 20)
            Dim columns() As String = parts(1).Split(","c)
            For i = 0 To columns.Length - 1
                Dim tb As New TextBox With {.Name = columns(i)}
                AddControl(tb, 345 + i * 115, y, 110, 20)
                AddHandler tb.TextChanged, AddressOf txtFields_Check
                AddHandler tb.Enter, AddressOf txtFields_Check
                txtFields.Add(tb)
            Next
            widest = Math.Max(widest, columns.Length)
            y += 26
        Next
        cmdShow.Text = "Show Answers"
        AddControl(cmdShow, 175, y + 8, 165, 25)
        lstItems.Height = y + 21
        Me.ClientSize = New Size(350 + Math.Max(widest, Headers.Length) * 115, y + 45)
    End Sub

    Private Sub AddControl(ByVal c As Control, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
        c.SetBounds(x, y, w, h)
        c.TabIndex = Me.Controls.Count
        Me.Controls.Add(c)
    End Sub

    ''' <summary>
    ''' The rows of a drill by case: one line per case, its columns the case prefix with each suffix
    ''' (e.g. "nommasc", "gensing"). The accusative is that of inanimate nouns.
    ''' </summary>
    Protected Shared Function CaseRows(ByVal Suffixes() As String) As String()
        Dim rows(CaseNames.Length - 1) As String
        For i As Integer = 0 To CaseNames.Length - 1
            Dim prefix As String = CasePrefixes(i)
            rows(i) = CaseNames(i) & ":" & String.Join(",", Suffixes.Select(Function(s) prefix & s))
        Next
        Return rows
    End Function

    ''' <summary>
    ''' A form is right when typed exactly; "----" marks a form that does not exist, which an empty
    ''' box (or dashes) matches.
    ''' </summary>
    Public Shared Function IsRight(ByVal typed As String, ByVal answer As String) As Boolean
        If answer = "----" Then Return typed.Trim("-"c) = ""
        Return typed = answer
    End Function

    Private Sub frmRussianGrammarDrill_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Using da As New SQLiteDataAdapter("SELECT * FROM " & sTable, CType(Me.Owner, frmSollaNo).GrammarDatabase)
            da.Fill(gramRows)
        End Using
        For Each row As DataRow In gramRows.Rows
            lstItems.Items.Add(row(sItemColumn).ToString)
        Next
        If lstItems.Items.Count > 0 Then lstItems.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the chosen item: its forms become the answers, its prompt shows, and its own form (if a
    ''' box has it) is filled in as in frmRussianGrammarProQue's nominative.
    ''' </summary>
    Private Sub lstItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstItems.SelectedIndexChanged
        If lstItems.SelectedIndex < 0 Then Exit Sub
        Dim row As DataRow = gramRows.Rows(lstItems.SelectedIndex)
        TagValues.Clear()
        cmdShow.Text = "Show Answers"
        For Each tb As TextBox In txtFields
            tb.Text = ""
            tb.BackColor = Color.White
            TagValues.Add(tb.Name, row(tb.Name).ToString)
        Next
        lblPrompt.Text = row(sItemColumn).ToString & " — " & String.Join(", ", sInfoColumns.Select(Function(c) row(c).ToString))
        Dim own As TextBox = txtFields.Find(Function(tb) tb.Name = sItemColumn)
        If own IsNot Nothing Then own.Text = row(sItemColumn).ToString
    End Sub

    Private Sub txtFields_Check(ByVal sender As Object, ByVal e As EventArgs)
        If REVEALING Then Exit Sub
        Dim tb As TextBox = CType(sender, TextBox)
        If TagValues.Contains(tb.Name) Then
            tb.BackColor = If(IsRight(tb.Text, TagValues(tb.Name).ToString), Color.LightGreen, Color.White)
        End If
    End Sub

    ''' <summary>
    ''' Shows every answer, or hides those the learner had not typed right (the boxes not green).
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdShow.Click
        REVEALING = True
        For Each tb As TextBox In txtFields
            If cmdShow.Text = "Show Answers" Then
                tb.Text = TagValues(tb.Name).ToString
            ElseIf tb.BackColor.ToArgb <> Color.LightGreen.ToArgb Then
                tb.Text = ""
            End If
        Next
        REVEALING = False
        cmdShow.Text = If(cmdShow.Text = "Show Answers", "Hide Answers", "Show Answers")
    End Sub

End Class
