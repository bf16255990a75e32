Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

' One program, one server: the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test's body as a user would meet the program: on one UI thread with the forms' own message
' pump, the stand-in server on a free port, and message boxes closed and their text recorded.
Public Class UI
    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared Server As TabsServer.Program
    Public Shared ServerAddress As String
    Public Shared DataFolder As String
    ' What a user does in a dialog of a given type once it opens; each is done once.
    Public Shared ReadOnly Dialogs As New Dictionary(Of Type, Action(Of Form))

    ' A fresh stand-in server with an empty data folder for each test.
    Public Shared Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        DataFolder = Path.Combine(Path.GetTempPath(), "tabs-test-" & Guid.NewGuid().ToString("N"))
        Server = New TabsServer.Program(port, DataFolder)
        ServerAddress = "http://localhost:" & port
        Messages.Clear()
        Dialogs.Clear()
        Dim done As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     For Each form In Application.OpenForms.Cast(Of Form).ToList()
                         Close(form)
                     Next
                     ' Hidden default instances too.
                     Dim forms = Global.TABS.My.MyProject.Forms
                     For Each field In forms.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance).Where(Function(f) f.GetValue(forms) IsNot Nothing)
                         Close(CType(field.GetValue(forms), Form))
                         field.SetValue(forms, Nothing)
                     Next
                     ' The forms' fonts are finalized now, while this thread waits: libgdiplus frees a font
                     ' on the finalizer thread unsafely beside one being made here.
                     GC.Collect()
                     GC.WaitForPendingFinalizers()
                     done.Set()
                 End Sub)
        done.WaitOne()
        Server.Stop()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' Disposes a form with its timers: frmMain has no Dispose of its own that would stop them, and
    ' they would call a later test's server.
    Private Shared Sub Close(ByVal form As Form)
        Dim components = form.GetType().GetField("components", BindingFlags.NonPublic Or BindingFlags.Instance)
        If components IsNot Nothing Then CType(components.GetValue(form), IDisposable)?.Dispose()
        form.Dispose()
    End Sub

    ' Mono's forms keep their message queue on the thread that made the first one, so every test's
    ' body runs on this one thread.
    Private Shared ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Shared Sub New()
        Dim thread As New Thread(
            Sub()
                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler closer.Tick, AddressOf CloseMessageBoxes
                closer.Start()
                For Each body In Work.GetConsumingEnumerable()
                    body()
                Next
            End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        ' Dates are typed and read as dd/mm/yyyy, the program's regional settings.
        thread.CurrentCulture = New Globalization.CultureInfo("en-AU")
        thread.Start()
    End Sub

    ' Logs in through frmLogin as a user does and returns the main window it opens.
    Public Shared Function LogIn(Optional ByVal user As String = "admin", Optional ByVal password As String = "admin123") As frmMain
        Dim form = Global.TABS.My.MyProject.Forms.frmLogin
        form.Show()
        form.txtUserName.Text = user
        form.txtPassword.Text = password
        form.txtWebServer.Text = ServerAddress
        form.OK.PerformClick()
        WaitFor(Function() form.IsDisposed)
        Return Global.TABS.My.MyProject.Forms.frmMain
    End Function

    ' Runs the body under regional settings that write dates with another separator, as some
    ' machines' do.
    Public Shared Sub WithDateSeparator(ByVal separator As String, ByVal body As Action)
        Dim before = Thread.CurrentThread.CurrentCulture
        Dim culture = CType(before.Clone(), Globalization.CultureInfo)
        culture.DateTimeFormat.DateSeparator = separator
        Thread.CurrentThread.CurrentCulture = culture
        Try
            body()
        Finally
            Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub

    ' Pumps events until the condition holds, or fails after the timeout.
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > until Then Throw New TimeoutException("Condition not met in " & seconds & " s; forms: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & "/" & f.Visible)) & "; messages: " & String.Join("|", Messages))
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' A call as the program's screens make it, answered OK; returns the server's reply.
    Public Shared Function Send(ByVal action As String, ByVal args As String) As String
        Dim web As New Web With {.Action = action, .ExtraArgs = args}
        web.ConnectToWebServer()
        Assert.True(web.result, web.serverMessage)
        Return web.serverMessage
    End Function

    ' What a user does in the next file dialog (Save to Spreadsheet, a Browse button): types the file
    ' name and presses Save or Open.
    Public Shared Sub AnswerFileDialog(ByVal fileName As String)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim formType = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
        Dialogs(formType) = Sub(f)
                                Dim dialog = formType.GetField("owner", flags).GetValue(f)
                                CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                                CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                            End Sub
    End Sub

    Private Shared Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim act As Action(Of Form) = Nothing
            If text IsNot Nothing AndAlso form.Visible Then
                Messages.Add(CStr(text.GetValue(form)))
                form.Close()
            ElseIf form.Visible AndAlso Dialogs.TryGetValue(form.GetType(), act) Then
                Dialogs.Remove(form.GetType())
                ' After this tick, so that this timer can close the message boxes the action opens; on
                ' a timer of its own, as Mono now and then loses a BeginInvoke made inside a dialog.
                Dim later As New System.Windows.Forms.Timer With {.Interval = 1}
                Dim dialog = form
                AddHandler later.Tick, Sub()
                                           later.Dispose()
                                           act(dialog)
                                       End Sub
                later.Start()
            End If
        Next
    End Sub
End Class
