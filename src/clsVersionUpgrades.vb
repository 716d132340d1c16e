' Brings the Settings table and the grammar verb data up to the current versions.
' HandleVersionUpgrades reads GrammarVersion and DatabaseVersion from the first Settings row,
' adding both columns at 5.2 when they are missing, then runs each step whose version exceeds the
' stored one. Each step writes its own version to Settings as its last command, so a finished step
' is skipped later. The grammar step reads verb forms from an embedded text resource through a
' temporary file.
Imports System.Data.SQLite

Public Class clsVersionUpgrades
    ''' <summary>
    ''' Assigned by HandleVersionUpgrades; every step reaches its database through it, so it must be
    ''' set before any step runs.
    ''' </summary>
    Private PL As frmSollaNo

    Public Sub HandleVersionUpgrades(ByVal owner As frmSollaNo)
        PL = owner
        Dim DBV As Double
        ' Both start at 5.2, kept when Settings has no row or the read fails; 5.2 is below 5.21,
        ' 5.22 and 5.23, so every step then runs.
        Dim GrammarV As Double = 5.2
        DBV = 5.2

        Dim Q As SQLiteCommand                          'Check the version of this file, then attempt to do the appropriate version upgrades
        Dim R As SQLiteDataReader = Nothing
        Try
            Q = New SQLiteCommand("SELECT * FROM Settings", PL.VocabDatabase)
            R = Q.ExecuteReader()
            If R.Read Then
                GrammarV = Double.Parse(R("GrammarVersion").ToString)
                DBV = Double.Parse(R("DatabaseVersion").ToString)
            End If
            R.Close()
        Catch ex As Exception                           'And these versions are only in the later databases.
            ' A missing column surfaces as IndexOutOfRangeException when the reader is indexed by
            ' name; any other exception leaves the defaults without changing the table.
            If TypeOf ex Is IndexOutOfRangeException Then
                If R IsNot Nothing Then R.Close()
                'So for anything other than the newest databases, we try to hack them in
                Try
                    ' Each column gets its own Try, so a column that already exists fails only its
                    ' own ALTER and UPDATE while the other is still added.
                    Dim Q1 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [GrammarVersion] REAL;", PL.VocabDatabase)
                    Q1.ExecuteNonQuery()
                    ' The new column holds 5.2, matching the defaults above, so later runs read
                    ' the version this run assumed.
                    Q1 = New SQLiteCommand("UPDATE Settings SET GrammarVersion = 5.2", PL.VocabDatabase)
                    Q1.ExecuteNonQuery()
                Catch ex1 As Exception
                End Try
                Try
                    Dim Q1 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [DatabaseVersion] REAL;", PL.VocabDatabase)
                    Q1.ExecuteNonQuery()
                    Q1 = New SQLiteCommand("UPDATE Settings SET DatabaseVersion = 5.2", PL.VocabDatabase)
                    Q1.ExecuteNonQuery()
                Catch ex1 As Exception
                End Try
            End If
        End Try

        'Let us now handle individual updates...
        Try
            ' Each step has its own Try, so a failure lets later steps run, except that the 5.23 step
            ' waits for the 5.22 one; a failed step has not written its version and is tried again
            ' on the next start.
            If GrammarV < 5.21 Then UpdateToGrammarV521()
        Catch

        End Try
        ' Stays False when the 5.22 step is skipped because DBV is already at least 5.22, so the
        ' 5.23 step can run alone.
        Dim dateColumnFailed As Boolean = False
        Try
            If DBV < 5.22 Then StringifyDateColumn()
        Catch
            dateColumnFailed = True
        End Try
        Try
            If DBV < 5.23 AndAlso Not dateColumnFailed Then AddProgressInsteadOfCountColumn()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' No transaction here; the 5.23 version is written only after both column commands succeed,
    ''' since an exception stops before it.
    ''' </summary>
    Private Sub AddProgressInsteadOfCountColumn()
        Dim Q1 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [ProgressInsteadOfCount] INTEGER;", PL.VocabDatabase)
        Q1.ExecuteNonQuery()
        Q1 = New SQLiteCommand("UPDATE Settings SET ProgressInsteadOfCount = 1", PL.VocabDatabase)
        Q1.ExecuteNonQuery()

        Dim Q2 As New SQLiteCommand("UPDATE Settings SET DatabaseVersion = 5.23", PL.VocabDatabase)
        Q2.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Rebuilds Stacks with MasteredDate as TEXT, since SQLite cannot change a column's type in
    ''' place: rename aside, create, copy rows, drop the old copy.
    ''' </summary>
    Private Sub StringifyDateColumn()
        Dim ALTER1 As New SQLiteCommand("ALTER TABLE ""main"".""Stacks"" RENAME TO ""__temp__Stacks""", PL.VocabDatabase)
        Dim CREATE As New SQLiteCommand("CREATE TABLE ""main"".""Stacks"" (""Name"" TEXT,""ID"" INTEGER PRIMARY KEY  NOT NULL ,""MasteredDate"" TEXT,""Comments"" TEXT,""StackLanguage"" TEXT)", PL.VocabDatabase)
        ' SELECT * copies by position, so the new table must match the old table's column count
        ' and order.
        Dim INSERT As New SQLiteCommand("INSERT INTO ""main"".""Stacks"" SELECT * FROM ""main"".""__temp__Stacks""", PL.VocabDatabase)
        Dim DROP As New SQLiteCommand("DROP TABLE ""main"".""__temp__Stacks""", PL.VocabDatabase)

        ' The schema commands and the version write share one transaction, so the database keeps
        ' either the old table or the finished rebuild marked 5.22.
        Dim T As SQLiteTransaction = PL.VocabDatabase.BeginTransaction()
        Try
            ALTER1.ExecuteNonQuery()
            CREATE.ExecuteNonQuery()
            INSERT.ExecuteNonQuery()
            DROP.ExecuteNonQuery()

            Dim UP As New SQLiteCommand("UPDATE Settings SET DatabaseVersion = 5.22", PL.VocabDatabase)
            UP.ExecuteNonQuery()
            T.Commit()
        Catch
            ' Rollback restores the original Stacks; rethrowing lets HandleVersionUpgrades set
            ' dateColumnFailed and hold back the 5.23 step.
            T.Rollback()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies an embedded resource, found by name relative to this class's namespace, into a
    ''' temporary file, reads it back as lines, then deletes the file, ignoring a failed delete.
    ''' </summary>
    Private Function GetFileContents(ByVal filename As String) As String()
        Dim assembly = System.Reflection.Assembly.GetExecutingAssembly
        Dim stream As System.IO.Stream = assembly.GetManifestResourceStream(Me.GetType, filename)
        Dim path As String = System.IO.Path.GetTempFileName
        Dim bwriter As New System.IO.BinaryWriter(System.IO.File.Create(path))
        Dim buffer(1024) As Byte
        Dim bytesread As Integer = 1
        bytesread = stream.Read(buffer, 0, 1024)
        Do While bytesread > 0
            bwriter.Write(buffer, 0, bytesread)
            ' A read that returned the whole stream ends the copy at once: a 700-byte resource
            ' stops after one chunk, while a 3000-byte one reads 1024, 1024 and 952 bytes until
            ' Read returns 0.
            If bytesread < stream.Length Then
                bytesread = stream.Read(buffer, 0, 1024)
            Else
                bytesread = 0
            End If
        Loop
        bwriter.Close()
        stream.Close()
        Dim contents = System.IO.File.ReadAllLines(path)
        Try
            System.IO.File.Delete(path)
        Catch

        End Try
        Return contents
    End Function

