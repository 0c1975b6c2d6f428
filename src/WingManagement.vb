' Form that manages one wing of Aircraft objects held in ListBox1, rolling dice for fighter
' combat, bomber runs and aircraft losses. Each roll is written to WeaponUtility.ListBox2,
' followed by a call to WeaponUtility.WasUpdated. The skill used in the rolls is Equipage when
' RadioButton1 is checked, otherwise NumericUpDown1. Timer1_Tick refreshes the list and enables
' each operation button only when a craft of that role is present. link must supply the encapsuler
' before a rename.
Imports System.Math

Public Class WingManagement

    ''' <summary>
    ''' Untyped, so it holds an Object; when RadioButton1 is checked it is the crew skill for every
    ''' roll below.
    ''' </summary>
    Public Equipage = 0

    '=====================================================================================================================================

    Private Sub Wing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' vbCrLf splits each caption over two lines; these captions replace the designer text
        ' at load.
        Button3.Text = "Opération de Combat" & vbCrLf & "(Battlefleet Koronus p12)"
        Button4.Text = "Opération de Bombardement" & vbCrLf & "(Battlefleet Koronus p13)"
        Button6.Text = "Opération d'Assault" & vbCrLf & "(Battlefleet Koronus p14)"

        ' All three stay disabled until Timer1_Tick finds a craft of the matching role.
        Button3.Enabled = False
        Button4.Enabled = False
        Button6.Enabled = False
    End Sub

    '=====================================================================================================================================

    Dim linkedEncapsuler As WingEncapsuler

    Sub link(ByVal wE As WingEncapsuler)
        ' Must run before Button1 is clicked, because Button1_Click calls UpdateName through this
        ' reference.
        linkedEncapsuler = wE
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Text = TextBox1.Text
        linkedEncapsuler.UpdateName(TextBox1.Text)
    End Sub

    '=====================================================================================================================================

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        NumericUpDown3.Value = 0
    End Sub

    '=====================================================================================================================================

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Skill comes from Equipage when RadioButton1 is checked, otherwise from NumericUpDown1.
        Dim selfstat = Equipage
        If RadioButton1.Checked = False Then
            selfstat = NumericUpDown1.Value
        End If
        Dim rand As New Random
        Dim randResult As Integer
        Dim successDegree
        ' The upper bound is exclusive, so this is a d100 roll from 1 to 100.
        randResult = rand.Next(1, 101)

        '++++++++++++++++++++++++++++++++++++++
        Dim modifierstat As Integer = 0
        Dim leaderValue As Integer = 0
        Dim nbdefighter As Integer = 0
        Dim nbdebomber As Integer = 0
        Dim odd As Boolean = False
        ' leaderValue is the best CraftRating among fighters. Every fighter after the first adds
        ' 5.
        For Each item As Aircraft In ListBox1.Items
            If item.Fighter = True Then
                leaderValue = Max(leaderValue, item.CraftRating)
                If (nbdefighter > 0) Then
                    modifierstat += 5
                End If
                nbdefighter += 1
            Else
                ' Bombers after the first add 5 and 10 in turn: with five bombers, the 2nd through
                ' 5th add 5, 10, 5 and 10, for 30.
                If (nbdebomber > 0) Then
                    modifierstat += 5
                    If (odd) Then
                        modifierstat += 5
                    End If
                    odd = Not odd
                End If
                nbdebomber += +1
            End If
        Next
        '++++++++++++++++++++++++++++++++++++++

        successDegree = (selfstat + NumericUpDown2.Value + leaderValue + modifierstat - randResult) / 10

        ' The division above uses "/", so the degree keeps its fraction. For example, 40 skill, 10
        ' bonus, 20 leader and 10 modifier against a roll of 55 gives 2.5.
        If successDegree >= 0 Then
            WeaponUtility.ListBox2.Items.Add("Assault de Fighters : " & successDegree & " degrés de succès (" & randResult & ")")
        Else
            WeaponUtility.ListBox2.Items.Add("Assault de Fighters : " & successDegree & " degrés d'échec (" & randResult & ")")
        End If

        WeaponUtility.WasUpdated()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Aucun vaisseau sélectionné")
        Else
            ' The item is added to ReadyShip before RemoveAt, so ListBox1.SelectedIndex is still
            ' the moved item's index when it is removed.
            Dim actualSelect = ListBox1.SelectedItem
            With AirCraftList.ReadyShip
                .Items.Add(actualSelect)
                .SelectedIndex = .Items.Count - 1
            End With
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)

            ' Selects the first remaining craft so the list keeps a selection unless it is empty.
            If ListBox1.Items.Count > 0 Then
                ListBox1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim selfstat = Equipage
        If RadioButton1.Checked = False Then
            selfstat = NumericUpDown1.Value
        End If
        Dim rand As New Random
        Dim randResult As Integer
        Dim successDegree
        randResult = rand.Next(1, 101)

        '++++++++++++++++++++++++++++++++++++++
        Dim modifierstat As Integer = 0
        Dim leaderValue As Integer = 0
        Dim nbdefighter As Integer = 0
        Dim nbdebomber As Integer = 0
        Dim odd As Boolean = False
        ' Only bombers count here. Each bomber after the first adds 5, with no alternating bonus.
        For Each item As Aircraft In ListBox1.Items
            If item.Bomber = True Then
                leaderValue = Max(leaderValue, item.CraftRating)
                If (nbdebomber > 0) Then
                    modifierstat += 5
                End If
                nbdebomber += +1
            End If
        Next
        '++++++++++++++++++++++++++++++++++++++

        successDegree = (selfstat + NumericUpDown2.Value + leaderValue + modifierstat - randResult) / 10

        ' Hits are one plus the whole tens of the margin. A margin of 35 gives Floor(3.5) + 1 = 4
        ' hits, and any margin from 0 to 9 still gives 1.
        Dim nbTouché = Floor((selfstat + NumericUpDown2.Value + leaderValue + modifierstat - randResult) / 10) + 1

        ' The hit cap grows by one per 15 points of modifier. Four bombers give 15, so the cap is
        ' 4.
        Dim maxNbTouché = Floor(3 + modifierstat / 15)
        If nbTouché > maxNbTouché Then
            nbTouché = maxNbTouché
        End If


        If successDegree >= 0 Then
            WeaponUtility.ListBox2.Items.Add("Assault de Bomber : " & successDegree & " degrés de succès (" & randResult & ")")
            WeaponUtility.ListBox2.Items.Add("=> " & nbTouché & " touches")
            Dim numberBomb As Integer = 0
            Dim degatTotal = 0
            Dim lastRand As Integer
            ' nbTouché is at least 1 whenever this branch runs, because successDegree is 0 or more
            ' here.
            While numberBomb < nbTouché
                ' Each hit deals 1 to 10 plus 4, so 5 to 14 damage per hit.
                lastRand = rand.Next(1, 11)
                degatTotal = degatTotal + lastRand + 4
                WeaponUtility.ListBox2.Items.Add("==> " & lastRand & "(+4)")

                numberBomb += 1
            End While
            WeaponUtility.ListBox2.Items.Add("===> Dommages totaux : " & degatTotal)
            ' Four or more degrees of success also draws a critical.
            If successDegree >= 4 Then
                WeaponUtility.DrawCritic()
            End If
        Else
            WeaponUtility.ListBox2.Items.Add("Assault de Bomber : " & successDegree & " degrés d'échec (" & randResult & ")")
        End If

        WeaponUtility.WasUpdated()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If (ListBox1.SelectedIndex = -1) Then
            MsgBox("Aucun vaisseau sélectionné")
            Exit Sub
        End If
        Dim selectedItem As Aircraft = ListBox1.SelectedItem

        If (RadioButton4.Checked) Then
            ' With RadioButton4 checked the loss is applied with no roll.
            selectedItem.ImpactLoss()
        Else
            Dim rand As New Random
            Dim skillLevel = Equipage
            If RadioButton1.Checked = False Then
                skillLevel = NumericUpDown1.Value
            End If

            ' Fractional skill is truncated before comparing, so 4.7 becomes 4.
            skillLevel = Floor(skillLevel)
            Dim randResult = rand.Next(1, 11)

            ' A d10 above skill loses that many craft. A roll of 7 against skill 4 gives a loss of
            ' 3; a roll equal to or under skill loses none.
            Dim diff = randResult - skillLevel

            If diff > 0 Then
                WeaponUtility.ListBox2.Items.Add("Perte d'Aircraft :" & diff & " (" & randResult & "-" & skillLevel & ")")
                WeaponUtility.WasUpdated()
                selectedItem.ImpactDetailedLoss(diff)
            Else
                WeaponUtility.ListBox2.Items.Add("Aucune perte d'Aircraft (" & randResult & "-" & skillLevel & ")")
                WeaponUtility.WasUpdated()
            End If

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The selection is saved so it can be restored after the list is rebuilt.
        Dim objctSelect = ListBox1.SelectedItem

        Dim temp As New ArrayList
        Dim fight As Boolean = False
        Dim bomb As Boolean = False
        Dim assault As Boolean = False
        ' A sentinel larger than any speed; if it survives the loop, the list was empty.
        Dim speedmin As Integer = 10000000
        For Each air As Aircraft In ListBox1.Items
            temp.Add(air)

            If (air.Fighter) Then
                fight = True
            End If

            If (air.Bomber) Then
                bomb = True
            End If

            If (air.Assault) Then
                assault = True
            End If
            ' The wing's maximum speed is its slowest craft.
            speedmin = Min(speedmin, air.Speed)
        Next
        ' Clearing and re-adding the same objects makes the ListBox redraw their text, so changes
        ' to the items show up.
        ListBox1.Items.Clear()
        For Each item In temp
            ListBox1.Items.Add(item)
        Next
        ListBox1.SelectedItem = objctSelect

        If speedmin = 10000000 Then
            Label3.Text = "Vitesse maximale de la wing : Indéfinie"
        Else
            Label3.Text = "Vitesse maximale de la wing : " & speedmin & "US"
        End If


        'Activer les boutons :
        Button3.Enabled = fight
        ' Each button is enabled only when at least one craft of that role is present.
        Button4.Enabled = bomb
        Button6.Enabled = assault
    End Sub

    '=====================================================================================================================================

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If (ListBox1.SelectedIndex = -1) Then
            MsgBox("Aucune escouade sélectionné")
            Exit Sub
        End If
        Dim selectedItem As Aircraft = ListBox1.SelectedItem


        ' At 0 the size drops to -1 and is set back to 0, so UpdateName runs only when the count
        ' actually fell.
        selectedItem.SquadronSize = selectedItem.SquadronSize - 1
        If selectedItem.SquadronSize < 0 Then
            selectedItem.SquadronSize = 0
        Else
            selectedItem.UpdateName()
        End If

    End Sub

    '=====================================================================================================================================

End Class
