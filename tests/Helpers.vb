' Test helpers: one UI thread for every form, the CT435 stand-in on a socat pair for each test, and
' answers to the message boxes and file dialogs the program opens.
Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports CT435_GUI

Friend Module Ui
    Private ReadOnly queue As New BlockingCollection(Of Action)
    Private ReadOnly thrown As New ConcurrentQueue(Of Exception)
    Private uiThread As Thread

    ' Runs test on the one UI thread and rethrows what it threw.
    Sub Run(ByVal test As Action)
        SyncLock queue
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                          AddHandler Application.ThreadException, Sub(s, e) thrown.Enqueue(e.Exception)
                                          For Each work In queue.GetConsumingEnumerable()
                                              work()
                                          Next
                                      End Sub)
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        queue.Add(Sub()
                      Try
                          test()
                          Dim ex As Exception = Nothing
                          If thrown.TryDequeue(ex) Then Throw ex
                      Catch ex As Exception
                          failure = ExceptionDispatchInfo.Capture(ex)
                      Finally
                          done.Set()
                      End Try
                  End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("test did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Pumps the UI thread's messages, so the form's timers tick, until condition holds.
    Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim deadline As DateTime = Now.AddSeconds(seconds)
        Do Until condition()
            Dim ex As Exception = Nothing
            If thrown.TryDequeue(ex) Then Throw ex
            If Now > deadline Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ' Runs action, clicking the button of each message box it opens whose result is answer, and
    ' the Open or Save button of fileDialog when that opens; returns the message box texts.
    Function Answering(ByVal answer As DialogResult, ByVal action As Action, Optional ByVal fileDialog As FileDialog = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(CStr(open.GetType().GetField("msgbox_text", flags).GetValue(open)))
                                           CType(open.GetType().GetField("buttons", flags).GetValue(open), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = answer.ToString()).PerformClick()
                                       ElseIf open.GetType().Name = "DialogForm" AndAlso fileDialog IsNot Nothing Then
                                           CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(fileDialog), Button).PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ' Label page selectors have no PerformClick.
    Sub ClickLabel(ByVal label As Label)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(label, {EventArgs.Empty})
    End Sub
End Module

' The CT435 stand-in on one end of a socat pair; the other end is COM7 in a folder of its own,
' which becomes the current folder, as the start command does.
Friend Class Device
    Implements IDisposable
    Friend ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ct435-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly lines As New List(Of String)
    Private ReadOnly socat As Process
    Private ReadOnly standIn As Process

    Sub New(ByVal args As String())
        Directory.CreateDirectory(Folder)
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Folder & "/COM7 pty,raw,echo=0,link=" & Folder & "/ct435.dev") With {.UseShellExecute = False})
        Ui.WaitUntil(Function() File.Exists(Folder & "/ct435.dev"))
        Dim exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/CT435/bin/Debug/net48/CT435.exe"))
        Dim info As New ProcessStartInfo("mono", """" & exe & """ ct435.dev " & String.Join(" ", args)) With {
            .WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardOutput = True}
        standIn = Process.Start(info)
        AddHandler standIn.OutputDataReceived, Sub(s, e)
                                                   SyncLock lines
                                                       If e.Data IsNot Nothing Then lines.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        standIn.BeginOutputReadLine()
        Ui.WaitUntil(Function() Log.Contains("CT435 stand-in"))
        Environment.CurrentDirectory = Folder
    End Sub

    ' All the stand-in printed, one line a request.
    ReadOnly Property Log As String
        Get
            SyncLock lines
                Return String.Join(vbLf, lines)
            End SyncLock
        End Get
    End Property

    ' The configuration the stand-in was last written, from its log.
    Function Held() As Byte()
        Dim line As String = Log.Split(CChar(vbLf)).Last(Function(l) l.Contains("wrote configuration registers 0 to 97: "))
        Return line.Substring(line.IndexOf(": ", line.IndexOf("97")) + 2).Split("-"c).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        For Each p In {standIn, socat}
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        Next
        Directory.Delete(Folder, True)
    End Sub
End Class

' The stand-in and the program's main window, connected at the stand-in's address when asked.
Friend Class Bench
    Implements IDisposable
    Friend ReadOnly Device As Device
    Friend ReadOnly Form As CT435_Utilities

    Sub New(ByVal connect As Boolean, ParamArray args As String())
        Device = New Device(args)
        Form = Global.CT435_GUI.My.MyProject.Forms.CT435_Utilities
        Form.Show()
        Application.DoEvents()
        If connect Then
            Form.numModbusAddress.Value = If(args.Length > 0, CInt(args(0)), 1)
            Form.btnConnect.PerformClick()
            Assert.Equal("Disconnect", Form.btnConnect.Text)
        End If
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Form.Close()
        Global.CT435_GUI.My.MyProject.Forms.Graph = Nothing
        port.Close()
        Device.Dispose()
    End Sub
End Class
