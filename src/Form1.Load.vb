' On form load, checks the TransportClass, Es0 and Hp0 controls as defaults, then calls
' Initialize_Modules once those states are set.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Window Load "

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the default state of the form.

        TransportClass.Checked = True
        Es0.Checked = True
        Hp0.Checked = True

        Call Initialize_Modules()

    End Sub

#End Region

End Class
