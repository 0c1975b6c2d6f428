''' <summary>
''' Drives the torpedo window through firing salvos, ending turns and attacking with a salvo. The
''' tests check the salvo list, the remaining-torpedo label and the Armement log. Ready resets the
''' shared default window. Attack selects a salvo, clicks Button2 and answers AskTurrets with how
''' many torpedoes the turrets shot down.
''' </summary>
Public Class TorpedoTests

    ''' <summary>
    ''' The torpedo window, shown and ready, with this many tubes' torpedoes, no salvo in flight,
    ''' Plasma heads, Standard guidance and the crew shooting.
    ''' </summary>
    Private Shared Function Ready(ByVal torpedoes As Integer) As WindowsApplication1.Torpedo_Manager
        Dim t = App.Torpedo_Manager
        t.Show()
        t.MaxTorpedoes = torpedoes
        ' MaxTorpedoes and RemainingTorpedoes give the label's (remaining/max) pair.
        t.RemainingTorpedoes = torpedoes
        t.Dispo.Checked = True
        t.RadioButton1.Checked = True
        t.RadioButton10.Checked = True
        t.ShooterStats.Checked = True
        ' The list is cleared so that index 0 is the salvo a test has just fired.
        t.ListBox1.Items.Clear()
        Return t
    End Function

    ''' <summary>
    ''' Attacks with the salvo at index, answering AskTurrets with the shot-down count.
    ''' </summary>
    Private Shared Function Attack(ByVal index As Integer, ByVal shotDown As Integer) As List(Of String)
        Dim t = App.Torpedo_Manager
        t.ListBox1.SelectedIndex = index
        ' The log count is taken before the click, so only the lines from this attack are
        ' returned.
        Dim before = App.WeaponUtility.ListBox2.Items.Count
        Click(t.Button2)
        Assert.True(App.AskTurrets.Visible)
        App.AskTurrets.NumericUpDown1.Value = shotDown
        Click(App.AskTurrets.Button1)
        Assert.False(App.AskTurrets.Visible)
        Return LogSince(before)
    End Function

    <Fact>
    Sub SalvoFullPowerOrLimitedIsListedAndCounted()
        Dim t = Ready(8)
        t.RadioButton11.Checked = True
        t.NumericUpDown1.Value = 3
        ' RadioButton11 fires the NumericUpDown1 count: 3 of 8 leaves (5/8). The line shows the
        ' count, heads, guidance with its bonus, and turns 0/6.
        Click(t.Button1)
        Assert.Matches("^\d+:\d+ x3 Torpilles Plasma\(Standard \(\+20\)\) \(0/6T\)$", t.ListBox1.Items(0).ToString())
        Assert.Equal("(5/8)", t.Label1.Text)
        t.RadioButton12.Checked = True
        t.RadioButton3.Checked = True
        t.RadioButton7.Checked = True
        ' RadioButton12 fires all the loaded torpedoes, here the 5 left. Short-Burn lasts 2 turns.
        ' Afterwards the tubes are Indispo and the label reads (8/8).
        Click(t.Button1)
        Assert.Matches("^\d+:\d+ x5 Torpilles Melta\(Short-Burn \(\+15\)\) \(0/2T\)$", t.ListBox1.Items(1).ToString())
        Assert.True(t.Indispo.Checked)
        Assert.Equal("(8/8)", t.Label1.Text)
        ' While the tubes are Indispo, Button1 opens only a message and adds no salvo.
        Assert.Equal(1, Click(t.Button1))
        Assert.Equal(2, t.ListBox1.Items.Count)
    End Sub

    <Fact>
    Sub TurnReloadsAndMovesSalvosAndWings()
        Dim t = Ready(4)
        t.RadioButton12.Checked = True
        t.RadioButton7.Checked = True
        Click(t.Button1)
        App.AirCraftList.Show()
        Click(App.AirCraftList.Button5)
        Dim wing = CType(App.AirCraftList.WingList(App.AirCraftList.WingList.Count - 1), WindowsApplication1.WingEncapsuler).wm
        t.NumericUpDown1.Value = 1
        ' First turn: the tubes go to Bdispo, the salvo reaches 1/2 and the wing counter reaches
        ' 1.
        Click(t.EndTurn)
        Assert.True(t.Bdispo.Checked)
        Assert.Matches("^\d+:\d+ x4 Torpilles Plasma\(Short-Burn \(\+15\)\) \(1/2T\)$", t.ListBox1.Items(0).ToString())
        Assert.Equal(1D, wing.NumericUpDown3.Value)
        ' Second turn: the tubes are Dispo again, with NumericUpDown1 back at the 4 tubes, and the
        ' salvo reaches 2/2.
        Click(t.EndTurn)
        Assert.True(t.Dispo.Checked)
        Assert.Equal(4D, t.NumericUpDown1.Value)
        Assert.EndsWith(" (2/2T)", t.ListBox1.Items(0).ToString())
        ' Third turn: the salvo past its 2 turns leaves the list, while the wing keeps counting up
        ' to 3.
        Click(t.EndTurn)
        Assert.Empty(t.ListBox1.Items)
        Assert.Equal(3D, wing.NumericUpDown3.Value)
        wing.Hide()
    End Sub

    <Fact>
    Sub AttackedSalvoIsLoggedAndLeavesTheList()
        Dim t = Ready(8)
        t.RadioButton12.Checked = True
        Click(t.Button1)
        Dim log = Attack(0, 0)
        Assert.Empty(t.ListBox1.Items)
        ' A log line begins with the hour and names the salvo's heads and guidance.
        Assert.StartsWith(Now.Hour & ":", log(0))
        Assert.Contains("(Torpille Plasma Standard)", log(0))
    End Sub

    <Fact>
    Sub HitsAreCappedByDegreesAndSurvivorsAndLowDiceRerolled()
        Dim t = Ready(8)
        t.RadioButton12.Checked = True
        t.RadioButton3.Checked = True
        t.RadioButton14.Checked = True
        ' With the shooter value set to 100, the first log line must report a success.
        t.SpecificShooter.Value = 100
        Click(t.Button1)
        Dim log = Attack(0, 2)
        Assert.Contains("(Torpille Melta Standard) Réussite avec ", log(0))
        Dim rolled = Degrees(log(0))
        Dim hits = 0
        Dim i = 1
        While i < log.Count
            Assert.StartsWith("=> Touche " & (hits + 1) & ": ", log(i))
            ' Each hit line holds "a+b" before a bracket, and the two dice are parsed from it.
            Dim dice = log(i).Split(":"c)(1).Split("("c)(0).Split("+"c).Select(Function(d) CInt(d)).ToArray()
            i += 1
            For d = 0 To 1
                ' A die under 4 is followed by a reroll line that gives its new value.
                If dice(d) < 4 Then
                    dice(d) = CInt(log(i).Substring("=> Relance ".Length))
                    i += 1
                End If
            Next
            ' An optional "Relancée" line restates both dice after the rerolls.
            If log(i).StartsWith("==> Relancée ") Then
                Assert.EndsWith(": " & dice(0) & " + " & dice(1), log(i))
                i += 1
            End If
            ' Damage is both dice plus 15, so 4 + 6 gives 25.
            Assert.Equal("===> Dommages : " & (dice(0) + dice(1) + 15), log(i))
            i += 1
            hits += 1
        End While
        ' Hits are the degrees rounded down plus one, capped by the survivors: 8 fired minus 2
        ' shot down leaves 6. So 2.5 degrees gives 3 hits.
        Assert.Equal(Math.Min(Math.Floor(rolled + 1), 6), hits)
        t.ShooterStats.Checked = True
    End Sub

    <Fact>
    Sub SalvoShotDownIsDestroyedAndNoSelectionAsksNothing()
        Dim t = Ready(8)
        t.RadioButton12.Checked = True
        Click(t.Button1)
        Dim log = Attack(0, 8)
        ' With all 8 shot down, the attack logs a single line saying the torpedoes were destroyed.
        Assert.EndsWith(": Torpilles détruites avant impact", log.Single())
        Assert.Empty(t.ListBox1.Items)

        App.AskTurrets.Hide()
        ' The salvo list is now empty, so Button2 with no selection does not open AskTurrets.
        Click(t.Button2)
        Assert.False(App.AskTurrets.Visible)
    End Sub
End Class
