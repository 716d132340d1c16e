' Part of the main form: it opens the grammar drill dialogs, starts the mini trainer, picks a
' random stack to study and keeps per-word scoring in the vocabulary SQLite database. Each grammar
' menu item opens a modal drill dialog owned by this form, after a check on the grammar connection
' field. Scoring uses three methods. MarkWordShown logs each showing into LastTestedWords.
' WordIsTestable reads that log to steer away from words of the selected stack that were tested
' recently. SetLastTry shifts a five-result window and sets the Learned or Mastered flag. All of
' them run on the shared VocabDatabase connection, which must already be open, and WordIsTestable
' also needs a selected row in dgvStacks; Sanitize replaces NULL counters with 0 so the scoring
' reads numbers.
Imports System.IO
Imports System.Data.SQLite
Imports TgPlayOgg
Imports TgPlayOgg.Ogg
Imports TgPlayOgg.Vorbis

#Const vcdDEBUG = False

Public Partial Class frmSollaNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Menu entry for the mini trainer; all checks and window handling live in doMiniTrainer, so
    ''' every caller gets the same behavior.
    ''' </summary>
    Private Sub ShowMiniTrainerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ShowMiniTrainerToolStripMenuItem.Click
        Call doMiniTrainer()
    End Sub
    ''' <summary>
    ''' Opens the mini trainer for the stack selected in dgvStacks and hides this form while it
    ''' runs. Order matters: the trainer gets its Owner and is shown before AddGenericFormHandlers
    ''' runs, and Init is called last, after this form is hidden, so Init works on a visible, owned
    ''' window.
    ''' </summary>
    Public Sub doMiniTrainer()
        ' Without a selected stack nothing is created; the user gets an information box and the
        ' main form stays visible.
        If dgvStacks.SelectedRows.Count = 0 Then
            MsgBox(GeneralStrings.GetString("SelectStackFirst"), MsgBoxStyle.Information, GeneralStrings.GetString("InsufficientInformation"))
            Exit Sub
        End If

        Dim myMiniTrainer As frmMiniTrainer = Nothing
        myMiniTrainer = New frmMiniTrainer
        If Not Me Is Nothing AndAlso Not Me.IsDisposed Then myMiniTrainer.Owner = Me 'Set Owner
        If Not myMiniTrainer Is Nothing AndAlso Not myMiniTrainer.IsDisposed Then myMiniTrainer.Show()
        AddGenericFormHandlers(myMiniTrainer)
        ' Hide rather than Close keeps this form, its connections and the owned trainer alive;
        ' closing an owner form also closes the forms it owns.
        Me.Hide()
        Call myMiniTrainer.Init()
    End Sub

    ''' <summary>
    ''' Every SQL command in this file runs on this connection as it stands; none of them opens it.
    ''' </summary>
    Public VocabDatabase As New SQLiteConnection
    ''' <summary>
    ''' One random source shared by WordIsTestable and SelectRandom.
    ''' </summary>
    Public RandomGenerator As New TrueRandom

    ''' <summary>
    ''' The grammar menu handlers test this field for Nothing before opening a drill; since it
    ''' starts as a new connection object, that guard stops a drill only if other code sets the
    ''' field to Nothing, and it does not test whether the connection is open.
    ''' </summary>
    Public GrammarDatabase As New SQLiteConnection

    Public SoundDB As New SQLiteConnection

    Private SummaryString As String = ""
    Private Initialized As Boolean = False

    Public settings As New frmSettings

    ''' <summary>
    ''' Builds the designer controls, then deletes every file named .sound.* in the executable's
    ''' folder before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' The folder of the running assembly is used, not the current directory, so the cleanup
        ' targets the program's own folder however it was launched.
        Dim AppPath As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) & Path.DirectorySeparatorChar
        Dim SoundFiles As Array = Directory.GetFiles(AppPath, ".sound.*")
        Dim SoundFile As String
        For Each SoundFile In SoundFiles
            ' Each delete is tried on its own and failures are ignored, so a locked or read-only
            ' file is left in place, the rest are still attempted, and the form is built either
            ' way.
            Try
                File.Delete(SoundFile)
            Catch ex As Exception
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Russian grammar drills. Every grammar handler below follows one pattern: warn and stop if
    ''' GrammarDatabase is Nothing, otherwise create the dialog, make this form its Owner, attach
    ''' the shared handlers and show it modally. ShowDialog blocks here until the drill closes, and
    ''' the Owner keeps it above this form.
    ''' </summary>
    Private Sub AdjectivesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles AdjectivesToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RussianAdj As New frmRussianGrammarAdj
        RussianAdj.Owner = Me
        AddGenericFormHandlers(RussianAdj)
        RussianAdj.ShowDialog()
    End Sub

    Private Sub VerbsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles VerbsToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If
        Dim RussianVerbs As New frmRussianGrammarVerbs
        RussianVerbs.Owner = Me
        AddGenericFormHandlers(RussianVerbs)
        RussianVerbs.ShowDialog()
    End Sub

    Private Sub NounsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles NounsToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RussianNouns As New frmRussianGrammarNouns
        RussianNouns.Owner = Me
        AddGenericFormHandlers(RussianNouns)
        RussianNouns.ShowDialog()

    End Sub

    Private Sub PossessivesModifiersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PossessivesModifiersToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RussianPossessivesModifiers As New frmRussianGrammarPossessivesModifiers
        RussianPossessivesModifiers.Owner = Me
        AddGenericFormHandlers(RussianPossessivesModifiers)
        RussianPossessivesModifiers.ShowDialog()
    End Sub

    Private Sub PronounsQuestionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PronounsQuestionsToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RussianPronounsQuestions As New frmRussianGrammarProQue
        RussianPronounsQuestions.Owner = Me
        AddGenericFormHandlers(RussianPronounsQuestions)
        RussianPronounsQuestions.ShowDialog()
    End Sub


    ''' <summary>
    ''' French regular verbs: the unnumbered item and items 3 and 1 choose the ER, IR and RE groups;
    ''' the matching CompoundTenses items map the same way.
    ''' </summary>
    Private Sub SimpleTensesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        ' The FrenchVerbType passed to the constructor is the only thing that differs between the
        ' three regular French handlers of each tense kind.
        Dim RegularVerbs As New frmFrenchRegularVerbsSimple(FrenchVerbType.ER)
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.Owner = Me
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem3.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmFrenchRegularVerbsSimple(FrenchVerbType.IR)
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.Owner = Me
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem1.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmFrenchRegularVerbsSimple(FrenchVerbType.RE)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmFrenchRegularVerbsCompound(FrenchVerbType.ER)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem3.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmFrenchRegularVerbsCompound(FrenchVerbType.IR)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem1.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmFrenchRegularVerbsCompound(FrenchVerbType.RE)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Item 2 of each tense menu opens the French irregular drills, which take no verb group.
    ''' </summary>
    Private Sub SimpleTensesToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem2.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim IrregularVerbs As New frmFrenchIrregularVerbsSimple
        IrregularVerbs.Owner = Me
        AddGenericFormHandlers(IrregularVerbs)
        IrregularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem2.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim IrregularVerbs As New frmFrenchIrregularVerbsCompound
        IrregularVerbs.Owner = Me
        AddGenericFormHandlers(IrregularVerbs)
        IrregularVerbs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Spanish regular verbs: items 4, 5 and 6 choose the AR, ER and IR groups, for simple and
    ''' compound tenses alike.
    ''' </summary>
    Private Sub SimpleTensesToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem4.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsSimple(SpanishVerbType.AR)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem4.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsCompound(SpanishVerbType.AR)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem5.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsSimple(SpanishVerbType.ER)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem5.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsCompound(SpanishVerbType.ER)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub SimpleTensesToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SimpleTensesToolStripMenuItem6.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsSimple(SpanishVerbType.IR)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    Private Sub CompoundTensesToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem6.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim RegularVerbs As New frmSpanishRegularVerbsCompound(SpanishVerbType.IR)
        RegularVerbs.Owner = Me
        AddGenericFormHandlers(RegularVerbs)
        RegularVerbs.ShowDialog()
    End Sub

    ''' <summary>
    ''' CompoundTenses item 7 opens the Spanish irregular compound drill, which takes no verb group.
    ''' </summary>
    Private Sub CompoundTensesToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CompoundTensesToolStripMenuItem7.Click
        If GrammarDatabase Is Nothing Then
            MsgBox(GeneralStrings.GetString("NoGrammarDB"), MsgBoxStyle.Exclamation, GeneralStrings.GetString("NoGrammerDBHdr"))
            Exit Sub
        End If

        Dim IrregularVerbs As New frmSpanishIrregularVerbsCompound
        IrregularVerbs.Owner = Me
        AddGenericFormHandlers(IrregularVerbs)
        IrregularVerbs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces NULL with 0 in the five try-result columns and in ShownBefore, Learned, Mastered,
    ''' TotalMisses and TotalCorrects across all Words rows. SetLastTry copies the try results into
    ''' its UPDATE text and compares the flags with "1", so running this first means those reads see
    ''' numbers. No transaction is opened here, so an exception stops the remaining UPDATEs while
    ''' earlier ones stay applied.
    ''' </summary>
    Public Sub Sanitize()
        'Sometimes the DB tends to not have data when it must. Therefore sanitize it
        Dim CmdClean As SQLiteCommand


        CmdClean = New SQLiteCommand("UPDATE Words SET LastTry1Result = 0 WHERE LastTry1Result IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET LastTry2Result = 0 WHERE LastTry2Result IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET LastTry3Result = 0 WHERE LastTry3Result IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET LastTry4Result = 0 WHERE LastTry4Result IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET LastTry5Result = 0 WHERE LastTry5Result IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET ShownBefore = 0 WHERE ShownBefore IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET Learned = 0 WHERE Learned IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET Mastered = 0 WHERE Mastered IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET TotalMisses = 0 WHERE TotalMisses IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()

        CmdClean = New SQLiteCommand("UPDATE Words SET TotalCorrects = 0 WHERE TotalCorrects IS NULL", VocabDatabase)
        CmdClean.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Decides whether word may be tested now, from DoNotPickFromLastX in the first Settings row
    ''' and the test history of the stack selected in dgvStacks (stack ID from cell 5). word is
    ''' ByRef: in one branch the method replaces it and returns True, so callers must use the
    ''' variable after the call, not a value taken before it.
    ''' </summary>
    Private Function WordIsTestable(ByVal poolsize As Long, ByRef word As clsVocabWord) As Boolean
        Dim CmdSettings As New SQLiteCommand("SELECT * FROM Settings", VocabDatabase)
        Dim DR As SQLiteDataReader = CmdSettings.ExecuteReader
        Dim LastTimesNum As Long
        ' With no Settings row there is no limit; the reader is closed at the end and True is
        ' returned.
        If DR.Read Then
            LastTimesNum = Long.Parse(DR("DoNotPickFromLastX").ToString)
            ' Closed right after the value is read, before the history query runs and before any
            ' recursive call opens its own Settings reader.
            DR.Close()
            ' A limit of 0 turns the check off.
            If LastTimesNum = 0 Then
                Return True
            End If

            ' When the limit is at least the pool size, excluding the last X words could exclude
            ' every word, so this branch only steers away from the newest word and sometimes the
            ' one before it. Every path here returns True; its effect is the ByRef replacement.
            ' Example: pool 10 with limit 12 lands here, pool 10 with limit 3 goes to the Else
            ' branch.
            If LastTimesNum >= poolsize Then
                Dim CmdLastTested As New SQLiteCommand("SELECT * FROM LastTestedWords INNER JOIN Words ON Words.ID = LAstTestedWords.WordID WHERE " &
                                              "Words.StackID = @StackID Order By TestTime DESC, LastTestedWords.rowid DESC", VocabDatabase)
                CmdLastTested.Parameters.AddWithValue("@StackID", dgvStacks.SelectedRows.Item(0).Cells(5).Value)
                Dim DR2 As SQLiteDataReader = CmdLastTested.ExecuteReader
                If DR2.Read = False Then
                    DR2.Close()
                    Return True
                End If

                'If Not word, look for new word
                'If word, set word and look for new word
                'If still word, run WordIsTestable on newly selected word

                If word.ID = Long.Parse(DR2("ID").ToString) Then 'Compare for case where no other words in stack
                    ' The candidate equals the newest history row of this stack, so another word
                    ' is drawn. Because this branch returns True on every path, the While
                    ' condition is false at once, and the loop amounts to one recursive call that
                    ' may replace word again.
                    word = FindRandomWord(True, False)
                    ' Passing the same pool size keeps the recursive check in this branch, so the
                    ' replacement word is compared with the most recent entries only, as the last
                    ' X entries may hold every word of the stack.
                    While (Not WordIsTestable(poolsize, word))
                        word = FindRandomWord(True, False)
                    End While
                    DR2.Close()
                    Return True
                End If


                ' And does not short-circuit, so the reader moves to the second-newest row and a
                ' random number is drawn even when that row does not exist. The second-newest word
                ' is only avoided when that row exists and GetNext(0, 1) returns 1.
                If DR2.Read() And (RandomGenerator.GetNext(0, 1) = 1) Then 'check again
                    If word.ID = Long.Parse(DR2("ID").ToString) Then
                        word = FindRandomWord(True, False)
                        While (Not WordIsTestable(poolsize, word))
                            word = FindRandomWord(True, False)
                        End While
                        DR2.Close()
                        Return True
                    Else
                        DR2.Close()
                        Return True
                    End If
                Else
                    DR2.Close()
                    Return True
                End If
            Else
                ' Limit below the pool size: walk the stack's history newest first and reject the
                ' word if its ID is in the first LastTimesNum rows. Example with newest-first IDs
                ' 7, 4, 9, 2 and a limit of 3: word 9 is rejected on the third row, and word 2 is
                ' accepted because the counter reaches 0 first. Repeated rows for one word each
                ' count toward the limit.
                Dim CmdLastTested As New SQLiteCommand("SELECT * FROM LastTestedWords INNER JOIN Words ON Words.ID = LAstTestedWords.WordID WHERE " &
                                              "Words.StackID = @StackID Order By TestTime DESC, LastTestedWords.rowid DESC", VocabDatabase)
                CmdLastTested.Parameters.AddWithValue("@StackID", dgvStacks.SelectedRows.Item(0).Cells(5).Value)
                Dim DR2 As SQLiteDataReader = CmdLastTested.ExecuteReader
                ' With And, Read is still called once more after the counter reaches 0; that row
                ' is never compared, and the reader is closed right after.
                While DR2.Read And (LastTimesNum > 0)
                    If word.ID = Long.Parse(DR2("ID").ToString) Then
                        DR2.Close()
                        Return False
                    End If
                    LastTimesNum -= 1
                End While
                DR2.Close()
                Return True
            End If

        End If
        DR.Close()
        Return True
    End Function

    ''' <summary>
    ''' Records one answer for a word in learning mode (flag Learned) or mastering mode (flag
    ''' Mastered) and updates its counters. If the word's flag for that mode is already set, a
    ''' correct answer changes nothing, not even TotalCorrects, and a wrong one clears the five
    ''' results, unsets the flag and adds a miss. Otherwise the answer goes into the five-slot
    ''' window, and the flag is set once the newest NumCorrectForMark results are all correct.
    ''' </summary>
    Public Sub SetLastTry(ByVal IsLearningOtherwiseMastering As Boolean, ByVal WordID As Long, ByVal Correct As Boolean, ByVal NumCorrectForMark As Integer)
        Dim CmdFetchWord As New SQLiteCommand("SELECT * FROM Words WHERE ID = " & WordID.ToString, VocabDatabase)

        Dim DR As SQLiteDataReader = CmdFetchWord.ExecuteReader
        ' The result of Read is not checked, so WordID must name an existing Words row, or the
        ' first column access throws.
        DR.Read()
        ' Kept for the Stacks update that stamps MasteredDate at the end of the mastering path.
        Dim StackID As String = DR("StackID").ToString

        ' Flags are compared as text, so only a stored value whose text is "1" counts as set; NULL
        ' reads as an empty string and counts as not set.
        If Correct And IsLearningOtherwiseMastering And DR("Learned").ToString = "1" Then
            DR.Close()
            Exit Sub
        ElseIf Correct And Not IsLearningOtherwiseMastering And DR("Mastered").ToString = "1" Then
            DR.Close()
            Exit Sub
        ElseIf Not Correct And IsLearningOtherwiseMastering And DR("Learned").ToString = "1" Then
            'Answer Incorrectly. Reset all the progress
            Dim CmdResetProgress As New SQLiteCommand("UPDATE Words SET LastTry1Result = 0, LastTry2Result = 0, " &
            "LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0, Learned = 0, TotalMisses = " & Math.Min(Int32.MaxValue, SafeParse(DR("TotalMisses").ToString) + 1).ToString &
            " WHERE ID = " & WordID.ToString, VocabDatabase)
            CmdResetProgress.ExecuteNonQuery()
            DR.Close()
            Exit Sub

        ElseIf Not Correct And Not IsLearningOtherwiseMastering And DR("Mastered").ToString = "1" Then
            'Answer Incorrectly. Reset all the progress
            Dim CmdResetProgress As New SQLiteCommand("UPDATE Words SET LastTry1Result = 0, LastTry2Result = 0, " &
            "LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0, Mastered = 0, TotalMisses = " & Math.Min(Int32.MaxValue, SafeParse(DR("TotalMisses").ToString) + 1).ToString &
            " WHERE ID = " & WordID.ToString, VocabDatabase)
            CmdResetProgress.ExecuteNonQuery()
            DR.Close()
            Exit Sub
        End If

        ' Builds the new window newest first: the oldest result (slot 5) is dropped and this
        ' answer is inserted at slot 1. Example: stored 1,1,0,1,0 plus a correct answer gives
        ' 1,1,1,0,1.
        Dim ArLastResults As New ArrayList
        ArLastResults.Add(DR("LastTry1Result"))
        ArLastResults.Add(DR("LastTry2Result"))
        ArLastResults.Add(DR("LastTry3Result"))
        ArLastResults.Add(DR("LastTry4Result"))
        ArLastResults.Add(DR("LastTry5Result"))
        ArLastResults.RemoveAt(4) 'Move Last entry, so there is place at start of array
        ArLastResults.Insert(0, IIf(Correct, 1, 0))

        Dim Marked As Boolean = True
        Dim i As Integer
        ' Checks the newest NumCorrectForMark slots. With 3, the window 1,1,1,0,1 is marked, while
        ' 0,1,1,0,1 after a wrong answer is not. Values 1 to 5 fit the window; 0 or less skips the
        ' loop so Marked stays True, and values above 5 would index past the five entries.
        For i = 0 To NumCorrectForMark - 1
            If Not ArLastResults(i).ToString = "1" Then
                Marked = False
                Exit For
            End If
        Next

        Dim CmdStatisticUp As String = ""
        ' Exactly one counter moves per call: TotalCorrects on a correct answer, TotalMisses on a
        ' wrong one. SafeParse turns an empty or unparsable stored count into 0 before 1 is added.
        If Correct Then
            CmdStatisticUp = ", TotalCorrects = " & Math.Min(Int32.MaxValue, SafeParse(DR("TotalCorrects").ToString) + 1).ToString
        Else
            CmdStatisticUp = ", TotalMisses = " & Math.Min(Int32.MaxValue, SafeParse(DR("TotalMisses").ToString) + 1).ToString
        End If

        ' Not yet marked: the shifted window is written back together with the counter change.
        If Not Marked Then
            Dim CmdSetNewLastTries As New SQLiteCommand("UPDATE Words SET LastTry1Result = " & SafeArrayStringIntFetch(ArLastResults(0)) & ", LastTry2Result = " & SafeArrayStringIntFetch(ArLastResults(1)) & ", " &
                "LastTry3Result = " & SafeArrayStringIntFetch(ArLastResults(2)) & ", LastTry4Result = " & SafeArrayStringIntFetch(ArLastResults(3)) & ", LastTry5Result = " & SafeArrayStringIntFetch(ArLastResults(4)) & CmdStatisticUp &
                " WHERE ID = " & WordID.ToString, VocabDatabase)

            CmdSetNewLastTries.ExecuteNonQuery()
        Else
            'Reset the Learned lastries 
            Dim LearnedString As String

            ' When marked, the window is cleared to zeros so the next streak starts fresh, and
            ' only the current mode's flag is set; the other flag keeps its stored value.
            If IsLearningOtherwiseMastering Then
                LearnedString = "Learned = 1"
            Else
                LearnedString = "Mastered = 1"
            End If


            Dim CmdLastTryReset As New SQLiteCommand("UPDATE Words SET LastTry1Result = 0, LastTry2Result = 0, " &
                "LastTry3Result = 0, LastTry4Result = 0, LastTry5Result = 0, " & LearnedString & CmdStatisticUp &
                " WHERE ID = " & WordID.ToString, VocabDatabase)

            CmdLastTryReset.ExecuteNonQuery()

            ' Each word that reaches Mastered stamps its stack's MasteredDate with the current
            ' local time as text in the current culture's format, so the stamp moves forward
            ' whenever another word of the stack is mastered.
            If Not IsLearningOtherwiseMastering Then
                Dim CmdMastered As New SQLiteCommand("UPDATE Stacks SET MasteredDate = '" & SQLFix(Now.ToString) & "' WHERE ID = @StackID", VocabDatabase)
                CmdMastered.Parameters.AddWithValue("@StackID", StackID)
                CmdMastered.ExecuteNonQuery()
            End If
        End If
        ' The reader stays open through the UPDATEs above and is closed only here.
        DR.Close()
    End Sub

    ''' <summary>
    ''' Turns a value into an Integer, giving 0 for Nothing, an empty string or anything
    ''' Integer.TryParse rejects. Other objects go through ToString first, so DBNull.Value, whose
    ''' text is empty, also gives 0. Examples: "12" gives 12, while "3.5", "abc" and a number beyond
    ''' the Integer range give 0.
    ''' </summary>
    Public Function SafeParse(ByVal s As Object) As Integer
        If s Is Nothing Then
            Return 0
        ElseIf TypeOf (s) Is String Then
            If CStr(s) = "" Then
                Return 0
            Else
                Dim i As Integer = 0
                If i.TryParse(s, i) Then
                    Return i
                Else
                    Return 0
                End If
            End If
        Else
            Dim i As Integer = 0
            ' TryParse leaves i at 0 when it fails, so no separate failure check is needed.
            i.TryParse(s.ToString, i)
            Return i
        End If
    End Function

    ''' <summary>
    ''' Logs one showing of a word: flags it as shown and appends a LastTestedWords row.
    ''' WordIsTestable judges recent repeats only from these rows, so a word shown without this call
    ''' does not count as recently tested.
    ''' </summary>
    Public Sub MarkWordShown(ByVal wordID As Long)
        Dim CmdTraining As New SQLiteCommand("UPDATE Words SET ShownBefore = 1 WHERE ID = " & wordID.ToString, VocabDatabase)
        CmdTraining.ExecuteNonQuery()

        ' DATETIME('NOW') is UTC in SQLite. These rows are what WordIsTestable reads, newest first
        ' by TestTime, then by insertion order (TestTime holds whole seconds).
        Dim CmdLastTested As New SQLiteCommand("INSERT INTO LastTestedWords (WordID, TestTime) VALUES (" & wordID.ToString &
                                               ", DATETIME('NOW'))", VocabDatabase)
        CmdLastTested.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Gives the SQL text for one window slot in SetLastTry: Nothing becomes "0" and anything else
    ''' its ToString, so the boxed 1 or 0 from IIf becomes "1" or "0".
    ''' </summary>
    Public Function SafeArrayStringIntFetch(ByVal input As Object) As String
        If input Is Nothing Then
            Return "0"
        Else
            Return input.ToString
        End If
    End Function

    ''' <summary>
    ''' Button1 studies the stack already selected in the grid; Button3 starts adding a new stack.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        doStudySelected()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        doAddNewStack()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
        doEditSelected()
    End Sub

    ''' <summary>
    ''' The Study Random Stack menu item and Button2 both run doStudyRandom.
    ''' </summary>
    Private Sub StudyRandomStackToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StudyRandomStackToolStripMenuItem.Click
        doStudyRandom()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        doStudyRandom()
    End Sub

    Private Sub ResetAllStatisticsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetAllStatisticsToolStripMenuItem.Click
        doResetAll()
    End Sub

    ''' <summary>
    ''' Study works on the row SelectRandom leaves selected, so the pick must succeed first; when no
    ''' stack qualifies the user gets a message instead.
    ''' </summary>
    Private Sub doStudyRandom()
        If SelectRandom() Then
            doStudySelected()
        Else
            MsgBox(GeneralStrings.GetString("NoStacksWith8Words"), MsgBoxStyle.Exclamation,
                   GeneralStrings.GetString("InsufficientInformation"))
        End If
    End Sub


    ''' <summary>
    ''' Selects one random stack in dgvStacks and scrolls it into view, or returns False when none
    ''' qualifies. A row qualifies when its column 1 text equals the ToString of a StackStatus and
    ''' its column 2 value is at least 8. Statuses are tried in the order Expired,
    ''' CurrentlyMastering, Learned, CurrentlyLearning, Unattempted, and the first level with any
    ''' qualifying row wins, so an expired stack always beats every other status.
    ''' </summary>
    Private Function SelectRandom() As Boolean
        Dim ArStackPossibilities As New ArrayList
        Dim Priority(5) As StackStatus
        Priority(0) = New StackStatus(StackStatus.Expired)
        Priority(1) = New StackStatus(StackStatus.CurrentlyMastering)
        Priority(2) = New StackStatus(StackStatus.Learned)
        Priority(3) = New StackStatus(StackStatus.CurrentlyLearning)
        Priority(4) = New StackStatus(StackStatus.Unattempted)
        Dim i As Integer
        'Select all possibilities with in-use, then training, then available stacks
        For i = 0 To dgvStacks.Rows.Count - 1
            ' Every row is deselected first, so after a failed pick the grid has no selection at
            ' all rather than the previous one.
            dgvStacks.Rows(i).Selected = False
        Next

        Dim NUMPriority As Integer = 0 'At which priority level are we?
        Dim j, k As Integer
        Do
            ArStackPossibilities.Clear()
            For j = 0 To dgvStacks.Rows.Count - 1
                ' Column 2 is read with Long.Parse, so a non-numeric value there throws; a stack
                ' with 7 in that column is skipped at every level.
                If dgvStacks.Rows(j).Cells(1).Value.ToString = Priority(NUMPriority).ToString _
                    AndAlso Long.Parse(dgvStacks.Rows(j).Cells(2).Value.ToString) >= 8 Then
                    'Add to stack of availables
                    ArStackPossibilities.Add(j)
                End If
            Next
            If ArStackPossibilities.Count > 0 Then
                'Fetch a random stack
                k = Integer.Parse(ArStackPossibilities(RandomGenerator.GetNext(0, ArStackPossibilities.Count - 1)).ToString)
                dgvStacks.Rows(k).Selected = True
                dgvStacks.FirstDisplayedScrollingRowIndex = k
                ArStackPossibilities.Clear()
                Return True
            End If
            ' Priority has room for six entries, but the loop stops after index 4, the last one
            ' filled.
            NUMPriority += 1
        Loop Until NUMPriority > 4

        Return False
    End Function


    ''' <summary>
    ''' Removes accents by splitting each character into its base letter and combining marks
    ''' (Unicode form D) and dropping the marks. Examples: "é" becomes "e"; Russian "й" and "ё"
    ''' become "и" and "е". Letters with no decomposition, such as "ø", pass through unchanged, and
    ''' the result stays in decomposed form. Shared, so no form instance is needed.
    ''' </summary>
    Public Shared Function RemoveDiacritics(s As String) As String
        Dim normalizedString As String = s.Normalize(System.Text.NormalizationForm.FormD)
        Dim stringBuilder As New System.Text.StringBuilder()

        For i As Integer = 0 To normalizedString.Length - 1
            Dim c As Char = normalizedString(i)
            ' Only NonSpacingMark is dropped; spacing and enclosing marks stay in the result.
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then
                stringBuilder.Append(c)
            End If
        Next

        Return stringBuilder.ToString()
    End Function

    ''' <summary>
    ''' One-shot refresh: the timer turns itself off after its first tick, so it fires again only if
    ''' other code enables it again.
    ''' </summary>
    Private Sub refreshTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles refreshTimer.Tick
        doRefreshStackList()
        refreshTimer.Enabled = False
    End Sub
End Class
