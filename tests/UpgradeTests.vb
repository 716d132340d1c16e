Imports System.Threading

''' <summary>
''' Starts the program (as its own process) on a database of an older layout, twice.
''' </summary>
Public Class UpgradeTests
    Implements IClassFixture(Of UpgradeTests.OlderDatabase)

    ''' <summary>
    ''' Built once for the test class through IClassFixture: it writes an older-layout database into
    ''' a fresh home, starts and quits the program there twice, and then does the same for two homes
    ''' that already have version columns, keeping a full text dump after each start.
    ''' </summary>
    Public Class OlderDatabase
        Public ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "sollano-upgrade-" & Guid.NewGuid.ToString("N"))
        ''' <summary>
        ''' Equal dumps after the first and second start show that a second start changes nothing
        ''' more.
        ''' </summary>
        Public ReadOnly AfterFirst, AfterSecond As String
        Public ReadOnly AfterVersioned As New List(Of String)

        Public Sub New()
            ' This is the older layout: Words has no TotalMisses or TotalCorrects, Settings has no
            ' Matching or version columns, and MasteredDate is declared DATETIME.
            Dim tables As String = "CREATE TABLE Stacks (Name TEXT, ID INTEGER PRIMARY KEY NOT NULL, MasteredDate DATETIME, Comments TEXT, StackLanguage TEXT);" &
                 "CREATE TABLE Words (ID INTEGER PRIMARY KEY, StackID INTEGER, English TEXT, Target TEXT, Learned INTEGER DEFAULT 0, Mastered INTEGER DEFAULT 0, ShownBefore INTEGER DEFAULT 0, LastTry1Result INTEGER DEFAULT 0, LastTry2Result INTEGER DEFAULT 0, LastTry3Result INTEGER DEFAULT 0, LastTry4Result INTEGER DEFAULT 0, LastTry5Result INTEGER DEFAULT 0);" &
                 "CREATE TABLE LastTestedWords (WordID INTEGER, TestTime TEXT);" &
                 "CREATE TABLE Settings (DefaultStacksLanguage TEXT, StackListColor1 INTEGER, StackListColor2 INTEGER, DaysBeforeStale INTEGER, DoNotPickFromLastX INTEGER, L1Name TEXT, FontName TEXT, FontSize REAL);"
            ' The database goes in the ".SollaNo" folder under the home, where Exec and RunOnce
            ' both look for it.
            Directory.CreateDirectory(Path.Combine(Home, ".SollaNo"))
            ' Stack 7 with its two words lets the tests check that rows survive the upgrade; one
            ' command runs all these statements in order.
            Exec(tables & "INSERT INTO Settings VALUES ('Italian', -1, -2359297, 14, 3, 'English', 'Microsoft Sans Serif', 12);" &
                 "INSERT INTO Stacks VALUES ('Colori', 7, NULL, 'old', 'Italian');" &
                 "INSERT INTO Words (StackID, English, Target, Learned) VALUES (7, 'red', 'rosso', 1), (7, 'blue', 'blu', 0);")
            AfterFirst = RunOnce(Home)
            AfterSecond = RunOnce(Home)
            ' 5.2 databases that already have their version columns: one without and one with the
            ' columns that the start-up probes look for.
            For Each probed In {"", "ALTER TABLE Words ADD COLUMN TotalMisses INTEGER; ALTER TABLE Words ADD COLUMN TotalCorrects INTEGER; ALTER TABLE Settings ADD COLUMN MatchingMode INTEGER; ALTER TABLE Settings ADD COLUMN MatchingARGB INTEGER; ALTER TABLE Settings ADD COLUMN MatchingQRGB INTEGER;"}
                ' The homes are numbered by how many dumps exist so far, which gives "-versioned0"
                ' and then "-versioned1".
                Dim versioned As String = Home & "-versioned" & AfterVersioned.Count
                Directory.CreateDirectory(Path.Combine(versioned, ".SollaNo"))
                ' The empty argument keeps the default database file while pointing Exec at this
                ' versioned home.
                Exec(tables & probed & "ALTER TABLE Settings ADD COLUMN GrammarVersion REAL; ALTER TABLE Settings ADD COLUMN DatabaseVersion REAL;" &
                     "INSERT INTO Settings (DefaultStacksLanguage, FontName, FontSize, GrammarVersion, DatabaseVersion) VALUES ('Latin', 'Microsoft Sans Serif', 12, 5.2, 5.2);" &
                     "INSERT INTO Stacks VALUES ('Verba', 3, '2011-05-06 07:08:09', '', 'Latin'); INSERT INTO Words (StackID, English, Target) VALUES (3, 'word', 'verbum');", , versioned)
                AfterVersioned.Add(RunOnce(versioned))
            Next
        End Sub

        Public Function Exec(ByVal sql As String, Optional ByVal db As String = "SollaNo.db", Optional ByVal home As String = Nothing) As Object
            ' Each call opens its own connection and returns the first column of the first row.
            Using c As New SQLiteConnection("Data Source=" & Path.Combine(If(home, Me.Home), ".SollaNo", db))
                c.Open()
                Return New SQLiteCommand(sql, c).ExecuteScalar()
            End Using
        End Function

        ''' <summary>Starts the program, quits it from the File menu, and returns the whole vocabulary database as text.</summary>
        Private Function RunOnce(ByVal home As String) As String
            Dim program As Process = StartTests.StartProgram(home)
            ' Waits for a window whose title matches the pattern, gives start-up 3 seconds to
            ' finish, then activates the window and quits with Alt+F and Q; the program must exit
            ' within 20 seconds.
            Dim window As String = StartTests.WaitForWindow("^SollaNo \(Version")
            Thread.Sleep(3000)
            StartTests.Shell("windowactivate --sync " & window & " key --delay 300 alt+f q")
            Assert.True(program.WaitForExit(20000))
            Dim dump As New Text.StringBuilder
            Using c As New SQLiteConnection("Data Source=" & Path.Combine(home, ".SollaNo", "SollaNo.db"))
                c.Open()
                Dim tables As New List(Of String)
                ' The dump first lists each schema entry's CREATE statement, sorted by name, so
                ' any change to a column's type shows in the text.
                Using r = New SQLiteCommand("SELECT name, sql FROM sqlite_master ORDER BY name", c).ExecuteReader()
                    While r.Read()
                        tables.Add(r.GetString(0))
                        dump.AppendLine(r.GetString(1))
                    End While
                End Using
                For Each t In tables
                    ' Every row is written as "column=value;" pairs in column order, so
                    ' "Name=Colori;ID=7;" also shows that the column order was kept.
                    Using r = New SQLiteCommand("SELECT * FROM [" & t & "]", c).ExecuteReader()
                        While r.Read()
                            For i As Integer = 0 To r.FieldCount - 1
                                dump.Append(r.GetName(i) & "=" & r.GetValue(i).ToString & ";")
                            Next
                            dump.AppendLine()
                        End While
                    End Using
                Next
            End Using
            Return dump.ToString
        End Function
    End Class

    Private ReadOnly Db As OlderDatabase

    ''' <summary>
    ''' xUnit hands the one shared fixture to every test instance.
    ''' </summary>
    Public Sub New(ByVal db As OlderDatabase)
        Me.Db = db
    End Sub

    <Fact>
    Public Sub StartUpgradesAnOlderDatabaseOnceAndKeepsItsData()
        For Each column In {"TotalMisses=0", "TotalCorrects=0", "MatchingMode=0", "MatchingARGB=-4128769", "MatchingQRGB=-61", "GrammarVersion=5.21", "DatabaseVersion=5.23", "ProgressInsteadOfCount=1", """MasteredDate"" TEXT", "Name=Colori;ID=7;", "English=blue;Target=blu;"}
            Assert.Contains(column, Db.AfterFirst)
        Next
        ' After both starts there must still be exactly the two seeded words in stack 7, with none
        ' lost and none doubled.
        Assert.Equal(2L, CLng(Db.Exec("SELECT COUNT(*) FROM Words WHERE StackID = 7")))
        Assert.Equal(Db.AfterFirst, Db.AfterSecond)
        For Each versioned In Db.AfterVersioned
            For Each column In {"DatabaseVersion=5.23", "ProgressInsteadOfCount=1", """MasteredDate"" TEXT", "Name=Verba;ID=3;MasteredDate=2011-05-06 07:08:09;"}
                Assert.Contains(column, versioned)
            Next
            ' Upgrading Stacks must leave no table named "__temp__Stacks" behind.
            Assert.DoesNotContain("__temp__Stacks", versioned)
        Next
    End Sub

    <Fact>
    Public Sub VerbUpdateWritesEveryVerbWithItsRules()
        ' This reads GrammarTables.db from the fixture's first home after the program's two starts
        ' there.
        Assert.Equal(4L, CLng(Db.Exec("SELECT COUNT(*) FROM RussianGrammarVerbs WHERE infinitive IN ('танцевать', 'станцевать', 'строить', 'построить')", "GrammarTables.db")))
        ' The first value for a column wins; a blank form is "----"; aspect codes become words.
        Assert.Equal("танцую", Db.Exec("SELECT present1 FROM RussianGrammarVerbs WHERE infinitive = 'танцевать'", "GrammarTables.db"))
        Assert.Equal("----|Perfective|Type 1", Db.Exec("SELECT present1 || '|' || aspect || '|' || type FROM RussianGrammarVerbs WHERE infinitive = 'станцевать'", "GrammarTables.db"))
        Assert.Equal("Imperfective|Type 2|построить", Db.Exec("SELECT aspect || '|' || type || '|' || pairword FROM RussianGrammarVerbs WHERE infinitive = 'строить'", "GrammarTables.db"))
    End Sub
End Class
