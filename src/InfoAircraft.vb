''' <summary>
''' A dialog whose only button handler closes it.
''' </summary>
Public Class InfoAircraft

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
