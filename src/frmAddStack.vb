Imports System.Data.SQLite

''' <summary>
''' Dialog that adds one row to Stacks. Its Owner must be the main frmSollaNo, whose open
''' VocabDatabase connection and language list it uses.
''' </summary>
Public Class frmAddStack

    Dim VocabForm As frmSollaNo
    Dim Initialized As Boolean = False

    Private Sub frmAddStack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Owner is cast to frmSollaNo here, so opening this dialog without that owner makes
        ' every later step fail.
        VocabForm = Owner

        txtStackName.Focus()

        ' Get a list of all applicable languages and populate the drop down
        cmbLang.Items.Clear()

        ' DISTINCT gives one entry per language, and ORDER BY sorts them by name.
        Dim cmd As New SQLite.SQLiteCommand("SELECT DISTINCT StackLanguage FROM Stacks ORDER BY StackLanguage", VocabForm.VocabDatabase)
        Dim rdr As SQLiteDataReader = cmd.ExecuteReader()

        While rdr.Read()
            cmbLang.Items.Add(rdr("StackLanguage").ToString)
        End While

        ' If we have this same language selected, pre-select it
        For i = 0 To cmbLang.Items.Count - 1
            ' Exact, case-sensitive text match against the main window's current language.
            If cmbLang.Items.Item(i).ToString = VocabForm.cmbLang.Text Then
                cmbLang.SelectedIndex = i
                Exit For
            End If
        Next

        ' If we haven't selected anything yet, select whatever's most recent
        If cmbLang.Items.Count <> 0 And cmbLang.SelectedIndex = -1 Then
            ' Index 0 is the alphabetically first language, given the ORDER BY above.
            cmbLang.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If txtStackName.Text = "" Or cmbLang.Text = "" Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("PleaseEnterStackNameAndLanguage"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("Insufficient Information"))
            Exit Sub
        End If

        Dim cmd As New SQLite.SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@Name, @StackLanguage, @Comments)", VocabForm.VocabDatabase)
        cmd.Parameters.AddWithValue("@Name", txtStackName.Text)
        cmd.Parameters.AddWithValue("@StackLanguage", cmbLang.Text)
        cmd.Parameters.AddWithValue("@Comments", txtComments.Text)
        Dim i = cmd.ExecuteNonQuery()
        ' Exactly one inserted row counts as success. Otherwise the dialog stays open and nothing
        ' further changes.
        If i = 1 Then
            ' Still Okay
        Else
            MsgBox(frmSollaNo.GeneralStrings.GetString("ErrorInsertingStack"), MsgBoxStyle.Exclamation, frmSollaNo.GeneralStrings.GetString("ErrorOccurred"))
            Exit Sub
        End If

        Dim StackID As Long
        ' This takes the just-inserted row to be the one with the highest ID.
        cmd = New SQLite.SQLiteCommand("SELECT MAX(ID) FROM Stacks", VocabForm.VocabDatabase)
        StackID = Long.Parse(cmd.ExecuteScalar.ToString)

        ' Now we have the stack made we might need to update the LanguageDropDown so everything makes sense
        VocabForm.doRefillLanguageList()

        ' If the new-stack language is different to the current language, select the new language
        If cmbLang.Text <> VocabForm.cmbLang.Text Then
            ' This runs after doRefillLanguageList, so a brand-new language is already in the main
            ' list to be found.
            For i = 0 To VocabForm.cmbLang.Items.Count - 1
                If VocabForm.cmbLang.Items(i).ToString = cmbLang.Text Then VocabForm.cmbLang.SelectedIndex = i : Exit For
            Next
        End If

        VocabForm.doSelectStackID(StackID)

        ' If we've been asked to, go straight in to the editing of this stack
        If chbEditImmed.Checked = False Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("NewStackAdded"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("AddedSuccessfully"))
        Else
            ' The editor is owned by the main form rather than this dialog, because this dialog
            ' closes as soon as ShowDialog returns. Mono's ShowDialog() makes the active window the
            ' owner, which may still be this hidden dialog, so the owner is passed to it.
            Me.Hide()
            Dim s As New frmEditStack(StackID)
            s.Owner = Me.Owner

            clsGlobals.AddGenericFormHandlers(s)

            s.ShowDialog(Me.Owner)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing anything.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
