''' <summary>
''' Holds one ship's configuration as a serializable record with no methods, so all behaviour lives
''' in code that reads and sets its public fields. Restriction flags default to False, component and
''' slot fields start as Nothing, and the three module lists start empty. Stats with no As clause
''' are Object, starting as Nothing except Moral, Effectifs and Energyz.
''' </summary>
<Serializable()> _
Public Class Ship
    Public CannotEquipBlindage As Boolean = False
    Public CanUseBouclierFromCruiser As Boolean = False
    Public NoEffectOnSpeed As Boolean = False
    Public CanBeEquippedOfTransportAndCruiserComponent As Boolean = False
    Public NoArmoredProue As Boolean = False
    Public CannotEquipCoque As Boolean = False
    ''' <summary>
    ''' Starts at 1, whereas ShipQualiteEquipage below has no initializer and so starts at 0.
    ''' </summary>
    Public EquipageQuality As Integer = 1
    Public ShipGenerator_Plasma As Generator
    Public ShipGeller As Geller
    Public ShipWarpGenerator As WarpGenerator
    Public ShipShield As Bouclier
    Public ShipPasserelle As Passerelle
    Public ShipAtmoGen As AtmosphereSystem
    Public ShipQuartier As QuartierEquipage
    Public ShipDetector As Detecteur
    Public ShipQualiteEquipage As Integer
    
    'modules available
    Public Proue As Proue
    Public Dorsal As Dorsal
    Public Babord As Babord
    Public Tribord As Tribord
    Public Carene As Carene
    ''' <summary>
    ''' These lists are created empty with every ship, unlike the slots.
    ''' </summary>
    Public internalModule As New ArrayList
    Public ForcedinternalModule As New ArrayList
    Public ForcedinternalSpecialModule As New ArrayList
    
    
    
    '-- Calculatables Values: --'
    Public Vitesse
    Public Detection
    Public Blindage
    Public Espace
    Public Manoeuvrabilite
    Public Coque
    Public IndiceT
    Public PV
    Public ModeleCoque
    Public Moral = 100
    Public Effectifs = 100
    Public Energyz = 0
End Class