#Region "Grammar Stuff"
    ''' <summary>
    ''' Collects one verb's forms in currentverb, keyed by column name; when field 2 names a new
    ''' infinitive, the collected verb may be inserted into RussianGrammarVerbs and collection
    ''' restarts.
    ''' </summary>
    Private Sub UpdateToGrammarV521()
        ' Each line holds one form: infinitive in field 2, column number in field 3, value in
        ' field 5. Lines of one verb must be consecutive. A verb is written when the next one
        ' starts, so an empty line is added after the last.
        Dim lines = GetFileContents("ver521-GrammarUpdate.txt").Concat({vbTab & vbTab & vbTab})
        'Data contained in this file:
        'Table Name	Infinitive	Conjugation	Type	Aspect	Present 1	Present 2	Present 3	Present 4	Present 5	Present 6	Past/Fem	Past/Mas	Past/Neu	Past/Plu	Future 1	Future 2	Future 3	Future 4	Future 5	Future 6	Subjunctive/Mas	Subjunctive/Neu	Subjunctive/Fem	Subjunctive/Plu	Imperative1	Imperative2	Participle1	Participle2	Participle3	Participle4	Verbal Adverb	Pair Aspect Word	Pair Aspect Word:
        '"Verbs "	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	""	"" 

        Dim mapping As New Hashtable
        ' revmap turns field 3's number into the column name, e.g. "12" finds pastfem; keys are
        ' text because Split yields strings, and the numbers are distinct, so no Add repeats a
        ' key.
        Dim revmap As New Hashtable
        mapping.Add("aspect", 32)
        mapping.Add("present1", 5)
        mapping.Add("present2", 6)
        mapping.Add("present3", 7)
        mapping.Add("present4", 8)
        mapping.Add("present5", 9)
        mapping.Add("present6", 10)
        mapping.Add("pastfem", 12)
        mapping.Add("pastmasc", 11)
        mapping.Add("pastneut", 13)
        mapping.Add("pastplur", 14)
        mapping.Add("future1", 15)
        mapping.Add("future2", 16)
        mapping.Add("future3", 17)
        mapping.Add("future4", 18)
        mapping.Add("future5", 19)
        mapping.Add("future6", 20)
        mapping.Add("subjmasc", 21)
        mapping.Add("subjneut", 23)
        mapping.Add("subjfem", 22)
        mapping.Add("subjplur", 24)
        mapping.Add("imperative1", 25)
        mapping.Add("imperative2", 26)
        mapping.Add("participle1", 27)
        mapping.Add("participle2", 28)
        mapping.Add("participle3", 29)
        mapping.Add("participle4", 30)
        mapping.Add("verbaladverb", 31)
        mapping.Add("pairword", 33)
        Dim enumMap = mapping.GetEnumerator
        While enumMap.MoveNext
            revmap.Add(enumMap.Value.ToString, enumMap.Key.ToString)
        End While

        Dim currentinf As String = ""
        Dim currentverb As New Hashtable

        For Each line In lines
            ' The sentinel splits into four empty fields whose field 3 matches no column, so field
            ' 5 is not read; a real line with fewer than three fields throws at terms(2), ending
            ' the step unversioned.
            Dim terms = Split(line, vbTab)

            If terms(2) <> currentinf Then
                Dim findex As New SQLiteCommand("SELECT COUNT(*) FROM RussianGrammarVerbs WHERE infinitive = @INF", PL.GrammarDatabase)
                findex.Parameters.AddWithValue("@INF", currentinf)
                ' Inserts only when the infinitive is not yet in the table and more than two forms
                ' were collected, counted before infinitive and type are added; a verb with just
                ' aspect and pairword is dropped. Skipping existing infinitives also keeps a rerun
                ' from duplicating verbs inserted before a failure.
                If Integer.Parse(findex.ExecuteScalar.ToString) = 0 And currentverb.Count > 2 Then
                    currentverb.Add("infinitive", currentinf)
                    If currentinf.ToLower.EndsWith("ать") Then
                        currentverb.Add("type", "Type 1")
                    Else
                        currentverb.Add("type", "Type 2")
                    End If

                    Dim newnumber As Integer = 0
                    findex = New SQLiteCommand("SELECT MAX(recordnumber) FROM RussianGrammarVerbs", PL.GrammarDatabase)
                    ' recordnumber continues from the current maximum; an empty table yields NULL,
                    ' which Integer.Parse cannot read.
                    newnumber = Integer.Parse(findex.ExecuteScalar.ToString) + 1
                    Dim fquery As New SQLiteCommand("INSERT INTO RussianGrammarVerbs ('recordnumber', 'aspect', 'type', 'infinitive', 'present1', 'present2', 'present3', 'present4', 'present5', 'present6', 'pastfem', 'pastmasc', 'pastneut', 'pastplur', 'future1', 'future2', 'future3', 'future4', 'future5', 'future6', 'subjmasc', 'subjneut', 'subjfem', 'subjplur', 'imperative1', 'imperative2', 'participle1', 'participle2', 'participle3', 'participle4', 'verbaladverb', 'pairword') VALUES (@recordnumber, @aspect, @type, @infinitive, @present1, @present2, @present3, @present4, @present5, @present6, @pastfem, @pastmasc, @pastneut, @pastplur, @future1, @future2, @future3, @future4, @future5, @future6, @subjmasc, @subjneut, @subjfem, @subjplur, @imperative1, @imperative2, @participle1, @participle2, @participle3, @participle4, @verbaladverb, @pairword)", PL.GrammarDatabase)
                    fquery.Parameters.AddWithValue("@recordnumber", newnumber)
                    Dim enumcv = currentverb.GetEnumerator
                    While enumcv.MoveNext
                        fquery.Parameters.AddWithValue("@" & enumcv.Key.ToString, enumcv.Value)
                    End While
                    For Each param As String In New String() {"@aspect", "@type", "@infinitive", "@present1", "@present2", "@present3", "@present4", "@present5", "@present6", "@pastfem", "@pastmasc", "@pastneut", "@pastplur", "@future1", "@future2", "@future3", "@future4", "@future5", "@future6", "@subjmasc", "@subjneut", "@subjfem", "@subjplur", "@imperative1", "@imperative2", "@participle1", "@participle2", "@participle3", "@participle4", "@verbaladverb", "@pairword"}
                        If Not fquery.Parameters.Contains(param) Then
                            fquery.Parameters.AddWithValue(param, "----")
                        End If

                    Next
                    fquery.ExecuteNonQuery()
                    currentverb.Clear()
                Else
                    currentverb.Clear()
                End If
            End If

            currentinf = terms(2)

            If revmap.Contains(terms(3)) Then
                ' The first value seen for a column is kept; later lines repeating that column for
                ' the same verb are ignored.
                If Not currentverb.Contains(revmap(terms(3))) Then
                    currentverb.Add(revmap(terms(3)), RolandNepsonFixup(terms(5)))
                End If
            End If

        Next

        ' Settings lives in VocabDatabase; this runs only after every line is processed.
        Dim query As New SQLiteCommand("UPDATE Settings SET GrammarVersion = 5.21", PL.VocabDatabase)
        query.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Turns codes 1 and 2 into Imperfective and Perfective and blank values into the "----"
    ''' placeholder; it runs on every form, so any form exactly 1 or 2 is converted too.
    ''' </summary>
    Private Function RolandNepsonFixup(ByVal s As String) As String
        If s.ToLower = "1" Then Return "Imperfective"
        If s.ToLower = "2" Then Return "Perfective"
        If s.Trim = "" Then Return "----"
        Return s
    End Function
#End Region

End Class
