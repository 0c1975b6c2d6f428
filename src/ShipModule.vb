''' <summary>
''' Serializable BaseModule subtype whose one constructor sets id, Nom and three cost values from
''' its arguments.
''' </summary>
<Serializable()> _
Public Class ShipModule
    Inherits BaseModule
    
    Public Sub New(idd As Integer, Name As String, En As Integer, Space As Integer, PV As Integer)
        id = idd
        Nom = Name
        EnergyCost = En
        SpaceCost = Space
        PVCost = PV
    End Sub
End Class
