''' <summary>
''' Stand-in for the zoom lens controller, which is not on this machine. It plays the device on
''' its standard input and output; socat joins those to a pseudo-terminal that ZLC opens as its
''' serial port (lens-controller.sh). Every reply is computed from the state kept here: the zoom,
''' focus and iris positions in 0..1000 and an inching speed, in steps a second, for each axis.
''' Commands end at CR or LF, or, sent without them, where the write ends. Replies end in LF.
''' </summary>
Module LensController

    Private ReadOnly Positions As New Dictionary(Of Char, Integer) From {{"z"c, 500}, {"f"c, 300}, {"i"c, 200}}
    Private ReadOnly Speeds As New Dictionary(Of Char, Integer) From {{"z"c, 100}, {"f"c, 100}, {"i"c, 100}}
    Private inchAxis As Char
    Private inchSign As Integer
    Private inchStart As Date

    Sub Main()
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim buffer(1023) As Byte
        Dim count As Integer

        Reply("ZLC lens controller stand-in ready")
        Do
            count = input.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Exit Do
            For Each command As String In Text.Encoding.ASCII.GetString(buffer, 0, count).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Reply(Answer(command))
            Next
        Loop
    End Sub

    Private Sub Reply(ByVal lines As String)
        Console.Out.Write(lines & vbLf)
        Console.Out.Flush()
    End Sub

    ''' <summary>
    ''' The reply to one command; several lines are joined by LF. The axis is the letter after
    ''' "move_", "inc_" or "s_inc", and inching goes up for "r" and down for "f".
    ''' </summary>
    Function Answer(ByVal command As String) As String
        Dim parts() As String = command.Split(","c)
        Dim value As Integer

        Select Case parts(0)
            Case "read_a"
                Return String.Format("read_a,{0},{1},{2}", Positions("z"c), Positions("f"c), Positions("i"c))
            Case "move_z", "move_f", "move_i"
                If parts.Length <> 2 OrElse Not Integer.TryParse(parts(1), value) OrElse value < 0 OrElse value > 1000 Then Return "Err"
                Positions(parts(0)(5)) = value
                Return parts(0)
            Case "inc_zr", "inc_zf", "inc_fr", "inc_ff", "inc_ir", "inc_if"
                inchAxis = parts(0)(4)
                inchSign = If(parts(0)(5) = "r"c, 1, -1)
                inchStart = Date.Now
                Return command
            Case "instop"
                If inchSign <> 0 Then
                    value = Positions(inchAxis) + inchSign * CInt((Date.Now - inchStart).TotalSeconds * Speeds(inchAxis))
                    Positions(inchAxis) = Math.Max(0, Math.Min(1000, value))
                    inchSign = 0
                End If
                Return "instop"
            Case "s_incz", "s_incf", "s_inci"
                If parts.Length <> 2 OrElse Not Integer.TryParse(parts(1), value) Then Return "Err"
                Speeds(parts(0)(5)) = value
                Return command
            Case "init_a"
                Return "init_a_z" & vbLf & "init_a_f" & vbLf & "init_a_i" & vbLf & "init_a_done"
            Case Else
                Return "Err"
        End Select
    End Function

End Module
