' Builds a new random ship for Form1 each time the create button is clicked. The ship is reset and
' given placeholder components. A hull model is then drawn from the class and expansion
' checkboxes. The fixed adjustments run next, then the archeotech and xenotech draws. Any
' component still marked with a negative id is drawn after that, and crew, weapons and modules are
' drawn last before the ship is displayed. If a component draw throws ArgumentOutOfRangeException,
' the whole ship is rebuilt from the start.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CreateNewShip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewShip.Click

        ' Both quantities are read from the form on every attempt, so a restart after a failed
        ' draw uses the current control values.
        QteArcheotech = BonusModuleArcheotech.Value
        QteXeno = BonusModuleXeno.Value

        Ship.Vitesse = 0
        Ship.Detection = 0
        Ship.Blindage = 0
        Ship.Espace = 0
        Ship.Manoeuvrabilite = 0
        Ship.Coque = 0
        Ship.IndiceT = 0
        Ship.PV = 0

        Ship.ModeleCoque = 0

        Ship.Moral = 100
        Ship.Effectifs = 100

        Ship.Energyz = 0

        ' Every field set from here on applies to this fresh instance.
        Ship = New Ship

        Ship.NoArmoredProue = NoArmoredProw.Checked
        Ship.CannotEquipBlindage = False
        Ship.CanUseBouclierFromCruiser = False
        Ship.CannotEquipCoque = False
        Ship.NoEffectOnSpeed = False
        Ship.CanBeEquippedOfTransportAndCruiserComponent = False

        ' Each id of -1 marks a component as still undrawn, which the checks in the Try block rely
        ' on. A step run before that block that gives a component a real id keeps that component.
        Ship.ShipGenerator_Plasma = New Generator
        Ship.ShipGeller = New Geller(-1, "", 0, 0, 0)
        Ship.ShipWarpGenerator = New WarpGenerator(-1, "", 0, 0, 0)
        Ship.ShipShield = New Bouclier(-1, "", 0, 0, 0)
        Ship.ShipPasserelle = New Passerelle(-1, "", 0, 0, 0)
        Ship.ShipAtmoGen = New AtmosphereSystem(-1, "", 0, 0, 0)
        Ship.ShipQuartier = New QuartierEquipage(-1, "", 0, 0, 0)
        Ship.ShipDetector = New Detecteur(-1, "", 0, 0, 0)
        Ship.Proue = New Proue(0)
        Ship.Dorsal = New Dorsal(0)
        Ship.Babord = New Babord(0)
        Ship.Tribord = New Tribord(0)
        Ship.Carene = New Carene(0)

        Ship.internalModule = New ArrayList

        Ship.ForcedinternalModule = New ArrayList
        Ship.ForcedinternalSpecialModule = New ArrayList

        ' The function returns False only for the battle cruiser and grand cruiser classes when
        ' Battlefleet Koronus is unchecked. In that case creation stops and the blank ship from
        ' above stays in place.
        If Not initialize_Coque_modele() Then Exit Sub

        initalize_Ship()

        Apply_EspritDeLaMachine()
        Apply_HistoirePassee()

        TakeArcheotech()
        TakeXenotech()

        Try
            ' Each draw runs in this order, so later steps see what the earlier ones chose.
            If Ship.ShipGenerator_Plasma.id < 0 Then TakeGenerator()
            If Ship.ShipWarpGenerator.id < 0 Then TakeWarpReactor()
            If Ship.ShipGeller.id < 0 Then TakeGeller()
            If Ship.ShipShield.id < 0 Then TakeShield()
            If Ship.ShipPasserelle.id < 0 Then TakePasserelle()
            If Ship.ShipAtmoGen.id < 0 Then TakeAtmoGen()
            If Ship.ShipQuartier.id < 0 Then TakeQuartier()
            If Ship.ShipDetector.id < 0 Then TakeDetector()
        Catch ex As ArgumentOutOfRangeException
            ' A step found nothing that fits what the earlier draws left: the ship is drawn again
            ' from the start.
            CreateNewShip_Click(sender, e)
            Exit Sub
        End Try

        TakeEquipage()
        TakeWeapon()
        TakeModules()

        Load_Display_Data()
    End Sub
    ''' <summary>
    ''' Gathers the hull model numbers allowed by the checked class and expansions, then picks one
    ''' at random with equal odds. For example, a corvette with both expansions gives 4, 5, 6, 16,
    ''' 17 and 18, so each has a one-in-six chance.
    ''' </summary>
    Private Function initialize_Coque_modele()

        Dim coque As New ArrayList

        If Me.TransportClass.Checked Then
            coque.Add(0)
            coque.Add(1)
            If Me.DlT.Checked Then
                coque.Add(2)
                coque.Add(3)
            End If
            If Me.BfK.Checked Then
                coque.Add(13)
                coque.Add(14)
                ' Model 15 becomes a candidate only when the hit point limit is above 50.
                If MaxPV.Value > 50 Then
                    coque.Add(15)
                End If
            End If
        ElseIf Me.CorvetteClass.Checked Then
            coque.Add(4)
            coque.Add(5)
            If Me.DlT.Checked Then coque.Add(6)
            If Me.BfK.Checked Then
                coque.Add(16)
                coque.Add(17)
                coque.Add(18)
            End If
        ElseIf Me.FrigateClass.Checked Then
            coque.Add(7)
            coque.Add(8)
            If Me.DlT.Checked Then coque.Add(9)
            If Me.BfK.Checked Then
                coque.Add(19)
                coque.Add(20)
                coque.Add(21)
            End If
        ElseIf Me.LightCruiserClass.Checked Then
            coque.Add(10)
            If Me.DlT.Checked Then
                coque.Add(11)
                coque.Add(12)
            End If
            If Me.BfK.Checked Then
                coque.Add(22)
                coque.Add(23)
            End If
        ElseIf Me.CruiserClass.Checked Then
            coque.Add(24)
            If Me.DlT.Checked Then coque.Add(37)
            If Me.BfK.Checked Then
                coque.Add(25)
                coque.Add(26)
                coque.Add(27)
                coque.Add(28)
                coque.Add(29)
            End If
        ElseIf Me.BattleCruiserClass.Checked Then
            If Not BfK.Checked Then
                MsgBox("Cette classe de vaisseau n'est accessible que dans l'extension Battlefleet Koronus")
                Return False
            End If
            coque.Add(30)
            coque.Add(31)
            coque.Add(32)
            coque.Add(33)
        ElseIf Me.GrandCruiserClass.Checked Then
            If Not Me.BfK.Checked Then
                MsgBox("Cette classe de vaisseau n'est accessible que dans l'extension Battlefleet Koronus")
                Return False
            End If
            coque.Add(34)
            coque.Add(35)
            coque.Add(36)
        End If

        Dim de As New Random()
        ' The upper bound of Next is exclusive, so the index always falls between 0 and Count - 1.
        Ship.ModeleCoque = coque.Item(de.Next(0, coque.Count))

        Return True
    End Function
End Class
