''' <summary>
''' Module type whose constructor only stores the id, name and energy, space and PV costs.
''' </summary>
<Serializable()> _
Public Class AtmosphereSystem
    Inherits BaseModule
    Public Sub New(idd As Integer, Name As String, En As Integer, Space As Integer, PV As Integer)
        id = idd
        Nom = Name
        EnergyCost = En
        SpaceCost = Space
        PVCost = PV
    End Sub
End Class
