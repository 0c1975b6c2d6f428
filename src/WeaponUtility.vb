''' <summary>
''' Resolves a weapon shot for a space combat log. The weapon selected in ListBox1 is rolled against
''' a d100 aim score, and the outcome, hit count, per-hit damage and critical effects are appended
''' to ListBox2. Enemy shield points in EnnemyShield absorb hits one at a time and are used up as
''' hits land; Button2 records the current value as the maximum and Recharger restores it. Weapon
''' items are late-bound and must expose Nom, Strength, FirePower, CriticRating, IsLanceSid and
''' isNovaCannon. Shots and recharges end by scrolling ListBox2 to its newest lines.
''' </summary>
Public Class WeaponUtility
    ''' <summary>
    ''' Shield level that Recharger restores; it starts at 1 until Button2 saves the current
    ''' EnnemyShield value.
    ''' </summary>
    Dim MaxEnnemyShield = 1
    Private Shared ReadOnly CriticRandom As New Random()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fDateTime As Date = Now()
        Dim Firing = ListBox1.SelectedItem
        If Firing Is Nothing Then Exit Sub
        Dim IsSuccess As Boolean
        Dim r As New Random()
        Dim Score = r.Next(1, 101)
        ' Crew quality scales the base chance, so quality 2 gives 20 + 20 = 40; TireurSpe replaces
        ' this entirely when the specific gunner box is checked.
        Dim AimScore = 20 + (Form1.Ship.EquipageQuality * 10)
        If TireurSpecific.Checked Then
            AimScore = TireurSpe.Value
        End If
        ' Degrees of success on a d100 roll. Example: AimScore 40 + modifier 5 - roll 32 = 13, so
        ' Delta 1.3; a negative Delta is a failure.
        Dim Delta = ((AimScore + Modificator.Value - Score) / 10)
        ' Nova cannons aim with a 2-degree penalty, so they need a roll 20 lower to succeed.
        If Firing.isNovaCannon Then Delta = Delta - 2
        'listbox 2 add results
        Dim TotalTouche = 0
        IsSuccess = False
        If Firing.IsLanceSid Then
            ' Lances gain one hit per three degrees, so Delta 6.4 gives 1 + 2 = 3 hits, capped at
            ' Strength.
            TotalTouche = 1 + Math.Floor(Delta / 3)
            If TotalTouche > Firing.Strength Then
                TotalTouche = Firing.Strength
            End If
        ElseIf Firing.isNovaCannon Then
            ' Nova cannon hits ignore degrees: 1 to 5, plus 2 more on success.
            TotalTouche = r.Next(1, 6)
        Else
            TotalTouche = 1 + Math.Floor(Delta)
            If TotalTouche > Firing.Strength Then
                TotalTouche = Firing.Strength
            End If
        End If
        'Is Success or not
        If Delta >= 0 Then
            ListBox2.Items.Add(fDateTime.Hour & ":" & fDateTime.Minute & ": (" & Firing.Nom & ") Réussite avec " & Delta & " degrés (" & Score & ")")
            IsSuccess = True
            If Firing.isNovaCannon Then TotalTouche = TotalTouche + 2
        Else
            ListBox2.Items.Add(fDateTime.Hour & ":" & fDateTime.Minute & ": (" & Firing.Nom & ") Echec avec " & Delta & " degrés (" & Score & ")")
            ' A missed nova cannon still strikes, only off target, so its damage is still rolled
            ' below.
            If Firing.isNovaCannon Then
                IsSuccess = True
                ' Delta * 10 is the margin below success, and its parity picks the scatter
                ' direction. A margin of -13 leaves -1, so the shot lands closer; -14 leaves 0, so
                ' it lands further. The distance shown is Math.Floor(Delta - 1).
                Dim Decimale As Decimal = Delta * 10 Mod 10 Mod 2
                If Decimale = 0 Then
                    ListBox2.Items.Add("=> L'arme frappe " & Math.Floor(Delta - 1) & "US plus loin.")
                Else
                    ListBox2.Items.Add("=> L'arme frappe " & Math.Floor(Delta - 1) & "US plus près.")
                End If
            End If
        End If

        If IsSuccess Then
            ' Reseeds from the current generator before the damage rolls; DrawCritic uses its own
            ' shared generator instead.
            r = New Random(r.Next())
            'Is Critical?
            If Firing.CriticRating <> 0 Then
                ' A critical needs whole degrees at least equal to CriticRating; a rating of 0
                ' disables this check.
                If (Math.Floor(Delta) >= Firing.CriticRating) Then
                    DrawCritic()
                End If
            End If
            ' An empty FirePower string skips damage, leaving only the result and critical lines.
            If Not Firing.FirePower.Equals("") Then
                Dim i = 0
                ListBox2.Items.Add("=> " & TotalTouche & " touches")
                Dim total = 0
                While (i < TotalTouche)
                    'Bouclier
                    If EnnemyShield.Value > 0 Then
                        ListBox2.Items.Add("==> Touche " & (i + 1) & " arrêtée par le bouclier")
                    Else
                        'Calcul
                        Dim strs() As String = Split(Firing.FirePower, "d")
                        Dim NbDice As String = strs(0)
                        Dim NbFaces As String = strs(1).Split("+")(0)
                        Dim pPlus As String = strs(1).Split("+")(1)
                        Dim ListTouche As New ArrayList()
                        Dim dPower As Integer = 0
                        For z As Integer = 1 To NbDice
                            Dim pTouche As Integer = r.Next(1, NbFaces + 1)
                            ListTouche.Add(pTouche)
                            dPower += pTouche
                        Next
                        Dim dList = ""
                        Dim sansPlus = 0
                        For Each pTouche In ListTouche
                            If Not (dList.Equals("")) Then
                                dList = dList & " + "
                            End If
                            sansPlus += pTouche
                            dList = dList & (pTouche)
                        Next
                        ' pPlus is a string that numeric addition converts, so the bonus is added
                        ' once for each unblocked hit.
                        total = total + (dPower + pPlus)
                        ListBox2.Items.Add("==> Touche " & (i + 1) & ": " & dList & "(+" & pPlus & ")")
                        ListBox2.Items.Add("==> Total: " & dPower + pPlus)
                        ' Nova cannons also trigger a critical on any hit whose dice alone sum to
                        ' 10 or more.
                        If (Firing.isNovaCannon) And (sansPlus >= 10) Then
                            DrawCritic()
                        End If
                    End If
                    ' Every hit, blocked or not, removes one shield point until EnnemyShield
                    ' reaches its minimum.
                    If EnnemyShield.Value > EnnemyShield.Minimum Then
                        EnnemyShield.Value = EnnemyShield.Value - 1
                    End If
                    i += 1
                End While
                ListBox2.Items.Add("==> Dommages totaux: " & total)
            End If
        End If
        WasUpdated()
    End Sub

    Private Sub EnnemyShield_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnnemyShield.ValueChanged

    End Sub

    Private Sub WeaponUtility_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Saves the current shield as the level that Recharger restores.
        MaxEnnemyShield = (EnnemyShield.Value)
    End Sub

    Private Sub Recharger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recharger.Click
        EnnemyShield.Value = MaxEnnemyShield
        Dim fDateTime As Date = Now()
        ListBox2.Items.Add(fDateTime.Hour & ":" & fDateTime.Minute & ": Recharge des boucliers à " & MaxEnnemyShield)
        ' n is the number of visible rows, so with 30 items and 10 rows TopIndex becomes 21,
        ' scrolling to the end of the log.
        Dim n As Double = ListBox2.ClientSize.Height / ListBox2.ItemHeight
        ListBox2.TopIndex = Math.Max(ListBox2.Items.Count - n + 1, 0)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Firing = ListBox1.SelectedItem
        ' Label3 is shown only while a nova cannon is selected.
        If Firing.isNovaCannon Then
            Label3.Visible = True
        Else
            Label3.Visible = False
        End If

    End Sub

    Sub DrawCritic()
        Dim toPrint = ""
        ' Next(1, 6) returns 1 to 5, one value per listed critical effect, each equally likely.
        Select Case CriticRandom.Next(1, 6)
            Case 1
                toPrint = "(1) Brèche"
            Case 2
                toPrint = "(2) Dégâts internes"
            Case 3
                toPrint = "(3) Détecteurs endommagés"
            Case 4
                toPrint = "(4) Rétrofusées endommagées"
            Case Else
                toPrint = "(5) Incendie!"
        End Select
        ListBox2.Items.Add("=> Critical Strike! : " & toPrint)
    End Sub

    Sub WasUpdated()
        Me.Show()
        ' Toggling TopMost brings the window to the front without leaving it pinned above other
        ' windows.
        Me.TopMost = True
        Me.TopMost = False
        Dim n As Double = ListBox2.ClientSize.Height / ListBox2.ItemHeight
        ListBox2.TopIndex = Math.Max(ListBox2.Items.Count - n + 1, 0)
    End Sub
End Class
