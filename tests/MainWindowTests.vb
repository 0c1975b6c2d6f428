Public Class MainWindowTests

    Private Shared Function ShownForm1() As WindowsApplication1.Form1
        App.Form1.Show()
        Return App.Form1
    End Function

    <Fact>
    Sub StartChecksTransportAndRandomTraits()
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
        f.DlT.Checked = False
        f.AqHost.Checked = False
        Dim classes As New List(Of Tuple(Of RadioButton, Boolean, Integer()))
        classes.Add(Tuple.Create(f.TransportClass, False, {0, 1}))
        classes.Add(Tuple.Create(f.CorvetteClass, False, {4, 5}))
        classes.Add(Tuple.Create(f.FrigateClass, False, {7, 8}))
        classes.Add(Tuple.Create(f.LightCruiserClass, False, {10}))
        classes.Add(Tuple.Create(f.CruiserClass, False, {24}))
        classes.Add(Tuple.Create(f.BattleCruiserClass, True, {30, 31, 32, 33}))
        classes.Add(Tuple.Create(f.GrandCruiserClass, True, {34, 35, 36}))
        For Each c In classes
            c.Item1.Checked = True
            f.BfK.Checked = c.Item2
            Click(f.CreateNewShip)
            Dim ship = f.Ship
            Assert.Contains(CInt(ship.ModeleCoque), c.Item3)
            Dim d = App.Display
            Assert.True(d.Visible)
            Assert.EndsWith(" (" & ship.ModeleCoque & ")", d.Text)
            Assert.Equal("Points de Vaisseau : " & ship.PV, d.Label1.Text)
            Assert.Equal("Effectifs Maximum : " & ship.Effectifs, d.Label11.Text)
            Assert.Equal("Qualité d'équipe : " & (20 + ship.EquipageQuality * 10), d.Label12.Text)
            Assert.Contains(ship.ShipGenerator_Plasma, d.ListBox1.Items.Cast(Of Object)())
            Assert.Contains(ship.ShipDetector, d.ListBox1.Items.Cast(Of Object)())
            Assert.True(App.WeaponUtility.Visible)
        Next
    End Sub

    <Fact>
    Sub BattleCruiserWithoutBfKIsRefused()
        Dim f = ShownForm1()
        Dim before = f.Ship
        f.BattleCruiserClass.Checked = True
        f.BfK.Checked = False
        App.Display.Hide()
        Assert.Equal(1, Click(f.CreateNewShip))
        Assert.False(App.Display.Visible)
        Assert.Null(f.Ship.ShipGenerator_Plasma.Nom)
        f.TransportClass.Checked = True
    End Sub

    <Fact>
    Sub TorpedoButtonOpensTorpedoWindow()
        Dim f = ShownForm1()
        App.Torpedo_Manager.Hide()
        Click(f.Button3)
        Assert.True(App.Torpedo_Manager.Visible)
    End Sub
End Class
