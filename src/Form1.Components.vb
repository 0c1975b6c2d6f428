' Decides which components a randomly generated ship may carry and keeps the ship's running totals
' in step with what it carries. The two CanAdd functions test a candidate against the DLC
' checkboxes, the selected hull class, and the ship's remaining energy, PV headroom under MaxPV
' and free space, returning False at the first rule it breaks. Each Take method gathers the
' entries of one catalogue that CanAddThisModule accepts, picks one at random, stores it on Ship
' and passes it to AddedModuleImpact. That call draws down Energyz and Espace and adds to PV, so
' the order of Take calls shapes what stays affordable for the components picked after it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Champs De class"

    'generateur spécial

#End Region

#Region "methods"

    ''' <summary>
    ''' Late-bound check for an internal module: ModuleToImplement is untyped, so each property is
    ''' resolved at run time and a candidate lacking one raises an error rather than returning
    ''' False. The budget tests let a candidate use the budget exactly: with Energyz 5, EnergyCost 5
    ''' passes and 6 fails; with MaxPV 40 and PV 35, PVCost 5 passes and 6 fails.
    ''' </summary>
    Private Function CanAddThisModuleInternal(ByVal ModuleToImplement) As Boolean
        'refuse tout ce qui est aq or toutes ces merdes Niveau DLC
        If ModuleToImplement.isFromHostAq And Not AqHost.Checked Then Return False
        If ModuleToImplement.isBfK And Not BfK.Checked Then Return False
        If ModuleToImplement.isDlT And Not DlT.Checked Then Return False
        'traitement pour les modules industriels
        If NoIndustrial.Checked And ModuleToImplement.IsIndustrial Then Return False

        'If módule is in proue and proue cannot have some proue watchout
        If Ship.NoArmoredProue And ModuleToImplement.isArmoredProue Then Return False
        'If watchout is previously implemented
        If ModuleToImplement.RemovesProueWeapon And Ship.NoArmoredProue Then Return False

        'la on pose les restrictions par classe
        If TransportClass.Checked And (Not ModuleToImplement.TransportCanTakeIt) And (Ship.CanBeEquippedOfTransportAndCruiserComponent = False) Then Return False
        If CorvetteClass.Checked And Not ModuleToImplement.CorvetteCanTakeIt Then Return False
        If FrigateClass.Checked And Not ModuleToImplement.FrigateCanTakeIt Then Return False
        ' A light cruiser must pass both its own flag here and CruiserCanTakeIt below, since
        ' LightCruiserClass is also part of the cruiser group.
        If LightCruiserClass.Checked And Not ModuleToImplement.LightCruiserCanTakeIt Then Return False
        'If it can take cruiser component if must be excluded if we have already take one
        If (CruiserClass.Checked Or LightCruiserClass.Checked Or BattleCruiserClass.Checked Or GrandCruiserClass.Checked) And (Not ModuleToImplement.CruiserCanTakeIt) And (Ship.CanBeEquippedOfTransportAndCruiserComponent = False) Then Return False
        'pratique
        If ModuleToImplement.affectsBlindage > 0 And Ship.CannotEquipBlindage Then Return False
        ' Only modules that raise armour or hull are refused on ships barred from them; a zero or
        ' negative delta still passes.
        If ModuleToImplement.affectsCoque > 0 And Ship.CannotEquipCoque Then Return False

        'Traitement special des catégories de module

        'traiment spécial pour les modules necessitant une baie
        If ModuleToImplement.ChambreDePilote = True Then
            ' A pilot-chamber module needs a landing bay already mounted somewhere; the five
            ' locations are scanned in turn and every later scan is skipped once one is found.
            Dim itWorks As Boolean = False
            For Each Weapon As Weapon In Ship.Proue.item_list
                If Weapon.isLandingBay Then
                    itWorks = True
                    Exit For
                End If
            Next
            If Not itWorks Then
                For Each Weapon As Weapon In Ship.Dorsal.item_list
                    If Weapon.isLandingBay Then
                        itWorks = True
                        Exit For
                    End If
                Next
            End If
            If Not itWorks Then
                For Each Weapon As Weapon In Ship.Carene.item_list
                    If Weapon.isLandingBay Then
                        itWorks = True
                        Exit For
                    End If
                Next
            End If
            If Not itWorks Then
                For Each Weapon As Weapon In Ship.Babord.item_list
                    If Weapon.isLandingBay Then
                        itWorks = True
                        Exit For
                    End If
                Next
            End If
            If Not itWorks Then
                For Each Weapon As Weapon In Ship.Tribord.item_list
                    If Weapon.isLandingBay Then
                        itWorks = True
                        Exit For
                    End If
                Next
            End If
            If itWorks <> True Then Return False
        End If

        'traitement de l'energie
        If ModuleToImplement.EnergyCost > Ship.Energyz Then Return False

        'traitement des PV
        If ModuleToImplement.PVCost + Ship.PV > MaxPV.Value Then Return False

        'what about module space ?
        If ModuleToImplement.SpaceCost > Ship.Espace Then Return False

        ' Duplicates are matched by id, and only against fitted modules that are themselves
        ' flagged OnlyOnce; a module without the flag may be fitted any number of times.
        If ModuleToImplement.OnlyOnce Then
            For Each moduleImplemented In Ship.internalModule
                If moduleImplemented.OnlyOnce And moduleImplemented.id = ModuleToImplement.id Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Typed weapon version of the check, with the caller stating through the four flags which
    ''' location the slot belongs to. Unlike the module check, these class rules have no exemption
    ''' from CanBeEquippedOfTransportAndCruiserComponent, and there is no industrial, armoured prow,
    ''' armour, hull, pilot chamber or OnlyOnce test.
    ''' </summary>
    Private Function CanAddThisWeapon(ByVal ModuleToImplement As Weapon, ByVal IsBabTrib As Boolean, ByVal isProue As Boolean, ByVal IsDorsalCarene As Boolean, ByVal IsProueCarene As Boolean) As Boolean
        'refuse tout ce qui est aq or toutes ces merdes Niveau DLC
        If ModuleToImplement.isFromHostAq And Not AqHost.Checked Then Return False
        If ModuleToImplement.isBfK And Not BfK.Checked Then Return False
        If ModuleToImplement.isDlt And Not DlT.Checked Then Return False

        'la on pose les restrictions par classe
        If TransportClass.Checked And Not ModuleToImplement.TransportCanTakeIt Then Return False
        If CorvetteClass.Checked And Not ModuleToImplement.CorvetteCanTakeIt Then Return False
        If FrigateClass.Checked And Not ModuleToImplement.FrigateCanTakeIt Then Return False
        If LightCruiserClass.Checked And Not ModuleToImplement.LightCruiserCanTakeIt Then Return False
        If (CruiserClass.Checked Or LightCruiserClass.Checked Or BattleCruiserClass.Checked Or GrandCruiserClass.Checked) And Not ModuleToImplement.CruiserCanTakeIt Then Return False

        'traitement de l'energie
        If ModuleToImplement.EnergyCost > Ship.Energyz Then Return False
        'canon nova
        If ModuleToImplement.isNovaCannon And Not isProue Then Return False
        'traitement des PV
        If ModuleToImplement.PVCost + Ship.PV > MaxPV.Value Then Return False
        'what about module space ?
        If ModuleToImplement.SpaceCost > Ship.Espace Then Return False

        ' Location-restricted weapons are refused anywhere else, but the dorsal/carene restriction
        ' is enforced only for frigates, transports and corvettes, so larger classes may mount
        ' such a weapon in any location.
        If ModuleToImplement.IsOnlyBabTrib And Not IsBabTrib Then Return False
        If ModuleToImplement.IsOnlyDorsalCarene And Not IsDorsalCarene And (FrigateClass.Checked Or TransportClass.Checked Or CorvetteClass.Checked) Then Return False
        If ModuleToImplement.IsOnlyProueCarene And Not IsProueCarene Then Return False

        ' The prow option buttons narrow only the choice of items flagged isWeapon going to the
        ' prow; other prow items and every other location ignore them. With ProueTubeOrNova
        ' checked, a torpedo tube or a nova cannon passes and anything else fails.
        If isProue AndAlso ModuleToImplement.isWeapon Then
            If ProueNovaOnly.Checked And Not ModuleToImplement.isNovaCannon Then Return False
            If ProueTubeOnly.Checked And Not ModuleToImplement.isTorpTube Then Return False
            If ProueTubeOrNova.Checked And (Not ModuleToImplement.isNovaCannon) And (Not ModuleToImplement.isTorpTube) Then Return False
        End If

        'petit traitement special pour les lance sid
        If ModuleToImplement.IsLanceSid And Not isProue AndAlso (TransportClass.Checked Or CorvetteClass.Checked Or FrigateClass.Checked) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Applies a fitted component's costs and stat effects to Ship. Energyz and Espace are
    ''' remaining budgets and shrink, while PV accumulates toward MaxPV; a module costing 3 energy
    ''' and 2 PV takes Energyz from 10 to 7 and PV from 20 to 22. The return value is always 0 and
    ''' carries no information.
    ''' </summary>
    Private Function AddedModuleImpact(ByVal Moduleadded As Object) As Object
        'a task called to address any impact of the module added to the ship
        Ship.Energyz -= Moduleadded.EnergyCost
        Ship.PV += Moduleadded.PVCost
        Ship.Espace -= Moduleadded.SpaceCost

        Ship.Manoeuvrabilite += Moduleadded.affectsManeuvrability
        Ship.Coque += Moduleadded.affectsCoque
        Ship.Blindage += Moduleadded.affectsBlindage
        Ship.Moral += Moduleadded.affectsMoral
        Ship.Effectifs += Moduleadded.affectsEffectif
        Ship.Detection += Moduleadded.affectsDetection
        Ship.IndiceT += Moduleadded.affectsIndiceT

        ' Speed stays untouched on ships flagged NoEffectOnSpeed; RemovedModuleImpact makes the
        ' same test, so the flag must not change between adding and removing a module or Vitesse
        ' drifts.
        If Not Ship.NoEffectOnSpeed Then Ship.Vitesse += Moduleadded.affectsSpeed
        Return 0
    End Function

    ''' <summary>
    ''' Term-by-term inverse of AddedModuleImpact, so removing a component returns each total to its
    ''' value before the add, such as Energyz from 7 back to 10 for the module above.
    ''' </summary>
    Private Function RemovedModuleImpact(ByVal ModuleRemoved As Object) As Object
        'a task called to address any impact of the module removed from the ship
        Ship.Energyz += ModuleRemoved.EnergyCost
        Ship.PV -= ModuleRemoved.PVCost
        Ship.Espace += ModuleRemoved.SpaceCost

        Ship.Manoeuvrabilite -= ModuleRemoved.affectsManeuvrability
        Ship.Coque -= ModuleRemoved.affectsCoque
        Ship.Blindage -= ModuleRemoved.affectsBlindage
        Ship.Moral -= ModuleRemoved.affectsMoral
        Ship.Effectifs -= ModuleRemoved.affectsEffectif
        Ship.Detection -= ModuleRemoved.affectsDetection
        Ship.IndiceT -= ModuleRemoved.affectsIndiceT

        If Not Ship.NoEffectOnSpeed Then Ship.Vitesse -= ModuleRemoved.affectsSpeed
        Return 0
    End Function


    ''' <summary>
    ''' Picks one warp generator uniformly from those CanAddThisModule accepts and charges it to
    ''' Ship. Every Take method repeats this filter, pick and charge pattern for its own catalogue
    ''' and Ship field.
    ''' </summary>
    Private Sub TakeWarpReactor()
        Dim PossibleReactorList As New ArrayList

        For Each WarpReactor As WarpGenerator In WarpGenList
            If CanAddThisModule(WarpReactor, False, True) Then PossibleReactorList.Add(WarpReactor)
        Next

        Dim R As New Random()
        ' With an empty list R.Next(0, 0) returns 0, and indexing an empty ArrayList throws
        ' ArgumentOutOfRangeException, as in every Take method below; CreateNewShip_Click then
        ' draws the ship again from the start.
        Ship.ShipWarpGenerator = PossibleReactorList(R.Next(0, PossibleReactorList.Count))
        AddedModuleImpact(Ship.ShipWarpGenerator)
    End Sub

    Private Sub TakeGeller()
        Dim PossibleGellerList As New ArrayList

        For Each geller As Geller In GellerList
            If CanAddThisModule(geller, False, True) Then PossibleGellerList.Add(geller)
        Next

        Dim R As New Random()
        Ship.ShipGeller = PossibleGellerList(R.Next(0, PossibleGellerList.Count))
        AddedModuleImpact(Ship.ShipGeller)
    End Sub

    Private Sub TakeShield()
        Dim PossibleBouclierList As New ArrayList

        For Each bouclier As Bouclier In BouclierList
            ' Shields are the only component here whose second CanAddThisModule argument comes
            ' from the ship, CanUseBouclierFromCruiser; every other Take method passes False.
            If CanAddThisModule(bouclier, Ship.CanUseBouclierFromCruiser, True) Then PossibleBouclierList.Add(bouclier)
        Next

        Dim R As New Random()
        ' An empty list only shows a message box; execution carries on to the pick below.
        If PossibleBouclierList.Count = 0 Then MsgBox("Absence de Shield")
        Ship.ShipShield = PossibleBouclierList(R.Next(0, PossibleBouclierList.Count))
        AddedModuleImpact(Ship.ShipShield)
    End Sub

    Private Sub TakePasserelle()
        Dim PossiblePasserelleList As New ArrayList

        For Each Passerelle As Passerelle In PasserelleList
            If CanAddThisModule(Passerelle, False, True) Then PossiblePasserelleList.Add(Passerelle)
        Next

        Dim R As New Random()
        Ship.ShipPasserelle = PossiblePasserelleList(R.Next(0, PossiblePasserelleList.Count))
        AddedModuleImpact(Ship.ShipPasserelle)
    End Sub

    Private Sub TakeAtmoGen()
        Dim PossibleAtmoGenList As New ArrayList

        For Each AtmosphereSystem As AtmosphereSystem In AtmosphereSystemList
            If CanAddThisModule(AtmosphereSystem, False, True) Then PossibleAtmoGenList.Add(AtmosphereSystem)
        Next

        Dim R As New Random()
        Ship.ShipAtmoGen = PossibleAtmoGenList(R.Next(0, PossibleAtmoGenList.Count))
        AddedModuleImpact(Ship.ShipAtmoGen)
    End Sub

    Private Sub TakeQuartier()
        Dim PossibleQuartiersList As New ArrayList

        For Each QuartierEquipage As QuartierEquipage In QuartiersEquipage
            If CanAddThisModule(QuartierEquipage, False, True) Then PossibleQuartiersList.Add(QuartierEquipage)
        Next

        Dim R As New Random()
        Ship.ShipQuartier = PossibleQuartiersList(R.Next(0, PossibleQuartiersList.Count))
        AddedModuleImpact(Ship.ShipQuartier)
    End Sub

    Private Sub TakeDetector()
        Dim PossibleDetectorList As New ArrayList

        For Each Detecteur As Detecteur In Detecteurs
            If CanAddThisModule(Detecteur, False, True) Then PossibleDetectorList.Add(Detecteur)
        Next

        Dim R As New Random()
        Ship.ShipDetector = PossibleDetectorList(R.Next(0, PossibleDetectorList.Count))
        AddedModuleImpact(Ship.ShipDetector)
    End Sub

    ''' <summary>
    ''' Quality 0 is always offered, so this list is never empty and the pick cannot fail the way
    ''' the other Take methods can.
    ''' </summary>
    Private Sub TakeEquipage()
        Dim PossibleQuality As New ArrayList
        PossibleQuality.Add(0)
        If MaxPV.Value - Ship.PV >= 5 Then PossibleQuality.Add(1)
        ' Quality 1 needs the 5 PV it costs, quality 2 more than 5 PV of headroom and quality 3
        ' more than 15. Example: MaxPV 40 and PV 30 leave 10, so the choices are 0, 1 and 2.
        If MaxPV.Value - Ship.PV > 5 Then PossibleQuality.Add(2)
        If MaxPV.Value - Ship.PV > 15 Then PossibleQuality.Add(3)

        Dim R As New Random()
        ' R.Next(0, Count) excludes Count, so with all four qualities allowed it yields 0 to 3
        ' with equal odds; since the list holds the qualities in order 0, 1, 2, 3, the stored
        ' value is the quality itself.
        Ship.EquipageQuality = PossibleQuality(R.Next(0, PossibleQuality.Count))

        'traitement de la qualité de l'equipage
        Select Case Ship.EquipageQuality
            ' Quality 0 refunds 5 PV and quality 1 costs 5. Qualities 2 and 3 change no PV here.
            Case 0
                Ship.PV -= 5
            Case 1
                Ship.PV += 5
        End Select
    End Sub

#End Region


End Class
