''' <summary>
''' Drives the weapon window through its controls and checks the lines that firing adds to its log
''' list. Armed clears the weapon list, loads one catalogue weapon, selects it and sets shooter
''' skill, modifier and a zero shield; Fire then clicks the fire button and returns only the new log
''' lines, which DiceOf reads for dice totals. The window is shared between tests, so each test
''' calls Armed first to reset the selection and shield.
''' </summary>
Public Class WeaponTests

    ''' <summary>
    ''' Puts the catalogue weapon with this id, as a mount holds it, alone in the Armement list and
    ''' selects it; the shooter is specific with the given skill and modifier, the shield down.
    ''' </summary>
    Private Shared Function Armed(ByVal id As Integer, ByVal skill As Integer, ByVal modifier As Integer) As WindowsApplication1.Weapon
        App.Form1.Show()
        ' First throws if the catalogue holds no weapon with this id.
        Dim weapon As WindowsApplication1.Weapon = App.Form1.WeaponList.Cast(Of WindowsApplication1.Weapon)().First(Function(x) x.id = id).getClone()
        weapon.CompleteData()
        Dim w = App.WeaponUtility
        w.Show()
        w.ListBox1.Items.Clear()
        w.ListBox1.Items.Add(weapon)
        w.ListBox1.SelectedIndex = 0
        w.TireurSpecific.Checked = True
        w.TireurSpe.Value = skill
        w.Modificator.Value = modifier
        w.EnnemyShield.Value = 0
        Return weapon
    End Function

    Private Shared Function Fire() As List(Of String)
        ' The log count is taken before the click, so only the lines this shot adds are returned.
        Dim before = App.WeaponUtility.ListBox2.Items.Count
        Click(App.WeaponUtility.Button1)
        Return LogSince(before)
    End Function

    Private Shared Function DiceOf(ByVal hitLine As String) As Integer
        ' Sums the dice between the first colon and the opening parenthesis; for example, "==>
        ' Touche 1: 4+3 (x)" gives " 4+3 ", which splits on '+' into 4 and 3 for a total of 7.
        Return hitLine.Split(":"c)(1).Split("("c)(0).Split("+"c).Sum(Function(d) CInt(d))
    End Function

    <Fact>
    Sub FireLogsHitsDiceAndTotalDamage()
        Armed(10, 100, 100)
        Dim log = Fire()
        Assert.Contains("(Macrocanons Thunderstrike) Réussite avec ", log(0))
        Assert.Contains(log, Function(l) l.StartsWith("=> Critical Strike! : "))
        Assert.Contains("=> 2 touches", log)
        Dim hits = log.Where(Function(l) l.StartsWith("==> Touche ")).ToList()
        Dim totals = log.Where(Function(l) l.StartsWith("==> Total: ")).Select(Function(l) CInt(l.Substring(11))).ToList()
        Assert.Equal(2, hits.Count)
        For i = 0 To 1
            Assert.InRange(DiceOf(hits(i)), 1, 10)
            ' Each hit's total is expected to be its dice plus one.
            Assert.Equal(DiceOf(hits(i)) + 1, totals(i))
        Next
        Assert.Equal("==> Dommages totaux: " & totals.Sum(), log.Last())

        ' With the weapon list empty, firing is expected to log nothing at all.
        App.WeaponUtility.ListBox1.Items.Clear()
        Assert.Empty(Fire())
    End Sub

    <Fact>
    Sub FailedShotHasNoHitsAndLanceHitsByThreeDegrees()
        Armed(10, -100, -100)
        Dim log = Fire()
        Assert.Contains(") Echec avec ", log(0))
        Assert.Single(log)

        Armed(17, 100, 0)
        log = Fire()
        ' Hits grow by one per three degrees of success and are capped at 2; for example, 7
        ' degrees gives 1 + 2 = 3, which is capped to 2, and 2 degrees gives 1.
        Dim expected = Math.Min(1 + Math.Floor(Degrees(log(0)) / 3), 2)
        Assert.Contains("=> " & expected & " touches", log)
    End Sub

    <Fact>
    Sub ShieldsStopHitsAndLoseAPointEach()
        Armed(11, 100, 100)
        App.WeaponUtility.EnnemyShield.Value = 2
        Dim log = Fire()
        Assert.Contains("=> 4 touches", log)
        ' The shield of 2 is expected to stop the first two of the four hits, so only two totals
        ' follow.
        Assert.Contains("==> Touche 1 arrêtée par le bouclier", log)
        Assert.Contains("==> Touche 2 arrêtée par le bouclier", log)
        Assert.Equal(2, log.Where(Function(l) l.StartsWith("==> Total: ")).Count())
        ' Each stopped hit costs the shield one point, so 2 falls to 0.
        Assert.Equal(0D, App.WeaponUtility.EnnemyShield.Value)
    End Sub

    <Fact>
    Sub NovaCannonShootsWithMalusOffTargetAndDiceCriticals()
        Armed(113, -100, -100)
        Dim log = Fire()
        Assert.True(Degrees(log(0)) <= -22.1D)
        ' The second line gives the off-target distance, which may be negative.
        Assert.Matches("^=> L'arme frappe -?\d+US plus (loin|près)\.$", log(1))
        Dim hits = log.Where(Function(l) l.StartsWith("==> Touche ")).Count()
        Assert.InRange(hits, 1, 5)
        For i = 0 To log.Count - 1
            If log(i).StartsWith("==> Touche ") Then
                ' A critical line appears two lines after a hit exactly when that hit's dice reach
                ' 10.
                Dim critical = i + 2 < log.Count AndAlso log(i + 2).StartsWith("=> Critical Strike!")
                Assert.Equal(DiceOf(log(i)) >= 10, critical)
            End If
        Next

        Armed(113, 100, 100)
        log = Fire()
        Assert.InRange(Degrees(log(0)), 8D, 17.9D)
        Assert.InRange(log.Where(Function(l) l.StartsWith("==> Touche ")).Count(), 3, 7)
    End Sub

    <Fact>
    Sub ShieldValueIsKeptAndRecharged()
        Dim w = App.WeaponUtility
        w.Show()
        w.EnnemyShield.Value = 3
        ' Button2 stores the current shield value; Recharger later restores it and logs the
        ' recharge.
        Click(w.Button2)
        w.EnnemyShield.Value = 0
        Dim before = w.ListBox2.Items.Count
        Click(w.Recharger)
        Assert.Equal(3D, w.EnnemyShield.Value)
        Assert.EndsWith(": Recharge des boucliers à 3", LogSince(before).Single())
    End Sub

    <Fact>
    Sub NovaCannonSelectionShowsItsMalusNote()
        Dim nova = Armed(113, 0, 0)
        ' This second Armed call clears the list, so the nova weapon is added back before it is
        ' selected.
        Dim plain = Armed(10, 0, 0)
        Dim list = App.WeaponUtility.ListBox1
        list.Items.Add(nova)
        list.SelectedItem = nova
        Assert.True(App.WeaponUtility.Label3.Visible)
        list.SelectedItem = plain
        Assert.False(App.WeaponUtility.Label3.Visible)
    End Sub
End Class
