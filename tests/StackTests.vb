Imports System.Text

''' <summary>
''' Managing stacks through the main window's menus and the dialogs they open: add, edit, delete,
''' reset, import, export, merge and the advanced editor; then the import rules underneath.
''' </summary>
Public Class StackTests
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>
    ''' Messages are compared through the resource strings, so the checks follow whatever language
    ''' those resources give.
    ''' </summary>
    Private Shared Function Str(ByVal key As String) As String
        Return frmSollaNo.GeneralStrings.GetString(key)
    End Function

    ''' <summary>Clicks a menu item or button of the main window and waits for the form it opens.</summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        ' Searches every nested container and returns the first control of that name. A missing
        ' name throws when the empty result is indexed.
        Return Ui.Run(Function() f.Controls.Find(name, True)(0))
    End Function

    Private Shared Sub SetText(ByVal f As Form, ByVal name As String, ByVal text As String)
        Dim c As Control = Ctl(f, name)
        Ui.Run(Sub() c.Text = text)
    End Sub

    ''' <summary>Clicks a button; the click may open a modal window, so this returns at once.</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        Dim b As Button = CType(Ctl(f, name), Button)
        Ui.Post(Sub() b.PerformClick())
    End Sub

    ''' <summary>Fills Mono's file dialog with a full path and presses its Open or Save button.</summary>
    Private Shared Sub ChooseFile(ByVal fileName As String, ByVal button As String)
        Dim d As Form = Ui.WaitForm("DialogForm")
        Ui.Run(Sub()
                   ' The file name box is the one control of exactly type ComboBox, not a
                   ' subclass, whose text has no '*'; that rule keeps out a filter box showing a
                   ' pattern. Buttons are matched with the '&' of their mnemonic removed.
                   d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso Not c.Text.Contains("*")).Text = fileName
                   d.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
               End Sub)
    End Sub

    Private Shared Sub SelectStacks(ByVal language As String, ByVal ParamArray ids() As Long)
        Ui.SelectStack(language, ids(0))
        ' Each row is selected exactly when its column 5, the stack ID, is in ids, so any rows
        ' selected before are cleared.
        Ui.Run(Sub()
                   For Each r As DataGridViewRow In Ui.Main.dgvStacks.Rows
                       r.Selected = ids.Contains(CLng(r.Cells(5).Value))
                   Next
               End Sub)
    End Sub

    Private Shared Function Stacks(ByVal language As String) As String
        ' Lists stacks in ID order as 'name:word count', comma-joined. With no stack the aggregate
        ' is NULL, and its ToString gives an empty string.
        Return Ui.Sql("SELECT group_concat(Name || ':' || (SELECT COUNT(*) FROM Words WHERE StackID = Stacks.ID), ',') FROM (SELECT * FROM Stacks WHERE StackLanguage = @p0 ORDER BY ID) Stacks", language).ToString
    End Function

    Private Shared Function Flags(ByVal language As String) As String
        ' Lists each word as English= followed by four digits, Learned, Mastered, ShownBefore and
        ' LastTry1Result, in word ID order. For example, '1010' means learned and shown but not
        ' mastered, with a last try of 0.
        Return CStr(Ui.Sql("SELECT group_concat(English || '=' || Learned || Mastered || ShownBefore || LastTry1Result, ',') FROM (SELECT w.* FROM Words w JOIN Stacks s ON s.ID = w.StackID WHERE s.StackLanguage = @p0 ORDER BY w.ID)", language))
    End Function

    Private Shared Function TempFile(ByVal text As String) As String
        ' Each call gets a fresh GUID name. With Nothing, only the path is returned and no file is
        ' made.
        Dim name As String = Path.Combine(Ui.Home, Guid.NewGuid.ToString("N") & ".txt")
        If text IsNot Nothing Then File.WriteAllText(name, text)
        Return name
    End Function

    <Fact>
    Public Sub AddStackNeedsNameAndLanguageAndCanOpenTheEditor()
        Ui.AddStack("Old", "Frisian", 1)
        ' Button3 of the main window opens frmAddStack, the same form as the menu item used later.
        Dim f As Form = Ui.Open(Ui.Main.Button3, "frmAddStack")
        Click(f, "Button1")
        Assert.Equal(Str("Insufficient Information") & ": " & Str("PleaseEnterStackNameAndLanguage"), Ui.AnswerMessage())
        SetText(f, "txtStackName", "Farm")
        SetText(f, "cmbLang", "Frisian")
        SetText(f, "txtComments", "animals")
        ' Unticked, the dialog closes after adding; ticked, as in the second case, it goes on to
        ' the word editor.
        Ui.Run(Sub() CType(Ctl(f, "chbEditImmed"), CheckBox).Checked = False)
        Click(f, "Button1")
        Assert.Equal(Str("AddedSuccessfully") & ": " & Str("NewStackAdded"), Ui.AnswerMessage())
        Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible))
        ' The new stack is empty and comes after the existing one.
        Assert.Equal("Old:1,Farm:0", Stacks("Frisian"))
        Assert.Equal("animals", Ui.Sql("SELECT Comments FROM Stacks WHERE Name = 'Farm'"))

        ' A new language through the menu, straight on into the word editor.
        f = Ui.Open(Ui.Main.AddNewStackToolStripMenuItem, "frmAddStack")
        SetText(f, "txtStackName", "Numbers")
        SetText(f, "cmbLang", "Ladin")
        Click(f, "Button1")
        Dim editor As Form = Ui.WaitForm("frmEditStack")
        Assert.Equal("Numbers", Ctl(editor, "txtName").Text)
        ' A stack in a new language switches the main list to that language and selects the stack.
        Assert.Equal("Ladin", Ui.Run(Function() Ui.Main.cmbLang.Text))
        Assert.Equal("Numbers", Ui.Run(Function() Ui.Main.dgvStacks.SelectedRows(0).Cells(0).Value))
        Click(editor, "btnClose")
        Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible OrElse editor.Visible))
        Assert.Equal("Numbers:0", Stacks("Ladin"))
    End Sub

    <Fact>
    Public Sub EditStackAddsChangesAndDeletesWordsAndRenames()
        Dim id As Long = Ui.AddStack("Edit me", "Yiddish", 2)
        Ui.SelectStack("Yiddish", id)
        Dim f As Form = Ui.Open(Ui.Main.EditSelectedStackToolStripMenuItem, "frmEditStack")
        Dim dgv As DataGridView = CType(Ctl(f, "dgv"), DataGridView)
        Assert.Equal(2, Ui.Run(Function() dgv.Rows.Count))
        ' Only the ID column is read-only, also where the language's name holds the letters "id".
        Assert.Equal({True, False, False}, Ui.Run(Function() dgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.ReadOnly).ToArray))
        SetText(f, "txtEnglish", "house")
        ' English alone is refused; both words are required.
        Click(f, "btnAdd")
        Assert.Equal(Str("InsufficientInformation") & ": " & Str("EnterBothWords"), Ui.AnswerMessage())
        SetText(f, "txtForeign", "chasa")
        Click(f, "btnAdd")
        Ui.WaitFor(Function() Ui.Run(Function() dgv.Rows.Count) = 3)
        Ui.Run(Sub()
                   ' Cell 2 holds the foreign word. Row 1 is the second word, and row 0, the first
                   ' word, is deleted.
                   dgv.Rows(1).Cells(2).Value = "changed"
                   dgv.ClearSelection()
                   dgv.Rows(0).Selected = True
               End Sub)
        Click(f, "btnDelete")
        Ui.WaitFor(Function() Ui.Run(Function() dgv.Rows.Count) = 2)
        SetText(f, "txtName", "Edited")
        SetText(f, "txtComments", "two words")
        Click(f, "btnClose")
        Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible))
        Assert.Equal("Edited:2", Stacks("Yiddish"))
        ' The first word is gone, the second word's foreign form has changed, and house has been
        ' added.
        Assert.Equal("Edit me en 2=changed,house=chasa", CStr(Ui.Sql("SELECT group_concat(English || '=' || Target, ',') FROM Words WHERE StackID = @p0", id)))
        Dim row As String() = Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString).ToArray).First)
        ' Cells 0, 2 and 4 are the name, the word count and the comments.
        Assert.Equal({"Edited", "2", "two words"}, {row(0), row(2), row(4)})
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstAndRemovesTheStacksWithTheirWords()
        Dim d1 As Long = Ui.AddStack("D1", "Sorbian", 2)
        Dim d2 As Long = Ui.AddStack("D2", "Sorbian", 1)
        Ui.AddStack("D3", "Sorbian", 1)
        SelectStacks("Sorbian", d1)
        Ui.Post(Sub() Ui.Main.DeleteSelectToolStripMenuItem.PerformClick())
        ' For one stack the question names it, and answering No leaves all three stacks.
        Assert.Equal(Str("AreYouSure") & ": " & Str("StackDeleteConfirm") & " 'D1' " & Str("AndAllWords") & "?", Ui.AnswerMessage("No"))
        Assert.Equal("D1:2,D2:1,D3:1", Stacks("Sorbian"))
        SelectStacks("Sorbian", d1, d2)
        Ui.Post(Sub() Ui.Main.DeleteSelectToolStripMenuItem.PerformClick())
        ' For several stacks a general question is asked, and Yes removes both stacks and their
        ' words.
        Assert.Equal(Str("AreYouSure") & ": " & Str("DeleteStackAndAllWords"), Ui.AnswerMessage("Yes"))
        Assert.Equal(Str("Succeeded") & ": " & Str("StacksAndWordsDeleted"), Ui.AnswerMessage())
        Assert.Equal("D3:1", Stacks("Sorbian"))
        Assert.Equal(0L, Ui.Sql("SELECT COUNT(*) FROM Words WHERE StackID IN (@p0, @p1)", d1, d2))
    End Sub

    <Fact>
    Public Sub ResetSelectedAndResetAllMakeWordsUnattempted()
        Dim r1 As Long = Ui.AddStack("R1", "Manx", 1)
        Dim r2 As Long = Ui.AddStack("R2", "Manx", 1)
        Ui.Sql("UPDATE Words SET Learned = 1, Mastered = 1, ShownBefore = 1, LastTry1Result = 1 WHERE StackID IN (@p0, @p1)", r1, r2)
        SelectStacks("Manx", r1)
        Ui.Post(Sub() Ui.Main.ResetStackStatisticsToolStripMenuItem.PerformClick())
        Assert.Equal(Str("Succeeded") & ": " & Str("ResetToUnattempted"), Ui.AnswerMessage())
        ' Resetting selected stacks asks nothing and touches R1 only, while Reset All asks first.
        Assert.Equal("R1 en 1=0000,R2 en 1=1111", Flags("Manx"))
        Ui.Post(Sub() Ui.Main.ResetAllStatisticsToolStripMenuItem.PerformClick())
        Assert.Equal(Str("AreYouSure") & ": " & Str("ResetAreYouSure"), Ui.AnswerMessage("Yes"))
        Assert.Equal(Str("Succeeded") & ": " & Str("ResetAll"), Ui.AnswerMessage())
        Assert.Equal("R1 en 1=0000,R2 en 1=0000", Flags("Manx"))
        ' Across all languages, no word is left learned, mastered or shown.
        Assert.Equal(0L, Ui.Sql("SELECT COUNT(*) FROM Words WHERE Learned + Mastered + ShownBefore <> 0"))
    End Sub

    <Fact>
    Public Sub ImportReadsTheExampleFileAndSplitsIntoParts()
        Dim example As String = TempFile(Nothing)
        Using s As Stream = GetType(frmImport).Assembly.GetManifestResourceStream("SollaNo.ImportExample.txt"), w As FileStream = File.Create(example)
            s.CopyTo(w)
        End Using
        Dim f As Form = Ui.Open(Ui.Main.ImportDataToolStripMenuItem, "frmImport")
        Assert.Equal(12, Ui.Run(Function() CType(Ctl(f, "txtDelim"), ComboBox).Items.Cast(Of String).Distinct.Count))
        Assert.Contains("(tab)", Ui.Run(Function() CType(Ctl(f, "txtDelim"), ComboBox).Items.Cast(Of String).ToList))
        ' No English column: the message, and nothing is added.
        SetText(f, "txtLang", "Breton")
        Click(f, "Button1")
        ' This file has Foreign and Stack columns but no English one.
        ChooseFile(TempFile("Foreign|Stack" & vbLf & "a|b"), "Open")
        Assert.Equal(Str("NoL1Column") & ": " & Str("NoL1ColumnLONG"), Ui.AnswerMessage())
        Assert.Equal("", Stacks("Breton"))
        ' A split of 3 caps each stack, so Greetings' four words make Greetings with 3 and
        ' Greetings part 02 with 1. That gives 3 stacks and 7 words in all.
        Ui.Run(Sub() CType(Ctl(f, "nudSplit"), NumericUpDown).Value = 3)
        Click(f, "Button1")
        ChooseFile(example, "Open")
        Dim msg As String = Ui.AnswerMessage()
        Assert.Contains("3 " & Str("stackswereadded") & " 7 " & Str("totalwordswereadded"), msg)
        Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible))
        Assert.Equal("Greetings:3,Greetings part 02:1,Colours:3", Stacks("Esperanto"))
        ' Learned flags read from the file set ShownBefore too, while LastTry1Result stays 0.
        Assert.Equal("hello=0000,goodbye=0000,thank you=0000,please=0000,red=1010,green=1010,blue=1110", Flags("Esperanto"))
        Assert.Equal("ĝis revido", Ui.Sql("SELECT Target FROM Words WHERE English = 'goodbye'"))
        ' The split part keeps the comment of the stack it came from.
        Assert.Equal("Meeting people", Ui.Sql("SELECT Comments FROM Stacks WHERE Name = 'Greetings part 02'"))
    End Sub

    <Fact>
    Public Sub ExportWritesTheSelectedStacksAsPipeLinesInUtf16()
        Ui.Run(Sub() Ui.Main.dgvStacks.ClearSelection())
        Ui.Post(Sub() Ui.Main.ExportDataToolStripMenuItem.PerformClick())
        Assert.Equal(Str("InsufficientInformation") & ": " & Str("SelectStackFirst"), Ui.AnswerMessage())
        Dim a As Long = Ui.AddStack("Exp A", "Cornish", 2)
        Dim b As Long = Ui.AddStack("Exp B", "Cornish", 1)
        Ui.Sql("UPDATE Stacks SET Comments = 'note' WHERE ID = @p0", b)
        Ui.Sql("UPDATE Words SET Learned = 1, Mastered = 1 WHERE StackID = @p0", b)
        SelectStacks("Cornish", a, b)
        Dim name As String = TempFile(Nothing)
        Ui.Post(Sub() Ui.Main.ExportDataToolStripMenuItem.PerformClick())
        ChooseFile(name, "Save")
        Assert.Equal(Str("Succeeded") & ": " & Str("StacksExported"), Ui.AnswerMessage())
        ' The file starts with the Unicode BOM FF FE, then the 'S' of 'Stackname' as a
        ' little-endian UTF-16 code unit with high byte 0.
        Assert.Equal({&HFF, &HFE, Asc("S"), 0}, File.ReadAllBytes(name).Take(4).Select(Function(x) CInt(x)))
        Dim lines As String() = File.ReadAllLines(name, Encoding.Unicode)
        Assert.Equal("Stackname|English|Foreign|Language|Comment|Learned|Mastered", lines(0))
        ' Lines are sorted before comparing, so the export's row order doesn't matter. The
        ' Comment, Learned and Mastered fields carry the stack comment and the word's flags as 0
        ' or 1.
        Assert.Equal({"Exp A|Exp A en 1|Exp A fo 1|Cornish||0|0", "Exp A|Exp A en 2|Exp A fo 2|Cornish||0|0", "Exp B|Exp B en 1|Exp B fo 1|Cornish|note|1|1"}, lines.Skip(1).OrderBy(Function(l) l, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub MergeCopiesTheWordsWithTheirFlagsIntoANewStack()
        Dim m1 As Long = Ui.AddStack("M1", "Occitan", 2)
        Dim m2 As Long = Ui.AddStack("M2", "Occitan", 1)
        Ui.Sql("UPDATE Words SET Learned = 1, ShownBefore = 1, LastTry1Result = 1 WHERE English = 'M1 en 1'")
        Ui.Sql("UPDATE Words SET Learned = 1, Mastered = 1, ShownBefore = 1 WHERE StackID = @p0", m2)
        SelectStacks("Occitan", m1)
        Ui.Post(Sub() Ui.Main.MergeStacksToolStripMenuItem.PerformClick())
        ' With only one stack selected, merging refuses.
        Assert.Equal(Str("InsufficientInformation") & ": " & Str("SelectStackFirst"), Ui.AnswerMessage())
        SelectStacks("Occitan", m1, m2)
        Dim box As Form = Ui.Open(Ui.Main.MergeStacksToolStripMenuItem, "frmInputBoxReplacement")
        Ui.Run(Sub() box.Controls.OfType(Of TextBox).First.Text = "Both")
        Ui.Post(Sub() CType(box.AcceptButton, Button).PerformClick())
        ' Yes to deleting the merged stacks leaves Both holding all three words.
        Assert.Contains("delete the stacks that were merged", Ui.AnswerMessage("Yes"))
        Assert.Equal(Str("Succeeded") & ": " & Str("StacksAndWordsDeleted"), Ui.AnswerMessage())
        Assert.Equal("Both:3", Stacks("Occitan"))
        ' Flags move with the words: M1 en 1 keeps 1010 and M2 en 1 keeps 1110.
        Assert.Equal({"M1 en 1=1010", "M1 en 2=0000", "M2 en 1=1110"}, Flags("Occitan").Split(","c).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub AddANewTargetLanguageShowsHow()
        Ui.Post(Sub() Ui.Main.AddANewTargetLanguageToolStripMenuItem.PerformClick())
        Assert.Equal(Str("JustAddStack") & ": " & Str("HowtoAddLanguage"), Ui.AnswerMessage())
    End Sub

    <Fact>
    Public Sub AdvancedEditorWritesEditsBackOnSwitchAndClose()
        Dim id As Long = Ui.AddStack("Raw", "Gaulish", 3)
        ' Counted first to show later that pressing Enter past the last row added no stack.
        Dim stacks As Object = Ui.Sql("SELECT COUNT(*) FROM Stacks")
        Ui.SelectStack("Gaulish", id)
        ' The menu item is made visible for this test and hidden again in Finally.
        Ui.Run(Sub() Ui.Main.AdvancedEditingInterfaceToolStripMenuItem.Visible = True)
        Try
            Dim f As Form = Ui.Open(Ui.Main.AdvancedEditingInterfaceToolStripMenuItem, "frmAdvancedEdit")
            Dim table As ComboBox = CType(Ctl(f, "ComboBox1"), ComboBox)
            Dim dgv As DataGridView = CType(Ctl(f, "dgv"), DataGridView)
            Assert.Equal({"Stacks", "Words", "Settings"}, Ui.Run(Function() table.Items.Cast(Of String).ToArray))
            Assert.Equal("Stacks", Ui.Run(Function() table.Text))
            Dim edit = Sub(column As String, key As String, value As String)
                           Ui.Run(Sub()
                                      ' Rows are found by the text of their ID column, which each
                                      ' edited table has.
                                      Dim r As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("ID").Value.ToString = key)
                                      dgv.CurrentCell = r.Cells(column)
                                      dgv.BeginEdit(True)
                                      dgv.EditingControl.Text = value
                                      ' Enter, the way a key press reaches the grid; from the last row it moves into the new row.
                                      GetType(Control).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv.EditingControl, New Object() {Keys.Enter})
                                  End Sub)
                       End Sub
            edit("Name", id.ToString, "Cooked")
            ' Switching to Words writes the Stacks edit: the name is stored and the stack count is
            ' unchanged.
            Ui.Run(Sub() table.SelectedIndex = 1)
            Assert.Equal("Cooked", Ui.Sql("SELECT Name FROM Stacks WHERE ID = @p0", id))
            Assert.Equal(stacks, Ui.Sql("SELECT COUNT(*) FROM Stacks"))
            ' The new row, with no StackID, is left out of the count of this stack's 3 words.
            Assert.Equal(3, Ui.Run(Function() dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow AndAlso id.Equals(r.Cells("StackID").Value))))
            edit("Target", Ui.Sql("SELECT ID FROM Words WHERE StackID = @p0", id).ToString, "bratu")
            Ui.Run(Sub() table.SelectedIndex = 2)
            ' The only Settings row has ID 1.
            edit("DaysBeforeStale", "1", "15")
            ' Button1 closes the editor, writing the edits of the table on screen.
            Click(f, "Button1")
            Ui.WaitFor(Function() Not Ui.Run(Function() f.Visible))
            Assert.Equal("bratu", Ui.Sql("SELECT Target FROM Words WHERE StackID = @p0", id))
            Assert.Equal(15L, Ui.Sql("SELECT DaysBeforeStale FROM Settings"))
            Assert.Equal(1L, Ui.Sql("SELECT COUNT(*) FROM Settings"))
            Ui.Sql("UPDATE Settings SET DaysBeforeStale = 14")
            ' The main list has been refilled with the new name.
            Assert.Equal("Cooked", Ui.Run(Function() Ui.Main.dgvStacks.Rows(0).Cells(0).Value))
        Finally
            Ui.Run(Sub() Ui.Main.AdvancedEditingInterfaceToolStripMenuItem.Visible = False)
        End Try
    End Sub

    <Fact>
    Public Sub ImportKnowsTheOtherColumnNamesAndFallsBackToTheDefaults()
        ' Language last, so short lines take the default language; a line too short for the
        ' mastered column keeps its flags clear.
        Dim name As String = TempFile("Notes;L2;Eng;StackName;mastered;lang" & vbLf &
            "n1;a;A;S1;no" & vbLf & "n1;b;B" & vbLf & vbLf & "n2;c;C;S2;yes;Welsh Gaelic" & vbLf &
            "n1;d;D;S1;false" & vbLf & "n1;e;E;S1;0" & vbLf & "n1;f;F;S1;1")
        Dim imp As New ImportData
        Assert.True(Ui.Run(Function() imp.LoadImport(name, "Default", ";", "Pictish", "none")))
        Dim added As Integer, words As Integer
        Ui.Run(Sub() imp.FoldIntoDatabase(2, Ui.Main.VocabDatabase, added, words))
        ' This gives four stacks, S1, S1 part 02, Default and S2, and six words. The blank line
        ' adds nothing, and a split of 2 cuts S1's four words A, D, E and F in two.
        Assert.Equal({4, 6}, {added, words})
        Assert.Equal("S1:2,S1 part 02:2,Default:1", Stacks("Pictish"))
        Assert.Equal("S2:1", Stacks("Welsh Gaelic"))
        Assert.Equal("n2", Ui.Sql("SELECT Comments FROM Stacks WHERE Name = 'S2'"))
        ' 'yes' and '1' set Mastered and ShownBefore without Learned (0110), while 'no', 'false'
        ' and '0' leave all flags clear. B, with no stack name, goes to the Default stack named in
        ' LoadImport and is written after S1's words.
        Assert.Equal("A=0000,D=0000,E=0000,F=0110,B=0000", Flags("Pictish"))
        Assert.Equal("C=0110", Flags("Welsh Gaelic"))

        ' Spreadsheets write the flags in capitals, and a line without the L2 column is passed over.
        name = TempFile("L1;L2;learned" & vbLf & "g;G;FALSE" & vbLf & "h" & vbLf & "i;I;TRUE")
        Assert.True(Ui.Run(Function() imp.LoadImport(name, "Caps", ";", "Faroese")))
        Ui.Run(Sub() imp.FoldIntoDatabase(2, Ui.Main.VocabDatabase, added, words))
        ' 'TRUE' sets Learned and ShownBefore (1010), and 'FALSE' sets nothing.
        Assert.Equal("g=0000,i=1010", Flags("Faroese"))
    End Sub
End Class
