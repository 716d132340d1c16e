' The partial form holds the stack-list actions: colouring and tool-tipping the stack grid,
' refilling the language combo, selecting, exporting, merging, resetting, deleting and studying
' stacks, plus start-up helpers that find the per-user data folder and open the database. Every
' query runs on the shared VocabDatabase connection, so doInitDatabase has to open it before any
' other method here touches the database. Grid cells are read by index: column 0 holds the stack
' name, column 2 a word count, column 4 tooltip text and column 5 the stack ID used as the key in
' every query. Most actions end in doRefreshStackList so the grid shows the changed rows.
Imports System.Data
Imports System.Data.SQLite
Imports System.IO

Partial Public Class frmSollaNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the two alternating row colours from the first Settings row and falls back to light
    ''' yellow and light cyan. Stored values are parsed as ARGB integers, and a parse failure is
    ''' swallowed, so a colour parsed before the failure is kept and the other stays at its default.
    ''' </summary>
    Public Sub ColorizeGrid()
        Dim Color1 As Color = Color.LightYellow
        Dim Color2 As Color = Color.LightCyan

        Dim ColorCommand As New SQLiteCommand("SELECT * FROM Settings", VocabDatabase)
        Dim ColorCommandReader As SQLiteDataReader = ColorCommand.ExecuteReader
        If ColorCommandReader.Read Then
            Try
                ' A NULL column comes back as DBNull rather than Nothing, so it passes this check;
                ' its empty text then fails Integer.Parse and lands in the Catch with the default
                ' kept.
                If ColorCommandReader("StackListColor1") IsNot Nothing Then
                    Color1 = Color.FromArgb(Integer.Parse(ColorCommandReader("StackListColor1").ToString))
                End If
                If ColorCommandReader("StackListColor2") IsNot Nothing Then
                    Color2 = Color.FromArgb(Integer.Parse(ColorCommandReader("StackListColor2").ToString))
                End If
            Catch ex As Exception

            End Try
        End If
        ColorCommandReader.Close()

        ' Every cell of row x gets the same back colour: rows 0, 2, 4 take Color1 and rows 1, 3, 5
        ' take Color2. Column 1 gets the list of possible statuses as its tooltip, and every other
        ' column gets the text from column 4.
        For x As Integer = 0 To dgvStacks.Rows.Count - 1
            For y As Integer = 0 To dgvStacks.Rows(x).Cells.Count - 1
                If y = 1 Then
                    dgvStacks.Rows(x).Cells(y).ToolTipText = StackStatus.GeneratePossibilitiesList
                Else
                    ' When column 4 holds Nothing, the cell keeps whatever tooltip it already had.
                    Dim ToolTipTextToAddO As Object = dgvStacks.Rows(x).Cells(4).Value
                    If ToolTipTextToAddO IsNot Nothing Then
                        dgvStacks.Rows(x).Cells(y).ToolTipText = ToolTipTextToAddO.ToString
                    End If
                End If

                If x Mod 2 = 0 Then
                    ' even item
                    dgvStacks.Rows(x).Cells(y).Style.BackColor = Color1
                Else
                    ' odd item
                    dgvStacks.Rows(x).Cells(y).Style.BackColor = Color2
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Appends one "Status: count/total" line only when the hashtable has that status key, with
    ''' CRLF between lines and no separator before the first. For example, counts {"Learned": 3}
    ''' with total 10 and an empty RetString give "Learned: 3/10"; a later call for "Mastered" with
    ''' a count of 2 makes it "Learned: 3/10" + CRLF + "Mastered: 2/10".
    ''' </summary>
    Private Sub AddToStatusSummaryString(ByRef currLangCounts As System.Collections.Hashtable, ByVal StatusStr As String, ByRef RetString As String, ByVal TotalCount As Long)
        If currLangCounts.Contains(StatusStr) Then
            RetString &= IIf(RetString = "", "", vbCrLf).ToString
            RetString &= StatusStr & ": " & currLangCounts(StatusStr).ToString & "/" & TotalCount.ToString
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from the distinct stack languages in sorted order and restores the
    ''' earlier selection by matching text. When nothing was selected before, the first language is
    ''' chosen. When the earlier language no longer exists, the combo is left with no selection.
    ''' </summary>
    Public Sub doRefillLanguageList()
        Dim retStr As String = ""
        ' The selected text is captured before Clear, because clearing the items drops the
        ' selection.
        If cmbLang.SelectedIndex <> -1 Then
            retStr = cmbLang.Items(cmbLang.SelectedIndex).ToString
        End If
        cmbLang.Items.Clear()

        Dim command As New SQLiteCommand("SELECT DISTINCT StackLanguage FROM Stacks ORDER BY StackLanguage", VocabDatabase)
        Dim reader As SQLiteDataReader = command.ExecuteReader
        While reader.Read
            cmbLang.Items.Add(reader("StackLanguage").ToString)
        End While
        If retStr <> "" Then
            For i As Integer = 0 To cmbLang.Items.Count - 1
                If cmbLang.Items(i).ToString = retStr Then
                    cmbLang.SelectedIndex = i
                    Exit For
                End If
            Next
        Else
            If cmbLang.Items.Count <> 0 Then
                cmbLang.SelectedIndex = 0
            End If
        End If
        reader.Close()
    End Sub

    ''' <summary>
    ''' Selects the one row whose column 5 matches id after deselecting all rows. It returns early
    ''' when that row is already the only selection, so an already-correct selection is left alone.
    ''' If no row matches, every row ends up deselected.
    ''' </summary>
    Public Sub doSelectStackID(ByVal id As Long)
        If dgvStacks.SelectedRows.Count = 1 Then
            If dgvStacks.SelectedRows(0).Cells(5).Value.ToString = id.ToString Then
                Exit Sub
            End If
        End If

        For x As Integer = 0 To dgvStacks.Rows.Count - 1
            dgvStacks.Rows(x).Selected = False
        Next

        For x As Integer = 0 To dgvStacks.Rows.Count - 1
            ' IDs are compared as text, so the grid value and id must have the same string form.
            If dgvStacks.Rows(x).Cells(5).Value.ToString = id.ToString Then
                dgvStacks.Rows(x).Selected = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the words of every selected stack to a pipe-delimited UTF-16 text file under a header
    ''' line. It writes one line per word and repeats the stack's name, language and comments on
    ''' each line. A stack with no words adds no lines.
    ''' </summary>
    Private Sub doExport()
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        Dim Sav As New SaveFileDialog

        Sav.Filter = GeneralStrings.GetString("TextFiles") & " (*.txt)|*.txt|All Files (*.*)|*.*"

        ' The suggested file name comes from the first selected row. For example, "A/B Words"
        ' loses its space to become "A/BWords" and then loses the invalid "/" to become
        ' "ABWords.txt".
        Dim defaultName As String = dgvStacks.SelectedRows(0).Cells(0).Value.ToString.Replace(" ", "")

        ' Nothing converted to Integer is 0, so this loop goes through every invalid file-name
        ' character.
        For i As Integer = Nothing To System.IO.Path.GetInvalidFileNameChars.Length - 1
            defaultName = defaultName.Replace(System.IO.Path.GetInvalidFileNameChars()(i), "")
        Next

        ' If stripping removed every character, the dialog suggests no name.
        If defaultName <> "" Then
            Sav.FileName = defaultName & ".txt"
        End If


        If Sav.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        If Sav.FileName = "" Then Exit Sub

        ' Sanitize runs only after the user has picked a file, so a cancelled dialog skips it.
        Sanitize()

        Dim textOut As TextWriter
        Try
            ' Passing False overwrites any existing file, and Encoding.Unicode writes UTF-16
            ' little-endian text with a byte-order mark.
            textOut = New StreamWriter(Sav.FileName, False, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MsgBox(GeneralStrings.GetString("CouldNotWriteFile"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("ErrorOccurred"))
            Exit Sub
        End Try
        ' Each data line below writes the same seven fields in this order, filling the English
        ' column from English and the Foreign column from Target.
        textOut.WriteLine("Stackname|English|Foreign|Language|Comment|Learned|Mastered")
        For i As Integer = 0 To dgvStacks.SelectedRows.Count - 1
            Dim sOutput As String = ""
            Dim WordCommand As New SQLiteCommand("SELECT * FROM Stacks WHERE ID = @ID", VocabDatabase)
            WordCommand.Parameters.AddWithValue("@ID", Long.Parse(dgvStacks.SelectedRows(i).Cells(5).Value.ToString))
            Dim WordReader As SQLiteDataReader = WordCommand.ExecuteReader
            ' The stack row is read once and kept open while the nested Words reader walks that
            ' stack's words.
            If WordReader.Read Then
                Dim WordsCommand As New SQLiteCommand("SELECT * FROM Words WHERE StackID = @SID", VocabDatabase)
                WordsCommand.Parameters.AddWithValue("@SID", Long.Parse(dgvStacks.SelectedRows(i).Cells(5).Value.ToString))
                Dim WordsReader As SQLiteDataReader = WordsCommand.ExecuteReader
                While WordsReader.Read
                    sOutput = WordReader("Name").ToString
                    sOutput &= "|"

                    sOutput &= WordsReader("English").ToString
                    sOutput &= "|"

                    sOutput &= WordsReader("Target").ToString
                    sOutput &= "|"

                    sOutput &= WordReader("StackLanguage").ToString
                    sOutput &= "|"

                    sOutput &= WordReader("Comments").ToString
                    sOutput &= "|"

                    sOutput &= WordsReader("Learned").ToString
                    sOutput &= "|"

                    sOutput &= WordsReader("Mastered").ToString

                    textOut.WriteLine(sOutput)
                End While
                WordsReader.Close()
            End If
            WordReader.Close()
        Next
        textOut.Close()
        MsgBox(GeneralStrings.GetString("StacksExported"), MsgBoxStyle.Information, GeneralStrings.GetString("Succeeded"))
    End Sub

    ''' <summary>
    ''' Needs at least two selected stacks. It creates a new stack named by the user, defaulting to
    ''' the first selected name plus " Merged", under the language currently shown in the combo. It
    ''' then copies every word of each selected stack into the new one. An empty answer aborts
    ''' before anything is written.
    ''' </summary>
    Public Sub doMergeStacks()
        If dgvStacks.SelectedRows.Count < 2 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        Dim newName As String = frmInputBoxReplacement.ShowInputBox("Please enter the name for the new stack:", "New Stack Name", dgvStacks.SelectedRows(0).Cells(0).Value.ToString & " Merged")
        If newName = "" Then
            Exit Sub
        End If

        Dim NewStackCommand As New SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@NAME, @LANG, '')", VocabDatabase)
        NewStackCommand.Parameters.AddWithValue("@NAME", newName)
        NewStackCommand.Parameters.AddWithValue("@LANG", cmbLang.Text)
        NewStackCommand.ExecuteNonQuery()
        ' The new stack's ID is taken as the largest ID in Stacks, read right after the insert.
        Dim LastIDCommand As New SQLiteCommand("SELECT MAX(ID) FROM Stacks", VocabDatabase)
        Dim newID As Long = Long.Parse(LastIDCommand.ExecuteScalar.ToString)

        For x As Integer = 0 To dgvStacks.SelectedRows.Count - 1
            Dim oldID As Long = Long.Parse(dgvStacks.SelectedRows(x).Cells(5).Value.ToString)
            Dim OldWordsCommand As New SQLiteCommand("SELECT * FROM Words WHERE StackID = @OID", VocabDatabase)
            OldWordsCommand.Parameters.AddWithValue("@OID", oldID)
            Dim WordsReader As SQLiteDataReader = OldWordsCommand.ExecuteReader
            While WordsReader.Read
                ' Only English, Target, Learned, Mastered and ShownBefore are copied; the LastTry
                ' results are not carried over.
                Dim newCommand As String = "INSERT INTO Words (StackID, English, Target, Learned, Mastered, ShownBefore) VALUES (@SID, @ENGL, @FORE, @LRND, @MSTRD, @SHWN)"
                Dim newQuery As New SQLiteCommand(newCommand, VocabDatabase)
                newQuery.Parameters.AddWithValue("@SID", Long.Parse(newID.ToString))
                newQuery.Parameters.AddWithValue("@ENGL", WordsReader("English").ToString)
                newQuery.Parameters.AddWithValue("@FORE", WordsReader("Target").ToString)
                ' Progress values are passed as their text form, taken from the reader.
                newQuery.Parameters.AddWithValue("@LRND", WordsReader("Learned").ToString)
                newQuery.Parameters.AddWithValue("@MSTRD", WordsReader("Mastered").ToString)
                newQuery.Parameters.AddWithValue("@SHWN", WordsReader("ShownBefore").ToString)
                newQuery.ExecuteNonQuery()
            End While
            WordsReader.Close()
        Next

        ' The grid has not been refreshed yet, so the selection still holds exactly the source
        ' stacks, and doDeleteNoConfirm removes those.
        If MessageBox.Show("Complete! Do you wish to delete the stacks that were merged into the new one?", "Delete Original Stacks?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            doDeleteNoConfirm()
        Else
            doRefreshStackList()
        End If
    End Sub

    ''' <summary>
    ''' Opens the modal edit dialog for exactly one selected stack, passing its ID from column 5.
    ''' </summary>
    Public Sub doEditSelected()
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        If dgvStacks.SelectedRows.Count > 1 Then
            MsgBox(GeneralStrings.GetString("ChooseOnlyOneStack"), MsgBoxStyle.Information, GeneralStrings.GetString("TooManyStacks"))
            Exit Sub
        End If
        Dim efs As New frmEditStack(Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString))
        efs.Owner = Me
        clsGlobals.AddGenericFormHandlers(efs)
        efs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, naming the stack when one row is selected and using a generic message
    ''' for several. A No answer leaves everything unchanged.
    ''' </summary>
    Private Sub doDeleteSelected()
        If dgvStacks.SelectedRows.Count = 1 Then
            If MessageBox.Show(GeneralStrings.GetString("StackDeleteConfirm") & " '" & dgvStacks.SelectedRows(0).Cells(0).Value.ToString & "' " & GeneralStrings.GetString("AndAllWords") & "?", GeneralStrings.GetString("AreYouSure"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        Else
            If MessageBox.Show(GeneralStrings.GetString("DeleteStackAndAllWords"), GeneralStrings.GetString("AreYouSure"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        doDeleteNoConfirm()
    End Sub

    ''' <summary>
    ''' The IDs are copied out first because doRefreshStackList runs after each deletion and
    ''' rebuilds the grid, which would change SelectedRows partway through. Each stack's words are
    ''' deleted before the stack row itself.
    ''' </summary>
    Private Sub doDeleteNoConfirm()
        Dim StackList As New ArrayList
        For i As Integer = 0 To dgvStacks.SelectedRows.Count - 1
            StackList.Add(dgvStacks.SelectedRows(i).Cells(5).Value.ToString)
        Next
        Dim numDeleted As Integer = 0
        While StackList.Count > 0
            Dim delCommand As New SQLiteCommand("DELETE FROM Words WHERE StackID = @SID", VocabDatabase)
            delCommand.Parameters.AddWithValue("@SID", Long.Parse(StackList(0).ToString))
            numDeleted = delCommand.ExecuteNonQuery
            Dim deleteStackCMD As New SQLiteCommand("DELETE FROM Stacks WHERE ID = @ID", VocabDatabase)
            deleteStackCMD.Parameters.AddWithValue("@ID", Long.Parse(StackList(0).ToString))
            deleteStackCMD.ExecuteNonQuery()
            doRefreshStackList()
            StackList.RemoveAt(0)
        End While

        MsgBox(GeneralStrings.GetString("StacksAndWordsDeleted"), MsgBoxStyle.Information, GeneralStrings.GetString("Succeeded"))
    End Sub

    ''' <summary>
    ''' Hands a web address to Process.Start, which opens it with the system's default handler.
    ''' </summary>
    Private Sub doRegister()
        Process.Start("http://www.vocabtrainer.example")
    End Sub

    ''' <summary>
    ''' Opens the advanced edit dialog modally with this form as owner.
    ''' </summary>
    Private Sub doAdvancedEdit()
        Dim xx As New frmAdvancedEdit
        xx.Owner = Me
        clsGlobals.AddGenericFormHandlers(xx)
        xx.ShowDialog()
    End Sub

    ''' <summary>
    ''' Status 6 clears Learned, Mastered, the five LastTry results and ShownBefore for each
    ''' selected stack. Status 4 sets Learned to 1 and clears Mastered and the LastTry results, but
    ''' keeps ShownBefore. Any other value only shows an unsupported message. The success message
    ''' appears only when silent is False and at most one row is selected. DoNotRefreshList lets
    ''' callers skip the grid rebuild.
    ''' </summary>
    Private Sub doResetSelected(Optional ByVal ResetToStatus As Integer = 6, Optional ByVal silent As Boolean = False, Optional ByVal DoNotRefreshList As Boolean = False)
        ' Only the first selected row's ID is checked for an empty value.
        If dgvStacks.SelectedRows.Count = 0 OrElse dgvStacks.SelectedRows(0).Cells(5).Value.ToString = "" Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        For i As Integer = 0 To dgvStacks.SelectedRows.Count - 1
            If ResetToStatus = 6 Then
                Dim commandx As New SQLiteCommand("UPDATE Words SET Learned = 0, Mastered = 0, LastTry1Result = 0, LastTry2Result = 0, LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0, ShownBefore = 0 WHERE StackID = @SID", VocabDatabase)
                commandx.Parameters.AddWithValue("@SID", Long.Parse(dgvStacks.SelectedRows(i).Cells(5).Value.ToString))
                Dim deletedRows As Integer = commandx.ExecuteNonQuery
                If Not silent And dgvStacks.SelectedRows.Count <= 1 Then MsgBox(GeneralStrings.GetString("ResetToUnattempted"), MsgBoxStyle.Information, GeneralStrings.GetString("Succeeded"))
            ElseIf ResetToStatus = 4 Then
                Dim commandy As New SQLiteCommand("UPDATE Words SET Learned = 1, Mastered = 0, LastTry1Result = 0, LastTry2Result = 0, LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0 WHERE StackID = @SID", VocabDatabase)
                commandy.Parameters.AddWithValue("@SID", Long.Parse(dgvStacks.SelectedRows(i).Cells(5).Value.ToString))
                Dim deletedRows As Integer = commandy.ExecuteNonQuery
                If Not silent And dgvStacks.SelectedRows.Count <= 1 Then MsgBox(GeneralStrings.GetString("ResetToLearned"), MsgBoxStyle.Information, GeneralStrings.GetString("Succeeded"))
            Else
                ' This message is shown once for each selected row.
                MsgBox("Resetting to " & ResetToStatus.ToString & " is not supported.", MsgBoxStyle.Exclamation, "Unsupported Reset Requested")
            End If
        Next
        If DoNotRefreshList = False Then doRefreshStackList()
    End Sub

    ''' <summary>
    ''' After confirmation, applies the status-6 reset to every word in every stack, since the
    ''' update has no StackID filter.
    ''' </summary>
    Private Sub doResetAll()
        If MessageBox.Show(GeneralStrings.GetString("ResetAreYouSure"), GeneralStrings.GetString("AreYouSure"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Dim command As New SQLiteCommand("UPDATE Words SET Learned = 0, Mastered = 0, LastTry1Result = 0, LastTry2Result = 0, LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0, ShownBefore = 0", VocabDatabase)
        Dim deletedRows As Integer = command.ExecuteNonQuery
        MsgBox(GeneralStrings.GetString("ResetAll"), MsgBoxStyle.Information, GeneralStrings.GetString("Succeeded"))
        doRefreshStackList()
    End Sub

    Private Sub doAddNewStack()
        Dim ans As New frmAddStack
        ans.Owner = Me
        clsGlobals.AddGenericFormHandlers(ans)
        ans.ShowDialog()
    End Sub

    ''' <summary>
    ''' Chooses a study form from the single selected stack's computed status. Unattempted and
    ''' CurrentlyLearning open frmLearning. CurrentlyMastering, Expired and Learned open
    ''' frmMastering. Mastered asks through frmAmbigStudy whether to reset first. The grid is
    ''' refreshed once the study form closes.
    ''' </summary>
    Public Sub doStudySelected()
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If
        If dgvStacks.SelectedRows.Count > 1 Then
            MsgBox(GeneralStrings.GetString("ChooseOnlyOneStack"), MsgBoxStyle.Information, GeneralStrings.GetString("TooManyStacks"))
            Exit Sub
        End If

        ' Column 2 must be at least 8: a count of 7 is refused with a message, while 8 goes on.
        If Long.Parse(dgvStacks.SelectedRows(0).Cells(2).Value.ToString) < 8 Then
            MsgBox(GeneralStrings.GetString("TheStack") & " '" & dgvStacks.SelectedRows(0).Cells(0).Value.ToString & "' " & GeneralStrings.GetString("LessThan8CannotStudy") & vbCrLf & vbCrLf & GeneralStrings.GetString("MustHave8Words") & GeneralStrings.GetString("PleaseAddMoreWords"), MsgBoxStyle.Information, GeneralStrings.GetString("NotEnoughWords"))
            Exit Sub
        End If

        Dim status As StackStatus = ComputeStatus(Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString))
        If status.EqualsStatus(StackStatus.Unattempted) Then
            'Unattempted
            Dim e As New frmLearning
            e.Owner = Me
            clsGlobals.AddGenericFormHandlers(e)
            e.ShowDialog()
        ElseIf status.EqualsStatus(StackStatus.CurrentlyLearning) Then
            'Learning
            Dim e As New frmLearning
            e.Owner = Me
            clsGlobals.AddGenericFormHandlers(e)
            e.ShowDialog()
        ElseIf status.EqualsStatus(StackStatus.CurrentlyMastering) Then
            'Mastering
            Dim e As New frmMastering
            e.Owner = Me
            clsGlobals.AddGenericFormHandlers(e)
            e.ShowDialog()
        ElseIf status.EqualsStatus(StackStatus.Expired) Then
            'Ambiguous Mastering
            doResetSelected(4, True, True)
            Dim e As New frmMastering
            clsGlobals.AddGenericFormHandlers(e)
            e.Owner = Me
            e.ShowDialog()
        ElseIf status.EqualsStatus(StackStatus.Learned) Then
            'Ambiguous Reviewing
            Dim e As New frmMastering
            clsGlobals.AddGenericFormHandlers(e)
            e.Owner = Me
            e.ShowDialog()
        ElseIf status.EqualsStatus(StackStatus.Mastered) Then
            'Ambiguous Learned
            Dim e As New frmAmbigStudy
            clsGlobals.AddGenericFormHandlers(e)
            e.ShowDialog()
            ' If no option is checked, the code falls through to the final refresh without opening
            ' a study form.
            If e.rdCancel.Checked Then
                Exit Sub
            ElseIf e.rdLearned.Checked Then
                doResetSelected(4, True, True)
                ' The recursive call recomputes the status from the reset words and ends with its
                ' own refresh, so this call exits to avoid refreshing twice.
                doStudySelected()
                Exit Sub
            ElseIf e.rdUnattempted.Checked Then
                doResetSelected(6, True, True)
                doStudySelected()
                Exit Sub
            End If
        End If

        doRefreshStackList()
    End Sub

    ''' <summary>
    ''' Opens the import dialog modally with this form as owner.
    ''' </summary>
    Private Sub doImport()
        Dim imp As New frmImport
        imp.Owner = Me
        clsGlobals.AddGenericFormHandlers(imp)
        imp.ShowDialog()
    End Sub

    ''' <summary>
    ''' The settings form is kept in the settings field and reused. It is created, initialised and
    ''' given handlers only when none exists or the previous one was disposed. The stack list is
    ''' rebuilt each time the dialog closes.
    ''' </summary>
    Private Sub doSettings()
        If settings Is Nothing OrElse settings.IsDisposed Then
            settings = New frmSettings
            settings.Owner = Me
            settings.Init()
            clsGlobals.AddGenericFormHandlers(settings)
        End If

        settings.ShowDialog()

        doRefreshStackList()
    End Sub

    ''' <summary>
    ''' Sets the connection string and opens the shared connection, then empties LastTestedWords
    ''' every time the database is opened.
    ''' </summary>
    Private Sub doInitDatabase(ByVal cs As String)
        VocabDatabase.ConnectionString = cs
        VocabDatabase.Open()
        Dim sceCommand As New SQLiteCommand("DELETE FROM LastTestedWords", VocabDatabase)
        sceCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Returns the per-user data folder, creating it if it is missing, and sets OS as a side
    ''' effect. If the OS variable contains "windows" in any case, the folder goes under APPDATA;
    ''' otherwise it goes under HOME. A missing variable or any exception shows a message and then
    ''' End stops the process, so the function never returns without a path.
    ''' </summary>
    Private Function GetUserFilesDir() As String
        Try
            If Environment.GetEnvironmentVariables.Contains("OS") AndAlso Environment.GetEnvironmentVariable("OS").ToLower.Contains("windows") Then
                If Environment.GetEnvironmentVariables.Contains("APPDATA") Then
                    ' Data lives in a SollaNo folder under APPDATA on Windows. Other systems
                    ' use a hidden .SollaNo folder under HOME.
                    Dim PLDirPath As String = Environment.GetEnvironmentVariable("APPDATA") & Path.DirectorySeparatorChar & "SollaNo"
                    If Not Directory.Exists(PLDirPath) Then
                        Directory.CreateDirectory(PLDirPath)
                    End If
                    OS = OSType.Windows
                    Return PLDirPath
                Else
                    MsgBox("Could not locate user application data! Check that APPDATA environment variable is set.", MsgBoxStyle.Exclamation, "System Error")
                    End
                End If
            ElseIf Environment.GetEnvironmentVariables.Contains("HOME") Then
                Dim PLDirPath As String = Environment.GetEnvironmentVariable("HOME") & Path.DirectorySeparatorChar & ".SollaNo"
                If Not Directory.Exists(PLDirPath) Then
                    Directory.CreateDirectory(PLDirPath)
                End If
                ' For example, HOME "/Users/me" gives "/Users/me/.SollaNo", which starts with
                ' "/users" once lowercased and so marks OSX, while "/home/me" marks X11.
                If PLDirPath.ToLower.StartsWith("/users") Then
                    OS = OSType.OSX
                Else
                    OS = OSType.X11
                End If
                Return PLDirPath
            Else
                MsgBox("Could not locate user application data! Check that HOME environment variable is set.", MsgBoxStyle.Exclamation, "System Error")
                End
            End If

        Catch ex As Exception
            MsgBox("Could not locate user application data! Check that APPDATA environment variable is set for Windows, or HOME environment variable is set for Unix/Linux/MacOS." & vbCrLf & vbCrLf & "The full error was: " & ex.Message, MsgBoxStyle.Exclamation, "System Error")
            End
        End Try
    End Function

    ''' <summary>
    ''' Relies on OS having been set by GetUserFilesDir. On X11 it shows a splash form for about two
    ''' seconds and ignores any error doing so. On OSX it hides one menu item, and for any other
    ''' value it does nothing.
    ''' </summary>
    Private Sub doOSSpecific()
        If OS = OSType.X11 Then
            Try
                Dim x As New frmSplash
                x.Show()
                x.Refresh()
                ' DoEvents lets the splash paint before the UI thread blocks in SpinWait and
                ' Sleep.
                Application.DoEvents()
                Threading.Thread.SpinWait(600)
                Threading.Thread.Sleep(2000)
                x.Close()
            Catch
                'Do nothing
            End Try
        ElseIf OS = OSType.OSX Then
            PlayWordFallToolStripMenuItem.Visible = False
        End If
    End Sub

#Region "Global Variables"

#End Region

End Class
