' Fills a generated ship with weapons and modules at random, then shows the result on the Display
' and WeaponUtility forms. Each Take routine repeatedly builds the list of catalogue entries that
' the matching CanAdd check currently accepts. It picks one of them uniformly with Random,
' attaches it to the shared Ship object and passes it to AddedModuleImpact so that its effects are
' applied to the ship. Because candidate lists are rebuilt after every pick, later choices are
' filtered against the state left by earlier ones. Load_Display_Data then reads the finished Ship
' fields into labels, and Name_from_Coque turns the hull index into a title.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Inventaire

    Private Sub TakeWeapon()
        ' Proue
        Dim rnd As New Random

        ' Fills the slots in turn: Proue, Dorsal, Babord, Tribord, Carene. Each slot loop runs
        ' until its item_list reaches max_module or no weapon qualifies, so with max_module 2 and
        ' an empty list it makes at most two picks. A slot whose max_module is 0 is skipped,
        ' because 0 < 0 is false.
        While Ship.Proue.item_list.Count() < Ship.Proue.max_module
            ' The candidate list is rebuilt on every pass, so each CanAddThisWeapon call sees the
            ' weapon and impact added by the previous pass.
            Dim PossibleWeaponList As New ArrayList
            For Each weapon As Weapon In WeaponList
                ' The four flags differ from slot to slot; Babord and Tribord pass the same
                ' combination.
                If CanAddThisWeapon(weapon, False, True, False, True) = True Then
                    PossibleWeaponList.Add(weapon)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleWeaponList.Count > 0 Then
                ' The upper bound of Random.Next is exclusive, so with 3 candidates the index is
                ' 0, 1 or 2. The ship receives the object returned by getClone, and Position is
                ' set on that object to record its slot.
                Dim newWeapon As Weapon = PossibleWeaponList.Item(rnd.Next(0, PossibleWeaponList.Count)).getClone()
                newWeapon.Position = "Proue"
                Ship.Proue.item_list.Add(newWeapon)
                AddedModuleImpact(newWeapon)
            Else
                ' Leaving here is required: with no candidate the slot count never grows, and the
                ' While condition would stay true forever.
                Exit While
            End If
        End While
        ' Dorsale
        While Ship.Dorsal.item_list.Count < Ship.Dorsal.max_module
            Dim PossibleWeaponList As New ArrayList
            For Each weapon As Weapon In WeaponList
                If CanAddThisWeapon(weapon, False, False, True, False) = True Then
                    PossibleWeaponList.Add(weapon)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleWeaponList.Count > 0 Then
                Dim newWeapon As Weapon = PossibleWeaponList.Item(rnd.Next(0, PossibleWeaponList.Count)).getClone()
                newWeapon.Position = "Dorsal"
                Ship.Dorsal.item_list.Add(newWeapon)
                AddedModuleImpact(newWeapon)
            Else
                Exit While
            End If
        End While
        ' Babord
        While Ship.Babord.item_list.Count < Ship.Babord.max_module
            Dim PossibleWeaponList As New ArrayList
            For Each weapon As Weapon In WeaponList
                If CanAddThisWeapon(weapon, True, False, False, False) = True Then
                    PossibleWeaponList.Add(weapon)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleWeaponList.Count > 0 Then
                Dim newWeapon As Weapon = PossibleWeaponList.Item(rnd.Next(0, PossibleWeaponList.Count)).getClone()
                newWeapon.Position = "Babord"
                Ship.Babord.item_list.Add(newWeapon)
                AddedModuleImpact(newWeapon)
            Else
                Exit While
            End If
        End While
        ' Tribord
        While Ship.Tribord.item_list.Count < Ship.Tribord.max_module
            Dim PossibleWeaponList As New ArrayList
            For Each weapon As Weapon In WeaponList
                If CanAddThisWeapon(weapon, True, False, False, False) = True Then
                    PossibleWeaponList.Add(weapon)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleWeaponList.Count > 0 Then
                Dim newWeapon As Weapon = PossibleWeaponList.Item(rnd.Next(0, PossibleWeaponList.Count)).getClone()
                newWeapon.Position = "Tribord"
                Ship.Tribord.item_list.Add(newWeapon)
                AddedModuleImpact(newWeapon)
            Else
                Exit While
            End If
        End While
        ' Carène
        While Ship.Carene.item_list.Count < Ship.Carene.max_module
            Dim PossibleWeaponList As New ArrayList
            For Each weapon As Weapon In WeaponList
                If CanAddThisWeapon(weapon, False, False, True, True) = True Then
                    PossibleWeaponList.Add(weapon)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleWeaponList.Count > 0 Then
                Dim newWeapon As Weapon = PossibleWeaponList.Item(rnd.Next(0, PossibleWeaponList.Count)).getClone()
                ' The Position string keeps the accent ("Carène"), while the Ship member is
                ' spelled Carene.
                newWeapon.Position = "Carène"
                Ship.Carene.item_list.Add(newWeapon)
                AddedModuleImpact(newWeapon)
            Else
                Exit While
            End If
        End While
    End Sub

    ''' <summary>
    ''' Adds internal modules one at a time for as long as CanAddThisModuleInternal accepts at least
    ''' one entry of ModuleList. The loop has no other exit, so it ends only when every candidate is
    ''' refused.
    ''' </summary>
    Private Sub TakeModules()
        Dim rnd As New Random
        While True
            Dim PossibleModuleList As New ArrayList
            ' On stocke tout ceux qu'on peut prendre à la fois (pour avoir les préréqu ivalables)
            For Each candidate As ShipModule In ModuleList
                If CanAddThisModuleInternal(candidate) = True Then
                    PossibleModuleList.Add(candidate)
                End If
            Next
            ' On choisit aléatoirement et on ajoute au vaisseau
            If PossibleModuleList.Count > 0 Then
                ' Entries from ModuleList are added as they are, without getClone, unlike weapons.
                Dim newModule = PossibleModuleList.Item(rnd.Next(0, PossibleModuleList.Count))
                Ship.internalModule.Add(newModule)
                ' On prend en compte les points/energie supplémentaires
                AddedModuleImpact(newModule)

                ' A module with RemovesProueWeapon strips the prow. The impact of each weapon is
                ' reversed through RemovedModuleImpact before the list is emptied. Setting
                ' max_module to 0 then stops the Proue loop in TakeWeapon from adding anything
                ' afterwards, since 0 < 0 is false.
                If newModule.RemovesProueWeapon Then
                    For Each element In Ship.Proue.item_list
                        RemovedModuleImpact(element)
                    Next
                    ' Clear runs only after the For Each has finished, because changing the list
                    ' inside that loop would make its enumerator throw.
                    Ship.Proue.item_list.Clear()
                    Ship.Proue.max_module = 0
                End If
            Else
                Exit While
            End If
        End While

    End Sub

    ''' <summary>
    ''' Picks up to QteArcheotech modules from ArcheotchModules, re-running CanAddThisModule on the
    ''' whole catalogue before each pick.
    ''' </summary>
    Private Sub TakeArcheotech()
        Dim rnd As New Random
        Dim i As Integer = 0

        While i < QteArcheotech
            Dim ListTemp As New ArrayList

            For Each element In ArcheotchModules
                If CanAddThisModule(element, False, True) = True Then
                    ListTemp.Add(element)
                End If
            Next

            ' An empty candidate list ends the loop, even when fewer than QteArcheotech modules
            ' have been taken.
            If ListTemp.Count() < 1 Then
                Exit While
            Else
                Dim newModule = ListTemp.Item(rnd.Next(0, ListTemp.Count))
                AddedModuleImpact(newModule)

                ' Generator, atmosphere and passerelle modules go to their single Ship fields,
                ' replacing whatever was there; anything else joins internalModule. The checks run
                ' in this order, so a module flagged as more than one kind takes the first slot
                ' that matches.
                If newModule.isGenerator Then
                    Ship.ShipGenerator_Plasma = newModule
                Else
                    If newModule.isAtmoSyst Then
                        Ship.ShipAtmoGen = newModule
                    Else
                        If newModule.isPasserelle Then
                            Ship.ShipPasserelle = newModule
                        Else
                            Ship.internalModule.Add(newModule)
                        End If
                    End If
                End If
                ' The counter grows only after a module is placed, so QteArcheotech counts
                ' additions, not attempts.
                i = i + 1
            End If
        End While
    End Sub

    ''' <summary>
    ''' Uses the same selection as TakeArcheotech, but draws from XenotchModules, is bounded by
    ''' QteXeno, and has an extra branch for modules flagged isWeapon.
    ''' </summary>
    Private Sub TakeXenotech()
        Dim rnd As New Random
        Dim i As Integer = 0

        While i < QteXeno
            Dim ListTemp As New ArrayList

            For Each element In XenotchModules
                If CanAddThisModule(element, False, True) = True Then
                    ListTemp.Add(element)
                End If
            Next

            If ListTemp.Count() < 1 Then
                Exit While
            Else
                Dim newModule = ListTemp.Item(rnd.Next(0, ListTemp.Count))
                AddedModuleImpact(newModule)

                If newModule.isGenerator Then
                    Ship.ShipGenerator_Plasma = newModule
                Else
                    If newModule.isAtmoSyst Then
                        Ship.ShipAtmoGen = newModule
                    Else
                        If newModule.isPasserelle Then
                            Ship.ShipPasserelle = newModule
                        Else
                            ' A weapon goes to the first slot with room, tried in the order Proue,
                            ' Carene, Dorsal, Babord, Tribord. It is added without getClone and
                            ' without setting Position.
                            If newModule.isWeapon Then
                                If Ship.Proue.item_list.Count < Ship.Proue.max_module Then
                                    Ship.Proue.item_list.Add(newModule)
                                Else
                                    If Ship.Carene.item_list.Count < Ship.Carene.max_module Then
                                        Ship.Carene.item_list.Add(newModule)
                                    Else
                                        If Ship.Dorsal.item_list.Count < Ship.Dorsal.max_module Then
                                            Ship.Dorsal.item_list.Add(newModule)
                                        Else
                                            If Ship.Babord.item_list.Count < Ship.Babord.max_module Then
                                                Ship.Babord.item_list.Add(newModule)
                                            Else
                                                ' If every slot is full, the module is placed
                                                ' nowhere, yet AddedModuleImpact has already run and
                                                ' i is still incremented below.
                                                If Ship.Tribord.item_list.Count < Ship.Tribord.max_module Then
                                                    Ship.Tribord.item_list.Add(newModule)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                Ship.internalModule.Add(newModule)
                            End If

                        End If
                    End If
                End If
                i = i + 1
            End If

        End While

    End Sub

    ''' <summary>
    ''' Copies the ship statistics into the Display form labels, then shows Display and
    ''' WeaponUtility. It reads Ship as left by the Take routines.
    ''' </summary>
    Private Sub Load_Display_Data()

        ' The title is the hull name followed by the index in brackets, so index 24 gives the name
        ' followed by "(24)".
        Display.Text = Name_from_Coque(Ship.ModeleCoque) & " (" & Ship.ModeleCoque & ")"
        Display.Label1.Text = "Points de Vaisseau : " & Ship.PV
        Display.Label2.Text = "Energie restante : " & Ship.Energyz
        Display.Label3.Text = "Espace restant : " & Ship.Espace
        Display.Label4.Text = "Vitesse : " & Ship.Vitesse
        Display.Label5.Text = "Détection : " & Ship.Detection
        Display.Label6.Text = "Blindage : " & Ship.Blindage
        Display.Label7.Text = "Maneuvrabilité : " & Ship.Manoeuvrabilite
        Display.Label8.Text = "Intégrité de Coque : " & Ship.Coque
        Display.Label9.Text = "Indice de tourelles : " & Ship.IndiceT
        Display.Label10.Text = "Moral Maximum : " & Ship.Moral
        Display.Label11.Text = "Effectifs Maximum : " & Ship.Effectifs
        ' Crew quality is 20 plus 10 per EquipageQuality level, so level 2 gives 40. The same
        ' formula is repeated for Torpedo_Manager and WeaponUtility, so a change to it must be
        ' made in all three places.
        Display.Label12.Text = "Qualité d'équipe : " + CStr(20 + (Ship.EquipageQuality * 10))
        Torpedo_Manager.ShooterStats.Text = "Equipage (+" + CStr(20 + (Ship.EquipageQuality * 10)) + ")"
        AddModuleListToDisplay()
        Display.Show()

        WeaponUtility.CalcBase.Text = "Base (vaisseau) : " + CStr(20 + (Ship.EquipageQuality * 10))
        ' SetSelected(0) throws ArgumentOutOfRangeException on an empty ListBox, hence the count
        ' check. Selecting the first entry also raises the list's selection-change events before
        ' the form is shown.
        If WeaponUtility.ListBox1.Items.Count > 0 Then
            WeaponUtility.ListBox1.SetSelected(0, True)
        End If
        WeaponUtility.Show()
    End Sub

    ''' <summary>
    ''' m is untyped, so Select Case compares it as Object; indices 0 to 36 each have a fixed title.
    ''' </summary>
    Private Function Name_from_Coque(ByVal m) As String
        Select Case m

            Case 0
                Return "Vaisseau pélerin classe Jericho RT p100"
            Case 1
                Return "Transport marchand de classe Vagabond RT p100"
            Case 2
                Return "Vaisseau-piège de classe Loki DlT p151"
            Case 3
                Return "Clipper stellaire de classe Orion RT p151"
            Case 4
                Return "Vaisseau Corsaire de classe Hazeroth"
            Case 5
                Return "Corvette marchande de classe Havoc"
            Case 6
                Return "Destroyer de classe Cobra DlT p152"
            Case 7
                Return "Frégate de classe Sword"
            Case 8
                Return "Frégate de classe Tempest"
            Case 9
                Return "Frégate de classe Firestorm"
            Case 10
                Return "Croiseur léger de classe Dauntless"
            Case 11
                Return "Croiseur monitor de Classe Secutor"
            Case 12
                Return "Croiseur monitor de Classe Lathès"
            Case 13
                Return "Transport de classe Carrack (BfK p33)"
            Case 14
                Return "Goliath Class Factory Ship (BfK p33)"
            Case 15
                Return "Universe-class Mass Conveyor (BfK p33)"
            Case 16
                Return "Meritech Shrike Corvette (BfK p32)"
            Case 17
                Return "Destroyer de classe Iconoclast (BfK p32)"
            Case 18
                Return "Corvette de classe Viper (BfK p32)"
            Case 19
                Return "Frégate classe Falchion"
            Case 20
                Return "Frégate classe Claymore"
            Case 21
                Return "Frégate classe Turbulent"
            Case 22
                Return "Croiseur Léger classe Endeavour"
            Case 23
                Return "Croiseur Léger classe Defiant"
            Case 24
                Return "Croiseur de classe Lunar"
            Case 25
                Return "Conquest-class Star Galleon"
            Case 26
                Return "Ambition class Cruiser"
            Case 27
                Return "Dictator class Cruiser"
            Case 28
                Return "Dominator class cruiser"
            Case 29
                Return "Gothic-class Cruiser"
            Case 30
                Return "Battlecruiser de classe Overlord"
            Case 31
                Return "Battlecruiser de classe Mars"
            Case 32
                Return "Battlecruiser de classe Chalice"
            Case 33
                Return "Battlecruiser de classe Armageddon"
            Case 34
                Return "Grand Croiseur de classe Avenger"
            Case 35
                Return "Grand Croiseur de classe Exorcist"
            Case 36
                Return "Grand Croiseur de classe Repulsive"
            ' Unknown indices fall back to Ship.ModeleCoque, which the & operator turns into text.
            ' This reads Ship rather than m, which matches only because the caller passes
            ' Ship.ModeleCoque.
            Case Else
                Return "" & Ship.ModeleCoque

        End Select
    End Function

End Class
