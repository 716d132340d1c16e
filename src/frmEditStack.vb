Imports System.Data.SQLite

''' <summary>
''' Edits the single stack whose ID is passed to New. Every handler casts Me.Owner to
''' frmSollaNo, so the form must be shown with that form as its owner.
''' </summary>
Public Class frmEditStack

    Private CurrentSID As Long
    Private Initialized As Boolean = False
    Private L1Name As String = "English"

    Private Sub frmEditStack_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus is set only on the first activation, so switching back to this window does not
        ' move the cursor.
        Static FirstTime As Boolean = True
        If FirstTime Then
            txtEnglish.Focus()
            FirstTime = False
        End If
    End Sub

    ''' <summary>
    ''' Saves settings before closing
    ''' </summary>
    Private Sub frmEditStack_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The stack row is saved before the grid, and the owner's lists are refreshed last, so a
        ' renamed stack or a new language shows up there.
        SaveStackStuff()
        SaveDataGrid()
        CType(Me.Owner, frmSollaNo).doRefillLanguageList()
        CType(Me.Owner, frmSollaNo).doRefreshStackList()
    End Sub

    ''' <summary>
    ''' Sets variables, collects Prefs, fills combo, calls routines to get stack and word info from DB
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmEditStack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Variables for info, setup fonts, etc.
        Dim SQLCmd As SQLiteCommand
        Dim Reader As SQLiteDataReader
        Dim StartFont As Font
        Dim StartFontTarget As Font

        ' Tooltip
        ToolTip1.SetToolTip(Me.GroupBox1, frmSollaNo.GeneralStrings.GetString("MustHave8Words"))
        ToolTip1.SetToolTip(Me.dgv, frmSollaNo.GeneralStrings.GetString("MustHave8Words"))
        ' Cell tooltips are turned off so the grid's own tooltip is the one shown.
        dgv.ShowCellToolTips = False

        ' Set Foreign language label
        lblForeign.Text = CType(Me.Owner, frmSollaNo).cmbLang.Text & ":"

        ' Get preferences
        cmbLang.Items.Clear()

        ' Add to the combo box
        SQLCmd = New SQLiteCommand("SELECT DISTINCT StackLanguage FROM Stacks ORDER BY StackLanguage", CType(Me.Owner, frmSollaNo).VocabDatabase)
        Reader = SQLCmd.ExecuteReader

        While Reader.Read
            cmbLang.Items.Add(Reader.Item("StackLanguage").ToString)
        End While
        Reader.Close()
        SQLCmd.Dispose()

        ' Any failure here, including an empty Settings table, leaves the designer fonts in place
        ' and L1Name at "English".
        Try
            ' Get prefs (to see if Answers need to be in a different language
            SQLCmd = New SQLiteCommand("SELECT * FROM Settings", CType(Me.Owner, frmSollaNo).VocabDatabase)
            Reader = SQLCmd.ExecuteReader

            ' Get preferences (l1 and fonts)
            If Reader.Read Then
                ' Set the L1 label (can grab here too)
                Try
                    ' A Settings row without an L1Name column falls back to English.
                    lblL1.Text = Reader.Item("L1Name").ToString & ":"
                    L1Name = Reader.Item("L1Name").ToString
                Catch
                    lblL1.Text = "English:"
                    L1Name = "English"
                End Try
            End If

            ' Set main Font
            StartFont = New Font(Reader.Item("FontName").ToString, Single.Parse(Reader.Item("FontSize").ToString))

            ' Check for FontNameAnswers field (from upgraded DB), then read if able
            Try
                ' FontNameAnswers and FontSizeAnswers exist only in upgraded databases. Without
                ' them the answer box uses the main font.
                StartFontTarget = New Font(Reader.Item("FontNameAnswers").ToString, Single.Parse(Reader.Item("FontSizeAnswers").ToString))
            Catch
                StartFontTarget = New Font(Reader.Item("FontName").ToString, Single.Parse(Reader.Item("FontSize").ToString))
            End Try

            ' Add the Fonts
            txtEnglish.Font = StartFont
            txtForeign.Font = StartFontTarget

        Catch ex As Exception
            ' just ignore it
        End Try
        Reader.Close()
        SQLCmd.Dispose()

        ' Auto increment textboxes if necessary
        Try
            ' The +0.5 rounds the height difference up
            Dim SizeDiff As Integer
            Using g As Graphics = Me.CreateGraphics, ArialFont As New Font("Arial", 8.25)
                SizeDiff = CInt(g.MeasureString("Test 123", txtForeign.Font).Height - g.MeasureString("Test 123", ArialFont).Height + 0.5)
            End Using

            ' Then, auto expand textboxes if they will be too small
            If SizeDiff > 0 Then
                ' The form only grows. A smaller target font never shrinks it. For example, 20.0
                ' px against 13.2 px for Arial 8.25 gives CInt(6.8 + 0.5) = 7 px, added to the
                ' form, GroupBox2 and txtForeign.
                Me.Height += SizeDiff
                GroupBox2.Height += SizeDiff
                txtForeign.Height += SizeDiff
            End If
        Catch
        End Try

        ' Select the first combo item, so the events get called and things properly setup
        If cmbLang.Items.Count <> 0 Then
            ' Setting SelectedIndex raises SelectedIndexChanged to fill lblForeign.
            ' UpdateStackDisplay then replaces cmbLang.Text with the stack's own language, and it
            ' must run before UpdateWordDisplay, which uses cmbLang.Text as the third column
            ' header.
            cmbLang.SelectedIndex = 0
        End If

        ' Get the stack info.
        Call UpdateStackDisplay()

        ' Get the words
        Call UpdateWordDisplay()
    End Sub

    ''' <summary>
    ''' If keydown on the foreign textbox, check for enter, call the "ok" button routine if found
    ''' </summary>
    Private Sub txtForeign_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtForeign.KeyDown
        ' Perform an OK button click
        If e.KeyData = Keys.Enter AndAlso txtForeign.Text <> "" And txtEnglish.Text <> "" Then
            ' Enter in the foreign box adds the pair only when both boxes have text. btnAdd_Click
            ' does not use its EventArgs, so Nothing is passed.
            btnAdd_Click(btnAdd, Nothing)
        End If
    End Sub

    ''' <summary>
    '''  If the key pressed was enter, set focus to the target box
    ''' </summary>
    Private Sub txtEnglish_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEnglish.KeyDown
        ' Enter in the L1 box moves focus on, so typing a word, pressing Enter, typing the
        ' translation and pressing Enter adds a pair.
        If e.KeyData = Keys.Enter Then
            txtForeign.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Simply close the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Add the new word to the DB, refresh screen, clear/focus on new word inputs
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim SQL As String
        Dim cmd As SQLiteCommand

        ' Ensure both items are there
        If txtForeign.Text <> "" And txtEnglish.Text <> "" Then
            ' Insert it into the DB
            SQL = "INSERT INTO Words (StackID, English, Target) VALUES (@SID, @ENGL, @FORE)"
            cmd = New SQLiteCommand(SQL, CType(Me.Owner, frmSollaNo).VocabDatabase)
            cmd.Parameters.AddWithValue("@SID", CurrentSID)
            cmd.Parameters.AddWithValue("@ENGL", txtEnglish.Text)
            cmd.Parameters.AddWithValue("@FORE", txtForeign.Text)

            ' Run with no returned values
            cmd.ExecuteNonQuery()
            cmd.Dispose()

            ' Display the words again
            Call UpdateWordDisplay()

            ' Clear the textboxes and place focus
            txtEnglish.Text = ""
            txtForeign.Text = ""
            txtEnglish.Focus()
        Else
            ' If either box is empty, nothing is written.
            MsgBox(frmSollaNo.GeneralStrings.GetString("EnterBothWords"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("InsufficientInformation"))
        End If
    End Sub

    ''' <summary>
    ''' Delete the selected words
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim RowCount As Integer
        ' IDs are held as strings. SaveDataGrid runs before the deletes because UpdateWordDisplay
        ' then rebuilds the grid from the database, which would drop unsaved edits in the
        ' remaining rows.
        Dim RowTypes As New ArrayList
        Dim SqlCmd As SQLiteCommand


        ' See if ANY rows are selected
        If dgv.SelectedRows.Count = 0 Then
            ' Nope, just return
            MsgBox(frmSollaNo.GeneralStrings.GetString("SelectWordToDeleteFirst"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("SelectWordFirst"))
            Exit Sub
        End If

        ' Collect the IDs first, the rows disappear once deleted
        For RowCount = 0 To dgv.SelectedRows.Count - 1
            ' Grab the key identifier (ID)
            RowTypes.Add(dgv.SelectedRows(RowCount).Cells(0).Value.ToString)
        Next

        ' First save everything (so nothing ever gets lost)
        Call SaveDataGrid()

        ' Now, delete the rows
        While RowTypes.Count > 0
            ' Execute delete
            SqlCmd = New SQLiteCommand("DELETE FROM Words WHERE ID = @ID", CType(Me.Owner, frmSollaNo).VocabDatabase)
            ' Cells(0) is the ID column, because UpdateWordDisplay adds ID first.
            SqlCmd.Parameters.AddWithValue("@ID", RowTypes.Item(0).ToString)
            SqlCmd.ExecuteNonQuery()

            ' Remove current one
            RowTypes.RemoveAt(0)
        End While

        ' Update the screen
        UpdateWordDisplay()

    End Sub

    ''' <summary>
    ''' Saves the stack info
    ''' </summary>
    Private Sub SaveStackStuff()
        ' Errors while saving the stack row are swallowed, so closing still proceeds.
        Dim SQLCmd As SQLiteCommand

        ' Saves the name, language and comments
        Try
            ' Insert it into the DB
            SQLCmd = New SQLiteCommand("UPDATE Stacks SET Name = @NAME, StackLanguage = @LANG, Comments = @COMM WHERE ID = " & CurrentSID.ToString, CType(Me.Owner, frmSollaNo).VocabDatabase)
            ' cmbLang.Text is saved, so a typed new language becomes a stack language and appears
            ' in the combo next time.
            SQLCmd.Parameters.AddWithValue("@NAME", txtName.Text)
            SQLCmd.Parameters.AddWithValue("@LANG", cmbLang.Text)
            SQLCmd.Parameters.AddWithValue("@COMM", txtComments.Text)
            SQLCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Save what's in the datagrid
    ''' </summary>
    Private Sub SaveDataGrid()
        Dim SQLCmd As SQLiteCommand
        Dim RowCount As Integer

        ' Now, need to ensure all data is saved (language may have changed)
        For RowCount = 0 To dgv.Rows.Count - 1
            ' Every row is rewritten whether or not it changed. Indexes 0, 1 and 2 are ID, L1 and
            ' target. Column reordering by the user changes only the display order, not these
            ' indexes.
            SQLCmd = New SQLiteCommand("UPDATE Words SET English = @ENGL, Target = @FORE WHERE ID = @ID", CType(Me.Owner, frmSollaNo).VocabDatabase)
            SQLCmd.Parameters.AddWithValue("@ENGL", dgv.Rows(RowCount).Cells(1).Value.ToString)
            SQLCmd.Parameters.AddWithValue("@FORE", dgv.Rows(RowCount).Cells(2).Value.ToString)
            SQLCmd.Parameters.AddWithValue("@ID", dgv.Rows(RowCount).Cells(0).Value.ToString)
            SQLCmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Updates the stack info
    ''' </summary>
    Private Sub UpdateStackDisplay()
        Dim Cmd As SQLiteCommand
        Dim Reader As SQLiteDataReader

        ' Get preferences
        Cmd = New SQLiteCommand("SELECT * FROM Stacks WHERE ID = " & CurrentSID.ToString, CType(Me.Owner, frmSollaNo).VocabDatabase)
        Reader = Cmd.ExecuteReader

        ' If no stack row is found, the fields keep their designer text.
        If Reader.Read Then
            txtName.Text = Reader.Item("Name").ToString
            cmbLang.Text = Reader.Item("StackLanguage").ToString
            txtComments.Text = Reader.Item("Comments").ToString
        End If
        Reader.Close()

    End Sub

    ''' <summary>
    ''' Updates the words
    ''' </summary>
    Private Sub UpdateWordDisplay()

        Dim cmd As SQLiteCommand
        Dim reader As SQLiteDataReader
        Dim daDataSet As DataSet
        Dim RowVar As DataGridViewRow
        Dim ColCount As Integer

        ' Get all the stack's words
        cmd = New SQLiteCommand("SELECT English, Target, ID FROM Words WHERE StackID = " & CurrentSID.ToString, CType(Me.Owner, frmSollaNo).VocabDatabase)
        reader = cmd.ExecuteReader

        ' Use a DataSet instead (can ReadOnly properly)
        daDataSet = New DataSet
        daDataSet.Tables.Add()


        Dim EmptyString As String = ""
        'Add the columns
        daDataSet.Tables(0).Columns.Add("ID", EmptyString.GetType)
        ' The headers are the L1 name and the current language. If the two names are equal,
        ' Columns.Add throws.
        daDataSet.Tables(0).Columns.Add(L1Name, EmptyString.GetType)
        daDataSet.Tables(0).Columns.Add(cmbLang.Text, EmptyString.GetType)

        ' Add the rows
        While reader.Read
            ' All values are stored as strings, including ID.
            daDataSet.Tables(0).Rows.Add(New Object() {reader.Item("ID").ToString, reader.Item("English").ToString, reader.Item("Target").ToString})
        End While
        reader.Close()
        cmd.Dispose()

        ' Bind the table to the datagridview
        dgv.DataSource = daDataSet.Tables(0)

        ' Set formatting options and autosize
        dgv.RowHeadersVisible = False
        dgv.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        ' Set some other preferences
        dgv.AllowUserToAddRows = False
        ' Rows can be added only through btnAdd and removed only through btnDelete.
        dgv.AllowUserToDeleteRows = False

        ' Make all of the "ID" columns read-only
        For ColCount = 0 To dgv.Columns.Count - 1
            ' Find the column named "ID"
            If dgv.Columns(ColCount).Name = "ID" Then
                ' Found it, make read only (so it isn't user-edittable)
                dgv.Columns(ColCount).ReadOnly = True
            End If
        Next

        ' Set the grid fonts
        Try
            ' Create the styles
            Dim FirstStyle As New DataGridViewCellStyle
            Dim SecondStyle As New DataGridViewCellStyle

            ' Add the fonts
            FirstStyle.Font = txtEnglish.Font
            SecondStyle.Font = txtForeign.Font

            ' Apply'm
            For Each RowVar In dgv.Rows
                ' Styles are applied per cell by column index. Column 0, the ID, keeps the default
                ' style.
                For ColCount = 0 To RowVar.Cells.Count - 1
                    Select Case ColCount
                        Case 1 ' L1 column
                            RowVar.Cells(ColCount).Style.ApplyStyle(FirstStyle)
                        Case 2 ' Target language column
                            RowVar.Cells(ColCount).Style.ApplyStyle(SecondStyle)
                    End Select
                Next
            Next

        Catch
        End Try

        Try
            ' Resize the dgv
            Me.dgv.AutoResizeColumns()
            Me.dgv.AutoResizeRows()
            ' Mono sizes rows for the grid's own font and then draws no text in them, so rows are
            ' made tall enough for the larger of the two word fonts.
            For Each RowVar In dgv.Rows
                RowVar.Height = Math.Max(RowVar.Height, Math.Max(txtEnglish.Font.Height, txtForeign.Font.Height) + 6)
            Next
        Catch
            ' Do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Sets the input box language
    ''' </summary>
    Private Sub cmbLang_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLang.SelectedIndexChanged
        ' Set the Foreign language label
        lblForeign.Text = cmbLang.Text & ":"
    End Sub

    ''' <summary>
    ''' Sets the input box language
    ''' </summary>
    Private Sub cmbLang_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLang.TextChanged
        ' Set the Foreign language label
        lblForeign.Text = cmbLang.Text & ":"
    End Sub

    ''' <summary>
    ''' SID should be an existing Stacks ID. If no row matches, the name, language and comments stay
    ''' blank and the grid stays empty.
    ''' </summary>
    Public Sub New(ByVal SID As Long)
        ' This call is required by the designer
        InitializeComponent()

        ' Other init stuff
        CurrentSID = SID
    End Sub


    ''' <summary>
    ''' Switches the input language to the L1 language
    ''' </summary>
    Private Sub txtEnglish_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEnglish.Enter
        Try
            For Each InputL As InputLanguage In InputLanguage.InstalledInputLanguages
                ' This matches the first four letters of L1Name, case-insensitively, against the
                ' start of each culture's display name. For example, "English" gives "ENGL". A
                ' name shorter than four characters makes Substring throw, and the input language
                ' is left unchanged.
                If InputL.Culture.DisplayName.ToUpper.StartsWith(L1Name.ToUpper.Substring(0, 4)) Then
                    InputLanguage.CurrentInputLanguage = InputL
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the input language to the foreign language
    ''' </summary>
    Private Sub txtForeign_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtForeign.Enter
        Try
            For Each InputL As InputLanguage In InputLanguage.InstalledInputLanguages
                ' The prefix comes from the label text, so the trailing ":" counts. A three-letter
                ' language name gives a four-character prefix that ends in ":".
                If InputL.Culture.DisplayName.ToUpper.StartsWith(lblForeign.Text.ToUpper.Substring(0, 4)) Then
                    InputLanguage.CurrentInputLanguage = InputL
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub
End Class
