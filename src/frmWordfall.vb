''' <summary>
''' A vocabulary drill in which English words fall down a panel and the player types each word's
''' foreign counterpart to clear it. A background thread started by RunWords loops until the form
''' closes: it moves words down one pixel at a time, drops those that pass the bottom with a
''' penalty, and adds at most one new word per pass at a free spot near the top. A 100 ms timer
''' repaints the panel, and typing in the text box removes matching words and adds to the score. The
''' loop thread, the paint handler and the typing handler all share the Running list and take
''' SyncLock on it. RunWords must only be called once Owner is a frmSollaNo, because both it and
''' FormClosing cast Owner to that type.
''' </summary>
Public Class frmWordfall

    ''' <summary>
    ''' Vocabulary pool, filled by RunWords; UpdateWord picks random entries from it.
    ''' </summary>
    Dim Words As ArrayList
    ''' <summary>
    ''' Falling words, shared between the loop thread and UI handlers; each access is wrapped in
    ''' SyncLock on this list.
    ''' </summary>
    Dim Running As New ArrayList

    Dim MaxAtOnce As Integer = 9

    ''' <summary>
    ''' Seconds a word waits between one-pixel drops, so a smaller value means faster falling; set
    ''' by the trackbar and nudged by 0.002 at score thresholds.
    ''' </summary>
    Dim Interval As Single = 0.077

    Dim Rand As New System.Random()

    Dim WordThread As System.Threading.Thread

    Dim TextFont As New Font("Arial", 9.5)

    Dim Score As Long = 0

    Dim InCritSection As Boolean = False

    Dim IsClosed As Boolean

    Private WithEvents updTimer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' L1 is shown while the word falls and L2 is the expected answer; Location's height covers two
    ''' text lines.
    ''' </summary>
    Private Class RunningWord
        Public L1 As String
        Public L2 As String
        Public Location As Rectangle
        Public UpdatedTime As System.DateTime
    End Class

    Private Sub frmWordfall_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If WordThread IsNot Nothing Then WordThread.Abort()
        ' Lets UpdateWord's loop see the close and exit on its next pass.
        IsClosed = True
        DirectCast(Owner, frmSollaNo).Show()
    End Sub

    Public Sub RunWords()
        Words = DirectCast(Owner, frmSollaNo).DumpSelectedStacksToWordArrayList(False, True, True)
        WordThread = New System.Threading.Thread(AddressOf UpdateWord)
        WordThread.Start()
    End Sub

    ''' <summary>
    ''' Each pass drops every word whose UpdatedTime is older than Interval by one pixel, then adds
    ''' one word if fewer than MaxAtOnce are running.
    ''' </summary>
    Public Sub UpdateWord()
        While True
            If IsClosed Then Exit While
            Dim Dirty As Boolean = False
            Try
                SyncLock Running
                For I As Integer = 0 To Running.Count - 1
                    If I > Running.Count - 1 Then Exit For
                    Dim TheRunningWord As RunningWord = DirectCast(Running(I), RunningWord)
                    If Now.Subtract(TheRunningWord.UpdatedTime).TotalSeconds > Interval Then
                        Dirty = True
                        Dim TopLeft As Point = New Point(TheRunningWord.Location.Location.X, TheRunningWord.Location.Location.Y + 1)
                        Dim R As Rectangle = TheRunningWord.Location
                        R.Location = TopLeft
                        TheRunningWord.Location = R
                        TheRunningWord.UpdatedTime = Now
                        ' The word leaves once its top edge is below the panel; with height 300
                        ' that happens at Y = 301.
                        If TheRunningWord.Location.Location.Y > FallPanel.Height Then
                            Running.RemoveAt(I)
                            Score -= 50
                            ' Below -200 each miss slows the fall, e.g. 0.077 becomes 0.079.
                            If Score < -200 Then Interval += 0.002
                        End If
                    End If
                Next
                End SyncLock
            Catch
            End Try

            ' Up to 1000 random picks look for an English/foreign pair not already falling; a
            ' duplicate jumps to LoopErReal to retry, and the first unique pair jumps to
            ' OutOfWordLoop.
            Dim TriesToAdd As Integer = 1000
            Dim Current As Integer = 0
            If Running.Count < MaxAtOnce Then
                Try
                    SyncLock Running
                    While Current < TriesToAdd
                        Current += 1
                        ' With an empty Words list, Next(0, 0) gives 0 and Item(0) throws, which
                        ' the Catch absorbs, so nothing is added.
                        Dim Index As Integer = Rand.Next(0, Words.Count)
                        Dim L1 As String = DirectCast(Words.Item(Index), clsVocabWord).English
                        Dim L2 As String = DirectCast(Words.Item(Index), clsVocabWord).Foreign
                        For K As Integer = 0 To Running.Count - 1
                            If L1 = DirectCast(Running.Item(K), RunningWord).L1 And L2 = DirectCast(Running.Item(K), RunningWord).L2 Then
                                GoTo LoopErReal
                            End If
                        Next

                        Dim InsertWord As New RunningWord
                        InsertWord.L1 = L1
                        InsertWord.L2 = L2
                        InsertWord.UpdatedTime = Now
                        InsertWord.Location = FindNonCollisionRect(L1, L2)
                        Running.Add(InsertWord)
                        Dirty = True
                        GoTo OutOfWordLoop
LoopErReal:
                    End While
                    End SyncLock
                Catch
                End Try
            End If
OutOfWordLoop:
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.SpinWait(5)
        End While
    End Sub

    ''' <summary>
    ''' Sizes the box from the wider of the two strings, wrapped to the panel width, and doubles its
    ''' height for two lines. Random boxes are tried until one overlaps no running word; after 1000
    ''' failures the last box is returned anyway.
    ''' </summary>
    Public Function FindNonCollisionRect(ByVal L1 As String, ByVal L2 As String) As Rectangle
        Dim L1Ext As SizeF
        Dim L2Ext As SizeF
        Using Gr As Graphics = FallPanel.CreateGraphics()
            L1Ext = Gr.MeasureString(L1, TextFont, FallPanel.Width)
            L2Ext = Gr.MeasureString(L2, TextFont, FallPanel.Width)
        End Using
        Dim MaxExt As SizeF = IIf(L1Ext.Width > L2Ext.Width, L1Ext, L2Ext)
        MaxExt.Height *= 2
        Dim Tries As Integer = 0
        Dim MaxTries As Integer = 1000

        Dim ToTry As New Rectangle()
        While Tries < MaxTries
            ' X keeps the box inside the panel width and Y stays in the top eighth; for a 400x240
            ' panel and a 60-wide word, X is in 0..339 and Y in 0..29.
            ToTry = New Rectangle(Rand.Next(0, FallPanel.Width - MaxExt.Width), _
                Rand.Next(0, FallPanel.Height / 8), CInt(MaxExt.Width), CInt(MaxExt.Height))
            Tries += 1
            For K As Integer = 0 To Running.Count - 1
                If Intersects(ToTry, DirectCast(Running(K), RunningWord).Location) Then
                    Continue While
                End If
            Next
            Exit While
        End While

        Return ToTry
    End Function

    Public Function Intersects(ByVal r1 As Rectangle, ByVal r2 As Rectangle) As Boolean
        ' The strict comparisons make touching edges count as overlap; r1.Right = 50 and r2.Left =
        ' 50 intersect.
        Return Not (r2.Left > r1.Right Or r2.Right < r1.Left Or r2.Top > r1.Bottom Or r2.Bottom < r1.Top)
    End Function

    Private Sub FallPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles FallPanel.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
        g.Clear(Color.LightBlue)
        Try
            SyncLock Running
            ' Below two thirds of the panel height the answer is drawn as a red second line.
            Dim YSpaceLine As Integer = CInt(FallPanel.Height / 3 * 2)
            For I As Integer = 0 To Running.Count - 1
                If I > Running.Count - 1 Then Exit For
                Dim Word As RunningWord = DirectCast(Running(I), RunningWord)

                If Word.Location.Top < YSpaceLine Then
                    g.DrawString(Word.L1, TextFont, Brushes.Black, Word.Location.X, Word.Location.Y)
                Else
                    g.DrawString(Word.L1 & vbCrLf & Word.L2, TextFont, Brushes.Red, Word.Location.X, Word.Location.Y)
                End If
            Next
            End SyncLock
        Catch
        End Try
        g.DrawLine(Pens.Red, 0, FallPanel.Height, FallPanel.Width, FallPanel.Height)

        ' Assigns only when the text differs, so the box is not rewritten on every repaint.
        If txtScore.Text <> Score.ToString Then txtScore.Text = Score.ToString
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Trackbar value is in milliseconds; 77 gives 0.077 seconds.
        Interval = TrackBar1.Value / 1000
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Backspace clears the whole entry rather than one character.
        If e.KeyCode = Keys.Back Then TextBox1.Text = ""
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Matching ignores case, surrounding spaces and diacritics on both sides.
        Dim SearchWord As String = frmSollaNo.RemoveDiacritics(TextBox1.Text.ToLower.Trim)
        Dim LineOnHalf As Integer = Math.Round(FallPanel.Height / 2)
        Try
            SyncLock Running
            For I As Integer = 0 To Running.Count - 1
                If I > Running.Count - 1 Then Exit Sub
                Dim RunWord As RunningWord = DirectCast(Running(I), RunningWord)
                If SearchWord = frmSollaNo.RemoveDiacritics(RunWord.L2.Trim.ToLower) Then
                    ' Catching a word in the upper half earns 40, lower down 20.
                    If RunWord.Location.Top < LineOnHalf Then
                        Score += 40
                    Else
                        Score += 20
                    End If
                    ' Clearing raises TextChanged again on this thread; SyncLock is reentrant, so
                    ' the nested call runs with an empty search.
                    TextBox1.Text = ""
                    ' Above 200 each hit speeds the fall by 0.002 seconds.
                    If Score > 200 Then Interval -= 0.002
                    Running.RemoveAt(I)

                End If
            Next
            End SyncLock
        Catch
        End Try
    End Sub

    Private Sub frmWordfall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.CacheText, False)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, False)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' Repaint rate is independent of the movement thread's timing.
        updTimer.Interval = 100
        updTimer.Start()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        MaxAtOnce = NumericUpDown1.Value
    End Sub

    Private Sub updTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updTimer.Tick
        FallPanel.Invalidate()
        Application.DoEvents()
    End Sub

End Class
