' Imports a delimited text file of vocabulary into the SQLite database held by the owning main
' form. On load, the default language comes from the Settings table. On first activation, the
' language box gets focus with its text selected. The import button checks that a language and a
' delimiter were given, asks for a file, and has ImportData parse it and then fold it into the
' owner's database. It then reports how many stacks and words were added and refreshes the owner's
' lists. The form must be shown with a frmSollaNo as its Owner.
Imports System.Data.SQLite

Public Class frmImport

    Private Initialized As Boolean = False

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objImport As ImportData

        Dim added1, added2 As Integer
        ' Make sure the user has a suitable default language etc.
        If txtLang.Text = "" Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("PleaseProvideDefaultLanguage"), _
                   MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        If txtDelim.Text = "" Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("PleaseProvideDelimiter"), _
                   MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        ' Ask for current file.
        Dim objDlg As New OpenFileDialog()
        objDlg.Filter = frmSollaNo.GeneralStrings.GetString("DelimitedFiles") + " (*.txt;*.csv)|*.txt;*.csv|All Files (*.*)|*.*"
        If objDlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        If objDlg.FileName = "" Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        ' Create import data object.
        objImport = New ImportData
        Dim delim As String = txtDelim.Text
        ' Users type the text "(tab)" to mean a tab character, since a literal tab can't be typed
        ' into the box; for example "(tab)" becomes a single tab.
        delim = delim.Replace("(tab)", ControlChars.Tab)
        ' If LoadImport returns False, the import stops here and the cursor is restored; nothing
        ' has been written to the database yet.
        If (Not (objImport.LoadImport(objDlg.FileName, txtStackname.Text, delim, txtLang.Text, txtComment.Text))) Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Try to fold the imported data into the currently loaded database.
        added1 = 0
        added2 = 0
        Dim splitSize As Integer
        ' The numeric control holds a Decimal, and Decimal.ToInt32 drops any fractional part, so
        ' 25.0 becomes 25.
        splitSize = Decimal.ToInt32(nudSplit.Value)
        ' if auto-split not ticked, set split size to maximum possible.
        If Not (chkAutoSplit.Checked) Then
            splitSize = Integer.MaxValue
        End If
        ' The dialog must be shown with a frmSollaNo as Owner; this cast and the one in Load
        ' fail otherwise.
        objImport.FoldIntoDatabase(splitSize, CType(Me.Owner, SollaNo.frmSollaNo).VocabDatabase, added1, added2)
        ' Success is judged only by the word count in added2, with added1 reporting stacks. When
        ' no words were added, the dialog stays open so the user can change the settings and
        ' retry.
        If added2 <> 0 Then
            MsgBox(frmSollaNo.GeneralStrings.GetString("ImportSucceeded") + _
                   "!" + vbCrLf + vbCrLf + added1.ToString + " " + frmSollaNo.GeneralStrings.GetString("stackswereadded") + _
                   " " + added2.ToString + " " + frmSollaNo.GeneralStrings.GetString("totalwordswereadded") + "." _
                   , MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("Succeeded"))
            ' Refresh the lists in the parent form.
            CType(Me.Owner, SollaNo.frmSollaNo).doRefillLanguageList()
            CType(Me.Owner, SollaNo.frmSollaNo).doRefreshStackList()
            Cursor = Cursors.Default
            Me.Close()
        Else
            MsgBox(frmSollaNo.GeneralStrings.GetString("NoWordsImported"), _
                   MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("Succeeded") + "?")
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub frmImport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This Static local hides the class-level field of the same name. It starts True and is
        ' cleared on the first activation, so focus and selection are set only once, not each time
        ' the dialog regains focus.
        Static Initialized As Boolean = True
        If Initialized Then
            Initialized = False
            txtLang.Focus()
            txtLang.SelectionStart = 0
            txtLang.SelectionLength = txtLang.Text.Length
        End If
    End Sub

    Private Sub frmImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Populate default language.
        Dim cmd As New SQLiteCommand("SELECT DefaultStacksLanguage FROM Settings", CType(Owner, frmSollaNo).VocabDatabase)
        Dim oDefaultLang As New Object
        oDefaultLang = cmd.ExecuteScalar()
        ' The scalar is turned into text. Only a non-empty value replaces whatever the language
        ' box already holds.
        Dim strDefaultLang As String = oDefaultLang.ToString
        If Not strDefaultLang Is Nothing Then
            If strDefaultLang <> "" Then
                txtLang.Text = strDefaultLang
            End If
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Retrieve ImportExample.txt as resource, and make a copy of it in the temp folder.
        Dim istr As System.IO.Stream
        ' The resource name is scoped by the namespace of this form's type, so the embedded file
        ' must sit under that namespace.
        istr = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Me.GetType, "ImportExample.txt")
        If (Not (istr Is Nothing)) Then
            Dim sr As New System.IO.StreamReader(istr)
            Dim tmpName As String
            ' GetTempFileName creates an empty .tmp file to reserve a unique name. The name is
            ' reused with a .txt extension, and the empty placeholder is then deleted.
            Dim tmpFile As String = System.IO.Path.GetTempFileName
            tmpName = System.IO.Path.ChangeExtension(tmpFile, ".txt")
            System.IO.File.Delete(tmpFile)
            Dim sw As New System.IO.StreamWriter(tmpName, False)
            sw.Write(sr.ReadToEnd)
            sw.Close()
            sr.Close()
            ' Starting a .txt path opens it in whichever program the shell associates with text
            ' files.
            System.Diagnostics.Process.Start(tmpName)
        End If
    End Sub
End Class
