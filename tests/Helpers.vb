' The windows share the working directory, where ZLC keeps ZLCinit.ini, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The lens controller stand-in on a pseudo-terminal at Port, for one test. socat starts it when
''' the window opens the port, so its "ZLC" line reaches the window, and logs every byte it receives.
''' </summary>
Friend NotInheritable Class LensDevice
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB7"
    Private ReadOnly receivedFile As String = IO.Path.GetTempFileName()
    Private ReadOnly socat As Process

    Public Sub New()
        Dim device As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LensController.exe")
        socat = Process.Start("socat", String.Format("PTY,raw,echo=0,wait-slave,link={0} SYSTEM:""tee -a {1} | mono {2}""", Port, receivedFile, device))
        Assert.True(WaitFor(Function() IO.File.Exists(Port)), "the stand-in's port did not appear")
    End Sub

    ''' <summary>Everything that the device has received, as it arrived.</summary>
    Public ReadOnly Property Received As String
        Get
            Return IO.File.ReadAllText(receivedFile)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        If socat.WaitForExit(1000) Then Return
        Process.Start("kill", socat.Id.ToString).WaitForExit()
        socat.WaitForExit()
    End Sub
End Class

Friend Module UI

    ''' <summary>Runs the windows' messages until the condition holds, for ten seconds at most.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Runs the windows' messages for a while, for what must not happen.</summary>
    Sub Idle(ByVal milliseconds As Integer)
        Dim deadline As Date = Date.Now.AddMilliseconds(milliseconds)
        WaitFor(Function() Date.Now > deadline)
    End Sub

    ''' <summary>
    ''' Until the timer returned is disposed, answers each message box by clicking the button with
    ''' this text, and adds the box's caption to captions.
    ''' </summary>
    Function AnswerMessageBoxes(ByVal button As String, ByVal captions As List(Of String)) As Timer
        Dim answering As New Timer With {.Interval = 100}
        AddHandler answering.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    captions.Add(box.Text)
                    box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                Next
            End Sub
        answering.Start()
        Return answering
    End Function

    ''' <summary>Raises a control's event as the user's mouse or keyboard does, e.g. "OnMouseDown".</summary>
    Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Sub Press(ByVal target As Control)
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Sub Release(ByVal target As Control)
        Raise(target, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Sub PressEnter(ByVal target As Control)
        Raise(target, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Return)))
    End Sub

    ''' <summary>
    ''' Opens the main window in a new working directory holding ini as ZLCinit.ini, or none where
    ''' ini is Nothing. Message boxes shown while it loads are closed, and their captions kept.
    ''' </summary>
    Function OpenWindow(ByVal ini As String, ByVal captions As List(Of String)) As ZLC.f_zlc
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        If ini IsNot Nothing Then IO.File.WriteAllText("ZLCinit.ini", ini)
        Dim window As New ZLC.f_zlc
        Using answering As Timer = AnswerMessageBoxes("OK", captions)
            window.Show()
        End Using
        Return window
    End Function
End Module
