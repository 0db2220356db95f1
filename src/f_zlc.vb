' Windows form that drives a zoom, focus and iris controller over a serial port by sending short
' text commands and parsing the text lines it answers with. Every command from the sliders, text
' boxes, jog buttons and radio buttons goes through COM_SEND, which writes it and echoes it into
' the log box. Replies arrive on the serial port's own thread in COM_DataReceived. That method
' classifies them with getZoomCmd, stores positions read back in PosZoom, PosFocus and PosIris,
' and marshals display work to the UI thread through Invoke. A slider move locks the motion
' controls until a move or Err reply comes back, and the chosen port name is kept in ZLCinit.ini
' between runs.
Imports System.IO.Ports
Imports System.IO

Public Class f_zlc

    ''' <summary>
    ''' Lets the serial receive thread run UpdateData on the UI thread through Me.Invoke.
    ''' </summary>
    Delegate Sub UpdateDelegate(ByVal strStatus As String)
    ''' <summary>
    ''' Same as UpdateDelegate, for the argument-less enableControl.
    ''' </summary>
    Delegate Sub enableDelegate()

    ''' <summary>
    ''' Reply kinds that getZoomCmd assigns from substrings of a received line; standby (0) stands
    ''' for any line it does not recognise, and COM_DataReceived then does nothing more with it.
    ''' </summary>
    Private Enum ZoomRetCMD
        read_a = 1
        read_z = 2
        read_f = 3
        read_i = 4
        move_a = 11
        move_z = 12
        move_f = 13
        move_i = 14
        inc_zf = 20
        inc_zr = 21
        inc_ff = 22
        inc_fr = 23
        inc_if = 24
        inc_ir = 25
        instop = 30
        init_a = &H64
        init_a_z = &H65
        init_a_f = &H66
        init_a_i = &H67
        err = 999
        standby = 0

    End Enum

    Private COMSelected As Object = False
    ''' <summary>
    ''' Port name read from and saved to ZLCinit.ini; COM7 stays when the file has no COM line.
    ''' </summary>
    Private COMPort As String = "COM7"
    Private DEMO_MODE As Boolean = False
    ''' <summary>
    ''' True while the form is being set up, so change events raised then neither reopen the port
    ''' nor send commands; every exit path of the Load handler clears it.
    ''' </summary>
    Private booting As Boolean = True
    ''' <summary>
    ''' Last known positions, written by the receive thread from read_a replies and by the UI when a
    ''' move is sent, and copied to the text boxes and sliders by UpdateData.
    ''' </summary>
    Private PosZoom As Integer = 0
    Private PosFocus As Integer = 0
    Private PosIris As Integer = 0

    Private tt_val As ToolTip
    ''' <summary>
    ''' Set on MouseDown and cleared on MouseUp, so the value tooltip only follows a slider while
    ''' the mouse button is held.
    ''' </summary>
    Private tb_zoomDown As Boolean = False
    Private tb_focusDown As Boolean = False
    Private tb_irisDown As Boolean = False

    '初期化
    Private Sub f_zlc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the port list and, when ZLCinit.ini exists and reads without error, opens the
        ' saved port at 38400 baud, 8 data bits, no parity, one stop bit and requests positions
        ' with read_a. Otherwise a "non" entry is put first and selected, so no port opens until
        ' the user picks one.
        Dim stp As Integer
        Dim pp() As String


        Me.tt_val = New ToolTip(components)

        'comポート
        pp = SerialPort.GetPortNames()
        ' OrElse short-circuits, so readInitFile only runs when the file exists; a read error also
        ' lands in the port-selection branch.
        If Not File.Exists("ZLCinit.ini") OrElse Not readInitFile() Then
            cb_com.Items.Add("non")
            For stp = 0 To pp.Length - 1
                cb_com.Items.Add(pp(stp))
            Next
            cb_com.EndUpdate()
            ' This fires SelectedIndexChanged while booting is still True, so the handler returns
            ' without touching the port.
            cb_com.SelectedIndex = 0
            MsgBox("The configuration file dose not exist." & vbCrLf & "Please Select the COMport", , "COM error")
            booting = False
            Exit Sub
        Else
            '以前に選択されたものが存在するなら初期化を実行
            For stp = 0 To pp.Length - 1
                cb_com.Items.Add(pp(stp))
            Next
            cb_com.EndUpdate()
            ' Selects the matching list entry if the saved port still exists; booting keeps the
            ' change handler from opening the port a second time.
            cb_com.Text = COMPort
            Try
                With COM
                    .PortName = COMPort
                    .Parity = Parity.None
                    .BaudRate = 38400
                    .DataBits = 8
                    .StopBits = StopBits.One
                    .Open()
                End With
            Catch ex As Exception
                MsgBox("COM error" & vbCrLf & ex.Message, , "COM error")
                booting = False
                Exit Sub
            End Try

            COM_SEND("read_a")
        End If


        booting = False

    End Sub
    'リソース解放
    Private Sub f_zlc_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If COM.IsOpen Then
            COM.Close()
        End If
        COM.Dispose()

        ' saveInitFile only reads COMPort, so it can run after the port is disposed; it stores the
        ' last chosen name even if opening that port failed.
        saveInitFile()
    End Sub

    Private Sub cb_com_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_com.SelectedIndexChanged
        If booting Then Exit Sub

        ' The "non" placeholder is not a real port, so choosing it leaves the current connection
        ' as it is.
        If "non".Equals(cb_com.SelectedItem) Then Exit Sub

        If COM.IsOpen Then
            COM.Close()
        End If

        COMPort = cb_com.SelectedItem.ToString
        Try
            With COM
                .PortName = COMPort
                .Parity = Parity.None
                .BaudRate = 38400
                .DataBits = 8
                .StopBits = StopBits.One
                .Open()
            End With

        Catch ex As Exception
            MsgBox("COM Initialize error" & vbCrLf & ex.Message, , "COM error")
        End Try
        ' If the open failed the port is closed, and COM_SEND returns without sending or logging.
        COM_SEND("read_a")
    End Sub

    ''' <summary>
    ''' Splits each line at ';' and takes the second field of a line whose first field is COM, so
    ''' "COM;COM3" sets COMPort to COM3. Other keys and empty lines are skipped, and a file with no
    ''' COM line still returns True. A COM line with no ';' throws on sbuff(1) and returns False
    ''' through the Catch.
    ''' </summary>
    Private Function readInitFile() As Boolean
        Dim stp As Integer
        Dim sbuff() As String, lbuff() As String

        Try
            lbuff = File.ReadAllLines("ZLCinit.ini")
            For stp = 0 To lbuff.Length - 1
                sbuff = lbuff(stp).Split(";"c)
                Select Case sbuff(0)
                    Case "COM"
                        COMPort = sbuff(1)
                End Select

            Next
        Catch ex As Exception
            MsgBox("file read error" & vbCrLf & ex.Message, , "file error")
            readInitFile = False
            Exit Function

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Overwrites ZLCinit.ini with one line such as "COM;COM3" and CRLF, in Shift_JIS, in the form
    ''' readInitFile parses; returns False after a message if the write throws.
    ''' </summary>
    Private Function saveInitFile() As Boolean

        Try
            Dim strBuff As String = String.Empty
            strBuff = strBuff & "COM" & ";" & COMPort & vbCrLf

            Dim sw As New System.IO.StreamWriter("ZLCinit.ini", False, System.Text.Encoding.GetEncoding("shift_jis"))
            sw.Write(strBuff)
            sw.Close()

        Catch ex As Exception
            MsgBox("file save error" & vbCrLf & ex.Message, , "file error")
            saveInitFile = False
            Exit Function
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Searches for each command name anywhere in the line and takes the first match. Order
    ''' matters: init_a_done is tested before the init_a_z, init_a_f and init_a_i names. Err is
    ''' case-sensitive and tested last, so "move_z,Err" counts as move_z. A line with none of the
    ''' names gives standby.
    ''' </summary>
    Private Function getZoomCmd(ByRef strDT As String) As ZoomRetCMD
        Dim retCMD As Integer = 0

        If strDT.IndexOf("read_a") <> -1 Then
            retCMD = ZoomRetCMD.read_a
        ElseIf strDT.IndexOf("read_z") <> -1 Then
            retCMD = ZoomRetCMD.read_z
        ElseIf strDT.IndexOf("read_f") <> -1 Then
            retCMD = ZoomRetCMD.read_f
        ElseIf strDT.IndexOf("read_i") <> -1 Then
            retCMD = ZoomRetCMD.read_i
        ElseIf strDT.IndexOf("move_a") <> -1 Then
            retCMD = ZoomRetCMD.move_a
        ElseIf strDT.IndexOf("move_z") <> -1 Then
            retCMD = ZoomRetCMD.move_z
        ElseIf strDT.IndexOf("move_f") <> -1 Then
            retCMD = ZoomRetCMD.move_f
        ElseIf strDT.IndexOf("move_i") <> -1 Then
            retCMD = ZoomRetCMD.move_i
        ElseIf strDT.IndexOf("inc_ff") <> -1 Then
            retCMD = ZoomRetCMD.inc_ff
        ElseIf strDT.IndexOf("inc_fr") <> -1 Then
            retCMD = ZoomRetCMD.inc_fr
        ElseIf strDT.IndexOf("inc_zf") <> -1 Then
            retCMD = ZoomRetCMD.inc_zf
        ElseIf strDT.IndexOf("inc_zr") <> -1 Then
            retCMD = ZoomRetCMD.inc_zr
        ElseIf strDT.IndexOf("inc_if") <> -1 Then
            retCMD = ZoomRetCMD.inc_if
        ElseIf strDT.IndexOf("inc_ir") <> -1 Then
            retCMD = ZoomRetCMD.inc_ir
        ElseIf strDT.IndexOf("instop") <> -1 Then
            retCMD = ZoomRetCMD.instop
        ElseIf strDT.IndexOf("init_a_done") <> -1 Then
            retCMD = ZoomRetCMD.init_a
        ElseIf strDT.IndexOf("init_a_z") <> -1 Then
            retCMD = ZoomRetCMD.init_a_z
        ElseIf strDT.IndexOf("init_a_f") <> -1 Then
            retCMD = ZoomRetCMD.init_a_f
        ElseIf strDT.IndexOf("init_a_i") <> -1 Then
            retCMD = ZoomRetCMD.init_a_i
        ElseIf strDT.IndexOf("Err") <> -1 Then
            retCMD = ZoomRetCMD.err
        Else
            retCMD = ZoomRetCMD.standby
        End If
        Return retCMD
    End Function

    '*****通信処理
    '*****通信処理
    '*****通信処理
    Private Sub COM_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COM.DataReceived
        ' Runs on the serial port's receive thread, so each UI update goes through Me.Invoke.
        ' ReadLine blocks until a newline, so each call handles one whole reply line. Any
        ' exception, including a malformed number, is written to the log instead of propagating.
        Dim recvData As String
        Dim sbuf() As String
        If Not COM.IsOpen Then Exit Sub

        Try
            recvData = COM.ReadLine
            ' The line is handed to UpdateData as its argument, so a command sent meanwhile from
            ' the UI thread cannot overwrite it.
            Me.Invoke(New UpdateDelegate(AddressOf UpdateData), "<" & recvData & vbCrLf)
            ' Tested before classification, so a ZLC line that also contains a command name is
            ' handled both ways.
            If recvData.IndexOf("ZLC") <> -1 Then
                COM_SEND("read_a")
            End If

            Dim zCMD As ZoomRetCMD = getZoomCmd(recvData)

            If zCMD = ZoomRetCMD.standby Then
                Exit Sub
            ElseIf zCMD = ZoomRetCMD.read_a Then
                ' Example: "read_a,120,340,56" splits into four fields, giving zoom 120, focus 340
                ' and iris 56; a shorter line leaves the positions unchanged.
                sbuf = recvData.Split(","c)
                If sbuf.Length < 4 Then Exit Sub
                PosZoom = Integer.Parse(sbuf(1))
                PosFocus = Integer.Parse(sbuf(2))
                PosIris = Integer.Parse(sbuf(3))
                ' Empty, so that the second UpdateData refreshes the positions without echoing
                ' the line again.
                Me.Invoke(New UpdateDelegate(AddressOf UpdateData), "")
            ElseIf zCMD = ZoomRetCMD.move_a OrElse zCMD = ZoomRetCMD.move_z OrElse zCMD = ZoomRetCMD.move_f OrElse zCMD = ZoomRetCMD.move_i Then
                ' A move reply triggers a fresh read_a and unlocks the controls that a slider move
                ' locked.
                COM_SEND("read_a")
                Me.Invoke(New enableDelegate(AddressOf enableControl))
            ElseIf zCMD = ZoomRetCMD.inc_zf Then
            ElseIf zCMD = ZoomRetCMD.inc_zr Then
            ElseIf zCMD = ZoomRetCMD.inc_ff Then
            ElseIf zCMD = ZoomRetCMD.inc_fr Then
            ElseIf zCMD = ZoomRetCMD.inc_if Then
            ElseIf zCMD = ZoomRetCMD.inc_ir Then
            ElseIf zCMD = ZoomRetCMD.instop Then
                ' Jog buttons send instop on release; its reply triggers read_a so the display is
                ' refreshed from the controller.
                COM_SEND("read_a")
            ElseIf zCMD = ZoomRetCMD.init_a Then
            ElseIf zCMD = ZoomRetCMD.init_a_z Then
            ElseIf zCMD = ZoomRetCMD.init_a_f Then
            ElseIf zCMD = ZoomRetCMD.init_a_i Then
            ElseIf zCMD = ZoomRetCMD.err Then
                ' An Err reply also unlocks the controls, so a rejected move does not leave the
                ' sliders and jog buttons disabled.
                Me.Invoke(New enableDelegate(AddressOf enableControl))
            End If

        Catch ex As Exception
            ' UpdateData also rewrites the position controls, so the exception text is logged
            ' together with a refresh from the current fields.
            Me.Invoke(New UpdateDelegate(AddressOf UpdateData), ex.ToString)
        End Try

    End Sub

    Private Sub COM_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles COM.ErrorReceived

    End Sub

    'データ送信
    Private Sub COM_SEND(ByVal strCMD As String)
        ' With no open port the command is neither written nor logged.
        If Not COM.IsOpen Then Exit Sub

        ' cb_delm chooses whether CRLF terminates the command; unchecked, the raw text is written
        ' with no delimiter.
        If cb_delm.Checked Then
            COM.Write(strCMD & vbCrLf)
        Else
            COM.Write(strCMD)
        End If

        ' Works from both callers: on the UI thread Invoke runs UpdateData directly, and from the
        ' receive thread it waits for the UI thread.
        Me.Invoke(New UpdateDelegate(AddressOf UpdateData), ">" & strCMD & vbCrLf)
    End Sub

    '送信ボタン
    Private Sub btn_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_send.Click
        If tx_comSend.Text = "" Then Exit Sub

        COM_SEND(tx_comSend.Text)
    End Sub
    'ZoomUP
    Private Sub btn_zoomUP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_zoomUP.MouseDown
        ' Each press sends an inc_ command and btn_ZLC_MouseUp sends instop on release. Zoom up
        ' sends inc_zr and zoom down inc_zf, and the focus and iris pairs follow the same r/f
        ' pattern.
        COM_SEND("inc_zr")
    End Sub
    'ZooomDW
    Private Sub btn_zoomDW_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_zoomDW.MouseDown
        COM_SEND("inc_zf")
    End Sub
    'FocusUP
    Private Sub btn_focusUP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_focusUP.MouseDown
        COM_SEND("inc_fr")
    End Sub
    'FocusDW
    Private Sub btn_focusDW_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_focusDW.MouseDown
        COM_SEND("inc_ff")
    End Sub
    'IrisUP
    Private Sub btn_irisUP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_irisUP.MouseDown
        COM_SEND("inc_ir")
    End Sub
    'IrisDW
    Private Sub btn_irisDW_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_irisDW.MouseDown
        COM_SEND("inc_if")
    End Sub
    'UpDown stop
    Private Sub btn_ZLC_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_irisDW.MouseUp, btn_zoomUP.MouseUp, btn_zoomDW.MouseUp, btn_irisUP.MouseUp, btn_focusUP.MouseUp, btn_focusDW.MouseUp
        COM_SEND("instop")
    End Sub
    'CaSend Return
    Private Sub tx_comSend_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tx_comSend.KeyPress
        ' The click must come before clearing, since btn_send reads tx_comSend.Text and would
        ' otherwise send nothing.
        If e.KeyChar = ChrW(Keys.Return) Then
            btn_send.PerformClick()
            tx_comSend.Text = ""
        End If
    End Sub

    Private Sub tb_iris_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_iris.MouseDown
        tb_irisDown = True
    End Sub

    Private Sub tb_iris_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_iris.MouseMove
        If tb_irisDown Then
            Me.tt_val.SetToolTip(Me.tb_iris, tb_iris.Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Sends "move_i,&lt;value&gt;", for example "move_i,56", and sets PosIris at once so
    ''' UpdateData shows the target before the controller replies.
    ''' </summary>
    Private Sub tb_iris_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_iris.MouseUp
        Dim stVal As String
        Dim nVal As Integer
        nVal = Me.tb_iris.Value
        stVal = nVal.ToString

        COM_SEND("move_i," & stVal)
        PosIris = nVal
        ' Called directly because this handler already runs on the UI thread.
        UpdateData("")
        tb_irisDown = False

        ' Sliders and jog buttons stay disabled until a move or Err reply arrives. The text boxes
        ' are not locked. While no port is open nothing is sent, so nothing is locked.
        If COM.IsOpen Then disableControl()

    End Sub

    Private Sub tb_focus_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_focus.MouseDown
        tb_focusDown = True

    End Sub

    Private Sub tb_focus_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_focus.MouseMove
        If tb_focusDown Then
            Me.tt_val.SetToolTip(Me.tb_focus, tb_focus.Value.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the iris slider, with move_f and PosFocus.
    ''' </summary>
    Private Sub tb_focus_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_focus.MouseUp
        Dim stVal As String
        Dim nVal As Integer
        nVal = Me.tb_focus.Value
        stVal = nVal.ToString

        COM_SEND("move_f," & stVal)
        PosFocus = nVal
        UpdateData("")
        tb_focusDown = False

        If COM.IsOpen Then disableControl()

    End Sub

    Private Sub tb_zoom_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_zoom.MouseDown

        tb_zoomDown = True

    End Sub

    Private Sub tb_zoom_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_zoom.MouseMove
        If tb_zoomDown Then
            Me.tt_val.SetToolTip(Me.tb_zoom, tb_zoom.Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the iris slider, with move_z and PosZoom.
    ''' </summary>
    Private Sub tb_zoom_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb_zoom.MouseUp
        Dim stVal As String
        Dim nVal As Integer
        nVal = tb_zoom.Value
        stVal = nVal.ToString

        COM_SEND("move_z," & stVal)
        PosZoom = nVal
        UpdateData("")
        tb_zoomDown = False

        If COM.IsOpen Then disableControl()

    End Sub

    Private Sub tx_zoom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tx_zoom.KeyPress
        ' The parsed value goes to PosZoom but the box's own text is what gets sent; unlike the
        ' sliders, this neither refreshes the display nor locks the controls.
        Dim nVal As Integer
        ' Only a whole number that the slider can show is sent; other text is left in the box.
        If e.KeyChar = ChrW(Keys.Return) AndAlso Integer.TryParse(tx_zoom.Text, nVal) AndAlso nVal >= tb_zoom.Minimum AndAlso nVal <= tb_zoom.Maximum Then
            PosZoom = nVal
            COM_SEND("move_z," & tx_zoom.Text)
        End If

    End Sub

    ''' <summary>
    ''' Same checks and send as tx_zoom, for focus.
    ''' </summary>
    Private Sub tx_focus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tx_focus.KeyPress
        Dim nVal As Integer
        If e.KeyChar = ChrW(Keys.Return) AndAlso Integer.TryParse(tx_focus.Text, nVal) AndAlso nVal >= tb_focus.Minimum AndAlso nVal <= tb_focus.Maximum Then
            PosFocus = nVal
            COM_SEND("move_f," & tx_focus.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same checks and send as tx_zoom, for iris.
    ''' </summary>
    Private Sub tx_iris_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tx_iris.KeyPress
        Dim nVal As Integer
        If e.KeyChar = ChrW(Keys.Return) AndAlso Integer.TryParse(tx_iris.Text, nVal) AndAlso nVal >= tb_iris.Minimum AndAlso nVal <= tb_iris.Maximum Then
            PosIris = nVal
            COM_SEND("move_i," & tx_iris.Text)
        End If
    End Sub

    ''' <summary>
    ''' Appends status text to the log, trims it, scrolls to the end, then copies the three position
    ''' fields to the text boxes and sliders. An empty string only refreshes the controls. It
    ''' touches controls, so the receive thread reaches it through Invoke.
    ''' </summary>
    Private Sub UpdateData(ByVal strStatus As String)
        tx_comRes.AppendText(strStatus)

        ' Only one line goes per call: the text up to and including the first CRLF (IndexOf + 2)
        ' is cut off, so a call appending several lines can leave more than 100.
        If tx_comRes.Lines.Length > 100 Then
            tx_comRes.Text = tx_comRes.Text.Substring(tx_comRes.Text.IndexOf(vbCrLf) + 2, tx_comRes.Text.Length - (tx_comRes.Text.IndexOf(vbCrLf) + 2))
        End If
        tx_comRes.SelectionStart = tx_comRes.Text.Length
        tx_comRes.ScrollToCaret()

        tx_zoom.Text = PosZoom.ToString
        tx_zoom.Refresh()
        tx_focus.Text = PosFocus.ToString
        tx_focus.Refresh()
        tx_iris.Text = PosIris.ToString
        tx_iris.Refresh()

        ' TrackBar.Value throws for a value outside Minimum to Maximum, so the positions must lie
        ' within each slider's range.
        tb_zoom.Value = PosZoom
        tb_focus.Value = PosFocus
        tb_iris.Value = PosIris


    End Sub

    ''' <summary>
    ''' Unlocks the three sliders and six jog buttons; the text boxes and step radio buttons are
    ''' never locked.
    ''' </summary>
    Private Sub enableControl()
        tb_zoom.Enabled = True
        tb_focus.Enabled = True
        tb_iris.Enabled = True

        btn_zoomUP.Enabled = True
        btn_zoomDW.Enabled = True
        btn_focusUP.Enabled = True
        btn_focusDW.Enabled = True
        btn_irisUP.Enabled = True
        btn_irisDW.Enabled = True


    End Sub

    ''' <summary>
    ''' Locks the same nine controls that enableControl unlocks; only the slider MouseUp handlers
    ''' call it.
    ''' </summary>
    Private Sub disableControl()
        tb_zoom.Enabled = False
        tb_focus.Enabled = False
        tb_iris.Enabled = False

        btn_zoomUP.Enabled = False
        btn_zoomDW.Enabled = False
        btn_focusUP.Enabled = False
        btn_focusDW.Enabled = False
        btn_irisUP.Enabled = False
        btn_irisDW.Enabled = False

    End Sub


    ''' <summary>
    ''' init_a is sent only after the user confirms; the init_a_* replies that follow are recognised
    ''' but change nothing on the form.
    ''' </summary>
    Private Sub btn_init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_init.Click
        If MsgBox("Do you want to register the valu of potentiometer？" & vbCrLf & _
                  "※It takes about 3 minutes." & vbCrLf & _
                  "※Be sure to execute it after replacing the lens.", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            COM_SEND("init_a")
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set, so only the
    ''' newly checked one sends. Its name picks the value, so rb_z200 sends "s_incz,200".
    ''' </summary>
    Private Sub rb_z_CheckedChanged(sender As Object, e As EventArgs) Handles rb_z200.CheckedChanged, rb_z255.CheckedChanged, rb_z100.CheckedChanged
        If booting Then Exit Sub

        Dim wStr As String
        If DirectCast(sender, RadioButton).Checked Then
            wStr = DirectCast(sender, RadioButton).Name
            If wStr = "rb_z100" Then
                COM_SEND("s_incz,100")
            ElseIf wStr = "rb_z200" Then
                COM_SEND("s_incz,200")
            ElseIf wStr = "rb_z255" Then
                COM_SEND("s_incz,255")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same as rb_z_CheckedChanged, with s_incf for the focus buttons.
    ''' </summary>
    Private Sub rb_f_CheckedChanged(sender As Object, e As EventArgs) Handles rb_f200.CheckedChanged, rb_f255.CheckedChanged, rb_f100.CheckedChanged
        If booting Then Exit Sub

        Dim wStr As String
        If DirectCast(sender, RadioButton).Checked Then
            wStr = DirectCast(sender, RadioButton).Name
            If wStr = "rb_f100" Then
                COM_SEND("s_incf,100")
            ElseIf wStr = "rb_f200" Then
                COM_SEND("s_incf,200")
            ElseIf wStr = "rb_f255" Then
                COM_SEND("s_incf,255")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same as rb_z_CheckedChanged, with s_inci for the iris buttons.
    ''' </summary>
    Private Sub rb_i_CheckedChanged(sender As Object, e As EventArgs) Handles rb_i200.CheckedChanged, rb_i255.CheckedChanged, rb_i100.CheckedChanged
        If booting Then Exit Sub

        Dim wStr As String
        If DirectCast(sender, RadioButton).Checked Then
            wStr = DirectCast(sender, RadioButton).Name
            If wStr = "rb_i100" Then
                COM_SEND("s_inci,100")
            ElseIf wStr = "rb_i200" Then
                COM_SEND("s_inci,200")
            ElseIf wStr = "rb_i255" Then
                COM_SEND("s_inci,255")
            End If
        End If
    End Sub

 
End Class
