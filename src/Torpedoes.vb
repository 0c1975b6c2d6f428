''' <summary>
''' Keeps private range, speed and remaining-distance values; the class has no members using them.
''' </summary>
Public Class Torpedoes
    Private PorteeMax = 60
    Private Speed = 10
    Private RemainingDist = 60
    Private HeadAsInteger = 0
    Private SystAsInteger = 0
End Class
