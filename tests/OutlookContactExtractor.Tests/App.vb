Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts frmMain as the program does, behind the login, and answers the modal dialogs that it
''' opens: each queued answer handles the next dialog that comes on top. A dialog with no answer
''' left is cancelled and noted in Messages, as every message box's text is.
''' </summary>
Friend Class App
    Implements IDisposable

    Friend Shared ReadOnly SampleDir As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../../stubs/sample"))
    Friend Const Contacts As Integer = 600, Mails As Integer = 600
    Friend ReadOnly Main As frmMain
    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Watcher As Thread
    Private stopped As Boolean
    Private lastDialog As Form
    Friend OnProgress As Action(Of Form)

    ''' <summary>
    ''' The default store: the sample's, with more contacts and mails, so that a Stop lands while
    ''' a run is still going.
    ''' </summary>
    Shared Sub New()
        Dim store = Path.Combine(Path.GetTempPath(), "TestOutlook.txt")
        Dim lines = File.ReadAllLines(Path.Combine(SampleDir, "Outlook.txt")).ToList()
        lines.Add("[Contacts]")
        lines.AddRange(Enumerable.Range(1, Contacts).Select(Function(i) "FullName=Person " & i & vbTab & "CompanyName=Bulk"))
        lines.Add("[Inbox/Bulk]")
        lines.AddRange(Enumerable.Range(1, Mails).Select(Function(i) "Subject=Bulk" & vbTab & "Body=Call 0300 " & (100000 + i)))
        File.WriteAllLines(store, lines)
        Environment.SetEnvironmentVariable("OUTLOOK_STORE", store)
    End Sub

    ''' <summary>Logs in with the given answers, or with an e-mail address when none is given.</summary>
    Friend Sub New(ParamArray loginAnswers() As Action(Of Form))
        loginID = ""
        DeviceIDinLM = ""
        Answer(If(loginAnswers.Length > 0, loginAnswers, {Login("user@example.com")}))
        Main = New frmMain()
        Watcher = New Thread(AddressOf Watch) With {.IsBackground = True}
        Watcher.Start()
        Main.Show()
        ' The licence check runs in the background; its last step follows DeviceIDinLM.
        WaitFor(Function() DeviceIDinLM <> "")
        Thread.Sleep(200)
    End Sub

    Friend Sub Answer(ParamArray actions() As Action(Of Form))
        For Each a In actions
            Answers.Enqueue(a)
        Next
    End Sub

    Friend Shared Function Reply(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    Friend Shared Function Login(email As String) As Action(Of Form)
        Return Sub(f)
                   CType(f, loginForm).txtEmail.Text = email
                   CType(f, loginForm).btnLogin.PerformClick()
               End Sub
    End Function

    ''' <summary>Types a path into the open file dialog and presses its Open or Save button.</summary>
    Friend Shared Function ChooseFile(dialog As FileDialog, file As String) As Action(Of Form)
        Return Sub(f)
                   CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = file
                   CType(Field(dialog, "openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    Friend Shared Function Field(obj As Object, name As String) As Object
        Dim t = obj.GetType()
        While t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            t = t.BaseType
        End While
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj)
    End Function

    Friend Function Find(Of T As Control)(name As String) As T
        Return CType(Main.Controls.Find(name, True)(0), T)
    End Function

    Friend Sub Click(name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Friend Function Rows(list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>Pumps the UI until cond holds; fails after 30 seconds.</summary>
    Friend Sub WaitFor(cond As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(30)
        While Not cond()
            If DateTime.Now > until Then Throw New TimeoutException(String.Join(" / ", Messages))
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' Looks for a new dialog every 10 ms from its own thread: a timer on the UI thread would wait
    ''' behind the worker threads' calls.
    ''' </summary>
    Private Sub Watch()
        While Not stopped
            Thread.Sleep(10)
            Try
                AnswerTop()
            Catch ex As InvalidOperationException
            End Try
        End While
    End Sub

    Private Sub AnswerTop()
        Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If top Is Nothing OrElse top Is lastDialog Then Return
        lastDialog = top
        ' A file dialog shows the same form each time: once hidden, it counts as new.
        RemoveHandler top.VisibleChanged, AddressOf Dialog_VisibleChanged
        AddHandler top.VisibleChanged, AddressOf Dialog_VisibleChanged
        ' The progress dialog closes by itself, unless the test has something to do with it.
        If TypeOf top Is frmProcessing Then
            If OnProgress IsNot Nothing Then top.BeginInvoke(OnProgress, top)
            OnProgress = Nothing
            Return
        End If
        If top.GetType().Name = "MessageBoxForm" Then Messages.Add(CStr(Field(top, "msgbox_text")))
        If Answers.Count = 0 Then
            Messages.Add("unanswered: " & top.Text)
            top.BeginInvoke(Reply(DialogResult.Cancel), top)
        Else
            ' Posted, so that a dialog that the answer opens gets its own answers.
            top.BeginInvoke(Answers.Dequeue(), top)
        End If
    End Sub

    Private Sub Dialog_VisibleChanged(sender As Object, e As EventArgs)
        If sender Is lastDialog AndAlso Not CType(sender, Form).Visible Then lastDialog = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stopped = True
        Watcher.Join()
        Main.Dispose()
    End Sub
End Class
