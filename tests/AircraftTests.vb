''' <summary>
''' Drives the aircraft window through its buttons and checks its hangar list, its ready-deck list,
''' its label and the shared Armement log. Each test starts from Hangar, which reuses the one
''' default form instance, empties both lists and sets a bay strength of 2. Hangar does not clear
''' WingList, so wings pile up across tests, and later code reaches the newest one at WingList.Count
''' - 1. Click presses a button as a user would and returns how many modal forms it opened, and
''' LogSince returns only the log lines written after a count taken beforehand.
''' </summary>
Public Class AircraftTests

    ''' <summary>
    ''' The aircraft window, shown with empty hangar and decks and a bay strength of 2.
    ''' </summary>
    Private Shared Function Hangar() As WindowsApplication1.AirCraftList
        ' App.AirCraftList is the default instance, so what is set here is shared with other test
        ' classes such as TorpedoTests.
        Dim a = App.AirCraftList
        a.Show()
        a.ShipSouteList.Items.Clear()
        a.ReadyShip.Items.Clear()
        a.LaunchBayStrength = 2
        ' The lists and strength were edited directly, not through the buttons, so Update_Qte is
        ' called to refresh the window from them before any test reads it.
        a.Update_Qte()
        Return a
    End Function

    Private Shared Function Names(ByVal list As ListBox) As String()
        ' The items are the craft objects themselves, so their ToString text lets a test check
        ' name and strength at once, as in "Fury Interceptor (20/20)".
        Return list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    <Fact>
    Sub GeneratedSetFillsTheHangar()
        Dim a = Hangar()
        ' Button7 adds a fixed set of nine craft: three of each of three types, in this order,
        ' each at full strength.
        Click(a.Button7)
        Assert.Equal({"Fury Interceptor (20/20)", "Fury Interceptor (20/20)", "Fury Interceptor (20/20)",
                      "Starhawk Bomber (10/10)", "Starhawk Bomber (10/10)", "Starhawk Bomber (10/10)",
                      "Shark Assault Boat (8/8)", "Shark Assault Boat (8/8)", "Shark Assault Boat (8/8)"}, Names(a.ShipSouteList))
    End Sub

    <Fact>
    Sub CatalogueCraftIsShownAndAddedAtFullStrength()
        Dim a = Hangar()
        ' Clearing the default instance makes the next access build a new selector, so the window
        ' checked below is the one Button8 opened.
        App.Aircraft_Selectionneur = Nothing
        Click(a.Button8)
        Dim s = App.Aircraft_Selectionneur
        Assert.True(s.Visible)
        ' With nothing selected in the catalogue, its Button1 adds nothing to the hangar.
        Click(s.Button1)
        Assert.Empty(a.ShipSouteList.Items)
        ' Index 3 holds a "---" separator line, not a craft.
        Assert.Equal("---", s.ListBox1.Items(3))
        s.ListBox1.SelectedIndex = 8
        Assert.Equal({"Nom : Darkstar Fighter", "Craft Rating : 15", "Vitesse : 12", "Taille d'escadrons : 12",
                      "CVP/Interception/Escorte : Possible", "Bombardement : Impossible", "Assaut : Impossible"},
                     {s.Label1.Text, s.Label2.Text, s.Label3.Text, s.Label4.Text, s.Label5.Text, s.Label6.Text, s.Label7.Text})
        ' Possible roles are coloured DarkGreen and impossible ones Crimson.
        Assert.Equal(Color.DarkGreen, s.Label5.ForeColor)
        Assert.Equal(Color.Crimson, s.Label6.ForeColor)
        Click(s.Button1)
        ' The added craft takes its squadron size as both current and maximum strength, so a size
        ' of 12 gives (12/12).
        Assert.Equal({"Darkstar Fighter (12/12)"}, Names(a.ShipSouteList))
        ' The hangar gets its own object, not the catalogue entry.
        Assert.NotSame(s.ListBox1.Items(8), a.ShipSouteList.Items(0))
        s.ListBox1.SelectedIndex = 10
        ' Entry 10 is not added: the details still show the previous craft, and the hangar still
        ' holds only one.
        Click(s.Button1)
        Assert.Equal("Nom : Darkstar Fighter", s.Label1.Text)
        Assert.Single(a.ShipSouteList.Items)
    End Sub

    <Fact>
    Sub CraftMoveBetweenHangarAndDecksAgainstBayStrength()
        Dim a = Hangar()
        Click(a.Button7)
        ' With no hangar selection, Button2 moves nothing.
        a.ShipSouteList.SelectedIndex = -1
        Click(a.Button2)
        Assert.Empty(a.ReadyShip.Items)
        For n = 1 To 3
            a.ShipSouteList.SelectedIndex = 0
            ' Three moves of index 0 take the first three craft, which leaves 9 - 3 = 6 in the
            ' hangar.
            Click(a.Button2)
        Next
        Assert.Equal(6, a.ShipSouteList.Items.Count)
        ' The deck can hold more craft than the bay strength: the label shows 3/2 and turns
        ' Crimson for the excess.
        Assert.Equal("Vaisseaux disponibles pour l'envoi (3/2)", a.Label1.Text)
        Assert.Equal(Color.Crimson, a.Label1.ForeColor)
        a.ReadyShip.SelectedIndex = 2
        Dim craft = a.ReadyShip.SelectedItem
        Click(a.Button1)
        ' Button1 returns the same object to the end of the hangar, at index 6 of the seven items
        ' now there.
        Assert.Same(craft, a.ShipSouteList.Items(6))
        Assert.Equal("Vaisseaux disponibles pour l'envoi (2/2)", a.Label1.Text)
        Assert.Equal(Color.Black, a.Label1.ForeColor)
        a.ReadyShip.SelectedIndex = -1
        ' With no deck selection, Button1 moves nothing, so both craft stay on deck.
        Click(a.Button1)
        Assert.Equal(2, a.ReadyShip.Items.Count)
    End Sub

    <Fact>
    Sub HangarRepairsAreLogged()
        Dim a = Hangar()
        Dim fury As WindowsApplication1.Aircraft = WindowsApplication1.AircraftGenerator.getEmpireInterceptor()
        fury.RequiresDetails = True
        ' ImpactLoss damages the craft, which gives the repair buttons something to restore.
        fury.ImpactLoss()
        a.ShipSouteList.Items.Add(fury)
        a.ShipSouteList.SelectedIndex = 0
        Dim before = App.WeaponUtility.ListBox2.Items.Count
        ' Button12 logs a unit repair and Button13 logs a full repair back to 20/20. The two-line
        ' log shows that the third click, on an intact craft, adds nothing.
        Click(a.Button12)
        Assert.Equal("Fury Interceptor (12/20)", fury.ToString())
        Click(a.Button13)
        Assert.Equal("Fury Interceptor (20/20)", fury.ToString())
        Click(a.Button12)
        Assert.Equal({"(Fury Interceptor) Réparation unitaire", "(Fury Interceptor) Réparation Intégrale"}, LogSince(before))
    End Sub

    <Fact>
    Sub WingsAreCreatedFilledAndBroughtForward()
        Dim a = Hangar()
        ' Button5 creates a wing named "Nouvelle Wing", appends it to WingList, selects it and
        ' shows its window.
        Click(a.Button5)
        Dim wing = CType(a.WingListing.SelectedItem, WindowsApplication1.WingEncapsuler)
        Assert.Same(wing, a.WingList(a.WingList.Count - 1))
        Assert.Equal("Nouvelle Wing", wing.ToString())
        Assert.True(wing.wm.Visible)
        ' With no craft on deck, Button4 opens one modal form, which Click closes, and moves
        ' nothing.
        Assert.Equal(1, Click(a.Button4))
        Click(a.Button7)
        a.ShipSouteList.SelectedIndex = 0
        Click(a.Button2)
        a.WingListing.SelectedIndex = -1
        ' With a craft on deck but no wing selected, Button4 again opens one modal form.
        Assert.Equal(1, Click(a.Button4))
        a.WingListing.SelectedItem = wing
        Dim craft = a.ReadyShip.SelectedItem
        ' Once a wing and a craft are both chosen, no modal form opens, and the same craft object
        ' moves into the wing's list.
        Assert.Equal(0, Click(a.Button4))
        Assert.Empty(a.ReadyShip.Items)
        Assert.Same(craft, wing.wm.ListBox1.Items(0))
        ' OnClick is protected, so it is invoked by reflection to raise the list's Click event;
        ' this brings the selected wing's window back.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a.WingListing, {EventArgs.Empty})
        Assert.True(wing.wm.Visible)
        wing.wm.Hide()
    End Sub

    <Fact>
    Sub TurnAdvancesEveryWingAndTheTorpedoes()
        Dim a = Hangar()
        Click(a.Button5)
        Click(a.Button5)
        Dim t = App.Torpedo_Manager
        t.Show()
        t.ListBox1.Items.Clear()
        t.Dispo.Checked = True
        t.RadioButton10.Checked = True
        Click(t.Button1)
        ' Records every wing's turn counter before the turn, including wings left over from
        ' earlier tests.
        Dim counters = a.WingList.Cast(Of WindowsApplication1.WingEncapsuler)().Select(Function(w) w.wm.NumericUpDown3.Value).ToList()
        ' Button3 ends the turn: each wing's counter rises by one, and the salvo moves from 0 to 1
        ' of its 6 turns.
        Click(a.Button3)
        Assert.Equal(counters.Select(Function(c) c + 1), a.WingList.Cast(Of WindowsApplication1.WingEncapsuler)().Select(Function(w) w.wm.NumericUpDown3.Value))
        Assert.EndsWith(" (1/6T)", t.ListBox1.Items(0).ToString())
        For Each w As WindowsApplication1.WingEncapsuler In a.WingList
            w.wm.Hide()
        Next
    End Sub

    <Fact>
    Sub GameAidOpensAndCloses()
        Dim a = Hangar()
        Click(a.Button6)
        Dim info = App.InfoAircraft
        Assert.True(info.Visible)
        ' Closing the modeless game-aid window through its Button1 disposes it.
        Click(info.Button1)
        Assert.True(info.IsDisposed)
    End Sub
End Class
