''' <summary>
''' Lets "Charger un plan" (Form1.Button1_Click) build only what a .vsc plan holds: the program's
''' own classes and the ArrayLists of a ship's modules. A file that names any other type is refused.
''' </summary>
Public Class ShipPlanBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        If typeName = GetType(ArrayList).FullName Then Return GetType(ArrayList)
        Dim PlanType As Type = GetType(Ship).Assembly.GetType(typeName)
        If PlanType Is Nothing Then Throw New System.Runtime.Serialization.SerializationException("Type étranger au plan : " & typeName)
        Return PlanType
    End Function
End Class
