''' <summary>
''' Checks the windows that need no lens controller: the splash fills its title and version labels,
''' and the main window, opened through OpenWindow in a fresh directory, reacts to a missing or
''' faulty ZLCinit.ini. The captions list collects each message box that OpenWindow's timer answers
''' during loading, so its contents show which errors were reported and in what order, such as "file
''' error" before "COM error" for a COM line with no ';'. The port list holds "non" plus one entry
''' per port the system reports, except when the ini names a port that cannot open, which stays
''' shown. The message form disposes itself when OK is clicked.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub SplashFillsTitleAndVersionPattern()
        Using splash As New ZLC.f_splash
            splash.Show()
            Assert.Equal("ZLC", splash.ApplicationTitle.Text)
            Assert.Equal("バージョン 1.00", splash.Version.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutIniTheWindowOffersNonAndOpensNothing()
        Dim captions As New List(Of String)
        Using window As ZLC.f_zlc = OpenWindow(Nothing, captions)
            Assert.True(window.Visible)
            Assert.Equal({"COM error"}, captions)
            Assert.Equal("non", window.cb_com.Items(0))
            Assert.Equal(0, window.cb_com.SelectedIndex)
            Assert.Equal(IO.Ports.SerialPort.GetPortNames().Length + 1, window.cb_com.Items.Count)
            Assert.False(window.COM.IsOpen)
            Assert.Empty(window.tx_comRes.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IniErrorsShowAMessageAndOpenNothing()
        Dim captions As New List(Of String)
        ' A port that cannot open: it stays shown, with no "non" in the list.
        Using window As ZLC.f_zlc = OpenWindow("COM;/dev/ttyUSB-none" & vbCrLf, captions)
            Assert.Equal({"COM error"}, captions)
            Assert.Equal("/dev/ttyUSB-none", window.cb_com.Text)
            Assert.DoesNotContain("non", window.cb_com.Items.Cast(Of String))
            Assert.False(window.COM.IsOpen)
        End Using
        ' A COM line with no ';' cannot be read, and the user must pick a port.
        captions.Clear()
        Using window As ZLC.f_zlc = OpenWindow("COM" & vbCrLf, captions)
            Assert.Equal({"file error", "COM error"}, captions)
            Assert.Equal("non", window.cb_com.SelectedItem)
            Assert.False(window.COM.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub MessageShowsItsTextAndOkDisposesIt()
        Dim message As New ZLC.f_msg
        message.l_msg.Text = "Lens registered"
        message.Show()
        Assert.True(message.Visible)
        Assert.Equal("Lens registered", message.l_msg.Text)
        message.btn_ok.PerformClick()
        Assert.True(message.IsDisposed)
    End Sub
End Class
