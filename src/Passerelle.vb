''' <summary>
''' Module type built from an id, a name and its energy, space and PV costs, with no extra state.
''' </summary>
<Serializable()> _
Public Class Passerelle
    Inherits BaseModule
    
    Public Sub New(idd As Integer, Name As String, En As Integer, Space As Integer, PV As Integer)
        id = idd
        Nom = Name
        EnergyCost = En
        SpaceCost = Space
        PVCost = PV
    End Sub
End Class
