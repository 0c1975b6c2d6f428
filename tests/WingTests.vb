''' <summary>
''' Exercises wing management through the aircraft window and each wing's own window. NewWing
''' creates a wing, moves the given craft into it from the ready decks and sets custom pilots.
''' Operation clicks a button and returns the lines it added to the weapon window's log, which wing
''' operations also write to. Tests read hit counts, dice, damage and squadron sizes from those
''' lines and from the craft objects themselves. They check which buttons a mix of craft enables,
''' how losses differ by craft type and how craft go back to the decks.
''' </summary>
Public Class WingTests

    ''' <summary>
    ''' A new wing from the aircraft window, filled through the decks with these craft; its timer
    ''' has ticked, and its pilots are the customised ones with this skill and no modifier.
    ''' </summary>
    Private Shared Function NewWing(ByVal skill As Integer, ByVal ParamArray craft As WindowsApplication1.Aircraft()) As WindowsApplication1.WingManagement
        Dim a = App.AirCraftList
        a.Show()
        Click(a.Button5)
        Dim wing = a.WingListing.SelectedItem
        For Each c In craft
            c.RequiresDetails = True
            a.ReadyShip.Items.Add(c)
            a.ReadyShip.SelectedItem = c
            ' The wing is selected again before each click so that every craft joins the same
            ' wing.
            a.WingListing.SelectedItem = wing
            Click(a.Button4)
        Next
        Dim wm As WindowsApplication1.WingManagement = wing.wm
        wm.RadioButton2.Checked = True
        wm.NumericUpDown1.Value = skill
        wm.NumericUpDown2.Value = 0
        Wait(700)
        Return wm
    End Function

    Private Shared Function Operation(ByVal button As Button) As List(Of String)
        ' Wing operations log into the weapon window's list, so its count is taken before the
        ' click.
        Dim before = App.WeaponUtility.ListBox2.Items.Count
        Click(button)
        Return LogSince(before)
    End Function

    <Fact>
    Sub RenameShowsInTitleAndWingList()
        Dim wm = NewWing(0)
        wm.TextBox1.Text = "Escadre Alpha"
        Click(wm.Button1)
        Assert.Equal("Escadre Alpha", wm.Text)
        ' The wing list is expected to show the new name only after a delay.
        Wait(1500)
        Assert.Contains("Escadre Alpha", App.AirCraftList.WingListing.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
        wm.Hide()
    End Sub

    <Fact>
    Sub FighterOperationAddsLeaderAndWingmenBonuses()
        Dim wm = NewWing(50, WindowsApplication1.AircraftGenerator.getEmpireInterceptor(), WindowsApplication1.AircraftGenerator.getEmpireInterceptor(), WindowsApplication1.AircraftGenerator.getEmpireBomber())
        ' Interceptors with a bomber enable the fighter and bombing operations but keep Button6
        ' disabled.
        Assert.True(wm.Button3.Enabled)
        Assert.True(wm.Button4.Enabled)
        Assert.False(wm.Button6.Enabled)
        Assert.Equal("Vitesse maximale de la wing : 6US", wm.Label3.Text)
        Dim line = Operation(wm.Button3).Single()
        ' The roll is the number in the last parentheses of the line.
        Dim roll = CInt(line.Split("("c)(1).TrimEnd(")"c))
        ' Degrees are pilot skill 50 plus bonuses of 10 and 5, minus the roll, divided by 10; for
        ' example, a roll of 40 gives 25 / 10 = 2.5.
        Assert.StartsWith("Assault de Fighters : " & (50 + 10 + 5 - roll) / 10 & " degrés d", line)
        wm.Hide()
    End Sub

    <Fact>
    Sub BombingHitsAreCappedAndDamaged()
        Dim wm = NewWing(100, WindowsApplication1.AircraftGenerator.getEmpireBomber(), WindowsApplication1.AircraftGenerator.getEmpireBomber(), WindowsApplication1.AircraftGenerator.getEmpireBomber())
        ' A wing of bombers alone cannot run the fighter operation.
        Assert.False(wm.Button3.Enabled)
        wm.NumericUpDown2.Value = 100
        Dim log = Operation(wm.Button4)
        Assert.Contains(" degrés de succès (", log(0))
        Assert.Equal("=> 3 touches", log(1))
        ' Each of the three hit lines holds a dice value after a four-character prefix, followed
        ' by "(+4)".
        Dim dice = log.Skip(2).Take(3).Select(Function(l) CInt(l.Substring(4).Replace("(+4)", ""))).ToList()
        Assert.All(dice, Sub(d) Assert.InRange(d, 1, 10))
        ' Total damage adds 4 per hit, so the three hits give dice plus 12.
        Assert.Equal("===> Dommages totaux : " & dice.Sum() + 12, log(5))
        Assert.StartsWith("=> Critical Strike! : ", log(6))
        wm.Hide()
    End Sub

    <Fact>
    Sub LossesFollowDurableAndFragile()
        Dim fury As WindowsApplication1.Aircraft = WindowsApplication1.AircraftGenerator.getEmpireInterceptor()
        Dim swift As WindowsApplication1.Aircraft = WindowsApplication1.AircraftGenerator.getChaosFigher()
        Dim shark As WindowsApplication1.Aircraft = WindowsApplication1.AircraftGenerator.getEmpireAssault()
        Dim wm = NewWing(0, fury, swift, shark)
        wm.ListBox1.SelectedIndex = -1
        Assert.Equal(1, Click(wm.Button7))
        Assert.Equal(1, Click(wm.Button8))
        wm.RadioButton4.Checked = True
        Dim sizes As New List(Of Integer)
        ' In this mode, three clicks leave the interceptor at 11, 1, 0, the chaos fighter at 14,
        ' 0, 0 and the assault craft at 4, 0, 0, and no size drops below zero.
        For Each craft In {fury, swift, shark}
            wm.ListBox1.SelectedItem = craft
            For n = 1 To 3
                Click(wm.Button7)
                sizes.Add(craft.SquadronSize)
            Next
        Next
        Assert.Equal({11, 1, 0, 14, 0, 0, 4, 0, 0}, sizes)

        wm.RadioButton3.Checked = True
        For Each craft In {fury, swift}
            craft.SquadronSize = craft.SquadronMaxSize
            wm.ListBox1.SelectedItem = craft
            Dim log = Operation(wm.Button7)
            ' The logged loss is the number between the first colon and the next space.
            Dim loss = CInt(log(0).Split(":"c)(1).Split(" "c)(0))
            ' The interceptor loses one craft fewer than logged and the chaos fighter one more;
            ' with a maximum of 12 and a logged loss of 3, they would keep 10 and 8.
            Assert.Equal(craft.SquadronMaxSize - loss + If(craft Is fury, 1, 0) - If(craft Is swift, 1, 0), CInt(craft.SquadronSize))
            Click(wm.Button8)
            ' Button8 then removes exactly one more craft.
            Assert.Equal(craft.SquadronMaxSize - loss + If(craft Is fury, 1, 0) - If(craft Is swift, 1, 0) - 1, CInt(craft.SquadronSize))
        Next
        wm.Hide()
    End Sub

    <Fact>
    Sub CraftGoBackToTheDecksAndCounterResets()
        Dim shark As WindowsApplication1.Aircraft = WindowsApplication1.AircraftGenerator.getEmpireAssault()
        Dim wm = NewWing(0, shark)
        ' The decks are emptied first, so the returned craft must be the only item there.
        App.AirCraftList.ReadyShip.Items.Clear()
        wm.ListBox1.SelectedIndex = -1
        Assert.Equal(1, Click(wm.Button2))
        wm.ListBox1.SelectedIndex = 0
        Click(wm.Button2)
        Assert.Empty(wm.ListBox1.Items)
        ' The same craft object, not a copy, goes back to the ready decks.
        Assert.Same(shark, App.AirCraftList.ReadyShip.Items(0))
        wm.NumericUpDown3.Value = 4
        Click(wm.Button5)
        ' Button5 resets the counter from 4 back to zero.
        Assert.Equal(0D, wm.NumericUpDown3.Value)
        wm.Hide()
    End Sub
End Class
