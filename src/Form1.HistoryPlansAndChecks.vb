Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the checked radio button in GroupBox3, and a suffix of 0 means a random draw. It then
    ''' applies that history's stat changes to Ship. Cases 3, 6, 8 and 9 only check their button.
    ''' One button in GroupBox3 must be checked, because FirstOrDefault returns Nothing otherwise
    ''' and reading its Name throws.
    ''' </summary>
    Private Sub Apply_HistoirePassee()
        Dim gen = New Random()

        Dim historlab = GroupBox3.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(r) r.Checked)

        ' Everything after the first two characters of the button name is the choice. For example,
        ' a button named "Hp4" gives "4".
        Dim HistorPassee = historlab.Name.Substring(2)
        If HistorPassee = 0 Then
            ' Next excludes its upper bound, so 10 + 1 gives a result from 1 to 10.
            HistorPassee = gen.Next(1, 10 + 1)
        End If
        Select Case HistorPassee
            Case 1
                ' Each case checks its own button, so a random draw is shown on the form like a
                ' manual choice.
                Hp1.Checked = True
                ' CreateNewShip_Click calls this before TakeArcheotech, so this extra count is
                ' drawn in the same generation.
                QteArcheotech = QteArcheotech + 1
            Case 2
                Hp2.Checked = True
                Ship.Moral = Ship.Moral - 10
                Ship.Detection = Ship.Detection + 6
            Case 3
                Hp3.Checked = True

            Case 4
                Hp4.Checked = True
                Ship.Energyz = Ship.Energyz - 2
            Case 5
                Hp5.Checked = True
                Ship.Effectifs = Ship.Effectifs - 8
            Case 6
                Hp6.Checked = True

            Case 7
                Hp7.Checked = True
                Ship.Blindage = Ship.Blindage + 1
                Ship.Vitesse = Ship.Vitesse + 1
                Ship.Manoeuvrabilite = Ship.Manoeuvrabilite + 3
            Case 8
                Hp8.Checked = True

            Case 9
                Hp9.Checked = True
            Case 10
                Hp10.Checked = True
                QteXeno = QteXeno + 1
        End Select

    End Sub

    ''' <summary>
    ''' Generator index by class: transport takes 0, corvette or frigate takes 2, and every other
    ''' class takes 3. Index 1 is never picked here.
    ''' </summary>
    Private Sub TakeGenerator() 'Détermine le type de générateur à prendre en fonction de la classe sélectionnée

        If TransportClass.Checked Then
            Ship.ShipGenerator_Plasma = GeneratorList(0)
        ElseIf CorvetteClass.Checked Or FrigateClass.Checked Then
            Ship.ShipGenerator_Plasma = GeneratorList(2)
        Else
            Ship.ShipGenerator_Plasma = GeneratorList(3)
        End If
        ' Applies the generator's energy, space and point effects to Ship. Assigning the slot
        ' alone would leave the stats unchanged.
        AddedModuleImpact(Ship.ShipGenerator_Plasma)
    End Sub

    ''' <summary>
    ''' Each class handler sets the PV cap that CanAddThisModule tests against.
    ''' initialize_Coque_modele also reads it to decide whether hull model 15 is offered.
    ''' </summary>
    Private Sub TransportClass_CheckedChanged(sender As Object, e As EventArgs) Handles TransportClass.CheckedChanged
        MaxPV.Value = 40
    End Sub

    Private Sub CorvetteClass_CheckedChanged(sender As Object, e As EventArgs) Handles CorvetteClass.CheckedChanged
        MaxPV.Value = 50
    End Sub

    Private Sub FrigateClass_CheckedChanged(sender As Object, e As EventArgs) Handles FrigateClass.CheckedChanged
        MaxPV.Value = 60
    End Sub

    Private Sub LightCruiserClass_CheckedChanged(sender As Object, e As EventArgs) Handles LightCruiserClass.CheckedChanged
        MaxPV.Value = 70
    End Sub

    Private Sub CruiserClass_CheckedChanged(sender As Object, e As EventArgs) Handles CruiserClass.CheckedChanged
        MaxPV.Value = 80
    End Sub

    Private Sub BattleCruiserClass_CheckedChanged(sender As Object, e As EventArgs) Handles BattleCruiserClass.CheckedChanged
        MaxPV.Value = 100
    End Sub

    Private Sub GrandCruiserClass_CheckedChanged(sender As Object, e As EventArgs) Handles GrandCruiserClass.CheckedChanged
        MaxPV.Value = 110
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        OpenFileDialog1.Filter = "Fichiers de vaisseaux|*.vsc|Tous les fichiers|*.*"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The file is checked again after the dialog, and a missing file only shows a message.
            If System.IO.File.Exists(OpenFileDialog1.FileName) = True Then
                ' The loaded object replaces Ship completely, so no earlier generation state
                ' survives a load.
                Ship = New Ship()
                Using stream As System.IO.Stream = System.IO.File.OpenRead(OpenFileDialog1.FileName)
                    Dim deserializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                    deserializer.Binder = New ShipPlanBinder
                    Ship = deserializer.Deserialize(stream)
                End Using
                ' Refreshes every label and list from the loaded ship.
                Call Load_Display_Data()
                MsgBox("Fichier chargé!")
            Else
                MsgBox("Fichier introuvable!")
            End If

        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Forced_Aircraft_Display.Show()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Torpedo_Manager.Show()
    End Sub

    ''' <summary>
    ''' Checks class compatibility only, and the first failed rule returns False. For a light
    ''' cruiser, a module that only cruisers allow passes when isBypassingCruiserRestriction is
    ''' True. Battle and grand cruisers accept cruiser modules as well as their own.
    ''' </summary>
    Private Function CouldTakeIt(ModuleToImplement, isBypassingCruiserRestriction) As Boolean
        If TransportClass.Checked And Not (ModuleToImplement.TransportCanTakeIt) Then
            Return False
        End If
        If CorvetteClass.Checked And Not (ModuleToImplement.CorvetteCanTakeIt) Then
            Return False
        End If
        If FrigateClass.Checked And Not (ModuleToImplement.FrigateCanTakeIt) Then
            Return False
        End If
        If LightCruiserClass.Checked Then
            If Not (ModuleToImplement.LightCruiserCanTakeIt) Then
                ' The empty Then branch means the module is accepted.
                If ModuleToImplement.CruiserCanTakeIt And isBypassingCruiserRestriction Then
                Else
                    Return False
                End If
            End If
        Else
            If CruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt Then
                Return False
            End If
            If BattleCruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt And Not ModuleToImplement.BattleCruiserCanTakeIt Then
                Return False
            End If
            If GrandCruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt And Not ModuleToImplement.GrandCruiserCanTakeIt Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs, in order, the expansion and industrial filters, the same class rules as CouldTakeIt,
    ''' uniqueness, energy, PV, space and mount room. It returns False at the first failure.
    ''' </summary>
    Private Function CanAddThisModule(ModuleToImplement, isBypassingCruiserRestriction, EnergyDoesNotMatter) As Boolean
        If ModuleToImplement.isFromHostAq And Not AqHost.Checked Then
            Return False
        End If
        If ModuleToImplement.isBfK And Not BfK.Checked Then
            Return False
        End If
        If ModuleToImplement.isDlT And Not DlT.Checked Then
            Return False
        End If
        ' With Debugging set, the numbered message boxes show how far the checks got before
        ' returning.
        If Debugging Then MsgBox(1)
        If NoIndustrial.Checked And ModuleToImplement.IsIndustrial Then
            Return False
        End If
        If Debugging Then MsgBox(2)
        If TransportClass.Checked And Not (ModuleToImplement.TransportCanTakeIt) Then
            Return False
        End If
        If CorvetteClass.Checked And Not (ModuleToImplement.CorvetteCanTakeIt) Then
            Return False
        End If
        If FrigateClass.Checked And Not (ModuleToImplement.FrigateCanTakeIt) Then
            Return False
        End If
        If LightCruiserClass.Checked Then
            If Not (ModuleToImplement.LightCruiserCanTakeIt) Then
                If ModuleToImplement.CruiserCanTakeIt And isBypassingCruiserRestriction Then

                Else
                    Return False
                End If
            End If
        Else
            If CruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt Then
                Return False
            End If
            If BattleCruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt And Not ModuleToImplement.BattleCruiserCanTakeIt Then

                Return False
            End If
            If GrandCruiserClass.Checked And Not ModuleToImplement.CruiserCanTakeIt And Not ModuleToImplement.GrandCruiserCanTakeIt Then

                Return False
            End If
        End If
        If Debugging Then MsgBox(3)

        ' An OnlyOnce module is refused when internalModule already holds an OnlyOnce entry with
        ' the same id.
        If ModuleToImplement.OnlyOnce Then
            For Each element In Ship.internalModule
                If element.OnlyOnce And element.id = ModuleToImplement.id Then Return False

            Next
        End If
        If Debugging Then MsgBox(4)
        ' TakeArcheotech and TakeXenotech pass True here, so energy is not checked for them.
        If (ModuleToImplement.EnergyCost > Ship.Energyz) And Not (EnergyDoesNotMatter) Then
            Return False
        End If
        If Debugging Then MsgBox(4 & "A")

        ' Reaching the cap exactly is allowed. For example, PV 40 plus cost 10 against MaxPV 50
        ' passes, while a cost of 11 fails.
        If ModuleToImplement.PVCost + Ship.PV > MaxPV.Value Then
            Return False
        End If
        If Debugging Then MsgBox(4 & "B")
        ' Space is compared with what remains, so a cost equal to Espace still fits.
        If ModuleToImplement.SpaceCost > Ship.Espace Then
            Return False
        End If
        If Debugging Then MsgBox(5)
        If ModuleToImplement.isWeapon Then
            ' A weapon is refused only when all five mounts are at max_module. One free mount is
            ' enough to let it through.
            If (Ship.Proue.item_list.Count >= Ship.Proue.max_module And Ship.Carene.item_list.Count >= Ship.Carene.max_module) AndAlso (Ship.Dorsal.item_list.Count >= Ship.Dorsal.max_module And Ship.Babord.item_list.Count >= Ship.Babord.max_module And Ship.Tribord.item_list.Count >= Ship.Tribord.max_module) Then
                Return False
            End If
        End If

        If Debugging Then MsgBox(6)
        Return True
    End Function

End Class
