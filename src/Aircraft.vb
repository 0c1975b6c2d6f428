''' <summary>
''' Tracks one squadron of small craft: its stats, role and faction flags, and its current size
''' against its maximum. Every change to the size is followed by UpdateName, which rebuilds the
''' "name (size/max)" label that ToString returns once RequiresDetails is set. ImpactLoss and
''' ImpactDetailedLoss apply casualties, adjusted by Durable or Fragile, and repairAll and repairOne
''' restore craft. Each adjustment or repair that writes a line to WeaponUtility.ListBox2 then calls
''' WeaponUtility.WasUpdated.
''' </summary>
Public Class Aircraft

    Public position = 0
    Public CraftRating = 0
    Public Speed = 0
    ''' <summary>
    ''' The constructor overwrites both size defaults, so these values apply only if the fields are
    ''' read before construction finishes.
    ''' </summary>
    Public SquadronMaxSize = 10
    Public SquadronSize = 10
    Public Durable As Boolean = False
    Public Fragile As Boolean = False
    Public MasterPilot As Boolean = False
    Public Multipuprosevalue = 0
    Public Fighter As Boolean = False
    Public Bomber As Boolean = False
    Public Assault As Boolean = False
    Public Nom As String = ""
    Public NameToDisplay As String = ""

    ''' <summary>
    ''' Each SetfromX clears isFromEmpire and sets its own flag, but none clears another non-Empire
    ''' flag, so calling two setters leaves two factions set.
    ''' </summary>
    Public isFromEmpire = True
    Public isFromChaos = False
    Public isFromEldar = False
    Public isFromRakGol = False
    Public isFromOrk = False


    Public Sub SetDurable()
        Durable = True
    End Sub

    Public Sub setFighter()
        Fighter = True
    End Sub

    ''' <summary>
    ''' Chooses the ToString output: False gives the bare name, True gives the label with the
    ''' current and maximum size.
    ''' </summary>
    Public RequiresDetails = False

    ''' <summary>
    ''' The squadron starts at full strength, and UpdateName runs so that NameToDisplay is valid
    ''' right away.
    ''' </summary>
    Public Sub New(ByVal str As String, ByVal Cr As Integer, ByVal Spe As Integer, ByVal MaxS As Integer)
        Nom = str
        CraftRating = Cr
        Speed = Spe
        SquadronMaxSize = MaxS
        SquadronSize = MaxS
        UpdateName()
    End Sub

    Public Sub setBomber()
        Bomber = True
    End Sub

    Public Sub setAssault()
        Assault = True
    End Sub

    Public Sub SetfromChaos()
        isFromEmpire = False
        isFromChaos = True
    End Sub

    Public Sub SetfromEldar()
        isFromEmpire = False
        isFromEldar = True
    End Sub

    Public Sub SetfromRakGol()
        isFromEmpire = False
        isFromRakGol = True
    End Sub

    Public Sub SetfromOrk()
        isFromEmpire = False
        isFromOrk = True
    End Sub


    Public Sub SetFragile()
        Fragile = True
    End Sub

    Public Sub SetMasterPilot()
        MasterPilot = True
    End Sub

    Public Sub SetMultipurpose(p1 As Integer)
        Multipuprosevalue = p1
    End Sub

    ''' <summary>
    ''' Must run after any change to Nom or SquadronSize, or the label goes stale; a squadron named
    ''' X with 7 of 10 craft shows "X (7/10)".
    ''' </summary>
    Public Sub UpdateName()
        NameToDisplay = Nom & " (" & SquadronSize & "/" & SquadronMaxSize & ")"
    End Sub

    Public Overrides Function ToString() As String
        If RequiresDetails Then
            Return NameToDisplay
        Else
            Return Nom
        End If
    End Function


    Public Function getClone() As Aircraft
        Dim clone = New Aircraft(Nom, CraftRating, Speed, SquadronMaxSize)
        ' The size is reset to the maximum rather than copied, so a clone of a damaged squadron
        ' comes back at full strength.
        clone.SquadronSize = SquadronMaxSize
        clone.Durable = Durable
        clone.Fragile = Fragile
        clone.MasterPilot = MasterPilot
        clone.Multipuprosevalue = Multipuprosevalue
        clone.Fighter = Fighter
        clone.Bomber = Bomber
        clone.Assault = Assault
        clone.Nom = Nom
        clone.UpdateName()
        clone.isFromEmpire = isFromEmpire
        clone.isFromChaos = isFromChaos
        clone.isFromEldar = isFromEldar
        clone.isFromRakGol = isFromRakGol
        clone.isFromOrk = isFromOrk
        clone.RequiresDetails = RequiresDetails
        Return clone
    End Function

    ''' <summary>
    ''' A full squadron is halved (rounded down) and a partial one is wiped out. Durable adds one to
    ''' the halved size (10 gives 6) and keeps a partial squadron alive at 1, unless only 1 is left.
    ''' Fragile takes one away (10 gives 4).
    ''' </summary>
    Public Sub ImpactLoss()
        If Durable Then
            If SquadronSize = SquadronMaxSize Then
                SquadronSize = Math.Floor(SquadronSize / 2) + 1
                WeaponUtility.ListBox2.Items.Add("=> Vaisseau Durable (+1)")
                WeaponUtility.WasUpdated()
            ElseIf SquadronSize = 1 Then
                SquadronSize = 0
            Else
                WeaponUtility.ListBox2.Items.Add("=> Vaisseau Durable (+1)")
                WeaponUtility.WasUpdated()
                SquadronSize = 1
            End If
        ElseIf Fragile Then
            If SquadronSize = SquadronMaxSize Then
                SquadronSize = Math.Floor(SquadronSize / 2) - 1
                WeaponUtility.ListBox2.Items.Add("=> Vaisseau fragile (-1)")
                WeaponUtility.WasUpdated()
            Else
                SquadronSize = 0
            End If
        Else
            If SquadronSize = SquadronMaxSize Then
                ' For a full squadron of 7, Floor(3.5) leaves 3.
                SquadronSize = Math.Floor(SquadronSize / 2)
            Else
                SquadronSize = 0
            End If
        End If
        UpdateName()
    End Sub

    ''' <summary>
    ''' Qte craft are lost, one fewer if Durable and one more if Fragile, so a Fragile squadron hit
    ''' for 3 loses 4, down to none left. An adjusted Qte of zero or less changes nothing.
    ''' </summary>
    Public Sub ImpactDetailedLoss(Qte)
        ' Durable and Fragile each adjust Qte on their own and log their line even when the
        ' adjusted Qte ends up causing no loss.
        If Durable Then
            Qte = Qte - 1
            WeaponUtility.ListBox2.Items.Add("=> Vaisseau Durable (+1)")
            WeaponUtility.WasUpdated()
        End If
        If Fragile Then
            Qte = Qte + 1
            WeaponUtility.ListBox2.Items.Add("=> Vaisseau fragile (-1)")
            WeaponUtility.WasUpdated()
        End If
        If Qte > 0 Then
            SquadronSize = Math.Max(SquadronSize - Qte, 0)
        End If
        UpdateName()
    End Sub

    Public Sub repairAll()
        SquadronSize = SquadronMaxSize
        WeaponUtility.ListBox2.Items.Add("(" & Nom & ") Réparation Intégrale")
        WeaponUtility.WasUpdated()
        UpdateName()
    End Sub

    ''' <summary>
    ''' The size is raised first and then clamped. At 9 of 10 it goes to 10 and is logged. At 10 of
    ''' 10 it stays 10 with no log line and no UpdateName, which is harmless because nothing
    ''' changed.
    ''' </summary>
    Public Sub repairOne()
        SquadronSize = SquadronSize + 1
        If SquadronSize > SquadronMaxSize Then
            SquadronSize = SquadronMaxSize
        Else
            WeaponUtility.ListBox2.Items.Add("(" & Nom & ") Réparation unitaire")
            WeaponUtility.WasUpdated()
            UpdateName()
        End If
    End Sub

End Class
