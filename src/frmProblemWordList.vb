Imports System.Data.SQLite

''' <summary>
''' Builds a new stack, in the chosen language, from copies of the words the learner misses most
''' (TotalMisses and TotalCorrects, kept by SetLastTry), so they can be studied again. The Owner
''' must be the main frmSollaNo, whose lists show the new stack afterwards.
''' </summary>
Public Class frmProblemWordList
    Inherits Form

    Friend cmbLanguage As New ComboBox
    Friend nudWordCount As New NumericUpDown
    Friend txtStackName As New TextBox
    Friend WithEvents btnCreate As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Name = "frmProblemWordList"
        Text = "Create problem word list"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(340, 132)
        ' Each caption and its input share a row, 28 pixels below the previous one. The label sits
        ' 3 pixels lower than its input so the two texts line up.
        Dim Captions() As String = {"Language:", "Most missed words:", "New stack name:"}
        Dim Inputs() As Control = {cmbLanguage, nudWordCount, txtStackName}
        For i As Integer = 0 To 2
            Dim lbl As New Label
            lbl.Text = Captions(i)
            lbl.AutoSize = True
            lbl.Location = New Point(12, 15 + i * 28)
            Inputs(i).Location = New Point(130, 12 + i * 28)
            Inputs(i).Width = 196
            Controls.Add(lbl)
            Controls.Add(Inputs(i))
        Next
        cmbLanguage.DropDownStyle = ComboBoxStyle.DropDownList
        nudWordCount.Minimum = 1
        nudWordCount.Maximum = 400
        nudWordCount.Value = 20
        ' This is set after the layout loop, so it replaces the common width of 196 given there.
        nudWordCount.Width = 60
        txtStackName.Text = "Problem words " & Now.ToShortDateString
        btnCreate.Text = "Create"
        btnCancel.Text = "Cancel"
        btnCreate.Location = New Point(170, 98)
        btnCancel.Location = New Point(251, 98)
        Controls.Add(btnCreate)
        Controls.Add(btnCancel)
        AcceptButton = btnCreate
        CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Only languages that already have a stack are offered, so a problem list always draws on
    ''' words that exist.
    ''' </summary>
    Private Sub frmProblemWordList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim VocabForm As frmSollaNo = CType(Owner, frmSollaNo)
        Dim rdr As SQLiteDataReader = New SQLiteCommand("SELECT DISTINCT StackLanguage FROM Stacks ORDER BY StackLanguage", VocabForm.VocabDatabase).ExecuteReader
        While rdr.Read
            cmbLanguage.Items.Add(rdr("StackLanguage").ToString)
        End While
        rdr.Close()
        ' If the main window's language is not among the items, nothing is selected.
        ' cmbLanguage.Text then stays empty, and Create asks for a language.
        cmbLanguage.SelectedItem = VocabForm.cmbLang.Text
    End Sub

    ''' <summary>
    ''' IDs of at most MaxWords words of the language that were missed at least once, the largest
    ''' share of misses among all answers first, then the most misses.
    ''' </summary>
    Public Shared Function FindProblemWords(ByVal VocabDatabase As SQLiteConnection, ByVal Language As String, ByVal MaxWords As Integer) As List(Of Long)
        ' Ratio example: 3 misses and 1 correct give 0.75, which ranks before 6 misses and 6
        ' correct at 0.5. Multiplying by 1.0 keeps SQLite from integer division, which would turn
        ' 3/4 into 0. The denominator is never zero because TotalMisses > 0. Ties go to more
        ' misses, then the lower ID, so the order is stable.
        Dim cmd As New SQLiteCommand("SELECT Words.ID FROM Words INNER JOIN Stacks ON Stacks.ID = Words.StackID " &
            "WHERE Stacks.StackLanguage = @Language AND Words.TotalMisses > 0 " &
            "ORDER BY Words.TotalMisses * 1.0 / (Words.TotalMisses + Words.TotalCorrects) DESC, Words.TotalMisses DESC, Words.ID LIMIT @MaxWords", VocabDatabase)
        cmd.Parameters.AddWithValue("@Language", Language)
        ' LIMIT receives the spinner's value, between 1 and 400, so at least one word is asked
        ' for.
        cmd.Parameters.AddWithValue("@MaxWords", MaxWords)
        Dim IDs As New List(Of Long)
        Dim rdr As SQLiteDataReader = cmd.ExecuteReader
        While rdr.Read
            IDs.Add(CLng(rdr("ID")))
        End While
        rdr.Close()
        Return IDs
    End Function

    Private Sub btnCreate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCreate.Click
        Dim VocabForm As frmSollaNo = CType(Owner, frmSollaNo)
        If txtStackName.Text = "" Or cmbLanguage.Text = "" Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("PleaseEnterStackNameAndLanguage"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        ' An empty result is caught below, before any stack row is written, so no empty stack is
        ' left behind.
        Dim IDs As List(Of Long) = FindProblemWords(VocabForm.VocabDatabase, cmbLanguage.Text, CInt(nudWordCount.Value))
        If IDs.Count = 0 Then
            MsgBox("No word in " & cmbLanguage.Text & " has been missed yet.", MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("NotEnoughWords"))
            Exit Sub
        End If

        Dim cmd As New SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@Name, @StackLanguage, '')", VocabForm.VocabDatabase)
        cmd.Parameters.AddWithValue("@Name", txtStackName.Text)
        cmd.Parameters.AddWithValue("@StackLanguage", cmbLanguage.Text)
        cmd.ExecuteNonQuery()
        ' The stack just inserted is read back as the largest ID in Stacks. Every copied word is
        ' attached to that ID.
        Dim StackID As Long = CLng(New SQLiteCommand("SELECT MAX(ID) FROM Stacks", VocabForm.VocabDatabase).ExecuteScalar)
        ' Copies start unattempted; the originals keep their progress.
        For Each ID As Long In IDs
            ' There is one INSERT … SELECT per ID, in the order FindProblemWords returned them.
            ' Only English and Target are copied into the new stack.
            cmd = New SQLiteCommand("INSERT INTO Words (StackID, English, Target) SELECT @StackID, English, Target FROM Words WHERE ID = @ID", VocabForm.VocabDatabase)
            cmd.Parameters.AddWithValue("@StackID", StackID)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
        Next

        ' The order matters. The language list is refilled before the language is chosen. The
        ' stack list is then refreshed for that language, and only after that can the new stack be
        ' selected in it.
        VocabForm.doRefillLanguageList()
        VocabForm.cmbLang.SelectedItem = cmbLanguage.Text
        VocabForm.doRefreshStackList()
        VocabForm.doSelectStackID(StackID)
        MsgBox(frmSollaNo.GeneralStrings.GetString("NewStackAdded"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("AddedSuccessfully"))
        ' The dialog closes only after a successful creation. Both error paths above leave it open
        ' so the input can be changed.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
