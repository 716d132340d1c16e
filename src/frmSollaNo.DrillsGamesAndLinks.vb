' Handles the main form's menu commands that open grammar tables, drills, games and web pages, and
' reads vocabulary words from the selected stacks for those games. Each grammar-table handler
' first checks that GrammarDatabase is loaded. It then builds the child form with a conjugation or
' declension argument, makes this form its owner, attaches the shared handlers through
' clsGlobals.AddGenericFormHandlers and shows it modally. The ticker and word-fall games instead
' show their form modeless and hide this one. DumpSelectedStacksToWordArrayList and
' AddStackParameters together turn the rows selected in dgvStacks into a parameterised query over
' the Words table of VocabDatabase, and the word-match game turns the result into English and
' foreign pairs.
Imports System.Data.SQLite
Partial Public Class frmSollaNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the Spanish irregular simple-tense table. Every grammar handler below follows the same
    ''' steps: guard on GrammarDatabase, construct the form, set Owner, attach the generic handlers,
    ''' then call ShowDialog.
    ''' </summary>
    Private Sub SimpleTensesToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleTensesToolStripMenuItem7.Click
        ' In a single-line If, every statement after Then that is joined by colons belongs to the
        ' condition, so both the message and Exit Sub run only when GrammarDatabase is Nothing.
        ' Otherwise control falls through to build the form.
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmSpanishIrregularVerbsSimpleChild As New frmSpanishIrregularVerbsSimple
        ' Owner is set before the form is shown, so the dialog is tied to this form and kept in
        ' front of it.
        frmSpanishIrregularVerbsSimpleChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmSpanishIrregularVerbsSimpleChild)
        ' ShowDialog blocks this handler until the child closes, so from here only one table is
        ' open at a time.
        frmSpanishIrregularVerbsSimpleChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the Italian regular simple-tense table for one conjugation class. The three handlers
    ''' differ only in the ItalianVerbType they pass: Are here, then Ere and Ire below.
    ''' </summary>
    Private Sub SimpleTensesToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleTensesToolStripMenuItem8.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsSimpleChild As New frmItalianRegularVerbsSimple(ItalianVerbType.Are)
        frmItalianRegularVerbsSimpleChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsSimpleChild)
        frmItalianRegularVerbsSimpleChild.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleTensesToolStripMenuItem9.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsSimpleChild As New frmItalianRegularVerbsSimple(ItalianVerbType.Ere)
        frmItalianRegularVerbsSimpleChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsSimpleChild)
        frmItalianRegularVerbsSimpleChild.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleTensesToolStripMenuItem10.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsSimpleChild As New frmItalianRegularVerbsSimple(ItalianVerbType.Ire)
        frmItalianRegularVerbsSimpleChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsSimpleChild)
        frmItalianRegularVerbsSimpleChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works like the simple-tense handlers but opens frmItalianRegularVerbsCompound. The
    ''' ItalianVerbType argument picks Are, Ere or Ire.
    ''' </summary>
    Private Sub CompoundTensesToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundTensesToolStripMenuItem8.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsCompoundChild As New frmItalianRegularVerbsCompound(ItalianVerbType.Are)
        frmItalianRegularVerbsCompoundChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsCompoundChild)
        frmItalianRegularVerbsCompoundChild.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundTensesToolStripMenuItem9.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsCompoundChild As New frmItalianRegularVerbsCompound(ItalianVerbType.Ere)
        frmItalianRegularVerbsCompoundChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsCompoundChild)
        frmItalianRegularVerbsCompoundChild.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundTensesToolStripMenuItem10.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmItalianRegularVerbsCompoundChild As New frmItalianRegularVerbsCompound(ItalianVerbType.Ire)
        frmItalianRegularVerbsCompoundChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmItalianRegularVerbsCompoundChild)
        frmItalianRegularVerbsCompoundChild.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleTensesToolStripMenuItem11.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        ' The variable is named for Spanish but holds the Italian irregular simple-tense form.
        ' Only the type after New decides which form opens.
        Dim frmSpanishIrregularVerbsSimpleChild As New frmItalianIrregularVerbsSimple
        frmSpanishIrregularVerbsSimpleChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmSpanishIrregularVerbsSimpleChild)
        frmSpanishIrregularVerbsSimpleChild.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundTensesToolStripMenuItem11.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        ' Here too the Spanish-named variable opens the Italian irregular compound-tense form,
        ' which takes no conjugation argument.
        Dim frmSpanishIrregularVerbsCompoundChild As New frmItalianIrregularVerbsCompound
        frmSpanishIrregularVerbsCompoundChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmSpanishIrregularVerbsCompoundChild)
        frmSpanishIrregularVerbsCompoundChild.ShowDialog()
    End Sub


    ''' <summary>
    ''' Latin verb tables come as three views (indicative, subjunctive, other forms) for each of
    ''' four LatinVerbType values, one handler apiece. In every group the menu suffix plus one gives
    ''' the conjugation: no suffix is First, 1 is Second, up to 3 for Fourth.
    ''' </summary>
    Private Sub IndicativeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndicativeToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsIndicChild As New frmLatinVerbsIndic(LatinVerbType.First)
        frmLatinVerbsIndicChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsIndicChild)
        frmLatinVerbsIndicChild.ShowDialog()
    End Sub

    Private Sub IndicativeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndicativeToolStripMenuItem1.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsIndicChild As New frmLatinVerbsIndic(LatinVerbType.Second)
        frmLatinVerbsIndicChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsIndicChild)
        frmLatinVerbsIndicChild.ShowDialog()
    End Sub

    Private Sub IndicativeToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndicativeToolStripMenuItem2.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsIndicChild As New frmLatinVerbsIndic(LatinVerbType.Third)
        frmLatinVerbsIndicChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsIndicChild)
        frmLatinVerbsIndicChild.ShowDialog()
    End Sub

    Private Sub IndicativeToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndicativeToolStripMenuItem3.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsIndicChild As New frmLatinVerbsIndic(LatinVerbType.Fourth)
        frmLatinVerbsIndicChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsIndicChild)
        frmLatinVerbsIndicChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' The subjunctive handlers are listed from Fourth down to First, but the suffix rule still
    ''' holds: SubjunctiveToolStripMenuItem3 maps to LatinVerbType.Fourth.
    ''' </summary>
    Private Sub SubjunctiveToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjunctiveToolStripMenuItem3.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsSubjChild As New frmLatinVerbsSubj(LatinVerbType.Fourth)
        frmLatinVerbsSubjChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsSubjChild)
        frmLatinVerbsSubjChild.ShowDialog()
    End Sub

    Private Sub SubjunctiveToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjunctiveToolStripMenuItem2.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsSubjChild As New frmLatinVerbsSubj(LatinVerbType.Third)
        frmLatinVerbsSubjChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsSubjChild)
        frmLatinVerbsSubjChild.ShowDialog()
    End Sub

    Private Sub SubjunctiveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjunctiveToolStripMenuItem1.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsSubjChild As New frmLatinVerbsSubj(LatinVerbType.Second)
        frmLatinVerbsSubjChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsSubjChild)
        frmLatinVerbsSubjChild.ShowDialog()
    End Sub

    Private Sub SubjunctiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjunctiveToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsSubjChild As New frmLatinVerbsSubj(LatinVerbType.First)
        frmLatinVerbsSubjChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsSubjChild)
        frmLatinVerbsSubjChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' The other-forms view, frmLatinVerbsMisc, has one handler per conjugation, First through
    ''' Fourth.
    ''' </summary>
    Private Sub OtherFormsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormsToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsMiscChild As New frmLatinVerbsMisc(LatinVerbType.First)
        frmLatinVerbsMiscChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsMiscChild)
        frmLatinVerbsMiscChild.ShowDialog()
    End Sub

    Private Sub OtherFormsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormsToolStripMenuItem1.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsMiscChild As New frmLatinVerbsMisc(LatinVerbType.Second)
        frmLatinVerbsMiscChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsMiscChild)
        frmLatinVerbsMiscChild.ShowDialog()
    End Sub

    Private Sub OtherFormsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormsToolStripMenuItem2.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsMiscChild As New frmLatinVerbsMisc(LatinVerbType.Third)
        frmLatinVerbsMiscChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsMiscChild)
        frmLatinVerbsMiscChild.ShowDialog()
    End Sub

    Private Sub OtherFormsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormsToolStripMenuItem3.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinVerbsMiscChild As New frmLatinVerbsMisc(LatinVerbType.Fourth)
        frmLatinVerbsMiscChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinVerbsMiscChild)
        frmLatinVerbsMiscChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Declension tables take a LatinDeclensionType from First to Fifth, with one handler per menu
    ''' item.
    ''' </summary>
    Private Sub FirstDeclensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstDeclensionToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsChild As New frmLatinDeclensions(LatinDeclensionType.First)
        frmLatinDeclensionsChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsChild)
        frmLatinDeclensionsChild.ShowDialog()
    End Sub

    Private Sub SecondDeclensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondDeclensionToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsChild As New frmLatinDeclensions(LatinDeclensionType.Second)
        frmLatinDeclensionsChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsChild)
        frmLatinDeclensionsChild.ShowDialog()
    End Sub

    Private Sub ThirdDeclensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdDeclensionToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsChild As New frmLatinDeclensions(LatinDeclensionType.Third)
        frmLatinDeclensionsChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsChild)
        frmLatinDeclensionsChild.ShowDialog()
    End Sub

    Private Sub FourthDeclensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthDeclensionToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsChild As New frmLatinDeclensions(LatinDeclensionType.Fourth)
        frmLatinDeclensionsChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsChild)
        frmLatinDeclensionsChild.ShowDialog()
    End Sub

    Private Sub FifthDeclensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthDeclensionToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsChild As New frmLatinDeclensions(LatinDeclensionType.Fifth)
        frmLatinDeclensionsChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsChild)
        frmLatinDeclensionsChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Irregular declensions use a single form that takes no type argument.
    ''' </summary>
    Private Sub IrregularDeclensionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IrregularDeclensionsToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinDeclensionsIrrChild As New frmLatinDeclensionsIrr
        frmLatinDeclensionsIrrChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinDeclensionsIrrChild)
        frmLatinDeclensionsIrrChild.ShowDialog()
    End Sub


    ''' <summary>
    ''' The Latin irregular-verb forms likewise take no argument. Indicative, subjunctive and other
    ''' forms each have their own class.
    ''' </summary>
    Private Sub IndicativeToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndicativeToolStripMenuItem4.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinIrregularVerbsIndicChild As New frmLatinIrregularVerbsIndic
        frmLatinIrregularVerbsIndicChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinIrregularVerbsIndicChild)
        frmLatinIrregularVerbsIndicChild.ShowDialog()
    End Sub

    Private Sub SubjunctiveToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjunctiveToolStripMenuItem4.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinIrregularVerbsSubjChild As New frmLatinIrregularVerbsSubj
        frmLatinIrregularVerbsSubjChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinIrregularVerbsSubjChild)
        frmLatinIrregularVerbsSubjChild.ShowDialog()
    End Sub

    Private Sub OtherFormsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormsToolStripMenuItem4.Click
        If GrammarDatabase Is Nothing Then MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, GeneralStrings.GetString("NoGrammerDBHdr")) : Exit Sub
        Dim frmLatinIrregularVerbsMiscChild As New frmLatinIrregularVerbsMisc
        frmLatinIrregularVerbsMiscChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmLatinIrregularVerbsMiscChild)
        frmLatinIrregularVerbsMiscChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a single-quoted SQL literal; for example
    ''' O'Neil's becomes O''Neil''s. A string without an apostrophe is returned unchanged. Nothing
    ''' is not accepted, because ins.Contains is called on it.
    ''' </summary>
    Public Shared Function SQLFix(ByVal ins As String) As String
        If ins.Contains("'") Then
            Dim retstr As String = ""
            ' Builds the result one character at a time. The Else part runs only for an
            ' apostrophe, so its second test always passes and the character is appended twice.
            For Each ClChar As Char In ins
                If Not CStr(ClChar) = "'" Then retstr &= ClChar Else If CStr(ClChar) = "'" Then retstr &= ClChar & ClChar
            Next
            Return retstr
        Else : Return ins : End If
    End Function

    Private Sub ShowTickerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTickerToolStripMenuItem.Click
        doTicker()
    End Sub

    ''' <summary>
    ''' Needs at least one selected stack. The ticker is shown modeless and on top, and this form is
    ''' hidden while the ticker runs.
    ''' </summary>
    Private Sub doTicker()
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Return
        End If
        Dim frmTickerChild As New frmTicker
        ' Owner and TopMost keep the ticker above this form and above other windows.
        If Me IsNot Nothing AndAlso Not Me.IsDisposed Then
            frmTickerChild.Owner = Me
            frmTickerChild.TopMost = True
        End If
        If frmTickerChild IsNot Nothing AndAlso Not frmTickerChild.IsDisposed Then
            frmTickerChild.Show()
        End If
        ' Here the generic handlers are attached after Show, whereas the dialog handlers attach
        ' them before showing.
        clsGlobals.AddGenericFormHandlers(frmTickerChild)
        Me.Hide()
        ' Show does not block, so control reaches Init at once, after this form is already hidden.
        frmTickerChild.Init()
    End Sub

    ''' <summary>
    ''' Returns clsVocabWord objects from every stack selected in dgvStacks. It throws
    ''' AllWordsLearnedException or MinimumWordsException when too few words qualify, and callers
    ''' must ensure at least one row is selected.
    ''' </summary>
    Public Function DumpSelectedStacksToWordArrayList(ByVal IsLearningOtherwiseMastering As Boolean, ByVal LimitToTestable As Boolean, Optional ByVal LimitToTestable_FallBackToIncludeAll As Boolean = False) As ArrayList
        Sanitize()
        Dim ThisCommand As SQLiteCommand
        Dim vl_ As New ArrayList
        Dim LearnedWhereClause As String
        ' True leaves out words flagged Learned and False leaves out words flagged Mastered. This
        ' filter is used only when LimitToTestable is True.
        If IsLearningOtherwiseMastering Then LearnedWhereClause = "AND NOT Learned = 1" Else LearnedWhereClause = "AND NOT Mastered = 1"
        ' Builds one named placeholder per selected row. With three rows selected the clause
        ' becomes AND (StackID = @StackID0 OR StackID = @StackID1 OR StackID = @StackID2).
        ' AddStackParameters binds the same names, so both loops must use the same count and
        ' numbering.
        Dim StackClause As String = "AND (StackID = @StackID0"
        For k = 1 To dgvStacks.SelectedRows.Count - 1
            StackClause &= " OR StackID = @StackID" & k
        Next
        StackClause &= ")"
        Dim WordSelector As SQLiteCommand
        Dim WordCount As Long
        If LimitToTestable Then
            ' A word counts as testable unless all five lasttry results equal 1. The COUNT query
            ' uses the same WHERE text, so its number matches the rows the reader will return.
            ThisCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & LearnedWhereClause & " " & StackClause, VocabDatabase)
            WordSelector = New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & LearnedWhereClause & " " & StackClause, VocabDatabase)
            ' Each command gets its own parameter set, because the placeholders are bound
            ' separately on each command.
            AddStackParameters(ThisCommand)
            AddStackParameters(WordSelector)
            WordCount = Long.Parse(WordSelector.ExecuteScalar.ToString)
            ' With no testable word and no fallback, the method stops here. With fallback on,
            ' execution continues to the retry below. A count from 1 to 7 passes on this path,
            ' because the minimum of 8 is checked only in the other branch.
            If WordCount = 0 And Not LimitToTestable_FallBackToIncludeAll Then Throw New AllWordsLearnedException
        Else
            ' Without the limit, the Learned/Mastered filter is dropped, and only words with five
            ' perfect results are left out.
            ThisCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & StackClause, VocabDatabase)
            WordSelector = New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & StackClause, VocabDatabase)
            AddStackParameters(ThisCommand)
            AddStackParameters(WordSelector)
            WordCount = Long.Parse(WordSelector.ExecuteScalar.ToString)
            If WordCount = 0 Then Throw New AllWordsLearnedException
            ' Both throws in this branch come before the fallback test, so this branch never
            ' reaches the retry.
            If WordCount < 8 Then Throw New MinimumWordsException
        End If
        ' Reached with zero words only from the limited branch with fallback on. The retry passes
        ' LimitToTestable False, which widens the filter and can now throw MinimumWordsException
        ' or AllWordsLearnedException. The False fallback flag stops further recursion.
        If WordCount = 0 And LimitToTestable_FallBackToIncludeAll Then
            Return DumpSelectedStacksToWordArrayList(IsLearningOtherwiseMastering, False, False)
        End If
        ' The reader runs the query that uses the same filter as the count. There is no ORDER BY,
        ' so rows arrive in whatever order SQLite returns.
        Dim VocabReader As SQLiteDataReader = ThisCommand.ExecuteReader
        While VocabReader.Read
            Dim NewWord As New clsVocabWord
            NewWord.English = VocabReader.Item("English").ToString
            NewWord.Foreign = VocabReader.Item("Target").ToString
            ' Each numeric column is read through ToString and Long.Parse. A NULL value becomes an
            ' empty string, which Long.Parse rejects with a FormatException.
            NewWord.ID = Long.Parse(VocabReader.Item("ID").ToString)
            ' TotalledScore is the sum of the five last results; for example 1, 0, 1, 1, 0 gives
            ' 3.
            NewWord.TotalledScore = Long.Parse(VocabReader.Item("lasttry1result").ToString) + Long.Parse(VocabReader.Item("lasttry2result").ToString) + Long.Parse(VocabReader.Item("lasttry3result").ToString) + Long.Parse(VocabReader.Item("lasttry4result").ToString) + Long.Parse(VocabReader.Item("lasttry5result").ToString)
            ' Only a stored value of exactly 1 counts as flagged, so 0 or 2 both give False.
            NewWord.IsMarkedLearned = IIf(Long.Parse(VocabReader.Item("Learned").ToString) = 1, True, False)
            NewWord.IsMarkedMastered = IIf(Long.Parse(VocabReader.Item("Mastered").ToString) = 1, True, False)
            vl_.Add(NewWord)
            ' The check runs after Add, so the loop stops once 401 words are in the list.
            If vl_.Count > 400 Then Exit While 'We only need 400 random words.  Not a total containment list but an overage amount.
        End While
        VocabReader.Close()
        Return vl_
    End Function

    Private Sub AddStackParameters(ByVal StackCommand As SQLiteCommand)
        For k As Integer = 0 To dgvStacks.SelectedRows.Count - 1
            StackCommand.Parameters.AddWithValue("@StackID" & k, dgvStacks.SelectedRows(k).Cells.Item(5).Value)
        Next
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' Shows SummaryString for 4000 milliseconds just below the link. The position is given in
        ' GroupBox1's coordinates, from the link's left edge and its bottom.
        ToolTip1.Show(SummaryString, GroupBox1, LinkLabel4.Left, LinkLabel4.Top + LinkLabel4.Height, 4000)
    End Sub

    ''' <summary>
    ''' Follows the same sequence as doTicker but ends by calling RunWords on the word-fall form.
    ''' </summary>
    Private Sub PlayWordFallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayWordFallToolStripMenuItem.Click
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Return
        End If
        Dim frmWordfallChild As New frmWordfall
        If Me IsNot Nothing AndAlso Not Me.IsDisposed Then
            frmWordfallChild.Owner = Me
            frmWordfallChild.TopMost = True
        End If
        If frmWordfallChild IsNot Nothing AndAlso Not frmWordfallChild.IsDisposed Then
            frmWordfallChild.Show()
        End If
        clsGlobals.AddGenericFormHandlers(frmWordfallChild)
        Me.Hide()
        frmWordfallChild.RunWords()
    End Sub

    Private Sub SelectRandomStackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectRandomStackToolStripMenuItem.Click
        SelectRandom()
    End Sub

    Private Sub PlayWordMatchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayWordMatchToolStripMenuItem.Click
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Return
        End If
        ' Static keeps the last match game across clicks, so a window still open from an earlier
        ' click is closed before a new one is built.
        Static frmMatchingGameChild As frmMatchingGame
        If Not frmMatchingGameChild Is Nothing AndAlso Not frmMatchingGameChild.IsDisposed Then frmMatchingGameChild.Close()
        ' The False, True, True arguments mean: filter out Mastered words, prefer testable words,
        ' and fall back to all non-perfect words if none are testable. A read that throws for too
        ' few words leaves the list empty, so the message below shows.
        Dim wal_ As New ArrayList
        Try
            wal_ = DumpSelectedStacksToWordArrayList(False, True, True)
        Catch ex As MinimumWordsException
        Catch ex As AllWordsLearnedException
        End Try
        ' The game needs 18 pairs. An empty list left by a caught exception also ends here. Clear,
        ' the message and Return all belong to this single-line If.
        If wal_.Count() < 18 Then wal_.Clear() : MsgBox(GeneralStrings.GetString("Need18WordsForWordMatch"), MsgBoxStyle.Information, GeneralStrings.GetString("NotEnoughWords")) : Return
        ' Row k holds one word, with English in column 0 and the foreign form in column 1. For
        ' example, 20 words give a 20 by 2 array with bounds (19, 1).
        Dim Items(wal_.Count - 1, 1) As String
        For k As Integer = 0 To wal_.Count - 1
            Items(k, 0) = CType(wal_.Item(k), clsVocabWord).English
            Items(k, 1) = CType(wal_.Item(k), clsVocabWord).Foreign
        Next
        ' The word list is emptied once it has been copied, so the game receives only the string
        ' pairs.
        wal_.Clear()
        frmMatchingGameChild = New frmMatchingGame(Items)
        frmMatchingGameChild.Owner = Me
        clsGlobals.AddGenericFormHandlers(frmMatchingGameChild)
        frmMatchingGameChild.ShowDialog()
    End Sub

    Private Sub CreateProblemWordListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateProblemWordListToolStripMenuItem.Click
        doCreateProblemWordList()
    End Sub

    ''' <summary>
    ''' Public, so other code can open the problem-word dialog without using the menu. The call
    ''' blocks until the dialog closes.
    ''' </summary>
    Public Sub doCreateProblemWordList()
        Dim ProblemWordSelectForm As New frmProblemWordList
        ProblemWordSelectForm.Owner = Me
        clsGlobals.AddGenericFormHandlers(ProblemWordSelectForm)
        ProblemWordSelectForm.ShowDialog()
    End Sub

    Private Sub HowToUseVocabularyTrainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToUseVocabularyTrainerToolStripMenuItem.Click
        ' Help pages go through OpenAddress so that the X11 path is used on Linux.
        OpenAddress("http://www.vocabtrainer.example/docs.html")
    End Sub

    ''' <summary>
    ''' The drill form takes no language argument; instead the main form's cmbLang text is set
    ''' before the dialog is shown. The drill handlers make no GrammarDatabase check and no
    ''' AddGenericFormHandlers call.
    ''' </summary>
    Private Sub FrenchGrammarDrillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchGrammarDrillsToolStripMenuItem.Click
        Dim frmFormDrillChild As New frmFormDrill
        frmFormDrillChild.Owner = Me
        cmbLang.Text = "French"
        frmFormDrillChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works like the French handler, with cmbLang set to Italian.
    ''' </summary>
    Private Sub ItalianGrammarDrillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalianGrammarDrillsToolStripMenuItem.Click
        Dim frmFormDrillChild As New frmFormDrill
        frmFormDrillChild.Owner = Me
        cmbLang.Text = "Italian"
        frmFormDrillChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works like the French handler, with cmbLang set to Spanish.
    ''' </summary>
    Private Sub SpanishGrammarDrillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpanishGrammarDrillsToolStripMenuItem.Click
        Dim frmFormDrillChild As New frmFormDrill
        frmFormDrillChild.Owner = Me
        cmbLang.Text = "Spanish"
        frmFormDrillChild.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the grid colouring is reapplied after each sort.
    ''' </summary>
    Private Sub dgvStacks_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvStacks.Sorted
        ColorizeGrid()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        OpenAddress("https://secure.vocabtrainer.example/donate/donate.php")
    End Sub

    ''' <summary>
    ''' Hands an address to the browser. Mono on Linux finds no browser for a bare address, so on
    ''' X11 it goes to xdg-open.
    ''' </summary>
    Private Sub OpenAddress(ByVal Address As String)
        If OS = OSType.X11 Then
            ' The address is wrapped in double quotes so that xdg-open receives it as one
            ' argument, even when it contains spaces or ampersands.
            System.Diagnostics.Process.Start("xdg-open", """" & Address & """")
        Else
            ' On other systems the address goes straight to Process.Start, which opens it with the
            ' system's handler for that kind of address.
            System.Diagnostics.Process.Start(Address)
        End If
    End Sub

    Private Sub ReadingPracticeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadingPracticeToolStripMenuItem.Click
        Dim ReadingPracticeSelector As New frmReader
        ReadingPracticeSelector.Owner = Me
        ' Shown modeless: under Mono, once the reader's Open File dialog has closed, a modal reader
        ' takes the focus back from its tip, whose stack list then takes no mouse or keys. The stack
        ' list is refreshed once reading practice ends.
        AddHandler ReadingPracticeSelector.FormClosed, Sub() doRefreshStackList()
        ' Show returns at once. The FormClosed lambda then refreshes the stack list when the
        ' reader closes.
        ReadingPracticeSelector.Show()
    End Sub

    Private Sub MergeStacksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeStacksToolStripMenuItem.Click
        ' The merging itself is done in doMergeStacks; this handler only forwards the click.
        doMergeStacks()
    End Sub

    Private Sub frmSollaNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
