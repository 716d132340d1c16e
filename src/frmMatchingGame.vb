Imports System.Data.SQLite

''' <summary>
''' Word Match: a board of 18 pairs drawn from Items (Items(k, 0) English, Items(k, 1) foreign),
''' shuffled over 6 x 6 buttons. The learner clicks a word that asks, then its translation; a match
''' takes both off the board. MatchingMode 0 lets the English words ask, 1 the foreign words; the
''' asking words take the colour MatchingQRGB, the answers MatchingARGB. The Owner must be the main
''' frmSollaNo before the form loads.
''' </summary>
Public Class frmMatchingGame
    Inherits Form

    Public Const BoardPairs As Integer = 18

    Private Items(,) As String
    Private Pairs As List(Of Integer)
    Private AskColumn As Integer = 0
    Private Selected As Button
    Private Matched As Integer = 0
    Private Misses As Integer = 0
    Friend pnlBoard As New Panel
    Friend lblStatus As New Label

    Public Sub New(ByVal Items(,) As String)
        Me.Items = Items
        Name = "frmMatchingGame"
        Text = "Word Match"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(6 * 136 + 18, 6 * 46 + 48)
        pnlBoard.Location = New Point(10, 10)
        pnlBoard.Size = New Size(6 * 136, 6 * 46)
        pnlBoard.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        lblStatus.Location = New Point(10, 6 * 46 + 20)
        lblStatus.AutoSize = True
        lblStatus.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Controls.Add(pnlBoard)
        Controls.Add(lblStatus)
    End Sub

    Private Sub frmMatchingGame_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim QuestionColor As Color = Color.FromArgb(255, 255, 195)
        Dim AnswerColor As Color = Color.FromArgb(192, 255, 255)
        Dim rdr As SQLiteDataReader = New SQLiteCommand("SELECT MatchingMode, MatchingARGB, MatchingQRGB FROM Settings", CType(Owner, frmSollaNo).VocabDatabase).ExecuteReader
        If rdr.Read Then
            AskColumn = IIf(rdr("MatchingMode").ToString = "1", 1, 0)
            QuestionColor = Color.FromArgb(Integer.Parse(rdr("MatchingQRGB").ToString))
            AnswerColor = Color.FromArgb(Integer.Parse(rdr("MatchingARGB").ToString))
        End If
        rdr.Close()

        ' 18 different pairs at random, then both words of each in random places.
        Dim Rand As New System.Random()
        Pairs = Enumerable.Range(0, Items.GetLength(0)).OrderBy(Function(k) Rand.Next).Take(BoardPairs).ToList
        Dim Cells As New List(Of Button)
        For Each k As Integer In Pairs
            For Column As Integer = 0 To 1
                Dim b As New Button
                b.Text = Items(k, Column)
                b.Tag = (Column = AskColumn)
                b.BackColor = IIf(Column = AskColumn, QuestionColor, AnswerColor)
                b.FlatStyle = FlatStyle.Flat
                b.Size = New Size(130, 40)
                AddHandler b.Click, AddressOf Cell_Click
                Cells.Add(b)
            Next
        Next
        Dim i As Integer = 0
        For Each b As Button In Cells.OrderBy(Function(c) Rand.Next)
            b.Location = New Point((i Mod 6) * 136, (i \ 6) * 46)
            pnlBoard.Controls.Add(b)
            i += 1
        Next
        ShowStatus()
    End Sub

    ''' <summary>
    ''' True when the two texts are a pair on the board. Texts are compared, so buttons with the
    ''' same text stand for each other and the rest of the board can always still be matched.
    ''' </summary>
    Public Function IsMatch(ByVal AskText As String, ByVal AnswerText As String) As Boolean
        Return Pairs.Any(Function(k) Items(k, AskColumn) = AskText And Items(k, 1 - AskColumn) = AnswerText)
    End Function

    Private Sub Cell_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim b As Button = CType(sender, Button)
        If CBool(b.Tag) Then
            ' An asking word is picked (again); its border shows it.
            If Selected IsNot Nothing Then Selected.FlatAppearance.BorderSize = 1
            Selected = b
            b.FlatAppearance.BorderSize = 3
        ElseIf Selected IsNot Nothing Then
            If IsMatch(Selected.Text, b.Text) Then
                Selected.Visible = False
                b.Visible = False
                Matched += 1
            Else
                Selected.FlatAppearance.BorderSize = 1
                Misses += 1
            End If
            Selected = Nothing
            ShowStatus()
        End If
    End Sub

    Private Sub ShowStatus()
        If Matched = Pairs.Count Then
            lblStatus.Text = "Board finished: all pairs matched with " & Misses & " misses."
        Else
            lblStatus.Text = "Matched " & Matched & " of " & Pairs.Count & ", " & Misses & " misses. Click a word in the ask colour, then its translation."
        End If
    End Sub
End Class
