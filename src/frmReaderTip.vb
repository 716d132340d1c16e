' Files the current text pair as an entry in a vocabulary stack, using the SQLite database and
' language held by the main form. On load, the combo box is filled with "Add New..." followed by
' the stacks for that language. Add either creates a new stack and inserts the entry into it, or
' looks up the chosen stack's ID and inserts there. SollaNo, OriginalLang and Label1 should be set
' before Add is clicked.
Imports System.Data.SQLite

Public Class frmReaderTip
    Public SollaNo As frmSollaNo = Nothing
    ''' <summary>
    ''' Stored in the Target column of Words, while Label1's text goes into the English column.
    ''' </summary>
    Public OriginalLang As String = ""

    Private Sub frmReaderTip_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user become a hide, so the window can be shown again. Any
        ' other close reason lets the form close normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmReaderTip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReloadStacks()
    End Sub

    Private Sub ReloadStacks()
        cmbStack.Items.Clear()
        ' Clear runs first, so "Add New..." always sits at index 0.
        cmbStack.Items.Add("Add New...")
        Dim dr As SQLiteDataReader
        ' SollaNo must be set before the form loads. Stacks are limited to the main window's
        ' current language.
        Dim SQLCMD As New SQLiteCommand("SELECT * FROM Stacks WHERE StackLanguage = @LANG ORDER BY Name", SollaNo.VocabDatabase)
        SQLCMD.Parameters.AddWithValue("@LANG", SollaNo.cmbLang.Text)
        dr = SQLCMD.ExecuteReader
        Do While dr.Read
            Dim newStack As String = dr("Name").ToString.Trim
            ' Names that are blank after trimming are never offered as choices.
            If newStack <> "" Then
                cmbStack.Items.Add(newStack)
            End If
        Loop
        dr.Close()
        SQLCMD.Dispose()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cmbStack.Text = "" Then
            MsgBox("Please select a stack to add this entry.", MsgBoxStyle.Exclamation, "Select Stack First")
            Exit Sub
        End If
        If cmbStack.Text = "Add New..." Then
            Dim stackName As String = frmInputBoxReplacement.ShowInputBox("Please enter the name of the new stack:  (The language will be '" & SollaNo.cmbLang.Text & "'.)", "New Stack Name", "Reading Practice")
            ' An empty name ends the click with nothing created, and the window stays open.
            If stackName = "" Then Exit Sub
            Dim newCMD As New SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@NAME, @LANG, 'Created in Reading Practice Mode')", SollaNo.VocabDatabase)
            newCMD.Parameters.AddWithValue("@NAME", stackName)
            newCMD.Parameters.AddWithValue("@LANG", SollaNo.cmbLang.Text)
            Dim RowsAdded As Integer = newCMD.ExecuteNonQuery
            ' Any row count other than one counts as a failure, and no word is inserted.
            If RowsAdded <> 1 Then
                MsgBox(frmSollaNo.GeneralStrings.GetString("ErrorInsertingStack"), MsgBoxStyle.Exclamation, frmSollaNo.GeneralStrings.GetString("ErrorOccurred"))
                Exit Sub
            End If
            Dim stackAdd As String = "INSERT INTO Words (StackID, English, Target) VALUES (@SID, @ENGL, @FORE)"
            Dim newAdd As New SQLiteCommand(stackAdd, SollaNo.VocabDatabase)
            ' The new stack's ID is taken to be the highest ID in Stacks.
            newAdd.Parameters.AddWithValue("@SID", CInt(New SQLiteCommand("SELECT MAX(ID) FROM Stacks", SollaNo.VocabDatabase).ExecuteScalar))
            newAdd.Parameters.AddWithValue("@ENGL", Label1.Text)
            newAdd.Parameters.AddWithValue("@FORE", OriginalLang)
            newAdd.ExecuteNonQuery()

            ' Reloading makes the new stack selectable for later entries.
            Call ReloadStacks()
        Else
            Dim idCMD As New SQLiteCommand("SELECT ID FROM Stacks WHERE Name = @NAME AND StackLanguage = @LANG", SollaNo.VocabDatabase)
            idCMD.Parameters.AddWithValue("@NAME", cmbStack.Text)
            idCMD.Parameters.AddWithValue("@LANG", SollaNo.cmbLang.Text)
            Dim idResult As Object = idCMD.ExecuteScalar
            ' Typed text that matches no stack for this language gives no result here.
            If idResult Is Nothing OrElse IsDBNull(idResult) Then
                MsgBox("Please select an existing stack, or choose 'Add New...' to create one.", MsgBoxStyle.Exclamation, "Select Stack First")
                Exit Sub
            End If
            Dim getID As Integer = CInt(idResult)
            Dim stackAdd As String = "INSERT INTO Words (StackID, English, Target) VALUES (@SID, @ENGL, @FORE)"
            Dim newAdd As New SQLiteCommand(stackAdd, SollaNo.VocabDatabase)
            newAdd.Parameters.AddWithValue("@SID", getID)
            newAdd.Parameters.AddWithValue("@ENGL", Label1.Text)
            newAdd.Parameters.AddWithValue("@FORE", OriginalLang)
            newAdd.ExecuteNonQuery()
        End If
        ' Only reached after an insert, so every early exit leaves the window open.
        Me.Hide()
    End Sub
End Class
