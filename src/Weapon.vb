''' <summary>
''' Describes a weapon module: the constructor sets its costs and marks it as a weapon,
''' addWeaponData fills strength, fire power, critical rating and range, and MaxRange is assigned
''' directly. getClone produces copies tagged isClone. toString shows a clone's name with its
''' Position and, once CompleteData has been called, the fire power and range text from
''' getTxtForWeaponUtility. A weapon that is not a clone displays only its name.
''' </summary>
<Serializable()> _
Public Class Weapon
    Inherits BaseModule
    'If the weapon can only be mounted on Bab or Trib
    Public IsOnlyBabTrib As Boolean = False
    Public IsOnlyDorsalCarene As Boolean = False
    Public IsOnlyProueCarene As Boolean = False
    Public IsLanceSid As Boolean = False
    Public isNovaCannon As Boolean = False
    Public isTorpTube As Boolean = False
    
    'Juicy informations
    Public Strength As Integer = 0
    Public FirePower As String = ""
    Public CriticRating As Integer = 0
    Public Range As Integer = 0
    Public MaxRange As Integer = 0
    
    'Will tagg weapon if there are clones
    Public isClone As Boolean = False
    Public DetailedData As Boolean = False
    
    Public Position As String = ""

    
    Public Sub New(idd As Integer, Name As String, En As Integer, Space As Integer, PV As Integer)
        id = idd
        Nom = Name
        EnergyCost = En
        SpaceCost = Space
        PVCost = PV
        ' Lets code holding a BaseModule tell weapons apart by isWeapon.
        Me.isWeapon = True
    End Sub
    
    Public Sub switchToArcheoTech()
        Me.isArcheotech = True
    End Sub
    
    ''' <summary>
    ''' MaxRange is untouched here, so it stays 0 unless assigned, and getTxtForWeaponUtility then
    ''' shows a single range.
    ''' </summary>
    Public Sub addWeaponData(Strg As Integer, DamageCal As String, Crit As Integer, Rng As Integer)
        Me.Strength = Strg
        Me.FirePower = DamageCal
        Me.CriticRating = Crit
        Me.Range = Rng
    End Sub
    
    ''' <summary>
    ''' Builds the suffix toString appends: FirePower "1d10", Range 30, MaxRange 0 give ": 1d10 :
    ''' 30US", while MaxRange 60 gives ": 1d10 : 30-60US".
    ''' </summary>
    Public Function getTxtForWeaponUtility()
        Dim Line As String = ""
        If Not Me.FirePower.Equals("") Then
            Line = ": " & Me.FirePower
        End If
        ' A Range of 0 drops the range part, and with FirePower also empty the result is an empty
        ' string.
        If Me.Range <> 0 Then
            Line &= " : " & Me.Range
            If Me.MaxRange = 0 Then
                Line &= "US"
            Else
                Line &= "-" & Me.MaxRange & "US"
            End If
        End If
        Return Line
    End Function
    
    ''' <summary>
    ''' The copy keeps the id, costs, placement flags, landing-bay flag, stats and its effects on
    ''' manoeuvrability and hull. It does not keep the other BaseModule flags such as isArcheotech,
    ''' nor DetailedData or Position.
    ''' </summary>
    Public Function getClone()
        Dim Copies As New Weapon(Me.id, Me.Nom, Me.EnergyCost, Me.SpaceCost, Me.PVCost)
        Copies.IsOnlyBabTrib = Me.IsOnlyBabTrib
        Copies.IsOnlyDorsalCarene = Me.IsOnlyDorsalCarene
        Copies.IsOnlyProueCarene = Me.IsOnlyProueCarene
        Copies.IsLanceSid = Me.IsLanceSid
        Copies.isNovaCannon = Me.isNovaCannon
        Copies.isTorpTube = Me.isTorpTube
        Copies.isLandingBay = Me.isLandingBay
        Copies.affectsManeuvrability = Me.affectsManeuvrability
        Copies.affectsCoque = Me.affectsCoque
        Copies.Strength = Me.Strength
        Copies.FirePower = Me.FirePower
        Copies.CriticRating = Me.CriticRating
        Copies.Range = Me.Range
        Copies.MaxRange = Me.MaxRange
        ' Only copies flagged this way show Position and detail text in toString.
        Copies.isClone = True
        Return Copies
    End Function
    
    Public Overrides Function toString() As String
        If Me.isClone Then
            ' getClone leaves DetailedData False, so a fresh clone shows its name and position
            ' until CompleteData is called on it.
            If Me.DetailedData Then
            Return Me.getNameForDisplay() & Me.getTxtForWeaponUtility & " (" & Me.Position & ")"
            Else
                Return Me.getNameForDisplay() & " (" & Me.Position & ")"
            End If
        Else
            Return Me.getNameForDisplay
        End If
    End Function
    
    Public Sub CompleteData()
        Me.DetailedData = True
    End Sub

End Class
