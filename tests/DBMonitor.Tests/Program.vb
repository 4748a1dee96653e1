Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program for the tests as its start command does: a pty pair from socat, the program's
''' end linked at a port name that settings.ini names, the controller stand-in on the other end, and
''' the main window on a thread of its own. Forms are reached through that thread only, since the
''' program's default form instances belong to the thread that made them.
''' </summary>
Public Module Program
    Friend UiForm As Form
    Friend ReadOnly PortName As String = If(Environment.GetEnvironmentVariable("DBMON_PORT"), "/dev/ttyUSB8")
    ' The folder of settings.ini and the controller's end of the pair; tests/run ends what runs there.
    Private ReadOnly Folder As String = If(Environment.GetEnvironmentVariable("DBMON_TEST_DIR"), Path.GetTempPath())
    Private Device As Process, DeviceEnd As FileStream
    Private DeviceArgs As String
    ' What the controller printed: one line per packet it received.
    Private ReadOnly Received As New List(Of String)

    ''' <summary>The program's forms, on the program's thread.</summary>
    Friend ReadOnly Property Forms As DB_Monitor.My.MyProject.MyForms
        Get
            Return DB_Monitor.My.MyProject.Forms
        End Get
    End Property

    Friend Sub OnUi(ByVal action As Action)
        If UiForm Is Nothing Then action() Else UiForm.Invoke(action)
    End Sub

    Friend Function OnUi(Of T)(ByVal f As Func(Of T)) As T
        Return CType(UiForm.Invoke(f), T)
    End Function

    ''' <summary>Starts an action that may open a modal window, without waiting for it.</summary>
    Friend Sub Post(ByVal action As Action)
        UiForm.BeginInvoke(action)
    End Sub

    Friend Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String, Optional ByVal seconds As Integer = 15)
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not OnUi(condition)
            If DateTime.Now > until Then Throw New TimeoutException("Waited for " & what)
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>
    ''' Makes sure the program runs and is online with a controller started with these options;
    ''' the controller is started again when they change.
    ''' </summary>
    Friend Sub StartProgram(ParamArray controllerArgs As String())
        If UiForm Is Nothing Then
            Directory.CreateDirectory(Folder)
            File.WriteAllText(Path.Combine(Folder, "settings.ini"), PortName & vbLf)
            Directory.SetCurrentDirectory(Folder)
            Dim deviceName As String = Path.Combine(Folder, "controller.pty")
            Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=" & deviceName) With {.UseShellExecute = False})
            Dim until As DateTime = DateTime.Now.AddSeconds(10)
            While Not (File.Exists(PortName) And File.Exists(deviceName)) And DateTime.Now < until
                Thread.Sleep(100)
            End While
            ' Held open so that the pair outlives a controller that is stopped.
            DeviceEnd = New FileStream(deviceName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            StartController(controllerArgs)
            Dim ready As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     Dim main As Form = Forms.frmMain
                                     AddHandler main.Shown, Sub() ready.Set()
                                     Application.Run(main)
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.WaitOne()
            UiForm = OnUiThreadMain()
        ElseIf String.Join(" ", controllerArgs) <> DeviceArgs Then
            StopController()
            StartController(controllerArgs)
        End If
        OnUi(Sub() If Not Forms.frmMain.tmrPoll.Enabled Then Forms.frmMain.mnuConnect.PerformClick())
        WaitFor(Function() Forms.frmMain.lblActiveConfiguration.Text.StartsWith("ONLINE") And
                           Forms.frmMain.tabDPC.Visible, "online")
    End Sub

    Private Function OnUiThreadMain() As Form
        For Each f As Form In Application.OpenForms
            If f.Name = "frmMain" Then Return f
        Next
        Throw New InvalidOperationException("no main window")
    End Function

    Friend Sub StartController(ByVal args As String())
        DeviceArgs = String.Join(" ", args)
        SyncLock Received
            Received.Clear()
        End SyncLock
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Controller.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ """ & Path.Combine(Folder, "controller.pty") & """ " & DeviceArgs) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Device = Process.Start(info)
        AddHandler Device.OutputDataReceived, Sub(s, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock Received
                                                      Received.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        Device.BeginOutputReadLine()
    End Sub

    Friend Sub StopController()
        If Device IsNot Nothing AndAlso Not Device.HasExited Then
            Device.Kill()
            Device.WaitForExit()
        End If
        DeviceArgs = Nothing
    End Sub

    ''' <summary>True once the controller has received a packet that starts with these bytes.</summary>
    Friend Function ControllerGot(ByVal ParamArray bytes As Integer()) As Boolean
        Dim head As String = "rx " & String.Join(",", bytes)
        SyncLock Received
            Return Received.Any(Function(l) l = head Or l.StartsWith(head & ","))
        End SyncLock
    End Function

    ''' <summary>
    ''' Waits for a message box of the program, returns its text and answers it with the button
    ''' whose caption is given.
    ''' </summary>
    Friend Function AnswerBox(ByVal button As String) As String
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" And f.Visible)
                    Return box IsNot Nothing
                End Function, "a message box")
        Return OnUi(Function()
                        Dim text As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                        Return text
                    End Function)
    End Function
End Module
