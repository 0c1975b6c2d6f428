''' <summary>
''' Copies the numeric picker's value into AirCraftList's launch bay strength before calling its
''' Update_Qte, then switches to that form.
''' </summary>
Public Class Forced_Aircraft_Display

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        AirCraftList.LaunchBayStrength = NumericUpDown1.Value
        AirCraftList.Update_Qte()
        AirCraftList.Show()
        Me.Hide()
    End Sub
End Class
