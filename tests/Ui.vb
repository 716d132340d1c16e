Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the real main window as the program does, on one UI thread with a message loop, over a
''' temporary HOME; tests act on it through Run/Post and answer the dialogs it opens.
''' </summary>
Public Module Ui
    Public Main As frmSollaNo
    Public Home As String
    Private ReadOnly Started As New Object
    Private ReadOnly FormClosing As FieldInfo = GetType(Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)

    Public Sub Start()
        SyncLock Started
            If Main IsNot Nothing Then Return
            Home = Path.Combine(Path.GetTempPath(), "sollano-test-" & Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(Home)
            Environment.SetEnvironmentVariable("HOME", Home)
            Dim ready As New ManualResetEvent(False)
            ' An error in a handler is written to the log instead of opening Mono's error dialog.
            AddHandler Application.ThreadException, Sub(sender, e) Console.WriteLine("UI thread error: " & e.Exception.ToString)
            Dim t As New Thread(Sub()
                                    Main = Global.SollaNo.My.MyProject.Forms.frmSollaNo
                                    Main.Show()
                                    Main.Activate()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
            WaitFor(Function() Run(Function() Main.settings.Owner IsNot Nothing))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once no dialog is closing (for up to 10 seconds), as a user acts only
    ''' after a dialog is gone and the code after its ShowDialog has run; a UI thread that does not
    ''' answer in a minute fails the test.
    ''' </summary>
    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        If Not Main.InvokeRequired Then Return f()
        Dim closingWait As Date = Now.AddSeconds(10)
        Do
            Dim ran As Boolean = False
            Dim r As IAsyncResult = Main.BeginInvoke(New Func(Of Object)(Function()
                                                                             If Now < closingWait AndAlso ClosingDialog() IsNot Nothing Then Return Nothing
                                                                             ran = True
                                                                             Return f()
                                                                         End Function))
            If Not r.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("The UI thread did not answer")
            Dim result As Object = Main.EndInvoke(r)
            If ran Then Return CType(result, T)
            Thread.Sleep(20)
        Loop
    End Function

    ''' <summary>A modal window whose Close has begun while its loop still runs (Mono's own flag).</summary>
    Private Function ClosingDialog() As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso CBool(FormClosing.GetValue(f)))
    End Function

    Public Sub Run(ByVal a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>
    ''' On the UI thread, what a user's click still waits for, or Nothing: a closing dialog to be
    ''' gone (for up to 10 seconds from since), and the newest dialog (or the main window) to be enabled again (a hidden dialog's loop
    ''' may still run) and active (Mono's ShowDialog takes the active window as the dialog's owner).
    ''' </summary>
    Private Function Blocker(ByVal since As Date) As String
        Dim shown As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList
        Dim closing As Form = If(Now < since.AddSeconds(10), ClosingDialog(), Nothing)
        Dim top As Form = If(shown.LastOrDefault(Function(f) f.Modal), shown.FirstOrDefault(Function(f) f Is Main))
        If closing IsNot Nothing Then Return closing.Name & " to close"
        If top Is Nothing Then Return Nothing
        If Not top.Enabled Then Return top.Name & " to be enabled again"
        If Form.ActiveForm Is top Then Return Nothing
        top.Activate()
        Return top.Name & " to be active"
    End Function

    ''' <summary>Waits until a user could click, before a test changes the main window's selection.</summary>
    Public Sub Settle()
        Dim since As Date = Now
        WaitFor(Function() Run(Function() Blocker(since) Is Nothing), what:="A window ready for a click")
    End Sub

    ''' <summary>
    ''' Starts an action that opens a modal window and returns at once, once a user could click. It
    ''' checks and starts in one turn of the UI thread, as focus may move between two turns.
    ''' </summary>
    Public Sub Post(ByVal a As Action)
        Dim since As Date = Now
        Dim waiting As String = Nothing
        Do
            Dim decided As New ManualResetEvent(False)
            Main.BeginInvoke(Sub()
                                 waiting = Blocker(since)
                                 decided.Set()
                                 If waiting IsNot Nothing Then Return
                                 Try
                                     a()
                                 Catch ex As Exception
                                     Console.WriteLine("UI thread error: " & ex.ToString)
                                 End Try
                             End Sub)
            decided.WaitOne()
            If waiting Is Nothing Then Return
            If Now > since.AddSeconds(60) Then Throw New TimeoutException("Waited in vain for " & waiting)
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Clicks a menu item or button of the main window and returns the form it opens.</summary>
    Public Function Open(ByVal item As Object, ByVal formName As String) As Form
        Post(Sub() item.PerformClick())
        Return WaitForm(formName)
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60, Optional ByVal what As String = "Condition")
        Dim until As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > until Then Throw New TimeoutException(what & " not met in time")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>Waits for a shown form whose type name is given and returns it.</summary>
    Public Function WaitForm(ByVal typeName As String) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = Run(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = typeName))
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    ''' <summary>Waits for a message box, clicks the button with the given text and returns the box's title and message.</summary>
    Public Function AnswerMessage(Optional ByVal button As String = "OK") As String
        Dim box As Form = WaitForm("MessageBoxForm")
        Return Run(Function()
                       Dim text As String = box.Text & ": " & CStr(box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                       Dim b As Button = box.Controls.OfType(Of Button).FirstOrDefault(Function(c) c.Text.Replace("&", "") = button)
                       If b Is Nothing Then Throw New InvalidOperationException("No button " & button & " in " & text)
                       b.PerformClick()
                       Return text
                   End Function)
    End Function

    Public Function Sql(ByVal query As String, ParamArray values() As Object) As Object
        Return Run(Function()
                       Using c As New SQLiteCommand(query, Main.VocabDatabase)
                           For i As Integer = 0 To values.Length - 1
                               c.Parameters.AddWithValue("@p" & i, values(i))
                           Next
                           Return c.ExecuteScalar()
                       End Using
                   End Function)
    End Function

    ''' <summary>Adds a stack of words (English i / Foreign i) and returns its ID.</summary>
    Public Function AddStack(ByVal name As String, ByVal language As String, ByVal words As Integer) As Long
        Sql("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@p0, @p1, '')", name, language)
        Dim id As Long = CLng(Sql("SELECT MAX(ID) FROM Stacks"))
        For i As Integer = 1 To words
            Sql("INSERT INTO Words (StackID, English, Target) VALUES (@p0, @p1, @p2)", id, name & " en " & i, name & " fo " & i)
        Next
        Return id
    End Function

    ''' <summary>Shows the stacks of a language in the main window and selects the stack.</summary>
    Public Sub SelectStack(ByVal language As String, ByVal id As Long)
        Settle()
        Run(Sub()
                Main.doRefillLanguageList()
                Main.cmbLang.SelectedItem = language
                Main.doRefreshStackList()
                Main.doSelectStackID(id)
            End Sub)
    End Sub
End Module
