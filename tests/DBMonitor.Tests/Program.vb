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
    Friend ReadOnly Folder As String = If(Environment.GetEnvironmentVariable("DBMON_TEST_DIR"), Path.GetTempPath())
    ' The controller's end of the pair, held open so that the pair outlives a stopped controller;
    ' tests that answer in the controller's place use it.
    Friend ControllerEnd As FileStream
    Private Device As Process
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
            ControllerEnd = StartPair(PortName, Path.Combine(Folder, "controller.pty"))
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
            UiForm = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = "frmMain")
        Else
            ' The last exchange ends before the next begins.
            WaitFor(Function() Not Forms.frmSA.Visible, "the last exchange")
            ' A box that a failed test left open would hold up every test after it.
            For Each box As Form In OnUi(Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" And f.Visible).ToList())
                OnUi(Sub() box.Controls.OfType(Of Button)().Last().PerformClick())
            Next
        End If
        If DeviceArgs Is Nothing OrElse String.Join(" ", controllerArgs) <> DeviceArgs Then
            ' Polling stops first, so that no poll goes unanswered meanwhile.
            OnUi(Sub() Forms.frmMain.tmrPoll.Enabled = False)
            Thread.Sleep(700)
            StopController()
            StartController(controllerArgs)
        End If
        OnUi(Sub() If Not Forms.frmMain.tmrPoll.Enabled Then Forms.frmMain.mnuConnect.PerformClick())
        ' A controller just started answers once it has read a poll.
        WaitForController(62)
        WaitFor(Function() Forms.frmMain.lblActiveConfiguration.Text.StartsWith("ONLINE") And Forms.frmMain.tabDPC.Visible, "online")
    End Sub

    ''' <summary>Starts the controller again, so that it holds its starting state.</summary>
    Friend Sub FreshController()
        DeviceArgs = Nothing
        StartProgram()
    End Sub

    ''' <summary>Links a pty pair at the two names and returns the controller's end.</summary>
    Friend Function StartPair(ByVal port As String, ByVal deviceName As String) As FileStream
        Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & port & " pty,raw,echo=0,link=" & deviceName) With {.UseShellExecute = False})
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        While Not (File.Exists(port) And File.Exists(deviceName)) And DateTime.Now < until
            Thread.Sleep(100)
        End While
        Return New FileStream(deviceName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
    End Function

    Friend Function StartController(ByVal args As String(), Optional ByVal deviceName As String = Nothing) As Process
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Controller.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ """ & If(deviceName, Path.Combine(Folder, "controller.pty")) & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim started As Process = Process.Start(info)
        If deviceName IsNot Nothing Then Return started
        DeviceArgs = String.Join(" ", args)
        SyncLock Received
            Received.Clear()
        End SyncLock
        Device = started
        AddHandler Device.OutputDataReceived, Sub(s, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock Received
                                                      Received.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        Device.BeginOutputReadLine()
        Dim until As DateTime = DateTime.Now.AddSeconds(15)
        While Not ControllerGot() And DateTime.Now < until
            Thread.Sleep(50)
        End While
        Return Device
    End Function

    Friend Sub StopController()
        If Device IsNot Nothing AndAlso Not Device.HasExited Then
            Device.Kill()
            Device.WaitForExit()
        End If
        DeviceArgs = Nothing
    End Sub

    ''' <summary>True once the controller has received a packet that starts with these bytes (with none: once it listens).</summary>
    Friend Function ControllerGot(ByVal ParamArray bytes As Integer()) As Boolean
        Dim head As String = If(bytes.Length = 0, "ready", "rx " & String.Join(",", bytes))
        SyncLock Received
            Return Received.Any(Function(l) l = head Or l.StartsWith(head & ","))
        End SyncLock
    End Function

    Friend Sub WaitForController(ByVal ParamArray bytes As Integer())
        Dim until As DateTime = DateTime.Now.AddSeconds(15)
        While Not ControllerGot(bytes)
            If DateTime.Now > until Then Throw New TimeoutException("The controller did not get " & String.Join(",", bytes))
            Thread.Sleep(100)
        End While
        WaitFor(Function() Not Forms.frmSA.Visible, "the end of the exchange")
    End Sub

    ''' <summary>
    ''' Waits for a message box of the program, returns its text and answers it with the button
    ''' whose caption is given.
    ''' </summary>
    Friend Function AnswerBox(ByVal button As String) As String
        Dim box As Form = Nothing, answer As Button = Nothing
        WaitFor(Function()
                    box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" And f.Visible)
                    If box IsNot Nothing Then answer = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = button)
                    Return answer IsNot Nothing
                End Function, "a message box with " & button)
        Dim text As String = OnUi(Function() CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
        ' A click that comes before the box runs its own loop is lost, so it is given until the box closes.
        WaitFor(Function()
                    If box.Visible Then answer.PerformClick()
                    Return Not box.Visible
                End Function, "the box to close")
        Return text
    End Function

    ''' <summary>
    ''' Presses a dialog's Cancel and keeps the edits at its question, then gives the dialog the
    ''' time to be active again.
    ''' </summary>
    Friend Sub CancelAndKeepEditing(ByVal cancel As Func(Of Button))
        Post(Sub() cancel().PerformClick())
        Assert.Contains("cancel", AnswerBox("Cancel"))
        Thread.Sleep(1000)
    End Sub

    ''' <summary>Edits a dialog's box, checks that the edit outlives Cancel's question, then cancels.</summary>
    Friend Sub EditIsKeptAtCancel(ByVal box As Func(Of TextBox), ByVal save As Func(Of Button), ByVal cancel As Func(Of Button))
        OnUi(Sub()
                 box().Text = "7"
                 save().Enabled = True
             End Sub)
        CancelAndKeepEditing(cancel)
        Assert.Equal("7", OnUi(Function() box().Text))
        Post(Sub() cancel().PerformClick())
        AnswerBox("OK")
        WaitFor(Function() Not box().Visible, "the window to close")
    End Sub

    ''' <summary>Shows a form from its menu item, with no click on the form itself.</summary>
    Friend Sub Open(ByVal item As Func(Of ToolStripMenuItem), ByVal form As Func(Of Form))
        ' A dialog's last modal loop ends before it can be shown again.
        WaitFor(Function() Not form().Modal, "the last showing to end")
        Post(Sub() item().PerformClick())
        WaitFor(Function() form().Visible, "the window")
    End Sub

    ''' <summary>Types into a box and clicks the button that typing enables, as a user does.</summary>
    Friend Sub TypeAndClick(ByVal box As Func(Of TextBox), ByVal text As String, ByVal button As Func(Of Button))
        Post(Sub()
                 box().Text = text
                 button().Enabled = True
                 button().PerformClick()
             End Sub)
    End Sub

    ''' <summary>Unlocks the advanced tools as a user does: A, D, T on Test > Charger's Close.</summary>
    Friend Sub Unlock()
        If OnUi(Function() AdvancedMode <> 0) Then Return
        Open(Function() Forms.frmMain.mnuTestCharger, Function() Forms.frmTestCharger)
        Post(Sub()
                 For Each key As Char In "ADT"
                     Raise(Forms.frmTestCharger.cmdClose, "OnKeyPress", New KeyPressEventArgs(key))
                 Next
             End Sub)
        Assert.Contains("OK to Enable", AnswerBox("OK"))
        AnswerBox("OK")
        WaitFor(Function() AdvancedMode <> 0, "the advanced tools")
        OnUi(Sub() Forms.frmTestCharger.cmdClose.PerformClick())
    End Sub

    ''' <summary>Raises a control's event the way a user's click or key does.</summary>
    Friend Sub Raise(ByVal control As Object, ByVal method As String, ByVal e As EventArgs)
        Dim m As MethodInfo = control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing)
        m.Invoke(control, New Object() {e})
    End Sub

    Friend Sub ClickLink(ByVal link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>The colour in the middle of an alarm enable image: black when checked.</summary>
    Friend Function IsChecked(ByVal label As Label) As Boolean
        Return CType(label.Image, Bitmap).GetPixel(2, 2).ToArgb() = Color.Black.ToArgb()
    End Function
End Module
