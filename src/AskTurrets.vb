Public Class AskTurrets

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Torpedo_Manager.DmgTorpedoes(NumericUpDown1.Value)
        ' Hidden rather than closed, as Forced_Aircraft_Display does.
        Me.Hide()
    End Sub
End Class
