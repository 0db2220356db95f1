''' <summary>
''' Stand-in for SerialPort.DataReceived under Mono. Mono's SerialPort never raises that event,
''' so once the port is open a background thread polls it and raises this class's own
''' DataReceived whenever bytes are waiting. The thread ends when the port closes.
''' </summary>
Public Class PolledSerialPort
    Inherits System.IO.Ports.SerialPort

    Public Shadows Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Shadows Sub Open()
        MyBase.Open()
        Dim poller As New System.Threading.Thread(AddressOf Poll)
        poller.IsBackground = True
        poller.Start(BaseStream)
    End Sub

    ''' <summary>Polls until the port closes, or is opened again with a new stream and its own poller.</summary>
    Private Sub Poll(ByVal stream As Object)
        Try
            While IsOpen AndAlso BaseStream Is stream
                If BytesToRead > 0 Then
                    ' SerialDataReceivedEventArgs has no public constructor; the handler does not read it.
                    RaiseEvent DataReceived(Me, Nothing)
                Else
                    System.Threading.Thread.Sleep(10)
                End If
            End While
        Catch ex As Exception
            ' The port was closed or disposed under the poll: the thread ends.
        End Try
    End Sub
End Class
