''' <summary>
''' Closes and releases the message form when OK is clicked.
''' </summary>
Public Class f_msg

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        MyBase.Dispose()
    End Sub
End Class
