' Fills the ship display and weapon utility lists from the current ship's fixed systems, its
' weapons at five locations and its internal modules. It opens the torpedo and aircraft windows
' when the ship carries tubes or landing bays. A second method turns a list entry back into a
' module object. It pulls the id out of the parentheses, searches several catalogues in a fixed
' order and returns the first match that CouldTakeIt accepts. Both methods read the Ship object
' and the catalogue lists held by the form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub AddModuleListToDisplay()
        ' All three boxes are cleared first, so calling this again rebuilds the lists rather than
        ' appending duplicate entries.
        Display.ListBox1.Items.Clear()
        WeaponUtility.ListBox1.Items.Clear()
        WeaponUtility.ListBox2.Items.Clear()

        ' The eight fixed systems are added before any weapon, so they head Display.ListBox1 in
        ' this order.
        Display.ListBox1.Items.Add(Ship.ShipGenerator_Plasma)
        Display.ListBox1.Items.Add(Ship.ShipGeller)
        Display.ListBox1.Items.Add(Ship.ShipWarpGenerator)
        Display.ListBox1.Items.Add(Ship.ShipShield)
        Display.ListBox1.Items.Add(Ship.ShipPasserelle)
        Display.ListBox1.Items.Add(Ship.ShipAtmoGen)
        Display.ListBox1.Items.Add(Ship.ShipQuartier)
        Display.ListBox1.Items.Add(Ship.ShipDetector)
        Dim NumberOfTorpTube As Integer = 0
        ' Tube and landing bay strengths are added up across all five locations. For example, bays
        ' of strength 2 and 1 give 3.
        Dim NumberOfLandingBays As Integer = 0
        ' The five location loops below are identical. Each weapon goes into both Display.ListBox1
        ' and WeaponUtility.ListBox1, with CompleteData called between the two adds.
        For Each wpn As Weapon In Ship.Proue.item_list
            If wpn.isTorpTube Then
                NumberOfTorpTube += wpn.Strength
            End If
            If wpn.isLandingBay Then
                NumberOfLandingBays += wpn.Strength
            End If
            Display.ListBox1.Items.Add(wpn)
            wpn.CompleteData()
            WeaponUtility.ListBox1.Items.Add(wpn)
        Next
        For Each wpn In Ship.Dorsal.item_list
            If wpn.isTorpTube Then
                NumberOfTorpTube += wpn.Strength
            End If
            If wpn.isLandingBay Then
                NumberOfLandingBays += wpn.Strength
            End If
            Display.ListBox1.Items.Add(wpn)
            wpn.CompleteData()
            WeaponUtility.ListBox1.Items.Add(wpn)
        Next
        For Each wpn In Ship.Babord.item_list
            If wpn.isTorpTube Then
                NumberOfTorpTube += wpn.Strength
            End If
            If wpn.isLandingBay Then
                NumberOfLandingBays += wpn.Strength
            End If
            Display.ListBox1.Items.Add(wpn)
            wpn.CompleteData()
            WeaponUtility.ListBox1.Items.Add(wpn)
        Next
        For Each wpn In Ship.Tribord.item_list
            If wpn.isTorpTube Then
                NumberOfTorpTube += wpn.Strength
            End If
            If wpn.isLandingBay Then
                NumberOfLandingBays += wpn.Strength
            End If
            Display.ListBox1.Items.Add(wpn)
            wpn.CompleteData()
            WeaponUtility.ListBox1.Items.Add(wpn)
        Next

        For Each wpn In Ship.Carene.item_list
            If wpn.isTorpTube Then
                NumberOfTorpTube += wpn.Strength
            End If
            If wpn.isLandingBay Then
                NumberOfLandingBays += wpn.Strength
            End If
            Display.ListBox1.Items.Add(wpn)
            wpn.CompleteData()
            WeaponUtility.ListBox1.Items.Add(wpn)
        Next

        ' Entries of internalModule are added directly, while ForcedinternalModule holds ids that
        ' must first be looked up in ModuleList and then in WeaponList.
        For Each modul In Ship.internalModule
            Display.ListBox1.Items.Add(modul)
        Next
        For Each modul In Ship.ForcedinternalModule
            ' Each inner loop stops at its first id match. An id present in both lists is added
            ' twice, and an id found in neither adds nothing.
            For Each modu In ModuleList
                If modu.id = modul Then
                    Display.ListBox1.Items.Add(modu)
                    Exit For
                End If
            Next
            For Each modu In WeaponList
                If modu.id = modul Then
                    Display.ListBox1.Items.Add(modu)
                    Exit For
                End If
            Next
        Next

        ' The torpedo window starts full, with max and remaining both set to the summed tube
        ' strength; tubes of strength 2 and 2 give 4 of 4. With no tubes the window is not shown.
        If NumberOfTorpTube > 0 Then
            Torpedo_Manager.MaxTorpedoes = NumberOfTorpTube
            Torpedo_Manager.RemainingTorpedoes = NumberOfTorpTube
            Torpedo_Manager.Show()
        End If
        If NumberOfLandingBays > 0 Then
            ' LaunchBayStrength is set before Update_Qte is called, so the update works from the
            ' new total.
            AirCraftList.LaunchBayStrength = NumberOfLandingBays
            AirCraftList.Update_Qte()
            AirCraftList.Show()
        End If
    End Sub

    
    ''' <summary>
    ''' The id is the text before the first ")" with any "(" removed; "(A12) Name" gives "A12". Text
    ''' with no ")" keeps its whole content minus "(". Returns an empty string when no catalogue
    ''' yields an accepted match.
    ''' </summary>
    Public Function getModuleFromName(txt)

        Dim idMod As String = Split(txt, ")")(0).Replace("(", "")
        ' A module whose id matches but which CouldTakeIt refuses does not end the search, so a
        ' later catalogue with the same id can still supply it.
        For Each modul In ModuleList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In AtmosphereSystemList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In BouclierList
            If modul.id = idMod Then
                ' Only the shield search passes Ship.CanUseBouclierFromCruiser to CouldTakeIt;
                ' every other catalogue passes False.
                If CouldTakeIt(modul, Ship.CanUseBouclierFromCruiser) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In GellerList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In GeneratorList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In PasserelleList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In WarpGenList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next

        For Each modul In WeaponList
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In QuartiersEquipage
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In Detecteurs
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In SpecialModules
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In ArcheotchModules
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        For Each modul In XenotchModules
            If modul.id = idMod Then
                If CouldTakeIt(modul, False) Then
                    Return modul
                End If
            End If
        Next
        ' Callers receive "" rather than Nothing when the id is unknown or every match was
        ' refused.
        Return ""
    End Function
End Class
