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

    ''' <summary>Runs on the UI thread; a UI thread that does not answer in a minute fails the test.</summary>
    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        If Not Main.InvokeRequired Then Return f()
        Dim r As IAsyncResult = Main.BeginInvoke(f)
        If Not r.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("The UI thread did not answer")
        Return CType(Main.EndInvoke(r), T)
    End Function

    Public Sub Run(ByVal a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>
    ''' Starts an action that opens a modal window and returns at once. With only the main window
    ''' shown, it first waits for the main window to be active as after a user's click there
    ''' (Mono's ShowDialog takes the active window as the dialog's owner).
    ''' </summary>
    Public Sub Post(ByVal a As Action)
        Dim until As Date = Now.AddSeconds(10)
        While Now < until AndAlso Run(Function() Main.Visible AndAlso Form.ActiveForm IsNot Main AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f IsNot Main AndAlso f.Visible))
            Run(Sub() Main.Activate())
            Thread.Sleep(100)
        End While
        Main.BeginInvoke(a)
    End Sub

    ''' <summary>Clicks a menu item or button of the main window and returns the form it opens.</summary>
    Public Function Open(ByVal item As Object, ByVal formName As String) As Form
        Post(Sub() item.PerformClick())
        Return WaitForm(formName)
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20, Optional ByVal what As String = "Condition")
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
        Run(Sub()
                Main.doRefillLanguageList()
                Main.cmbLang.SelectedItem = language
                Main.doRefreshStackList()
                Main.doSelectStackID(id)
            End Sub)
    End Sub
End Module
