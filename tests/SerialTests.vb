''' <summary>The main window joined to the lens controller stand-in, which starts at zoom 500, focus 300, iris 200.</summary>
Public Class SerialTests
    Implements IDisposable

    Private ReadOnly device As New LensDevice
    Private ReadOnly captions As New List(Of String)
    Private window As ZLC.f_zlc

    ''' <summary>
    ''' The window goes first; the device's Dispose then waits a second for socat to end and kills
    ''' it otherwise.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If window IsNot Nothing Then window.Dispose()
        device.Dispose()
    End Sub

    Private Sub OpenWithIni()
        ' The ini is the single line "COM;" plus the port and CRLF, the same text
        ' ClosingTheWindowSavesThePort expects the window to write back.
        window = OpenWindow("COM;" & LensDevice.Port & vbCrLf, captions)
        AwaitBothReads()
    End Sub

    ''' <summary>
    ''' Waits for the replies to the read sent on opening the port and to the one that the device's
    ''' "ZLC" line asks for, so that a test acts once the device is quiet.
    ''' </summary>
    Private Sub AwaitBothReads()
        ' In the console, sent commands start with ">" and replies with "<", so this counts
        ' replies only.
        Assert.True(WaitFor(Function() window.tx_comRes.Lines.Count(Function(l) l.StartsWith("<read_a,")) = 2), "the positions were not read")
    End Sub

    Private Function Logged(ByVal line As String) As Boolean
        ' This is a whole-line match, so "<move_z" finds the reply but not the sent ">move_z,123".
        Return window.tx_comRes.Lines.Contains(line)
    End Function

    Private Function Positions() As Integer()
        ' These are the sliders' values, which are checked separately from the text boxes.
        Return {window.tb_zoom.Value, window.tb_focus.Value, window.tb_iris.Value}
    End Function

    <Fact>
    Public Sub AtStartTheIniPortOpensAndThePositionsShow()
        OpenWithIni()
        Assert.Empty(captions)
        Assert.True(window.COM.IsOpen)
        Assert.Equal(LensDevice.Port, window.cb_com.Text)
        Assert.Equal({"500", "300", "200"}, {window.tx_zoom.Text, window.tx_focus.Text, window.tx_iris.Text})
        Assert.Equal({500, 300, 200}, Positions())
    End Sub

    <Fact>
    Public Sub ALineWithZlcMakesTheWindowReadThePositions()
        OpenWithIni()
        ' Skipping the lines up to the greeting keeps the search to what the window sent after it.
        Assert.Contains(">read_a", window.tx_comRes.Lines.SkipWhile(Function(l) Not l.Contains("ZLC")))
    End Sub

    <Fact>
    Public Sub ChoosingThePortFromTheListOpensItAndNonOpensNothing()
        window = OpenWindow(Nothing, captions)
        window.cb_com.SelectedItem = LensDevice.Port
        AwaitBothReads()
        Assert.Equal({500, 300, 200}, Positions())
        Assert.True(window.COM.IsOpen)
        ' The window opens the chosen port at 38400 baud.
        Assert.Equal(38400, window.COM.BaudRate)
        Using answering As Timer = AnswerMessageBoxes("OK", captions)
            window.cb_com.SelectedItem = "non"
            Idle(200)
        End Using
        Assert.Equal({"COM error"}, captions)
        Assert.True(window.COM.IsOpen)
        Assert.Equal(LensDevice.Port, window.COM.PortName)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowSavesThePort()
        window = OpenWindow(Nothing, captions)
        window.cb_com.SelectedItem = LensDevice.Port
        window.Close()
        ' The window writes the ini into the working directory that OpenWindow created.
        Assert.Equal("COM;" & LensDevice.Port & vbCrLf, IO.File.ReadAllText("ZLCinit.ini"))
    End Sub

    <Fact>
    Public Sub TheConsoleSendsTypedCommandsAsTheCrlfBoxSays()
        OpenWithIni()
        window.tx_comSend.Text = "read_a"
        PressEnter(window.tx_comSend)
        Assert.Empty(window.tx_comSend.Text)
        ' Three replies: the two from opening plus the one typed here; with the CRLF box checked,
        ' the device receives "read_a" and CRLF.
        Assert.True(WaitFor(Function() window.tx_comRes.Lines.Count(Function(l) l = "<read_a,500,300,200") = 3))
        Assert.EndsWith("read_a" & vbCrLf, device.Received)

        window.cb_delm.Checked = False
        window.tx_comSend.Text = "move_z,123"
        window.btn_send.PerformClick()
        Assert.True(WaitFor(Function() window.tx_zoom.Text = "123"))
        Assert.True(Logged(">move_z,123") AndAlso Logged("<move_z"))
        ' The window follows the move reply with a read of its own, which arrives straight after
        ' the move with no separator.
        Assert.EndsWith("read_a" & vbCrLf & "move_z,123read_a", device.Received)

        Dim lines As Integer = window.tx_comRes.Lines.Length
        ' An empty send adds no console line and writes no bytes.
        window.tx_comSend.Text = ""
        window.btn_send.PerformClick()
        Idle(200)
        Assert.Equal(lines, window.tx_comRes.Lines.Length)
        Assert.EndsWith("move_z,123read_a", device.Received)
    End Sub

    <Fact>
    Public Sub TheConsoleDropsItsFirstLinesPastAHundred()
        OpenWithIni()
        ' Fifty sends add 100 lines to those left from opening; if the first 99 kept lines are all
        ' read_a pairs, the opening lines, the ZLC greeting among them, were dropped.
        For reads As Integer = 1 To 50
            window.tx_comSend.Text = "read_a"
            window.btn_send.PerformClick()
            ' Waiting for each reply before the next send keeps one command per write.
            Assert.True(WaitFor(Function() window.tx_comRes.Text.EndsWith("<read_a,500,300,200" & vbCrLf)))
        Next
        ' The text ends in CRLF, so Lines has an empty last line.
        Assert.Equal(100, window.tx_comRes.Lines.Length)
        Assert.All(window.tx_comRes.Lines.Take(99), Sub(l) Assert.Matches("^(>read_a|<read_a,500,300,200)$", l))
    End Sub

    <Fact>
    Public Sub JogButtonsInchWhileHeld()
        OpenWithIni()
        Press(window.btn_zoomUP)
        Idle(500)
        Release(window.btn_zoomUP)
        Press(window.btn_focusDW)
        Idle(500)
        Release(window.btn_focusDW)
        Assert.True(WaitFor(Function() window.tb_zoom.Value > 500 AndAlso window.tb_focus.Value < 300))
        Assert.Equal(200, window.tb_iris.Value)
        ' Each press sends one inc command and each release one instop, in that order.
        Assert.Equal({">inc_zr", ">instop", ">inc_ff", ">instop"}, window.tx_comRes.Lines.Where(Function(l) l.StartsWith(">inc") OrElse l = ">instop"))
    End Sub

    <Fact>
    Public Sub ReleasingASliderMovesAndLocksUntilTheReply()
        OpenWithIni()
        ' Setting Value sends nothing; only the mouse-up sends move_z,300, and the other controls
        ' stay disabled until the reply comes.
        window.tb_zoom.Value = 300
        Release(window.tb_zoom)
        Assert.False(window.tb_focus.Enabled)
        Assert.False(window.btn_irisUP.Enabled)
        Assert.True(WaitFor(Function() window.tb_focus.Enabled AndAlso window.btn_irisUP.Enabled))
        Assert.True(Logged(">move_z,300") AndAlso Logged("<move_z"))
        ' After the move reply the window reads again, and that last reply shows zoom at 300.
        Assert.True(WaitFor(Function() window.tx_comRes.Lines.Last(Function(l) l.StartsWith("<")) = "<read_a,300,300,200"))
    End Sub

    <Fact>
    Public Sub AnErrReplyUnlocksTheSlidersAndNothingSentLocksNothing()
        ' Released before any port is open, the slider sends nothing and locks nothing.
        window = OpenWindow(Nothing, captions)
        window.tb_iris.Value = 700
        Release(window.tb_iris)
        Assert.True(window.tb_iris.Enabled AndAlso window.btn_zoomDW.Enabled)
        window.cb_com.SelectedItem = LensDevice.Port
        AwaitBothReads()
        ' The device answers Err to a position past 1000.
        window.tb_iris.Maximum = 2000
        window.tb_iris.Value = 1500
        Release(window.tb_iris)
        Assert.False(window.tb_iris.Enabled)
        Assert.True(WaitFor(Function() window.tb_iris.Enabled AndAlso window.btn_zoomDW.Enabled))
        Assert.True(Logged("<Err"))
    End Sub

    <Fact>
    Public Sub EnterInAPositionBoxMovesThatAxis()
        OpenWithIni()
        ' Text that is no position the slider can show is not sent.
        For Each text As String In {"abc", "1500"}
            window.tx_focus.Text = text
            PressEnter(window.tx_focus)
        Next
        window.tx_focus.Text = "250"
        PressEnter(window.tx_focus)
        Assert.True(WaitFor(Function() Logged("<move_f")))
        Assert.True(WaitFor(Function() Positions().SequenceEqual({500, 250, 200})))
        ' Of the three entries, only 250 was sent.
        Assert.Equal({">move_f,250"}, window.tx_comRes.Lines.Where(Function(l) l.StartsWith(">move_f")))
    End Sub

    <Fact>
    Public Sub OnlyTheSpeedChosenIsSent()
        OpenWithIni()
        window.rb_i255.Checked = True
        Assert.True(WaitFor(Function() Logged("<s_inci,255")))
        Assert.Equal({">s_inci,255"}, window.tx_comRes.Lines.Where(Function(l) l.StartsWith(">s_inc")))
    End Sub

    <Fact>
    Public Sub InitializeSendsInitAOnlyWhenConfirmed()
        OpenWithIni()
        ' The first confirmation is answered No and the second Yes, so init_a must be sent exactly
        ' once.
        Using answering As Timer = AnswerMessageBoxes("No", captions)
            window.btn_init.PerformClick()
        End Using
        Using answering As Timer = AnswerMessageBoxes("Yes", captions)
            window.btn_init.PerformClick()
        End Using
        Assert.Equal({"Confirmation", "Confirmation"}, captions)
        Assert.True(WaitFor(Function() Logged("<init_a_done")))
        Assert.Equal(1, window.tx_comRes.Lines.Count(Function(l) l = ">init_a"))
    End Sub
End Class
