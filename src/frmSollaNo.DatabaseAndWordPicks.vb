' Creates or opens the two SQLite files the form uses and picks vocabulary words from them.
' doInitDatabase has to run first, because every other method here queries VocabDatabase, which it
' opens only after putting a database file in place and adding any columns older Words and
' Settings tables lack. ComputeStatus, CountUnmarkedWords and CountProgress classify or measure a
' stack from the Learned and Mastered flags and the five lasttry result columns, and the
' random-pick functions filter on the same columns. Several members read the stack ID from the
' sixth cell of the first selected row of dgvStacks, so a row must be selected when they run.
Imports System.IO
Imports System.Data.SQLite
Imports System.Text
Imports System.Reflection

Partial Public Class frmSollaNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both database files live in the directory GetUserFilesDir returns. Each file is created only
    ''' when it is missing, so data already stored there is never overwritten.
    ''' </summary>
    Private Sub doInitDatabase()
        Dim VocabDatabaseName As String = GetUserFilesDir() & Path.DirectorySeparatorChar & "SollaNo.db"
        Dim GrammarDatabaseName As String = GetUserFilesDir() & Path.DirectorySeparatorChar & "GrammarTables.db"

        Try
            ' When the vocabulary file is missing, a copy found beside the executable is moved,
            ' not copied, on Windows; otherwise the embedded template resource is written out
            ' chunk by chunk.
            If Not File.Exists(VocabDatabaseName) Then
                If OS = OSType.Windows AndAlso File.Exists(Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) & Path.DirectorySeparatorChar & "SollaNo.db") Then
                    File.Move(Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) & Path.DirectorySeparatorChar & "SollaNo.db", VocabDatabaseName)
                Else
                    Dim s As Stream = [Assembly].GetExecutingAssembly.GetManifestResourceStream(Me.GetType, "SollaNo.db.template")
                    Dim w As New BinaryWriter(File.Create(VocabDatabaseName))
                    ' In VB, New Byte(1024) sets the upper bound, so the array has 1025 slots;
                    ' only the first 1024 are ever filled by each Read.
                    Dim b As Byte() = New Byte(1024) {}
                    Dim c As Integer = 1

                    c = s.Read(b, 0, 1024)

                    While c > 0
                        w.Write(b, 0, c)
                        ' If the first Read returned the whole resource, c equals s.Length and the
                        ' loop stops without another Read. For a larger resource, c stays below
                        ' the length, so reading goes on until Read returns 0. For example, a
                        ' 3000-byte resource is copied as 1024, 1024 and 952 bytes, and the next
                        ' Read returns 0.
                        If c < s.Length Then
                            c = s.Read(b, 0, 1024)
                        Else
                            c = 0
                        End If
                    End While

                    w.Close()
                    s.Close()
                End If
            End If
            ' The grammar file is handled the same way, except that its copy loop simply reads
            ' until Read returns 0.
            If Not File.Exists(GrammarDatabaseName) Then
                If OS = OSType.Windows AndAlso File.Exists(Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) & Path.DirectorySeparatorChar & "GrammarTables.db") Then
                    File.Move(Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) & Path.DirectorySeparatorChar & "GrammarTables.db", GrammarDatabaseName)
                Else
                    Dim s As Stream = [Assembly].GetExecutingAssembly.GetManifestResourceStream(Me.GetType, "GrammarTables.db.template")
                    Dim w As New BinaryWriter(File.Create(GrammarDatabaseName))
                    Dim b As Byte() = New Byte(1024) {}
                    Dim c As Integer = 1

                    c = s.Read(b, 0, 1024)

                    While c > 0
                        w.Write(b, 0, c)
                        c = s.Read(b, 0, 1024)
                    End While

                    w.Close()
                    s.Close()
                End If
            End If
        Catch ex As Exception
            ' Any failure while moving or creating either file ends the program with End, so the
            ' Open calls below never run against a file that is not there.
            MsgBox("Unable to create databases to store language data. Please ensure you have write access to " & GetUserFilesDir() & "." & vbNewLine & vbNewLine & _
                                              "The full error was: " & ex.Message, MsgBoxStyle.Exclamation)
            End
        End Try


        ' Both connections stay open for the life of the form; every query in this class reuses
        ' VocabDatabase rather than opening its own connection.
        VocabDatabase.ConnectionString = "Data Source=" & VocabDatabaseName
        VocabDatabase.Open()
        GrammarDatabase.ConnectionString = "Data Source=" & GrammarDatabaseName
        GrammarDatabase.Open()

        Dim TestMissedColumnExists As SQLiteCommand = Nothing
        Dim TestMissedColumnReader As SQLiteDataReader = Nothing

        Try
            ' Probes the Words schema by reading TotalMisses from the first row; the reader's name
            ' indexer throws IndexOutOfRangeException when the column is absent. If Words has no
            ' rows, Read is False, nothing is probed and no columns are added.
            TestMissedColumnExists = New SQLiteCommand("SELECT * FROM Words", VocabDatabase)
            TestMissedColumnReader = TestMissedColumnExists.ExecuteReader()

            If TestMissedColumnReader.Read() Then
                Dim c As String = TestMissedColumnReader("TotalMisses").ToString()
            End If
            TestMissedColumnReader.Close()
        Catch ex As Exception
            ' Only a missing-column error starts the migration; any other exception from the probe
            ' is caught and ignored. The reader is closed first so that ALTER TABLE does not run
            ' while it is still open on the same connection.
            If TypeOf ex Is IndexOutOfRangeException Then
                If Not TestMissedColumnReader Is Nothing Then
                    TestMissedColumnReader.Close()
                End If

                Try
                    ' Each ALTER runs in its own Try, so a column that already exists makes only
                    ' that step fail and the next column is still attempted. Existing rows are set
                    ' to 0 because a newly added column holds NULL.
                    Dim AddColumn As SQLiteCommand = New SQLiteCommand("ALTER TABLE Words ADD COLUMN [TotalMisses] INTEGER;", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                    AddColumn = New SQLiteCommand("UPDATE Words SET TotalMisses = 0", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                Catch inner_ex As Exception

                End Try

                Try
                    Dim AddColumn As SQLiteCommand = New SQLiteCommand("ALTER TABLE Words ADD COLUMN [TotalCorrects] INTEGER;", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                    AddColumn = New SQLiteCommand("UPDATE Words SET TotalCorrects = 0", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                Catch inner_ex As Exception

                End Try
            End If
        End Try

        Try
            ' The same probe covers three Settings columns at once. A single missing column
            ' triggers all three ALTERs, and the ones for columns already present fail silently,
            ' so their stored values are kept.
            TestMissedColumnExists = New SQLiteCommand("SELECT * FROM Settings", VocabDatabase)
            TestMissedColumnReader = TestMissedColumnExists.ExecuteReader()

            If TestMissedColumnReader.Read() Then
                Dim c As String = TestMissedColumnReader("MatchingMode").ToString()
                c = TestMissedColumnReader("MatchingARGB").ToString()
                c = TestMissedColumnReader("MatchingQRGB").ToString()
            End If
            TestMissedColumnReader.Close()
        Catch ex As Exception
            If TypeOf ex Is IndexOutOfRangeException Then
                If Not TestMissedColumnReader Is Nothing Then
                    TestMissedColumnReader.Close()
                End If

                Try
                    Dim AddColumn As SQLiteCommand = New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [MatchingMode] INTEGER;", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                    AddColumn = New SQLiteCommand("UPDATE Settings SET MatchingMode = 0", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                Catch inner_ex As Exception

                End Try

                Try
                    Dim AddColumn As SQLiteCommand = New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [MatchingARGB] INTEGER;", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                    ' The default colour is stored as the signed 32-bit value from Color.ToArgb;
                    ' the three-argument FromArgb gives full alpha of 255.
                    AddColumn = New SQLiteCommand("UPDATE Settings SET MatchingARGB = " & Color.FromArgb(192, 255, 255).ToArgb.ToString(), VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                Catch inner_ex As Exception

                End Try

                Try
                    Dim AddColumn As SQLiteCommand = New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [MatchingQRGB] INTEGER;", VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                    AddColumn = New SQLiteCommand("UPDATE Settings SET MatchingQRGB = " & Color.FromArgb(255, 255, 195).ToArgb.ToString(), VocabDatabase)
                    AddColumn.ExecuteNonQuery()
                Catch inner_ex As Exception

                End Try
            End If
        End Try

        ' LastTestedWords is emptied on every start, before the version-upgrade handler is given
        ' the form.
        Dim ClearLastTestedWords As New SQLiteCommand("DELETE FROM LastTestedWords", VocabDatabase)
        ClearLastTestedWords.ExecuteNonQuery()
        Dim VersionUpgrades As New clsVersionUpgrades()
        VersionUpgrades.HandleVersionUpgrades(Me)
    End Sub

    ''' <summary>
    ''' Decodes Base64 and turns each byte into the character with that code, one byte per
    ''' character. Input that is not valid Base64, or Nothing, raises an exception that is caught,
    ''' and an empty string is returned.
    ''' </summary>
    Private Shared Function FromD(ByVal d As String) As String
        Try
            Dim b As Byte() = Convert.FromBase64String(d)
            Dim ret As String = ""

            For Each b1 As Byte In b
                ret &= Convert.ToChar(b1)
            Next

            Return ret
        Catch ex As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Encodes the text as UTF-8 bytes and returns them as Base64; a Nothing input throws inside
    ''' GetBytes and yields an empty string.
    ''' </summary>
    Private Shared Function ToD(ByVal s As String) As String
        Try
            Dim b As Byte() = Encoding.UTF8.GetBytes(s)
            Dim d As String = Convert.ToBase64String(b)

            Return d
        Catch ex As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Throws if no row is selected or if the cell is not numeric. That exception comes before
    ''' ComputeStatus's own handler, so it reaches the caller.
    ''' </summary>
    Public Function ComputeCurrentStackStatus() As StackStatus
        Return ComputeStatus(Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString()))
    End Function

    ''' <summary>
    ''' Decides the status in a fixed order: never shown, then all mastered (fresh or expired), then
    ''' the learning and mastering states. Any exception anywhere gives Unattempted.
    ''' </summary>
    Private Function ComputeStatus(ByVal StackID As Long) As StackStatus
        Try
            Dim ret As New StackStatus(StackStatus.Unattempted)
            Dim CmdShownBefore As SQLiteCommand
            Dim DbReaderShownBefore As SQLiteDataReader = Nothing
            Dim CmdUnmastered As SQLiteCommand
            Dim DbReaderUnmastered As SQLiteDataReader = Nothing
            Dim CmdMarkedLearned As SQLiteCommand
            Dim DbReaderMarkedLearned As SQLiteDataReader = Nothing
            Dim CmdMarkedMastered As SQLiteCommand
            Dim DbReaderMarkedMastered As SQLiteDataReader = Nothing
            Dim CmdLearnedWithProgress As SQLiteCommand
            Dim DbReaderLearnedWithProgress As SQLiteDataReader = Nothing
            Dim CmdNotMarkedLearned As SQLiteCommand
            Dim DbReaderNotMarkedLearned As SQLiteDataReader = Nothing

            ' A stack with no word whose ShownBefore is nonzero counts as Unattempted, including a
            ' stack that has no words at all.
            CmdShownBefore = New SQLiteCommand("SELECT DISTINCT ShownBefore FROM Words WHERE NOT ShownBefore = 0 AND StackID = " & StackID.ToString(), VocabDatabase)
            DbReaderShownBefore = CmdShownBefore.ExecuteReader()

            If Not DbReaderShownBefore.HasRows Then
                'This stack has never been studied.

                ret = New StackStatus(StackStatus.Unattempted)
            Else
                Dim StatusFound As Boolean = False

                ' No non-mastered rows here means every word in the stack has Mastered = 1. The
                ' stack's MasteredDate then decides between Mastered and Expired.
                CmdUnmastered = New SQLiteCommand("SELECT DISTINCT Mastered FROM Words WHERE NOT Mastered = 1 AND StackID = " & StackID.ToString(), VocabDatabase)
                DbReaderUnmastered = CmdUnmastered.ExecuteReader()

                If Not DbReaderUnmastered.HasRows Then
                    'All words were marked mastered. This is the only option where we need to check the database.
                    Dim TextQueryMastered As New SQLiteCommand("SELECT MasteredDate FROM Stacks WHERE ID = " & StackID.ToString(), VocabDatabase)
                    Dim DbReaderMastered As SQLiteDataReader = TextQueryMastered.ExecuteReader()

                    If DbReaderMastered.Read() Then
                        Dim o As Object = DbReaderMastered.Item(0)

                        ' A stack whose words are all mastered but that has no recorded
                        ' MasteredDate is treated as Expired.
                        If o Is Nothing OrElse IsDBNull(o) Then
                            ret = New StackStatus(StackStatus.Expired)
                            DbReaderMastered.Close()
                        Else
                            Dim DbReaderSettings As SQLiteDataReader = Nothing
                            Try
                                ' Example: mastered 40 days ago with DaysBeforeStale 30 gives 40 >
                                ' 30, so Expired; 20 days ago gives Mastered. With no Settings
                                ' row, Read is False and the result is Mastered. A date or number
                                ' that fails to parse gives Unattempted.
                                Dim MasteredDate As DateTime = DateTime.Parse(DbReaderMastered.Item(0).ToString())
                                Dim timeSinceMastered As TimeSpan = Now.Subtract(MasteredDate)

                                Dim TextQuerySettings As New SQLiteCommand("SELECT DaysBeforeStale FROM Settings", VocabDatabase)
                                DbReaderSettings = TextQuerySettings.ExecuteReader()

                                If DbReaderSettings.Read() AndAlso timeSinceMastered.TotalDays > Integer.Parse(DbReaderSettings.Item("DaysBeforeStale").ToString()) Then
                                    ret = New StackStatus(StackStatus.Expired)
                                Else
                                    ret = New StackStatus(StackStatus.Mastered)
                                End If
                            Catch
                                ret = New StackStatus(StackStatus.Unattempted)
                            End Try

                            DbReaderMastered.Close()
                            If Not DbReaderSettings Is Nothing Then
                                DbReaderSettings.Close()
                            End If
                        End If

                        ' StatusFound is set only when a Stacks row exists. Without one, the
                        ' learning checks below run even though every word is mastered.
                        StatusFound = True
                    Else
                        DbReaderMastered.Close()
                    End If
                End If

                If Not StatusFound Then
                    ' Four readers are opened together on the one connection. Their HasRows
                    ' results are combined below, and all of them are closed after the decision.
                    CmdMarkedLearned = New SQLiteCommand("SELECT DISTINCT Learned FROM Words WHERE Learned = 1 AND StackID = " & StackID.ToString(), VocabDatabase)
                    DbReaderMarkedLearned = CmdMarkedLearned.ExecuteReader()
                    CmdMarkedMastered = New SQLiteCommand("SELECT DISTINCT Mastered FROM Words WHERE Mastered = 1 AND StackID = " & StackID.ToString(), VocabDatabase)
                    DbReaderMarkedMastered = CmdMarkedMastered.ExecuteReader()
                    CmdLearnedWithProgress = New SQLiteCommand("SELECT * FROM Words WHERE Learned = 1 AND (LastTry1Result + LastTry2Result + LastTry3Result + LastTry4Result + LastTry5Result) > 0 AND StackID = " & StackID.ToString(), VocabDatabase)
                    DbReaderLearnedWithProgress = CmdLearnedWithProgress.ExecuteReader()

                    ' No rows means every word is learned.
                    CmdNotMarkedLearned = New SQLiteCommand("SELECT DISTINCT Learned FROM Words WHERE NOT Learned = 1 AND StackID = " & StackID.ToString(), VocabDatabase)
                    DbReaderNotMarkedLearned = CmdNotMarkedLearned.ExecuteReader()

                    ' Checked in order: every word learned and any word mastered gives
                    ' CurrentlyMastering; every word learned and any learned word with a positive
                    ' score sum gives CurrentlyMastering; every word learned otherwise gives
                    ' Learned; no mastered word but some learned word gives CurrentlyLearning.
                    ' This branch is entered only when ShownBefore has rows, so any stack not
                    ' matched earlier becomes CurrentlyLearning.
                    If Not DbReaderNotMarkedLearned.HasRows And DbReaderMarkedMastered.HasRows Then
                        ret = New StackStatus(StackStatus.CurrentlyMastering)
                    ElseIf Not DbReaderNotMarkedLearned.HasRows And DbReaderLearnedWithProgress.HasRows Then
                        ret = New StackStatus(StackStatus.CurrentlyMastering)
                    ElseIf Not DbReaderNotMarkedLearned.HasRows Then
                        ret = New StackStatus(StackStatus.Learned)
                    ElseIf Not DbReaderMarkedMastered.HasRows And DbReaderMarkedLearned.HasRows Then
                        ret = New StackStatus(StackStatus.CurrentlyLearning)
                    ElseIf DbReaderShownBefore.HasRows Then
                        ret = New StackStatus(StackStatus.CurrentlyLearning)
                    ElseIf ret Is Nothing Then
                        'This stack has never been studied.

                        ret = New StackStatus(StackStatus.Unattempted)
                    End If
                End If
            End If

            ' A reader that was never created in the path taken is still Nothing, so each one is
            ' closed only when present.
            If Not DbReaderShownBefore Is Nothing Then
                DbReaderShownBefore.Close()
            End If

            If Not DbReaderNotMarkedLearned Is Nothing Then
                DbReaderNotMarkedLearned.Close()
            End If

            If Not DbReaderUnmastered Is Nothing Then
                DbReaderUnmastered.Close()
            End If


            If Not DbReaderMarkedMastered Is Nothing Then
                DbReaderMarkedMastered.Close()
            End If

            If Not DbReaderLearnedWithProgress Is Nothing Then
                DbReaderLearnedWithProgress.Close()
            End If

            If Not DbReaderMarkedLearned Is Nothing Then
                DbReaderMarkedLearned.Close()
            End If

            Return ret
        Catch ex As InvalidCastException

            'Data cast error
            Return New StackStatus(StackStatus.Unattempted)
        Catch ex As Exception
            Return New StackStatus(StackStatus.Unattempted)
        End Try
    End Function

    ''' <summary>
    ''' Turning the timer off and on restarts its countdown. Its Tick therefore comes one full
    ''' interval after the last keystroke, not once per keystroke.
    ''' </summary>
    Private Sub txtStackLimit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStackLimit.TextChanged
        refreshTimer.Enabled = False
        refreshTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds distinct words by ID until DumpTo holds exactly count. In testable mode it throws
    ''' MinimumWordsException when the stack's testable words besides NotThisWord are fewer than the
    ''' words still wanted. The loop only ends if that many distinct eligible words exist and DumpTo
    ''' does not already exceed count. Words already in DumpTo are not tracked, so they can be
    ''' picked again.
    ''' </summary>
    Public Sub FindRandomWords(ByVal IsLearningOtherwiseMastering As Boolean, ByRef DumpTo As ArrayList, ByVal count As Integer, ByVal LimitToTestable As Boolean, Optional ByVal NotThisWord As clsVocabWord = Nothing)
        ' DuplicateTracker holds word IDs, not word objects. Seeding it with NotThisWord's ID
        ' keeps that word out of DumpTo and counts it against the words available.
        Dim DuplicateTracker As New ArrayList

        If Not NotThisWord Is Nothing Then
            DuplicateTracker.Add(NotThisWord.ID)
        End If

        ' Example: 10 testable words in the stack, NotThisWord given, DumpTo already holds 2 and
        ' count is 12. Then 10 - 1 = 9 is less than 12 - 2 = 10, so MinimumWordsException is
        ' thrown before any pick.
        If LimitToTestable AndAlso CountUnmarkedWords(IsLearningOtherwiseMastering) - DuplicateTracker.Count < count - DumpTo.Count Then
            Throw New MinimumWordsException
        End If

        While DumpTo.Count <> count
            Dim w As clsVocabWord = FindRandomWord(IsLearningOtherwiseMastering, LimitToTestable)

            ' A repeated pick is dropped and the loop simply draws again. Picks come from
            ' FindRandomWord, which uses the same selected stack as the count above.
            If Not DuplicateTracker.Contains(w.ID) Then
                DumpTo.Add(w)
                DuplicateTracker.Add(w.ID)
            End If
        End While

        DuplicateTracker.Clear()
        DuplicateTracker = Nothing
    End Sub

    Public Function CountUnmarkedWords(ByVal IsLearningOtherwiseMastering As Boolean) As Long
        Return CountUnmarkedWords(Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString), IsLearningOtherwiseMastering)
    End Function

    Public Function CountProgress(ByVal IsLearningOtherwiseMastering As Boolean) As Long
        Return CountProgress(Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString), IsLearningOtherwiseMastering)
    End Function

    ''' <summary>
    ''' Counts words in the stack whose five last results are not all 1 and that are not flagged
    ''' Learned (learning mode) or Mastered. For example, results 1,1,1,1,0 count and 1,1,1,1,1 do
    ''' not. The filter matches FindRandomWord's testable query, so this equals that method's
    ''' TotalWords.
    ''' </summary>
    Public Function CountUnmarkedWords(ByVal StackID As Long, ByVal IsLearningOtherwiseMastering As Boolean) As Long
        Dim MasterizedString As String
        If IsLearningOtherwiseMastering Then
            MasterizedString = "AND NOT Learned = 1"
        Else
            MasterizedString = "AND NOT Mastered = 1"
        End If

        Return Long.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & MasterizedString & " AND StackID = " & StackID.ToString(), VocabDatabase)).ExecuteScalar().ToString)
    End Function

    ''' <summary>
    ''' Scores each word out of 5. A flagged word earns the full 5, and an unflagged one earns the
    ''' sum of its five results. Example: 4 words, 1 flagged and the others summing 2, 3 and 0, give
    ''' 5 + 5 = 10 of 20 points, which returns 50.
    ''' </summary>
    Public Function CountProgress(ByVal StackID As Long, ByVal IsLearningOtherwiseMastering As Boolean) As Integer
        Dim total_count As Long
        Dim mastered_count As Long
        Dim MasterizedString As String

        If IsLearningOtherwiseMastering Then
            MasterizedString = "Learned"
        Else
            MasterizedString = "Mastered"
        End If

        ' IFNULL keeps each sum at 0 when no unflagged words exist, so the Integer.Parse calls
        ' below always receive a number.
        Dim CmdNotMarkedMasteredSum As New SQLiteCommand("SELECT IFNULL(SUM(lasttry1result), 0) AS S1, IFNULL(SUM(lasttry2result), 0) AS S2, IFNULL(SUM(lasttry3result), 0) AS S3, IFNULL(SUM(lasttry4result), 0) AS S4, IFNULL(SUM(lasttry5result), 0) AS S5 FROM Words WHERE " & MasterizedString & " = 0 AND StackID = " & StackID.ToString(), VocabDatabase)
        Dim DbReaderNotMarkedMasterdSum As SQLiteDataReader

        DbReaderNotMarkedMasterdSum = CmdNotMarkedMasteredSum.ExecuteReader()
        DbReaderNotMarkedMasterdSum.Read()

        mastered_count = Integer.Parse(DbReaderNotMarkedMasterdSum.Item("S1").ToString()) + Integer.Parse(DbReaderNotMarkedMasterdSum.Item("S2").ToString()) + Integer.Parse(DbReaderNotMarkedMasterdSum.Item("S3").ToString()) + Integer.Parse(DbReaderNotMarkedMasterdSum.Item("S4").ToString()) + Integer.Parse(DbReaderNotMarkedMasterdSum.Item("S5").ToString())
        DbReaderNotMarkedMasterdSum.Close()
        mastered_count += 5 * Long.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE " & MasterizedString & " = 1 AND StackID = " & StackID.ToString(), VocabDatabase)).ExecuteScalar().ToString)
        total_count = Long.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE StackID = " & StackID.ToString(), VocabDatabase)).ExecuteScalar().ToString) * 5

        ' An empty stack returns 0 instead of dividing by a zero total.
        If total_count = 0 Then
            Return 0
        End If

        ' Math.Round here rounds halves to even, so a ratio of 62.5 percent returns 62.
        Return CInt(Math.Round((mastered_count / total_count) * 100))
    End Function

    ''' <summary>
    ''' Answering Yes goes straight into studying the selected stack; any other answer just
    ''' refreshes the stack list.
    ''' </summary>
    Public Sub NotifyAllLearned()
        If MessageBox.Show(GeneralStrings.GetString("congrats_Learned"), GeneralStrings.GetString("Congratulations"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            doStudySelected()
        Else
            doRefreshStackList()
        End If
    End Sub

    Public Sub NotifyAllMastered()
        MessageBox.Show(GeneralStrings.GetString("congrats_Mastered"), GeneralStrings.GetString("Congratulations"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        doRefreshStackList()
    End Sub

    ''' <summary>
    ''' Picks from the union of all selected stacks. In testable mode, the fallback flag allows one
    ''' retry over all words when none are testable.
    ''' </summary>
    Public Function FindRandomWordFromMultipleStacks(ByVal IsLearningOtherwiseMastering As Boolean, ByVal LimitToTestable As Boolean, Optional ByVal LimitToTestable_FallBackToIncludeAll As Boolean = False) As clsVocabWord
        Sanitize()

        Dim w As New clsVocabWord
        Dim MasterizedString As String

        If IsLearningOtherwiseMastering Then
            MasterizedString = "AND NOT Learned = 1"
        Else
            MasterizedString = "AND NOT Mastered = 1"
        End If
        Dim WordIndex As Integer
        Dim TotalWords As Integer
        Dim LearnCommand As SQLiteCommand
        Dim LearnReader As SQLiteDataReader
        ' Builds an OR clause over every selected row. Stack IDs 3 and 7 give "AND (StackID = 3 OR
        ' StackID = 7)". A non-numeric cell throws FormatException before any query runs.
        Dim StackQ As String = "AND (StackID = " & Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString()).ToString()

        For i As Integer = 1 To dgvStacks.SelectedRows.Count - 1
            StackQ &= " OR StackID = " & Long.Parse(dgvStacks.SelectedRows(i).Cells(5).Value.ToString()).ToString()
        Next

        StackQ &= ")"

        ' Testable mode skips words with all five results at 1 and words already flagged for the
        ' current mode. Finding none throws AllWordsLearnedException unless the fallback is
        ' requested.
        If LimitToTestable Then
            LearnCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & MasterizedString & " " & StackQ, VocabDatabase)
            TotalWords = Integer.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & MasterizedString & " " & StackQ, VocabDatabase)).ExecuteScalar().ToString)
            If TotalWords = 0 And Not LimitToTestable_FallBackToIncludeAll Then
                Throw New AllWordsLearnedException
            End If
        Else
            ' Non-testable mode ignores the Learned and Mastered flags and excludes only words
            ' with a perfect score. It requires at least 8 such words.
            LearnCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & StackQ, VocabDatabase)
            TotalWords = Integer.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & StackQ, VocabDatabase)).ExecuteScalar().ToString)
            If TotalWords = 0 Then
                Throw New AllWordsLearnedException
            End If
            If TotalWords < 8 Then
                Throw New MinimumWordsException
            End If
        End If

        ' The fallback call passes False for both flags. That call therefore uses the non-testable
        ' rules and may itself throw AllWordsLearnedException or MinimumWordsException.
        If TotalWords = 0 And LimitToTestable_FallBackToIncludeAll Then
            Return FindRandomWordFromMultipleStacks(IsLearningOtherwiseMastering, False, False)
        End If

        ' The reader is placed on the first row and then moved WordIndex more rows, so the chosen
        ' word is the row at zero-based position WordIndex in the query's order.
        LearnReader = LearnCommand.ExecuteReader()
        LearnReader.Read()
        WordIndex = RandomGenerator.GetNext(0, TotalWords - 1)

        For i As Integer = 0 To WordIndex - 1
            LearnReader.Read()
        Next

        'retrieve our data!
        w.English = LearnReader.Item("English").ToString()
        w.Foreign = LearnReader.Item("Target").ToString()
        w.ID = Long.Parse(LearnReader.Item("ID").ToString())
        ' TotalledScore is the sum of the five results; results 1,0,1,1,0 give 3. The flags become
        ' True only when the stored value is exactly 1.
        w.TotalledScore = Long.Parse(LearnReader.Item("lasttry1result").ToString()) + Long.Parse(LearnReader.Item("lasttry2result").ToString()) + Long.Parse(LearnReader.Item("lasttry3result").ToString()) + Long.Parse(LearnReader.Item("lasttry4result").ToString()) + Long.Parse(LearnReader.Item("lasttry5result").ToString())
        w.IsMarkedLearned = IIf(Long.Parse(LearnReader.Item("Learned").ToString()) = 1, True, False)
        w.IsMarkedMastered = IIf(Long.Parse(LearnReader.Item("Mastered").ToString()) = 1, True, False)

        LearnReader.Close()

        If LimitToTestable Then
            If Not WordIsTestable(TotalWords, w) Then
                ' A word that fails WordIsTestable is replaced by a fresh pick from all selected
                ' stacks.
                Return FindRandomWordFromMultipleStacks(IsLearningOtherwiseMastering, LimitToTestable, LimitToTestable_FallBackToIncludeAll)
            End If
        End If

        Return w
    End Function

    ''' <summary>
    ''' Single-stack version of the picker. It has no fallback to all words, but it retries when a
    ''' drawn row lacks English, Target or ID.
    ''' </summary>
    Public Function FindRandomWord(ByVal IsLearningOtherwiseMastering As Boolean, ByVal LimitToTestable As Boolean) As clsVocabWord
        Sanitize()

        Dim w As New clsVocabWord
        Dim MasterizedString As String

        If IsLearningOtherwiseMastering Then
            MasterizedString = "AND NOT Learned = 1"
        Else
            MasterizedString = "AND NOT Mastered = 1"
        End If

        Dim WordIndex As Integer
        Dim TotalWords As Integer
        Dim LimitToTestableTries As Integer
        Dim LearnCommand As SQLiteCommand
        Dim LearnReader As SQLiteDataReader
        ' The ID passes through Long.Parse and back to text, so a non-numeric cell fails here
        ' before any query is built.
        Dim SelectedStackID As String = Long.Parse(dgvStacks.SelectedRows(0).Cells(5).Value.ToString()).ToString()

        If LimitToTestable Then
            LearnCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & MasterizedString & " AND StackID = " & SelectedStackID, VocabDatabase)
            TotalWords = Integer.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) " & MasterizedString & " AND StackID = " & SelectedStackID, VocabDatabase)).ExecuteScalar().ToString)
            If TotalWords = 0 Then
                Throw New AllWordsLearnedException
            End If
        Else
            LearnCommand = New SQLiteCommand("SELECT * FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) AND StackID = " & SelectedStackID, VocabDatabase)
            TotalWords = Integer.Parse((New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE NOT (lasttry1result = 1 AND lasttry2result = 1 AND lasttry3result = 1 AND lasttry4result = 1 AND lasttry5result = 1) AND StackID = " & SelectedStackID, VocabDatabase)).ExecuteScalar().ToString)
            If TotalWords = 0 Then
                Throw New AllWordsLearnedException
            End If
            If TotalWords < 8 Then
                Throw New MinimumWordsException
            End If
        End If

        LimitToTestableTries = 0

TryAgain:
        ' Each attempt re-runs the query and draws a new index, because the reader from a failed
        ' attempt has already been closed.
        LearnReader = LearnCommand.ExecuteReader()
        LearnReader.Read()
        WordIndex = RandomGenerator.GetNext(0, TotalWords - 1)

        For i As Integer = 0 To WordIndex - 1
            LearnReader.Read()
        Next

        If Not IsDBNull(LearnReader.Item("English")) Then
            If Not IsDBNull(LearnReader.Item("Target")) Then
                If Not IsDBNull(LearnReader.Item("ID")) Then
                    GoTo RetrieveData
                End If
            End If
        End If

        'If we get here, something went wrong, so we're trying to find another word:
        LearnReader.Close()
        ' The counter permits 15 retries after the first attempt, 16 reads in all, before the
        ' method gives up.
        If LimitToTestableTries < 15 Then
            LimitToTestableTries += 1
            GoTo TryAgain
        End If

        ' After giving up, a placeholder word with single-space texts and ID -1 is returned
        ' instead of throwing.
        MsgBox("Warning: Could not retrieve a word after 15 tries. Database may be corrupt.", MsgBoxStyle.Exclamation, "Warning")

        w.English = " "
        w.Foreign = " "
        w.ID = -1

        Return w

RetrieveData:
        'retrieve our data!
        w.English = LearnReader.Item("English").ToString()
        w.Foreign = LearnReader.Item("Target").ToString()
        w.ID = Long.Parse(LearnReader.Item("ID").ToString())

        ' Defaults are set before the Try, so a score or flag that fails to parse leaves 0 and
        ' False and still returns the word.
        w.TotalledScore = 0
        w.IsMarkedLearned = False
        w.IsMarkedMastered = False
        Try
            w.TotalledScore = Long.Parse(LearnReader.Item("lasttry1result").ToString()) + Long.Parse(LearnReader.Item("lasttry2result").ToString()) + Long.Parse(LearnReader.Item("lasttry3result").ToString()) + Long.Parse(LearnReader.Item("lasttry4result").ToString()) + Long.Parse(LearnReader.Item("lasttry5result").ToString())
            w.IsMarkedLearned = IIf(Long.Parse(LearnReader.Item("Learned").ToString()) = 1, True, False)
            w.IsMarkedMastered = IIf(Long.Parse(LearnReader.Item("Mastered").ToString()) = 1, True, False)
        Catch : End Try

        LearnReader.Close()

        If LimitToTestable Then
            ' A word WordIsTestable rejects is replaced by a fresh recursive pick using the same
            ' mode and the same stack.
            If Not WordIsTestable(TotalWords, w) Then
                Return FindRandomWord(IsLearningOtherwiseMastering, LimitToTestable)
            End If
        End If

        Return w
    End Function
End Class
