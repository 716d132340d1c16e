Imports System.Reflection

''' <summary>
''' Ticker, Word Fall, reading practice (against the stand-in translation server) and the web
''' links (through the stand-in browser), run through the forms the main window opens.
''' </summary>
Public Class TickerReaderLinksTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, but Ui.Start returns at once when the main window
    ''' already exists, so every test here shares one main window, one UI thread and one temporary
    ''' home with its database.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>
    ''' Reads a public or non-public instance field through reflection, so tests can reach state the
    ''' forms keep to themselves, such as the game's falling words, its score or the reader's tip.
    ''' </summary>
    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType.GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>
    ''' Calls a protected On... method by name, which fires the control's event as the control
    ''' itself would, without a real mouse or keyboard.
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Object, ByVal method As String, ByVal e As EventArgs)
        c.GetType.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Walks up from the test assembly's folder one parent at a time and returns the first "stubs"
    ''' folder found, so the nearest one above the build output wins.
    ''' </summary>
    Private Shared Function StubsDir() As String
        Dim d As String = Path.GetDirectoryName(GetType(TickerReaderLinksTests).Assembly.Location)
        While Not Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d)
        End While
        Return Path.Combine(d, "stubs")
    End Function

    ' ---- Ticker ----

    Private Shared Function TickerPairs(ByVal t As frmTicker) As String
        ' Reads the ticker's scrolling text on the UI thread; assertions look in it for "English -
        ' target" pairs made from the words of the selected stack.
        Return Ui.Run(Function() t.sm1.MarqueeText)
    End Function

    <Fact>
    Public Sub TickerScrollsTheStacksKeepsItsPreferencesAndBringsBackTheMainWindow()
        ' AddStack makes "Tick en 1" to "Tick en 3", so finding the third pair shows the ticker
        ' loaded up to the stack's last word.
        Ui.SelectStack("Ticklish", Ui.AddStack("Tick", "Ticklish", 3))
        Dim t As frmTicker = CType(Ui.Open(Ui.Main.ShowTickerToolStripMenuItem, "frmTicker"), frmTicker)
        Assert.False(Ui.Run(Function() Ui.Main.Visible))
        Ui.WaitFor(Function() TickerPairs(t).Contains("Tick en 3 - Tick fo 3"))

        ' Post rather than Run, because the click opens a modal dialog and would only return once
        ' that dialog closes.
        Ui.Post(Sub() t.PreferencesToolStripMenuItem.PerformClick())
        Dim p As frmTickerPrefs = CType(Ui.WaitForm("frmTickerPrefs"), frmTickerPrefs)
        Ui.Run(Sub()
                   p.clrpnlTickerBackColor.BackColor = Color.Navy
                   p.clrpnlTickerForeColor.BackColor = Color.Yellow
                   p.nudTickerSpeed.Value = 7
                   p.btnOK.PerformClick()
               End Sub)
        ' The new settings reach the ticker only after the dialog closes, so the test waits; the
        ' Settings table keeps the colours as the ARGB number in text form, hence the
        ' ToArgb.ToString comparison.
        Ui.WaitFor(Function() Ui.Run(Function() t.sm1.ScrollSpeed = 7 And t.TopMost))
        Assert.Equal(Color.Navy.ToArgb, Ui.Run(Function() t.sm1.BackColor.ToArgb))
        Assert.Equal(Color.Yellow.ToArgb.ToString, Ui.Sql("SELECT TickerForeColor FROM Settings"))

        ' The ticker was on top, so this click turns TopMost off.
        Ui.Run(Sub() t.StayOnTopToolStripMenuItem.PerformClick())
        Assert.False(Ui.Run(Function() t.TopMost))
        Ui.Run(Sub() t.CloseTickerToolStripMenuItem.PerformClick())
        Assert.True(Ui.Run(Function() Ui.Main.Visible))

        ' A freshly opened ticker must read the speed and text colour back from Settings rather
        ' than from the form just closed.
        t = CType(Ui.Open(Ui.Main.ShowTickerToolStripMenuItem, "frmTicker"), frmTicker)
        Ui.WaitFor(Function() Ui.Run(Function() t.sm1.ScrollSpeed = 7 And t.sm1.ForeColor.ToArgb = Color.Yellow.ToArgb))
        Ui.Run(Sub() t.CloseTickerToolStripMenuItem.PerformClick())

        ' Older databases hold 'White', which is no colour number; the saved text colour stays.
        Ui.Sql("UPDATE Settings SET TickerBackColor = 'White'")
        t = CType(Ui.Open(Ui.Main.ShowTickerToolStripMenuItem, "frmTicker"), frmTicker)
        Ui.WaitFor(Function() Ui.Run(Function() t.sm1.BackColor.ToArgb = Color.White.ToArgb And t.sm1.ForeColor.ToArgb = Color.Yellow.ToArgb))
        Ui.Run(Sub() t.CloseTickerToolStripMenuItem.PerformClick())
        ' The tests share one database, so the speed and both colours are put back as numbers
        ' before other tests open the ticker.
        Ui.Sql("UPDATE Settings SET TickerSpeed = 2, TickerBackColor = '-1', TickerForeColor = '-16777216'")
    End Sub

    <Fact>
    Public Sub TickerAndWordFallWithoutASelectedStackSayWhy()
        ' Both menu items are tried in turn, with the selection cleared before each click; Post is
        ' needed because the message box is modal, and AnswerMessage clicks OK and returns "title:
        ' text".
        For Each item As ToolStripMenuItem In {Ui.Main.ShowTickerToolStripMenuItem, Ui.Main.PlayWordFallToolStripMenuItem}
            Ui.Run(Sub() Ui.Main.dgvStacks.ClearSelection())
            Ui.Post(Sub() item.PerformClick())
            Assert.Equal("Insufficient information: Please select a stack in the list first.", Ui.AnswerMessage())
        Next
    End Sub

    <Fact>
    Public Sub TickerRefillsWithTheStacksWordsAsTheyAreNowWhenAllHaveScrolledBy()
        ' The stack starts with two words; a third is inserted straight into the database while
        ' the ticker runs, so only a reload can bring it onto the screen.
        Dim id As Long = Ui.AddStack("Refill", "Ticklish", 2)
        Ui.SelectStack("Ticklish", id)
        Dim t As frmTicker = CType(Ui.Open(Ui.Main.ShowTickerToolStripMenuItem, "frmTicker"), frmTicker)
        ' The ticker is closed even when a wait fails, which shows the main window again for the
        ' tests that follow.
        Try
            Ui.WaitFor(Function() TickerPairs(t).Contains("Refill en 2"))
            Ui.Sql("INSERT INTO Words (StackID, English, Target) VALUES (@p0, 'Refill en 3', 'Refill fo 3')", id)
            ' A high scroll speed makes the current text run out quickly, so the ticker refills
            ' without a long wait.
            Ui.Run(Sub() t.sm1.ScrollSpeed = 500)
            Ui.WaitFor(Function() TickerPairs(t).Contains("Refill en 3"))
            Dim text As String = TickerPairs(t)
            For i As Integer = 1 To 3
                ' Splitting on a pair gives one more piece than it occurs, so a pair shown once
                ' gives 2 pieces and 1 after the subtraction; each of the three must appear
                ' exactly once, and the refill must not repeat the old pairs.
                Assert.Equal(1, text.Split({"Refill en " & i & " - Refill fo " & i}, StringSplitOptions.None).Length - 1)
            Next
        Finally
            Ui.Run(Sub() t.CloseTickerToolStripMenuItem.PerformClick())
        End Try
    End Sub

    ' ---- Word Fall ----

    <Fact>
    Public Sub WordFallDropsWordsScoresHitsAndChargesMisses()
        ' Twelve words give the game enough to drop; opening it hides the main window, which is
        ' checked first.
        Ui.SelectStack("Ticklish", Ui.AddStack("Fall", "Ticklish", 12))
        Dim w As frmWordfall = CType(Ui.Open(Ui.Main.PlayWordFallToolStripMenuItem, "frmWordfall"), frmWordfall)
        Try
            Assert.False(Ui.Run(Function() Ui.Main.Visible))
            ' The game's list of falling word objects is fetched once by reflection and then
            ' counted only on the UI thread, where the game changes it.
            Dim running As ArrayList = CType(Field(w, "Running"), ArrayList)
            Ui.WaitFor(Function() Ui.Run(Function() running.Count >= 9))
            Dim first As Object = Ui.Run(Function() running(0))
            ' The first word's top edge is taken now and must grow later, which shows the word is
            ' falling.
            Dim top As Integer = CType(Field(first, "Location"), Rectangle).Top
            Ui.WaitFor(Function() CType(Field(first, "Location"), Rectangle).Top > top)

            ' The typed answer has a leading space and is in upper case, yet it must still score
            ' 40 and take the word out of the list.
            Ui.Run(Sub() w.TextBox1.Text = " " & CStr(Field(first, "L2")).ToUpper)
            Assert.Equal(40L, CLng(Field(w, "Score")))
            Assert.DoesNotContain(first, Ui.Run(Function() running.ToArray))
            Ui.WaitFor(Function() Ui.Run(Function() w.txtScore.Text = "40"))

            ' Setting TrackBar1.Value in code does not raise Scroll, so OnScroll is called by hand
            ' to make the game pick up the new value.
            Ui.Run(Sub()
                       w.NumericUpDown1.Value = 3
                       w.TrackBar1.Value = 1
                       Raise(w.TrackBar1, "OnScroll", EventArgs.Empty)
                   End Sub)
            ' Within 30 seconds, missed words must cost at least 240 points, taking the score from
            ' 40 down to -200 or below, and no more than 3 words may remain in the list.
            Ui.WaitFor(Function() CLng(Field(w, "Score")) <= -200 And Ui.Run(Function() running.Count <= 3), 30)
        Finally
            ' Closing the game in Finally brings back the main window, which is checked after the
            ' Try block.
            Ui.Run(Sub() w.Close())
        End Try
        Assert.True(Ui.Run(Function() Ui.Main.Visible))
    End Sub

    ' ---- Reading practice ----

    ''' <summary>Runs the stand-in translation server on a free loopback port while the body runs.</summary>
    Private Shared Sub WithTranslationServer(ByVal body As Action)
        ' The server gets two known words in its words file, and the tests expect "chat" to become
        ' "cat" and "été" to become "summer".
        Dim words As String = Path.Combine(Ui.Home, "words.txt")
        File.WriteAllLines(words, {"fr|en" & vbTab & "chat" & vbTab & "cat", "fr|en" & vbTab & "été" & vbTab & "summer"})
        ' Port 0 lets the system pick a free loopback port; the listener stops again so the server
        ' can bind that port itself.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' The server runs under mono with the port and the words file as arguments, and both paths
        ' are quoted in case they contain spaces.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(StubsDir, "TranslationServer", "bin", "TranslationServer.exe") & """ " & port & " """ & words & """")
        psi.UseShellExecute = False
        ' With its output redirected, the test can block on the server's first line, and the body
        ' runs only after it says "Listening".
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Dim server As Process = Process.Start(psi)
        ' The shared setting is changed in place, so its original value is kept and restored in
        ' Finally, and the server is killed there, even when the body fails.
        Dim settings As Configuration.SettingsBase = Global.SollaNo.My.MySettings.Default
        Dim original As Object = settings("TranslationAddress")
        Try
            Assert.StartsWith("Listening", server.StandardOutput.ReadLine)
            settings("TranslationAddress") = "http://127.0.0.1:" & port & "/translate"
            body()
        Finally
            settings("TranslationAddress") = original
            server.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Makes an empty French stack and selects it, opens the reader, then loads the text through
    ''' the Open button and the file dialog, as a user would; Post is used because that dialog is
    ''' modal.
    ''' </summary>
    Private Shared Function OpenReader(ByVal text As String) As frmReader
        Ui.SelectStack("French", Ui.AddStack("Lecture", "French", 0))
        Dim r As frmReader = CType(Ui.Open(Ui.Main.ReadingPracticeToolStripMenuItem, "frmReader"), frmReader)
        Dim file As String = Path.Combine(Ui.Home, "lecture.txt")
        IO.File.WriteAllText(file, text)
        Ui.Post(Sub() r.btnOpen.PerformClick())
        Dim dlg As Form = Ui.WaitForm("DialogForm")
        Ui.Run(Sub()
                   ' The file name box is the combo box with no text yet, and the Open button is
                   ' found by its caption with the "&" accelerator marker removed.
                   AllControls(dlg).OfType(Of ComboBox).First(Function(c) c.Text = "").Text = file
                   AllControls(dlg).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
               End Sub)
        ' The reader is handed back only once its text box shows the whole file.
        Ui.WaitFor(Function() Ui.Run(Function() r.txtText.Text = text))
        Return r
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        ' Lists every child control depth first: each child comes before its own children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Clicks the text at the character index and returns the tip, or Nothing when none shows.</summary>
    Private Shared Function ClickWord(ByVal r As frmReader, ByVal index As Integer) As frmReaderTip
        ' Moves the pointer 2 pixels right of and 4 pixels below the character's top-left corner,
        ' then fires Click directly; the reader finds the word from the pointer position, and all
        ' of this runs in one UI-thread call.
        Return Ui.Run(Function()
                          Cursor.Position = r.txtText.PointToScreen(r.txtText.GetPositionFromCharIndex(index) + New Size(2, 4))
                          Raise(r.txtText, "OnClick", EventArgs.Empty)
                          Dim tip As frmReaderTip = CType(Field(r, "ReaderTip"), frmReaderTip)
                          Return If(tip.Visible, tip, Nothing)
                      End Function)
    End Function

    ''' <summary>
    ''' Clicks the text at the character index on screen, as a user does, once the tip is hidden, and
    ''' returns the tip once the pointer moved onto it reaches its text (the tip is on top there); it
    ''' must show beside the word.
    ''' </summary>
    Private Shared Function ClickWordOnScreen(ByVal r As frmReader, ByVal index As Integer) As frmReaderTip
        ' Settle first, so that the real click lands on a window that is ready to take it.
        Dim tip As frmReaderTip = CType(Ui.Run(Function() Field(r, "ReaderTip")), frmReaderTip)
        Dim over As Boolean = False
        Ui.Settle()
        Dim word As Point = Ui.Run(Function() r.txtText.PointToScreen(r.txtText.GetPositionFromCharIndex(index) + New Size(2, 4)))
        Ui.Run(Sub()
                   ' The MouseMove handler sets "over" only when the pointer actually reaches the
                   ' label, which shows the tip lies on top at that spot.
                   AddHandler tip.Label1.MouseMove, Sub() over = True
                   Cursor.Position = word
               End Sub)
        StartTests.Shell("click 1")
        Ui.WaitFor(Function() Ui.Run(Function()
                                         ' Each poll moves the pointer onto the label once the tip
                                         ' is visible, and the wait ends at the first MouseMove
                                         ' there.
                                         If tip.Visible Then Cursor.Position = tip.Label1.PointToScreen(New Point(5, 5))
                                         Return over
                                     End Function), 10, "The pointer reaching the tip")
        Dim corner As Point = Ui.Run(Function() tip.PointToScreen(Point.Empty))
        ' The tip's corner must lie 20 to 50 pixels right of and below the clicked point, so for a
        ' click at (100, 200) the corner falls between (120, 220) and (150, 250).
        Assert.InRange(corner.X - word.X, 20, 50)
        Assert.InRange(corner.Y - word.Y, 20, 50)
        Return tip
    End Function

    ''' <summary>Clicks a control on screen with the mouse, at the given point or at its middle.</summary>
    Private Shared Sub ClickOnScreen(ByVal c As Control, Optional ByVal x As Integer = -1, Optional ByVal y As Integer = -1)
        ' A negative x or y means the middle of the control, by integer division, so an 80 by 21
        ' control gives (40, 10).
        Dim p As Point = Ui.Run(Function() c.PointToScreen(New Point(If(x < 0, c.Width \ 2, x), If(y < 0, c.Height \ 2, y))))
        StartTests.Shell("mousemove " & p.X & " " & p.Y & " click 1")
    End Sub

    ''' <summary>Opens the tip's stack list with a click on its arrow and clicks the item with the text.</summary>
    Private Shared Sub ChooseStackOnScreen(ByVal tip As frmReaderTip, ByVal text As String)
        Dim c As ComboBox = tip.cmbStack
        ' A point 8 pixels from the right edge hits the drop-down arrow.
        ClickOnScreen(c, Ui.Run(Function() c.Width - 8))
        Ui.WaitFor(Function() Ui.Run(Function() c.DroppedDown), 10, "The stack list opening")
        ' The open list starts right below the box, so item i's middle is at Height + ItemHeight ×
        ' i + ItemHeight \ 2; with Height 21, ItemHeight 15 and i = 2 that is 21 + 30 + 7 = 58.
        ClickOnScreen(c, 10, Ui.Run(Function() c.Height + c.ItemHeight * c.Items.IndexOf(text) + c.ItemHeight \ 2))
        Ui.WaitFor(Function() Ui.Run(Function() c.Text = text And Not c.DroppedDown), 10, "The stack chosen")
    End Sub

    <Fact>
    Public Sub ReadingPracticeTranslatesAClickedWordAndAddsItToANewOrExistingStack()
        WithTranslationServer(
            Sub()
                ' After the ten line feeds, index 10 is "L", 12 the space and 13 to 16 "chat", so
                ' indexes 14, 15 and 16 all fall inside "chat".
                Dim r As frmReader = OpenReader(StrDup(10, vbLf) & "Le chat dort.")
                Try
                    Dim tip As frmReaderTip = ClickWordOnScreen(r, 14)
                    Assert.Equal("cat", Ui.Run(Function() tip.Label1.Text))
                    ' "Add New..." makes Add ask for a name; the new stack must get the French
                    ' language and the pair with English "cat" and target "chat".
                    ChooseStackOnScreen(tip, "Add New...")
                    ClickOnScreen(tip.btnAdd)
                    Dim box As frmInputBoxReplacement = CType(Ui.WaitForm("frmInputBoxReplacement"), frmInputBoxReplacement)
                    Ui.Run(Sub()
                               box.txtInput.Text = "Lecture new"
                               box.btnOK.PerformClick()
                           End Sub)
                    Ui.WaitFor(Function() Not Ui.Run(Function() tip.Visible))
                    Assert.Equal("cat|chat", Ui.Sql("SELECT English || '|' || Target FROM Words JOIN Stacks ON Stacks.ID = StackID WHERE Name = 'Lecture new' AND StackLanguage = 'French'"))

                    ' Another letter: Mono takes a second click on the same spot for a double click.
                    tip = ClickWordOnScreen(r, 15)
                    ChooseStackOnScreen(tip, "Lecture")
                    ClickOnScreen(tip.btnAdd)
                    Ui.WaitFor(Function() Not Ui.Run(Function() tip.Visible))
                    Assert.Equal("cat|chat", Ui.Sql("SELECT English || '|' || Target FROM Words JOIN Stacks ON Stacks.ID = StackID WHERE Name = 'Lecture'"))

                    ' With the first language set to French, the same language as the stack, the
                    ' click must bring a message box; Post is used because that box is modal.
                    Ui.Run(Sub() r.cmbL1.Text = "French")
                    Ui.Post(Sub() ClickWord(r, 14))
                    Assert.StartsWith("Choose Languages: Please choose a different language", Ui.AnswerMessage())

                    ' Quit takes the tip off the screen, and the main window then lists the new stack.
                    Ui.Run(Sub() r.cmbL1.Text = "English")
                    tip = ClickWordOnScreen(r, 16)
                    ClickOnScreen(r.btnClose)
                    Ui.WaitFor(Function() Ui.Run(Function() r.IsDisposed))
                    Assert.False(Ui.Run(Function() tip.Visible))
                    Assert.Contains("Lecture new", Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).Select(Function(row) row.Cells(0).Value.ToString).ToList))
                Finally
                    ' The reader is closed here only if the test did not already close it.
                    Ui.Run(Sub() If Not r.IsDisposed Then r.btnClose.PerformClick())
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ReaderPicksTheWordUnderTheClickAndReadsTheServiceAnswer()
        WithTranslationServer(
            Sub()
                ' In "(Été), chien x", index 2 is the "t" of "Été", index 6 is the space after the
                ' comma, and index 9 is the "i" of "chien", which the words file does not hold.
                Dim r As frmReader = OpenReader("(Été), chien x")
                Try
                    ' Brackets and punctuation are dropped and case is ignored.
                    Assert.Equal("summer", Ui.Run(Function() ClickWord(r, 2).Label1.Text))
                    ' A word the service gives back unchanged has no translation.
                    Dim tip As frmReaderTip = ClickWord(r, 9)
                    Assert.Equal({"(no translation available)", "False"}, Ui.Run(Function() {tip.Label1.Text, tip.btnAdd.Enabled.ToString}))
                    ' A click on a space shows no tip.
                    Assert.Null(ClickWord(r, 6))
                    ' No answer from the service: no translation and nothing to add.
                    Global.SollaNo.My.MySettings.Default("TranslationAddress") = "http://127.0.0.1:1/translate"
                    ' The address now points at port 1, where the test expects no answer;
                    ' WithTranslationServer restores the original address afterwards.
                    tip = ClickWord(r, 2)
                    Assert.Equal({"(no translation available)", "False"}, Ui.Run(Function() {tip.Label1.Text, tip.btnAdd.Enabled.ToString}))
                Finally
                    Ui.Run(Sub() r.btnClose.PerformClick())
                End Try
            End Sub)
    End Sub

    ' ---- Links ----

    <Fact>
    Public Sub HelpWebsiteLinkAndDonatePictureOpenTheirAddresses()
        Dim log As String = Path.Combine(Ui.Home, "browser.log")
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The stubs Browser folder goes first on PATH, with ":" as the separator, so any browser
        ' the program launches is found there; each launch is expected to add the address it got
        ' as one line to the log file.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(StubsDir, "Browser") & ":" & oldPath)
        Environment.SetEnvironmentVariable("SOLLANO_BROWSER_LOG", log)
        Try
            ' One at a time: each browser appends to the same log.
            Dim clicks As Action() = {Sub() Ui.Main.HowToUseVocabularyTrainerToolStripMenuItem.PerformClick(),
                                      Sub() Raise(Ui.Main.LinkLabel3, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Ui.Main.LinkLabel3.Links(0))),
                                      Sub() Raise(Ui.Main.PictureBox1, "OnClick", EventArgs.Empty)}
            For i As Integer = 0 To 2
                ' n keeps this pass's line count for the lambda, and waiting for exactly n lines
                ' before the next click keeps the log in click order.
                Dim n As Integer = i + 1
                Ui.Run(clicks(i))
                Ui.WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = n)
            Next
            Assert.Equal({"http://www.vocabtrainer.example/docs.html", "http://www.vocabtrainer.example", "https://secure.vocabtrainer.example/donate/donate.php"}, File.ReadAllLines(log))
        Finally
            ' PATH is put back for the other tests in the same process.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub
End Class
