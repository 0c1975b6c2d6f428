''' <summary>
''' Drives the main window, Form1, through ship generation and checks the hull, the display, the
''' weapons and the other windows it fills. Most tests call Generate, which checks a class button
''' and the BfK box and then clicks CreateNewShip. Generation is random, so several tests repeat it:
''' some assert a rule that must hold on every draw, and others stop at the first draw that shows a
''' case. All tests share the one default Form1, so tests that change options such as DlT, the Hp
''' traits or the prow choice set them back before they end.
''' </summary>
Public Class MainWindowTests

    Private Shared Function ShownForm1() As WindowsApplication1.Form1
        App.Form1.Show()
        Return App.Form1
    End Function

    Private Shared Function Weapons(ByVal ship As WindowsApplication1.Ship) As IEnumerable(Of WindowsApplication1.Weapon)
        ' Joins the item lists of the five mounts Proue, Dorsal, Babord, Tribord and Carene into
        ' one sequence, casting each item to Weapon.
        Return {ship.Proue.item_list, ship.Dorsal.item_list, ship.Babord.item_list, ship.Tribord.item_list, ship.Carene.item_list}.SelectMany(Function(l) l.Cast(Of WindowsApplication1.Weapon)())
    End Function

    <Fact>
    Sub StartChecksTransportAndRandomTraits()
        ' Clearing the default instance makes the next access build a new Form1, so the start-up
        ' state is checked rather than one left by another test.
        App.Form1 = Nothing
        Dim f = ShownForm1()
        Assert.True(f.TransportClass.Checked)
        Assert.True(f.Es0.Checked)
        Assert.True(f.Hp0.Checked)
        Assert.Equal(40D, f.MaxPV.Value)
    End Sub

    <Fact>
    Sub ClassSetsShipPointBudget()
        Dim f = ShownForm1()
        ' Checking a class button sets MaxPV at once, with no generation: 50, 60, 70, 80, 100 and
        ' 110, then back to 40 for transport.
        f.CorvetteClass.Checked = True
        Assert.Equal(50D, f.MaxPV.Value)
        f.FrigateClass.Checked = True
        Assert.Equal(60D, f.MaxPV.Value)
        f.LightCruiserClass.Checked = True
        Assert.Equal(70D, f.MaxPV.Value)
        f.CruiserClass.Checked = True
        Assert.Equal(80D, f.MaxPV.Value)
        f.BattleCruiserClass.Checked = True
        Assert.Equal(100D, f.MaxPV.Value)
        f.GrandCruiserClass.Checked = True
        Assert.Equal(110D, f.MaxPV.Value)
        f.TransportClass.Checked = True
        Assert.Equal(40D, f.MaxPV.Value)
    End Sub

    <Fact>
    Sub GenerationGivesAHullOfTheClassAndShowsIt()
        Dim f = ShownForm1()
        ' DlT is turned off so that transports draw only from models 0 and 1; a later test shows
        ' that DlT on can give model 2.
        f.DlT.Checked = False
        f.AqHost.Checked = False
        ' Each entry pairs a class button with its BfK setting and the hull models allowed for
        ' that class. The two largest classes run with BfK on, because a battle cruiser without it
        ' is refused.
        Dim classes As New List(Of Tuple(Of RadioButton, Boolean, Integer()))
        classes.Add(Tuple.Create(f.TransportClass, False, {0, 1}))
        classes.Add(Tuple.Create(f.CorvetteClass, False, {4, 5}))
        classes.Add(Tuple.Create(f.FrigateClass, False, {7, 8}))
        classes.Add(Tuple.Create(f.LightCruiserClass, False, {10}))
        classes.Add(Tuple.Create(f.CruiserClass, False, {24}))
        classes.Add(Tuple.Create(f.BattleCruiserClass, True, {30, 31, 32, 33}))
        classes.Add(Tuple.Create(f.GrandCruiserClass, True, {34, 35, 36}))
        For Each c In classes
            ' The lambda ignores its form argument and returns the button captured from the entry.
            Generate(Function(x) c.Item1, c.Item2)
            Dim ship = f.Ship
            Assert.Contains(CInt(ship.ModeleCoque), c.Item3)
            Dim d = App.Display
            Assert.True(d.Visible)
            ' The title ends with the hull model in brackets. Crew quality is shown as 20 + 10 per
            ' step, so a quality of 2 reads 40.
            Assert.EndsWith(" (" & ship.ModeleCoque & ")", d.Text)
            Assert.Equal("Points de Vaisseau : " & ship.PV, d.Label1.Text)
            Assert.Equal("Effectifs Maximum : " & ship.Effectifs, d.Label11.Text)
            Assert.Equal("Qualité d'équipe : " & (20 + ship.EquipageQuality * 10), d.Label12.Text)
            ' Both the plasma generator and the detector must be among the display's components.
            Assert.Contains(ship.ShipGenerator_Plasma, d.ListBox1.Items.Cast(Of Object)())
            Assert.Contains(ship.ShipDetector, d.ListBox1.Items.Cast(Of Object)())
            ' The Armement window lists one line for each weapon across all five mounts.
            Assert.Equal(Weapons(ship).Count(), App.WeaponUtility.ListBox1.Items.Count)
            Assert.True(App.WeaponUtility.Visible)
        Next
        ' A transport hull of 20 points in a budget of 22 leaves no room for the crew's 5 points.
        f.BfK.Checked = False
        f.TransportClass.Checked = True
        f.MaxPV.Value = 22
        ' Each of fifteen draws must stay within the 22-point budget, even though the hull and
        ' crew alone would pass it.
        For attempt = 1 To 15
            Click(f.CreateNewShip)
            Assert.True(f.Ship.PV <= 22)
        Next
        ' Restores the transport budget of 40 for later tests.
        f.MaxPV.Value = 40
    End Sub

    <Fact>
    Sub BattleCruiserWithoutBfKIsRefused()
        Dim f = ShownForm1()
        f.BattleCruiserClass.Checked = True
        f.BfK.Checked = False
        App.Display.Hide()
        ' A battle cruiser without BfK opens one message, shows no display and leaves the plasma
        ' generator with no name.
        Assert.Equal(1, Click(f.CreateNewShip))
        Assert.False(App.Display.Visible)
        Assert.Null(f.Ship.ShipGenerator_Plasma.Nom)
    End Sub

    <Fact>
    Sub BonusDrawsOnSmallHullsEndWithAShipAndNoRepeatedModule()
        Dim f = ShownForm1()
        f.DlT.Checked = False
        f.AqHost.Checked = False
        ' Three bonus draws of each kind on a small corvette load the budget heavily, yet each of
        ' the 100 attempts must still end with the display shown.
        f.BonusModuleArcheotech.Value = 3
        f.BonusModuleXeno.Value = 3
        For attempt = 1 To 100
            ' The traits are reset on every attempt because generation replaces Es0 with a rolled
            ' trait, as a later test shows.
            f.Es0.Checked = True
            f.Hp0.Checked = True
            App.Display.Hide()
            Generate(Function(x) x.CorvetteClass, True)
            Assert.True(App.Display.Visible)
            ' A module marked OnlyOnce may appear at most once, so the number of such ids must
            ' equal the number of distinct ones.
            Dim onlyOnce = f.Ship.internalModule.Cast(Of WindowsApplication1.BaseModule)().Where(Function(m) m.OnlyOnce).Select(Function(m) m.id).ToList()
            Assert.Equal(onlyOnce.Count, onlyOnce.Distinct().Count())
        Next
        f.BonusModuleArcheotech.Value = 0
        f.BonusModuleXeno.Value = 0
        f.Hp0.Checked = True
    End Sub

    <Fact>
    Sub TransportsWithDlTIncludeTheLokiHull()
        Dim f = ShownForm1()
        f.DlT.Checked = True
        Dim hulls As New HashSet(Of Integer)
        For attempt = 1 To 40
            Generate(Function(x) x.TransportClass)
            hulls.Add(f.Ship.ModeleCoque)
        Next
        ' Over forty transport draws with DlT on, hull model 2 must come up at least once.
        Assert.Contains(2, hulls)
        f.DlT.Checked = False
        f.Hp0.Checked = True
    End Sub

    <Fact>
    Sub CruiserReactorPowersItsMounts()
        Dim f = ShownForm1()
        f.DlT.Checked = False
        f.AqHost.Checked = False
        For attempt = 1 To 60
            f.Es0.Checked = True
            f.Hp0.Checked = True
            Generate(Function(x) x.CruiserClass)
            ' Each of sixty cruiser draws must carry at least one weapon.
            Assert.NotEmpty(Weapons(f.Ship))
        Next
    End Sub

    <Fact>
    Sub RolledTraitsAreCheckedAndChosenOnesKept()
        Dim f = ShownForm1()
        f.Es0.Checked = True
        ' Es0 asks for a rolled trait, and Hp8 is chosen. After generation Es0 is cleared, exactly
        ' one button in GroupBox2 is checked, and Hp8 is kept.
        f.Hp8.Checked = True
        Generate(Function(x) x.FrigateClass)
        Assert.False(f.Es0.Checked)
        Assert.Single(f.GroupBox2.Controls.OfType(Of RadioButton)().Where(Function(r) r.Checked))
        Assert.True(f.Hp8.Checked)
        f.Hp0.Checked = True
    End Sub

    <Fact>
    Sub SpaceLeftIsHullSpaceLessEveryComponent()
        Dim f = Generate(Function(x) x.FrigateClass)
        ' Frigate model 7 has 40 space and model 8 has 42. The SpaceCost of the displayed
        ' components plus the remaining Espace must add back to that figure, for example 35 + 5 =
        ' 40.
        Dim hullSpace = If(f.Ship.ModeleCoque = 7, 40, 42)
        Dim spent = App.Display.ListBox1.Items.Cast(Of WindowsApplication1.BaseModule)().Sum(Function(m) m.SpaceCost)
        Assert.Equal(hullSpace, spent + f.Ship.Espace)
    End Sub

    <Fact>
    Sub ProwParameterAndMountCapacityRuleTheWeapons()
        Dim f = ShownForm1()
        f.Hp3.Checked = True
        ' ProueTubeOnly limits the prow to torpedo tubes, and ProueNovaOnly, below, limits it to
        ' nova cannons.
        f.ProueTubeOnly.Checked = True
        Generate(Function(x) x.LightCruiserClass, True)
        Dim ship = f.Ship
        Assert.All(ship.Proue.item_list.Cast(Of WindowsApplication1.Weapon)(), Sub(w) Assert.True(w.isTorpTube))
        f.ProueNovaOnly.Checked = True
        Generate(Function(x) x.CruiserClass, True)
        ship = f.Ship
        Assert.All(ship.Proue.item_list.Cast(Of WindowsApplication1.Weapon)(), Sub(w) Assert.True(w.isNovaCannon))
        ' No mount holds more items than its max_module.
        For Each mount In {ship.Dorsal.item_list.Count <= ship.Dorsal.max_module, ship.Babord.item_list.Count <= ship.Babord.max_module,
                           ship.Tribord.item_list.Count <= ship.Tribord.max_module, ship.Carene.item_list.Count <= ship.Carene.max_module,
                           ship.Proue.item_list.Count <= ship.Proue.max_module}
            Assert.True(mount)
        Next
        ' Each Babord weapon's text ends with its mount name in brackets.
        Assert.All(ship.Babord.item_list.Cast(Of WindowsApplication1.Weapon)(), Sub(w) Assert.EndsWith("(Babord)", w.ToString()))
        ' Restores the default prow choice and traits for later tests.
        f.ProueAl.Checked = True
        f.Hp0.Checked = True
    End Sub

    <Fact>
    Sub ForbiddenArmoredProwIsNeverFitted()
        Dim f = ShownForm1()
        f.NoArmoredProw.Checked = True
        For attempt = 1 To 5
            Generate(Function(x) x.CruiserClass)
            ' The option is copied onto the ship as NoArmoredProue, and no internal module may be
            ' an armoured prow.
            Assert.True(f.Ship.NoArmoredProue)
            Assert.DoesNotContain(f.Ship.internalModule.Cast(Of WindowsApplication1.BaseModule)(), Function(m) m.isArmoredProue)
        Next
        f.NoArmoredProw.Checked = False
    End Sub

    <Fact>
    Sub LandingBaysOpenTheAircraftWindowWithTheirStrength()
        App.AirCraftList.Hide()
        Dim f = ShownForm1()
        Dim bays As List(Of WindowsApplication1.Weapon) = Nothing
        For attempt = 1 To 20
            Generate(Function(x) x.GrandCruiserClass, True)
            ' Draws up to twenty grand cruisers and stops at the first one carrying weapons whose
            ' ids fall from 119 to 122.
            bays = Weapons(f.Ship).Where(Function(w) w.id >= 119 AndAlso w.id <= 122).ToList()
            If bays.Count > 0 Then Exit For
        Next
        Assert.NotEmpty(bays)
        Assert.True(App.AirCraftList.Visible)
        ' The aircraft window opens with LaunchBayStrength equal to the summed Strength of those
        ' weapons.
        Assert.Equal(bays.Sum(Function(w) w.Strength), CInt(App.AirCraftList.LaunchBayStrength))
        f.BfK.Checked = False
    End Sub

    <Fact>
    Sub MountedHoldLandingBayKeepsItsManoeuvrabilityAndHullCosts()
        Dim f = ShownForm1()
        Dim holdBay As WindowsApplication1.Weapon = Nothing
        For attempt = 1 To 60
            Generate(Function(x) x.TransportClass, True)
            holdBay = Weapons(f.Ship).FirstOrDefault(Function(w) w.id = 119)
            If holdBay IsNot Nothing Then Exit For
        Next
        Assert.NotNull(holdBay)
        ' The id 119 weapon, when mounted, still carries -5 to manoeuvrability and -5 to the hull.
        Assert.Equal({-5, -5}, {holdBay.affectsManeuvrability, holdBay.affectsCoque})
        f.BfK.Checked = False
    End Sub

    <Fact>
    Sub FleetPanelOpensAircraftWindowWithBayStrength()
        Dim f = ShownForm1()
        ' Button2 opens the fleet panel. Its number becomes the bay strength, seen as the label's
        ' maximum, so 3 gives "/3)".
        Click(f.Button2)
        Dim panel = App.Forced_Aircraft_Display
        Assert.True(panel.Visible)
        panel.NumericUpDown1.Value = 3
        Click(panel.Button1)
        Assert.False(panel.Visible)
        Assert.True(App.AirCraftList.Visible)
        Assert.EndsWith("/3)", App.AirCraftList.Label1.Text)
    End Sub

    <Fact>
    Sub TorpedoButtonOpensTorpedoWindow()
        Dim f = ShownForm1()
        App.Torpedo_Manager.Hide()
        Click(f.Button3)
        Assert.True(App.Torpedo_Manager.Visible)
    End Sub

    <Fact>
    Sub ModuleByNameFollowsTheCheckedClass()
        Dim f = ShownForm1()
        f.TransportClass.Checked = True
        ' The id is read from the leading brackets, and the rest of the text is ignored, so "(98)
        ' x" yields module 98.
        Assert.Equal(7, f.getModuleFromName("(7) Grande Soute").id)
        For Each id In {98, 180, 182, 184}
            Assert.Equal(id, f.getModuleFromName("(" & id & ") x").id)
        Next
        f.CorvetteClass.Checked = True
        ' For a corvette the same name yields an empty string rather than a module, so what is
        ' found depends on the checked class.
        Assert.Equal("", f.getModuleFromName("(7) Grande Soute"))
        f.CruiserClass.Checked = True
        ' The auxiliary generator has a negative EnergyCost.
        Assert.True(f.getModuleFromName("(178) Générateur de Plasma Auxiliaire").EnergyCost < 0)
        f.TransportClass.Checked = True
    End Sub
End Class
