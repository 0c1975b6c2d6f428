' Builds the ship's starting profile from the chosen hull number and then layers a chosen or
' rolled modifier on top of it. initalize_Ship reads Ship.ModeleCoque and sets speed, detection,
' armour, space, manoeuvrability, hull, size index and hit points from a fixed table. It also
' creates whichever Proue, Dorsal, Babord, Tribord and Carene objects that hull has, and adds
' forced internal modules and restriction flags. Apply_EspritDeLaMachine then reads the radio
' button checked in GroupBox2, rolls a value when its suffix is 0, ticks the matching Es button
' and shifts some of the same stats with += and -=. Because the hull table assigns most values
' outright, the modifier only survives if it runs after initalize_Ship.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps each hull number from 0 to 37 to a fixed block of stats. Most fields are assigned
    ''' outright, so their previous value is lost. Energyz is sometimes set and sometimes shifted
    ''' with += or -=, and ForcedinternalModule, ForcedinternalSpecialModule and the True flags are
    ''' only ever added to here, never cleared. Anything a case does not touch, including any Proue,
    ''' Dorsal, Babord, Tribord or Carene object it skips, keeps whatever it held before the call.
    ''' </summary>
    Private Sub initalize_Ship()
        ' There is no Case Else, so a ModeleCoque outside 0 to 37 leaves every Ship field as it
        ' was and the method returns without any sign of it.
        Select Case Ship.ModeleCoque

            ' Example: ModeleCoque 0 gives Vitesse 3, Blindage 12, Coque 50 and PV 20. The integer
            ' passed to each New Proue, Dorsal, Babord, Tribord or Carene goes straight to that
            ' type's constructor, so its meaning lies in those types.
            Case (0)
                Ship.Vitesse = 3
                Ship.Detection = 15
                Ship.Blindage = 12
                Ship.Espace = 45
                Ship.Manoeuvrabilite = -10
                Ship.Coque = 50
                Ship.IndiceT = 1
                Ship.PV = 20
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(0)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                ' This is an absolute assignment, so any hull using = -2 ends with Energyz at -2
                ' whatever the field held before, unlike the += and -= cases further down.
                Ship.Energyz = -2
                ' Module 7 is added, not put in a fixed place. This method never clears the list,
                ' so entries added by earlier calls remain alongside this one.
                Ship.ForcedinternalModule.Add(7)
            ' Hull 1 creates only Proue and Dorsal, so Babord, Tribord and Carene keep their prior
            ' values. The same happens to the objects skipped by later cases such as 15 to 23 and
            ' 29.
            Case (1)
                Ship.Vitesse = 4
                Ship.Detection = 10
                Ship.Blindage = 13
                Ship.Espace = 40
                Ship.Manoeuvrabilite = -5
                Ship.Coque = 40
                Ship.IndiceT = 1
                Ship.PV = 20
                Ship.Energyz = -2

                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.ForcedinternalModule.Add(7)
            ' Hull 2 repeats hull 1's numbers except for PV 21, a Dorsal built with 0, and added
            ' Babord and Tribord objects.
            Case (2)
                Ship.Vitesse = 4
                Ship.Detection = 10
                Ship.Blindage = 13
                Ship.Espace = 40
                Ship.Manoeuvrabilite = -5
                Ship.Coque = 40
                Ship.IndiceT = 1
                Ship.PV = 21
                Ship.Energyz = -2
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(0)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                ' This is the only hull case that touches a form control. It checks Hp4 directly,
                ' so a CheckedChanged handler on that button, if one is attached and the button
                ' was unchecked, runs inside this method.
                Hp4.Checked = True
                Ship.ForcedinternalModule.Add(7)

            Case (3)
                Ship.Vitesse = 10
                Ship.Detection = 10
                Ship.Blindage = 12
                Ship.Espace = 40
                Ship.Manoeuvrabilite = 25
                Ship.Coque = 35
                Ship.IndiceT = 1
                Ship.PV = 25
                Ship.Energyz = -2
                Ship.ForcedinternalModule.Add(7)
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
                ' Restriction and permission flags such as this one are only ever set to True in
                ' this method. A hull that lacks a flag gets False only if the field was already
                ' False before the call.
                Ship.CannotEquipBlindage = True

            Case (4)
                Ship.Vitesse = 10
                Ship.Detection = 12
                Ship.Blindage = 14
                Ship.Espace = 35
                Ship.Manoeuvrabilite = 23
                Ship.Coque = 32
                Ship.IndiceT = 1
                Ship.PV = 30
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (5)
                Ship.Vitesse = 9
                Ship.Detection = 10
                Ship.Blindage = 16
                Ship.Espace = 40
                Ship.Manoeuvrabilite = 25
                Ship.Coque = 30
                Ship.IndiceT = 1
                Ship.PV = 35
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (6)
                Ship.Vitesse = 10
                Ship.Detection = 10
                Ship.Blindage = 15
                Ship.Espace = 35
                Ship.Manoeuvrabilite = 30
                Ship.Coque = 30
                Ship.IndiceT = 1
                Ship.PV = 30
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (7)
                Ship.Vitesse = 8
                Ship.Detection = 15
                Ship.Blindage = 18
                Ship.Espace = 40
                Ship.Manoeuvrabilite = 20
                Ship.Coque = 35
                Ship.IndiceT = 2
                Ship.PV = 40
                Ship.Proue = New Proue(0)
                Ship.Dorsal = New Dorsal(2)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (8)
                Ship.Vitesse = 8
                Ship.Detection = 12
                Ship.Blindage = 19
                Ship.Espace = 42
                Ship.Manoeuvrabilite = 18
                Ship.Coque = 36
                Ship.IndiceT = 1
                Ship.PV = 40
                Ship.Proue = New Proue(0)
                Ship.Dorsal = New Dorsal(2)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (9)
                Ship.Vitesse = 7
                Ship.Detection = 15
                Ship.Espace = 40
                Ship.IndiceT = 1
                Ship.Manoeuvrabilite = 20
                Ship.Blindage = 18
                Ship.Coque = 38
                Ship.PV = 41
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (10)
                Ship.Vitesse = 7
                Ship.Detection = 20
                Ship.Blindage = 19
                Ship.Espace = 60
                Ship.Manoeuvrabilite = 15
                Ship.Coque = 60
                Ship.IndiceT = 1
                Ship.PV = 55
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(0)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                Ship.Carene = New Carene(0)
            Case (11)
                Ship.Vitesse = 5
                Ship.Detection = 15
                Ship.Espace = 58
                Ship.IndiceT = 2
                Ship.Manoeuvrabilite = 12
                Ship.Blindage = 20
                Ship.Coque = 65
                Ship.PV = 58
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                Ship.Carene = New Carene(0)
                ' Hull 11 is the only case that sets CanUseBouclierFromCruiser.
                Ship.CanUseBouclierFromCruiser = True
            Case (12)
                Ship.Vitesse = 5
                Ship.Detection = 15
                Ship.Espace = 60
                Ship.IndiceT = 1
                Ship.Manoeuvrabilite = 12
                Ship.Blindage = 20
                Ship.Coque = 63
                Ship.PV = 55
                Ship.Proue = New Proue(1)
                Ship.Dorsal = New Dorsal(0)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                Ship.Carene = New Carene(0)
            Case (13)
                Ship.Vitesse = 4
                Ship.Detection = 10
                Ship.Espace = 38
                Ship.IndiceT = 1
                Ship.Manoeuvrabilite = -5
                Ship.Blindage = 15
                Ship.Coque = 45
                Ship.PV = 25
                Ship.Energyz = -2
                Ship.ForcedinternalModule.Add(7)
                Ship.Proue = New Proue(0)
                Ship.Dorsal = New Dorsal(2)
                Ship.Babord = New Babord(0)
                Ship.Tribord = New Tribord(0)
                Ship.Carene = New Carene(0)
            Case (14)
                Ship.Vitesse = 3
                Ship.Detection = 4
                Ship.Blindage = 14
                Ship.Espace = 40
                Ship.Manoeuvrabilite = -5
                Ship.IndiceT = 1
                Ship.Coque = 50
                Ship.PV = 25
                ' Hull 14 raises Energyz by 6 instead of fixing it, so a field at 0 before the
                ' call ends at 6, and one at -2 ends at 4. Its two Add(7) calls leave two entries
                ' for module 7, and 63 goes into the separate special list.
                Ship.Energyz += 6
                Ship.ForcedinternalModule.Add(7)
                Ship.ForcedinternalModule.Add(7)
                Ship.ForcedinternalSpecialModule.Add(63)
                Ship.Proue = New Proue(0)
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)
                Ship.Carene = New Carene(0)
            Case (15)
                Ship.Vitesse = 2
                Ship.Detection = 5
                Ship.Blindage = 12
                Ship.Espace = 94
                Ship.Manoeuvrabilite = -20
                Ship.Coque = 65
                Ship.IndiceT = 1
                Ship.PV = 45
                ' Hull 15 has the largest Espace in the table, 94, paired with the lowest Vitesse,
                ' 2. It sets NoEffectOnSpeed and builds no Proue or Carene.
                Ship.NoEffectOnSpeed = True
                Ship.Dorsal = New Dorsal(1)
                Ship.Babord = New Babord(1)
                Ship.Tribord = New Tribord(1)

            Case (16)
                Ship.Vitesse = 10
                Ship.Detection = 20
                Ship.Blindage = 16
                Ship.Espace = 35
                Ship.Manoeuvrabilite = 25
                Ship.Coque = 30
                Ship.IndiceT = 2
                Ship.PV = 34
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(1)
            ' Hulls 17, 18, 19, 20 and 21 each create only a Dorsal object.
            Case (17)
                Ship.Vitesse = 10
                Ship.Detection = 10
                Ship.Blindage = 14
                Ship.Espace = 32
                Ship.Manoeuvrabilite = 25
                Ship.Coque = 28
                Ship.IndiceT = 1
                Ship.PV = 34
                Ship.Dorsal = New Dorsal(2)
            Case (18)
                Ship.Vitesse = 11
                Ship.Detection = 25
                Ship.Blindage = 14
                Ship.Espace = 29
                Ship.Manoeuvrabilite = 30
                Ship.Coque = 25
                Ship.IndiceT = 1
                Ship.PV = 27
                Ship.Dorsal = New Dorsal(1)
            Case (19)
                Ship.Vitesse = 8
                Ship.Detection = 14
                Ship.Blindage = 18
                Ship.Espace = 34
                Ship.Manoeuvrabilite = 17
                Ship.Coque = 36
                Ship.IndiceT = 1
                Ship.PV = 42
                ' This is a relative change, so Energyz at 0 before the call becomes -1.
                Ship.Energyz -= 1
                Ship.Dorsal = New Dorsal(2)
                Ship.ForcedinternalModule.Add(118)

            Case (20)
                Ship.Vitesse = 8
                Ship.Detection = 12
                Ship.Blindage = 17
                Ship.Espace = 38
                Ship.Manoeuvrabilite = 18
                Ship.Coque = 30
                Ship.IndiceT = 1
                Ship.PV = 38
                Ship.Dorsal = New Dorsal(2)
            Case (21)
                Ship.Vitesse = 7
                Ship.Detection = 15
                Ship.Blindage = 20
                Ship.Espace = 42
                Ship.Manoeuvrabilite = 18
                Ship.Coque = 40
                Ship.IndiceT = 1
                Ship.PV = 42
                ' Hull 21 shifts Energyz upward, so a field at 0 becomes 2.
                Ship.Energyz += 2
                Ship.Dorsal = New Dorsal(2)
            Case (22)
                Ship.Vitesse = 6
                Ship.Detection = 15
                Ship.Blindage = 20
                Ship.Espace = 58
                Ship.Manoeuvrabilite = 12
                Ship.Coque = 60
                Ship.IndiceT = 2
                Ship.PV = 57
                Ship.Energyz -= 1
                Ship.Tribord = New Tribord(1)
                Ship.Babord = New Babord(1)
                Ship.Proue = New Proue(1)
                Ship.ForcedinternalModule.Add(118)
            Case (23)
                Ship.Vitesse = 6
                Ship.Detection = 15
                Ship.Blindage = 20
                Ship.Espace = 55
                Ship.Manoeuvrabilite = 12
                Ship.Coque = 60
                Ship.IndiceT = 2
                Ship.PV = 58
                Ship.Energyz -= 2
                Ship.Proue = New Proue(1)
                ' Adding 121 twice leaves two entries for it. Hulls 27, 31 and 35 add the same
                ' pair.
                Ship.ForcedinternalModule.Add(121)
                Ship.ForcedinternalModule.Add(121)
            Case (24)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 75
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 60
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Proue = New Proue(1)
            Case (25)
                Ship.Vitesse = 4
                Ship.Detection = 10
                Ship.Blindage = 16
                Ship.Espace = 56
                Ship.Manoeuvrabilite = 5
                Ship.Coque = 65
                Ship.IndiceT = 1
                Ship.PV = 52
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.ForcedinternalModule.Add(7)
                Ship.ForcedinternalModule.Add(7)
                ' Hull 25 builds only side objects, adds two entries for 7 and is the only case
                ' that sets this permission flag.
                Ship.CanBeEquippedOfTransportAndCruiserComponent = True
            Case (26)
                Ship.Vitesse = 5
                Ship.Detection = 15
                Ship.Blindage = 17
                Ship.Espace = 75
                Ship.Manoeuvrabilite = 12
                Ship.Coque = 66
                Ship.IndiceT = 2
                Ship.PV = 57
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Proue = New Proue(1)
            Case (27)
                Ship.Vitesse = 5
                Ship.Detection = 18
                Ship.Blindage = 20
                Ship.Espace = 65
                Ship.Manoeuvrabilite = 8
                Ship.Coque = 70
                Ship.IndiceT = 3
                Ship.PV = 63
                Ship.Tribord = New Tribord(1)
                Ship.Babord = New Babord(1)
                Ship.Proue = New Proue(1)
                Ship.ForcedinternalModule.Add(121)
                Ship.ForcedinternalModule.Add(121)
            Case (28)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 75
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 60
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.ForcedinternalModule.Add(25)
                Ship.ForcedinternalModule.Add(148)
                ' Hulls 28 and 29 both set NoArmoredProue yet create no Proue. Hull 29 creates
                ' none of the five objects at all, so each keeps its prior value.
                Ship.NoArmoredProue = True
            Case (29)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 75
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 60
                Ship.ForcedinternalModule.Add(25)
                Ship.NoArmoredProue = True
            Case (30)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 78
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 64
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(1)
            Case (31)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 54
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 71
                ' This is the largest relative drop in the table: Energyz at 0 before the call
                ' becomes -5.
                Ship.Energyz -= 5
                Ship.Tribord = New Tribord(1)
                Ship.Babord = New Babord(1)
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(0)
                Ship.ForcedinternalModule.Add(113)
                Ship.ForcedinternalModule.Add(121)
                Ship.ForcedinternalModule.Add(121)

            Case (32)
                Ship.Vitesse = 6
                Ship.Detection = 10
                Ship.Blindage = 19
                Ship.Espace = 75
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 63
                ' Compared with hull 33, hull 32 gives up one point of Blindage in exchange for 2
                ' more Espace and an Energyz gain of 4.
                Ship.Energyz += 4
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(1)
            Case (33)
                Ship.Vitesse = 6
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 73
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 63
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(1)
            Case (34)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 21
                Ship.Espace = 90
                Ship.Manoeuvrabilite = 5
                Ship.Coque = 90
                ' Hull 34 has IndiceT 3, as do hulls 27, 35 and 36. It is the only case that
                ' builds Tribord and Babord with 3.
                Ship.IndiceT = 3
                Ship.PV = 70
                Ship.Tribord = New Tribord(3)
                Ship.Babord = New Babord(3)
            Case (35)
                Ship.Vitesse = 4
                Ship.Detection = 9
                Ship.Blindage = 21
                Ship.Espace = 80
                Ship.Manoeuvrabilite = 4
                Ship.Coque = 85
                Ship.IndiceT = 3
                Ship.PV = 71
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.ForcedinternalModule.Add(121)
                Ship.ForcedinternalModule.Add(121)
            Case (36)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 19
                Ship.Espace = 90
                Ship.Manoeuvrabilite = 8
                Ship.Coque = 85
                Ship.IndiceT = 3
                Ship.PV = 69
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Dorsal = New Dorsal(1)
                Ship.Proue = New Proue(1)
                ' Only hull 36 sets CannotEquipCoque.
                Ship.CannotEquipCoque = True

            ' This is the last entry of the table. A new hull number needs its own Case here;
            ' without one, the method changes nothing for that number.
            Case (37)
                Ship.Vitesse = 5
                Ship.Detection = 10
                Ship.Blindage = 20
                Ship.Espace = 77
                Ship.Manoeuvrabilite = 10
                Ship.Coque = 70
                Ship.IndiceT = 2
                Ship.PV = 61
                Ship.Tribord = New Tribord(2)
                Ship.Babord = New Babord(2)
                Ship.Proue = New Proue(1)
        End Select

    End Sub
    ''' <summary>
    ''' Applies the machine-spirit choice on top of the hull stats. Only choices 1, 8 and 10 change
    ''' Ship; the others just tick their button. The changes are relative, so calling this twice
    ''' stacks them, and calling initalize_Ship afterwards overwrites them. Example: hull 10 gives
    ''' Vitesse 7 and Coque 60, and choice 8 turns those into 6 and 63.
    ''' </summary>
    Private Sub Apply_EspritDeLaMachine()
        ' A new Random is created on each call and is used only when the selection asks for a
        ' roll.
        Dim Roulette As New Random

        ' Takes the first checked RadioButton among GroupBox2's direct controls and drops the
        ' first two characters of its name, so a name like Es7 yields "7". One button there must
        ' be checked: with none, FirstOrDefault returns Nothing and reading Name fails. The
        ' remaining suffix has to be numeric for the comparisons below to work.
        Dim R As String = GroupBox2.Controls.OfType(Of RadioButton).FirstOrDefault(Function(n) n.Checked = True).Name.Substring(2)
        ' R is a String, so this test depends on implicit conversion, and a suffix of "0" triggers
        ' the roll. Next(1, 11) excludes its upper bound and so returns 1 to 10, one value for
        ' each case below. The number is then stored back into R as text.
        If R = 0 Then
            R = Roulette.Next(1, 11)
        End If
        ' A value outside 1 to 10 matches no case, so neither Ship nor any button changes.
        Select Case R
            Case (1)
                ' If the Es buttons share a container with the selected button, checking Es1
                ' unchecks that button. After a roll, the rolled choice is then the one left
                ' selected.
                Es1.Checked = True
                Ship.Detection += 5
                Ship.Blindage -= 1
            Case (2)
                Es2.Checked = True
            Case (3)
                Es3.Checked = True
            Case (4)
                Es4.Checked = True
            Case (5)
                Es5.Checked = True
            Case (6)
                Es6.Checked = True
            Case (7)
                Es7.Checked = True
            Case (8)
                ' Choice 8 trades one point of Vitesse for 3 points of Coque.
                Es8.Checked = True
                Ship.Vitesse -= 1
                Ship.Coque += 3
            Case (9)
                Es9.Checked = True

            ' Choice 10 only lowers Coque, by 4. It is the top value that Next(1, 11) can return.
            Case (10)
                Es10.Checked = True
                Ship.Coque -= 4
        End Select

    End Sub


End Class
