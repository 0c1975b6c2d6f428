''' <summary>
''' Module whose constructor records its id, name and energy, space and PV costs, nothing more.
''' </summary>
<Serializable()> _
Public Class Detecteur
    Inherits BaseModule
    
    Public Sub New(idd As Integer, Name As String, En As Integer, space As Integer, PV As Integer)
        id = idd
        Nom = Name
        EnergyCost = En
        SpaceCost = space
        PVCost = PV
    End Sub
End Class
