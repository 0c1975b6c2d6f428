''' <summary>
''' A WinForms window that tracks a ship's torpedo salvos. Launches are recorded as text lines in
''' ListBox1, and those same strings are later split apart to recover the count, head, guidance
''' system and travel turns. A three-state availability cycle (Indispo, then Bdispo, then Dispo)
''' gates firing and is advanced once per turn by UpdateTurnHere. DmgTorpedoes resolves the selected
''' salvo into hit and damage lines in WeaponUtility.ListBox2 and then removes that salvo from the
''' list.
''' </summary>
Public Class Torpedo_Manager
    Public MaxTorpedoes = 8
    Public RemainingTorpedoes = 8
    Private Sub EndTurn_Click(sender As System.Object, e As System.EventArgs) Handles EndTurn.Click
        UpdateTurnHere()
        AirCraftList.UpdateTurnHere()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Firing is allowed only in the Dispo state; both reload states block it.
        If Indispo.Checked = True Or Bdispo.Checked = True Then
            MsgBox("Les torpilles ne sont pas prêtes!")
        Else
            Dim NbTorp
            NbTorp = RemainingTorpedoes
            ' With RadioButton12 checked, the whole remaining load is fired at once (NbTorp keeps
            ' RemainingTorpedoes) and the tube enters the reload cycle with a full count.
            If RadioButton12.Checked = True Then
                needReload()
                NumericUpDown1.Value = MaxTorpedoes
                RemainingTorpedoes = MaxTorpedoes
            Else
                NbTorp = NumericUpDown1.Value
                ' A partial salvo subtracts the spinner value, e.g. 8 remaining minus 3 leaves 5,
                ' and the spinner is then reset to show 5.
                RemainingTorpedoes = RemainingTorpedoes - NbTorp
                If RemainingTorpedoes <= 0 Then
                    RemainingTorpedoes = 0
                    Indispo.Checked = True
                    RemainingTorpedoes = MaxTorpedoes
                End If
                NumericUpDown1.Value = RemainingTorpedoes
            End If
            Dim NowTime = Now
            ' The entry format is "H:M xN Torpilles Head(System) (0/MaxT)", and DmgTorpedoes and
            ' UpdateTurnHere both depend on it. MaxDistFromSyst compares the label text including
            ' its "(+n)" suffix.
            ListBox1.Items.Add(NowTime.Hour & ":" & NowTime.Minute & " x" & NbTorp & " Torpilles " & GetNameForTorpedo() & " (0/" & MaxDistFromSyst(GetSystName()) & "T)")
            UpdateTheQte()

            Dim visibleItems As Double
            ' Keeps the newest entry in view, e.g. a height of 100 with items 20 high gives 5
            ' visible; with 12 items TopIndex becomes 8, and it is clamped to 0 for short lists.
            visibleItems = ListBox1.ClientSize.Height / ListBox1.ItemHeight
            ListBox1.TopIndex = Math.Max(ListBox1.Items.Count - visibleItems + 1, 0)
        End If
    End Sub

    
    ''' <summary>
    ''' Sets default selections so that GetNameForTorpedo and GetSystName have a checked option when
    ''' the first salvo is fired.
    ''' </summary>
    Private Sub Torpedo_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Dispo.Checked = True
        Me.RadioButton1.Checked = True
        Me.RadioButton10.Checked = True
        Me.RadioButton12.Checked = True
        Me.ShooterStats.Checked = True
        Me.UpdateTheQte()
    End Sub
    Public Sub needReload()
        Me.Dispo.Checked = False
        Me.Indispo.Checked = True
    End Sub
    Public Sub UpdateTheQte()
        Me.Label1.Text = "(" & Me.RemainingTorpedoes & "/" & Me.MaxTorpedoes & ")"
    End Sub
    ''' <summary>
    ''' Builds "Head(System)" from the first checked head and system options, e.g. "Plasma(Standard
    ''' (+20))". If no option is checked, that part is empty.
    ''' </summary>
    Public Function GetNameForTorpedo()
        Dim TorpName = ""
        If Me.RadioButton1.Checked = True Then
            TorpName = Me.RadioButton1.Text
        ElseIf Me.RadioButton2.Checked = True Then
            TorpName = Me.RadioButton2.Text
        ElseIf Me.RadioButton3.Checked = True Then
            TorpName = Me.RadioButton3.Text
        ElseIf Me.RadioButton4.Checked = True Then
            TorpName = Me.RadioButton4.Text
        ElseIf Me.RadioButton5.Checked = True Then
            TorpName = Me.RadioButton5.Text
        End If
        TorpName = TorpName & "("
        TorpName = TorpName & GetSystName()
        TorpName = TorpName & ")"
        Return TorpName
    End Function
    Private Function GetSystName()
        Dim TorpSyst = ""
        If Me.RadioButton7.Checked = True Then
            TorpSyst = TorpSyst + Me.RadioButton7.Text
        ElseIf Me.RadioButton8.Checked = True Then
            TorpSyst = TorpSyst + Me.RadioButton8.Text
        ElseIf Me.RadioButton9.Checked = True Then
            TorpSyst = TorpSyst + Me.RadioButton9.Text
        ElseIf Me.RadioButton10.Checked = True Then
            TorpSyst = TorpSyst + Me.RadioButton10.Text
        End If
        Return TorpSyst
    End Function

    ''' <summary>
    ''' Does nothing without a selected salvo, because DmgTorpedoes reads ListBox1.SelectedItem.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If Me.ListBox1.SelectedIndex = -1 Then
            Exit Sub
        End If
        AskTurrets.Show()
    End Sub
    ''' <summary>
    ''' Keyed on the bare system name, which DmgTorpedoes recovers by splitting on "(". Unknown
    ''' names get no bonus.
    ''' </summary>
    Private Function TorpModificator(TorpSystByName)
        Select Case TorpSystByName
            Case "Standard"
                Return +20
            Case "Guided"
                Return +20
            Case "Seeking"
                Return +30
            Case "Short-Burn"
                Return +15
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Turns the salvo may travel; 0 for an unmatched label.
    ''' </summary>
    Private Function MaxDistFromSyst(TorpSystByName)
        Select Case TorpSystByName
            Case "Standard (+20)"
                Return 6
            Case "Guided (+20)"
                Return 6
            Case "Seeking (+30)"
                Return 6
            Case "Short-Burn (+15)"
                Return 2
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Head penetration: a damage die showing less than this value is rerolled once.
    ''' </summary>
    Private Function TermPenFromHead(TorpHeadByName)
        Select Case TorpHeadByName
            Case "Plasma"
                Return 3
            Case "Boarding"
                Return 2
            Case "Melta"
                Return 4
            Case "Virus"
                Return 1
            Case "Vortex"
                Return 5
        End Select
        Return 0
    End Function
    Private Function FlatDmgFromHead(TorpHeadByName)
        Select Case TorpHeadByName
            Case "Plasma"
                Return 14
            Case "Boarding"
                Return 11
            Case "Melta"
                Return 15
            Case "Virus"
                Return 10
            Case "Vortex"
                Return 5
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Requires a selected salvo entry. ShotDownTorp is subtracted from the salvo's count, e.g.
    ''' "x4" with 1 shot down leaves 3. The entry is removed on every path.
    ''' </summary>
    Public Sub DmgTorpedoes(ShotDownTorp)
        Dim WhenAim = Now
        Dim AimedTorp = Me.ListBox1.SelectedItem
        Dim SurvivingTorp
        ' Token 1 is "xN", so the count is the part after "x".
        SurvivingTorp = Int32.Parse(AimedTorp.Split(" ")(1).Split("x")(1)) - ShotDownTorp
        If SurvivingTorp <= 0 Then
            WeaponUtility.ListBox2.Items.Add(WhenAim.Hour & ":" & WhenAim.Minute & ": Torpilles détruites avant impact")
            Me.ListBox1.Items.RemoveAt(Me.ListBox1.SelectedIndex)
            Exit Sub
        End If
        ' Token 3 is "Head(System" because the system label's own space ends the token, so this
        ' gives e.g. "Plasma" and "Standard".
        Dim TorpTypeByName = Me.ListBox1.SelectedItem.Split(" ")(3).split("(")(0)
        Dim TorpSystByName = Me.ListBox1.SelectedItem.Split(" ")(3).split("(")(1)
        Dim Rng = New System.Random()
        Dim TargetDodge = Rng.Next(1, 101)
        ' Crew quality 3 gives 50; the manual shooter option replaces this with the spinner value.
        Dim AimScore = 20 + Form1.Ship.EquipageQuality * 10
        If RadioButton14.Checked = True Then
            AimScore = SpecificShooter.Value
        End If
        ' Dodge is 1 to 100. Example: 50 + 20 for Standard - 40 = 30, /10 = 3.0, which succeeds;
        ' any result below 0 fails.
        Dim AimRoll = ((AimScore + TorpModificator(TorpSystByName)) - TargetDodge) / 10
        If AimRoll >= 0 Then
            WeaponUtility.ListBox2.Items.Add(WhenAim.Hour & ":" & WhenAim.Minute & ": (Torpille " & TorpTypeByName & " " & TorpSystByName & ") Réussite avec " & AimRoll & " degrés (" & TargetDodge & ")")

            ' Degrees of success plus one torpedoes hit, so 3.0 gives 4 hits, capped at the
            ' surviving count.
            Dim TorpToRoll = Math.Floor(AimRoll + 1)

            If TorpToRoll > SurvivingTorp Then
                TorpToRoll = SurvivingTorp
            End If

            Dim PointerTorp = 0
            Dim Penetration = TermPenFromHead(TorpTypeByName)
            While PointerTorp < TorpToRoll
                ' Each hit rolls two 1–10 dice plus the head's flat damage, e.g. Plasma 6 + 2 +
                ' 14; with penetration 3 the 2 is rerolled first.
                Dim dmg1 = Rng.Next(1, 11)
                Dim dmg2 = Rng.Next(1, 11)
                WeaponUtility.ListBox2.Items.Add("=> Touche " & PointerTorp + 1 & ": " & dmg1 & " + " & dmg2 & " (+" & FlatDmgFromHead(TorpTypeByName) & ")")
                Dim ReRollDamage As Boolean
                ReRollDamage = False
                If dmg1 < Penetration Then
                    dmg1 = Rng.Next(1, 11)
                    WeaponUtility.ListBox2.Items.Add("=> Relance " & dmg1)
                    ReRollDamage = True
                End If
                If dmg2 < Penetration Then
                    dmg2 = Rng.Next(1, 11)
                    WeaponUtility.ListBox2.Items.Add("=> Relance " & dmg2)
                    ReRollDamage = True
                End If
                If ReRollDamage = True Then
                    WeaponUtility.ListBox2.Items.Add("==> Relancée " & PointerTorp + 1 & ": " & dmg1 & " + " & dmg2)
                    ReRollDamage = True
                End If
                WeaponUtility.ListBox2.Items.Add("===> Dommages : " & dmg1 + dmg2 + FlatDmgFromHead(TorpTypeByName))
                PointerTorp = PointerTorp + 1
            End While
        Else
            WeaponUtility.ListBox2.Items.Add(WhenAim.Hour & ":" & WhenAim.Minute & ": (Torpille " & TorpTypeByName & " " & TorpSystByName & ") Echec avec " & AimRoll & " degrés (" & TargetDodge & ")")
        End If
        Me.ListBox1.Items.RemoveAt(Me.ListBox1.SelectedIndex)
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Advances the reload cycle one step per turn. Reaching Dispo refills both the counter and the
    ''' spinner to MaxTorpedoes.
    ''' </summary>
    Public Sub UpdateTurnHere()
        If Me.Indispo.Checked = True Then
            Me.Bdispo.Checked = True
            Me.Indispo.Checked = False
        ElseIf Me.Bdispo.Checked = True Then
            Me.Dispo.Checked = True
            Me.Bdispo.Checked = False

            Me.NumericUpDown1.Value = MaxTorpedoes
            RemainingTorpedoes = MaxTorpedoes
        End If
        ' Entries are rebuilt into a new list and then re-added, because Items cannot be changed
        ' while the loop is enumerating it.
        Dim TravelingTorp As New ArrayList
        For Each ListTorp In ListBox1.Items
            ' Splitting on "(" gives four pieces only because the system label contains one "(",
            ' so piece 3 is e.g. "0/6T)", which yields "0/6".
            Dim TravelCounter = ListTorp.Split("(")(3).split("T")(0)
            Dim MaxTurns = TravelCounter.Split("/")(1)
            Dim TurnsTravelled = TravelCounter.Split("/")(0)
            Dim NewTurns As Object
            ' Late-bound addition turns the text "0" into 1 as a number, and MaxTurns + 1 likewise
            ' gives 7 from "6".
            NewTurns = TurnsTravelled + 1
            ' A salvo shows 1/6 through 6/6 and is dropped on the turn it would reach 7/6.
            If NewTurns < MaxTurns + 1 Then
                TravelingTorp.Add(ListTorp.Split("(")(0) & "(" & ListTorp.Split("(")(1) & "(" & ListTorp.Split("(")(2) & "(" & NewTurns & "/" & MaxTurns & "T)")
            End If
        Next
        ListBox1.Items.Clear()
        For Each ReAddTorp In TravelingTorp
            ListBox1.Items.Add(ReAddTorp)
        Next
    End Sub

End Class
