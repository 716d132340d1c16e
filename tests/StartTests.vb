Imports System.Threading

''' <summary>
''' Starts the built program as a user does (its own process, on a new HOME) and drives its window
''' with xdotool.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Reads all of xdotool's output before waiting for the exit, so a full output pipe cannot
    ''' stall the child, and trims it, so no output gives an empty string.
    ''' </summary>
    Friend Shared Function Shell(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    Friend Shared Function StartProgram(ByVal home As String) As Process
        ' UseShellExecute must be off for the HOME override to reach the child; the new HOME makes
        ' the program create its .SollaNo folder inside the test's directory.
        Dim info As New ProcessStartInfo("mono", """" & GetType(frmSollaNo).Assembly.Location & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = home
        Return Process.Start(info)
    End Function

    Friend Shared Function WaitForWindow(ByVal title As String) As String
        Dim window As String = ""
        Ui.WaitFor(Function()
                       ' The title is passed as a pattern, and only the first window id found is
                       ' kept; an empty result keeps the wait going.
                       window = Shell("search --name """ & title & """").Split(ControlChars.Lf).FirstOrDefault()
                       Return window <> ""
                   End Function, 60, title)
        Return window
    End Function

    <Fact>
    Public Sub StartKeepsDatabasesAndBoundsAndQuitEnds()
        ' A fresh, unique HOME makes the first start create both databases from nothing.
        Dim home As String = Path.Combine(Path.GetTempPath(), "sollano-start-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(home)
        Dim program As Process = StartProgram(home)
        Dim window As String = WaitForWindow("^SollaNo \(Version 5\.23\.0\)$")
        Dim db As String = Path.Combine(home, ".SollaNo", "SollaNo.db")
        Assert.True(File.Exists(db))
        Assert.True(File.Exists(Path.Combine(home, ".SollaNo", "GrammarTables.db")))
        Thread.Sleep(3000) ' the splash
        Shell("windowmove " & window & " 150 120")
        Thread.Sleep(1000)
        Shell("windowsize " & window & " 700 480")
        Thread.Sleep(1000)
        ' The geometry output names the window id, which is removed so it can be compared with the
        ' window of the second start, which gets another id.
        Dim moved As String = Shell("getwindowgeometry " & window).Replace(window, "")
        ' Keys are sent 300 ms apart once the window is active, and the wait below allows 20
        ' seconds for the program to end.
        Shell("windowactivate --sync " & window & " key --delay 300 alt+f q")
        Assert.True(program.WaitForExit(20000), "Quit ends the program")
        Using c As New SQLiteConnection("Data Source=" & db)
            c.Open()
            ' The stack is written after the program ends, so the second start must keep the
            ' existing database rather than replace it.
            Assert.Equal(0L, CLng(New SQLiteCommand("SELECT COUNT(*) FROM Stacks", c).ExecuteScalar()))
            Call New SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage) VALUES ('Kept', 'German')", c).ExecuteNonQuery()
        End Using

        program = StartProgram(home)
        window = WaitForWindow("^SollaNo \(Version")
        Dim bounds As String = ""
        ' Polls up to 40 times at 500 ms, about 20 seconds, since the saved bounds may be applied
        ' after the window appears.
        For i As Integer = 1 To 40
            bounds = Shell("getwindowgeometry " & window).Replace(window, "")
            If bounds = moved Then Exit For
            Thread.Sleep(500)
        Next
        Assert.Equal(moved, bounds)
        Using c As New SQLiteConnection("Data Source=" & db)
            c.Open()
            Assert.Equal(1L, CLng(New SQLiteCommand("SELECT COUNT(*) FROM Stacks WHERE Name = 'Kept'", c).ExecuteScalar()))
        End Using
        program.Kill()
    End Sub
End Class
