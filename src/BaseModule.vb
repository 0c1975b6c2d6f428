''' <summary>
''' Derived modules repeat this attribute because Serializable is not inherited.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseModule
    'ID
    Public id As Integer
    'Nom
    Public Nom As String
    'Est-il du Hosatska?
    Public isFromHostAq As Boolean = False
    'Est-il de Bfk?
    Public isBfk As Boolean = False
    'Est-il de Dlt?
    Public isDlt As Boolean = False
    'Cout: Energie/Case/PV
    Public EnergyCost As Integer
    Public SpaceCost As Integer
    Public PVCost As Integer
    'Affect available attributes
    Public affectsManeuvrability As Integer = 0
    Public affectsCoque As Integer = 0
    Public affectsBlindage As Integer = 0
    Public affectsMoral As Integer = 0
    Public affectsEffectif As Integer = 0
    Public affectsDetection As Integer = 0
    Public affectsSpeed As Integer = 0
    Public affectsIndiceT As Integer = 0
    'Archeotech
    Public isArcheotech As Boolean = False
    'Xenotech
    Public isXenoTech As Boolean = False
    'isIndustrial:
    Public IsIndustrial As Boolean = False
    'Ok to equip in Transports?
    Public TransportCanTakeIt As Boolean = True
    Public CorvetteCanTakeIt As Boolean = True
    Public FrigateCanTakeIt As Boolean = True
    Public LightCruiserCanTakeIt As Boolean = True
    Public CruiserCanTakeIt As Boolean = True
    ''' <summary>
    ''' Modules may go on hulls up to cruiser by default; grand and battle cruisers must be allowed
    ''' per module.
    ''' </summary>
    Public GrandCruiserCanTakeIt As Boolean = False
    Public BattleCruiserCanTakeIt As Boolean = False
    'ChambreDePilote
    Public ChambreDePilote As Boolean = False
    'isGenerator
    Public isGenerator As Boolean = False
    'isAtmoSys
    Public isAtmoSyst As Boolean = False
    'is Passarelle
    Public isPasserelle As Boolean = False
    'Weapon
    Public isWeapon As Boolean = False
    'Landing Bay
    Public isLandingBay As Boolean = False
    'Can this Module be equipped only once?
    Public OnlyOnce As Boolean = False
    'Will equipping this eject a Proue weapon?
    Public RemovesProueWeapon As Boolean = False
    'Is it an Armord Prole?
    Public isArmoredProue As Boolean = False
    
    ''' <summary>
    ''' Archeotech takes precedence when both tech flags are set. With no declared return type, the
    ''' result is typed Object.
    ''' </summary>
    Public Function getNameForDisplay()
        If Me.isArcheotech Then
            Return Me.Nom & " (Archeotechnologique!)"
        ElseIf Me.isXenoTech Then
            Return Me.Nom & " (Xenotechnologique!)"
        Else
            Return Me.Nom
        End If
    End Function
    ''' <summary>
    ''' Anything that calls ToString on a module gets the suffixed display name.
    ''' </summary>
    Public Overrides Function toString() As String
        Return Me.getNameForDisplay
    End Function
End Class
