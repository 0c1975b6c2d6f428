''' <summary>
''' Moves aircraft between a hold list (ShipSouteList), a ready list (ReadyShip) and wings listed in
''' WingListing. Button7 fills the hold with generated aircraft, and the move buttons pass the
''' selected item from one list to another. After moving an item, each button selects an item again
''' so the next click can keep going. Ready craft go into a wing through the selected
''' WingEncapsuler's WingManagement. A timer rebuilds all three list boxes so their text refreshes,
''' and Update_Qte re-renders the ready count after each change to ReadyShip.
''' </summary>
Public Class AirCraftList

    ''' <summary>
    ''' Only drives the label warning in Update_Qte: moves into ReadyShip are never blocked when
    ''' this count is exceeded.
    ''' </summary>
    Public LaunchBayStrength = 2
    Public WingList As New ArrayList
    ''' <summary>
    ''' Next wing id, starting at 0 and incremented once per created wing, so ids are distinct
    ''' within this form.
    ''' </summary>
    Dim last_id = 0


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        InfoAircraft.Show()
    End Sub



    Private Sub AirCraftList_Load(sender As Object, e As EventArgs) Handles Me.Load

        Update_Qte()
    End Sub

    Public Sub Update_Qte()

        ' Update Quantité
        Label1.Text = "Vaisseaux disponibles pour l'envoi (" & ReadyShip.Items.Count & "/" & LaunchBayStrength & ")"
        ' Strictly greater: with the value 2, a count of 2 stays black and 3 turns crimson.
        If ReadyShip.Items.Count > LaunchBayStrength Then
            Label1.ForeColor = Color.Crimson
        Else
            Label1.ForeColor = Color.Black
        End If

    End Sub


    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Aircraft_Selectionneur.Show()


    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If ShipSouteList.SelectedIndex = -1 Then Exit Sub

        ' The item is captured before RemoveAt, and RemoveAt uses the source list's
        ' still-unchanged SelectedIndex.
        Dim buf_ship = ShipSouteList.SelectedItem
        ReadyShip.Items.Add(buf_ship)
        ReadyShip.SelectedIndex = ReadyShip.Items.Count - 1

        ShipSouteList.Items.RemoveAt(ShipSouteList.SelectedIndex)
        ' Selects the first remaining item so repeated clicks keep moving craft; once the list is
        ' empty the selection stays -1 and the next click exits early.
        If ShipSouteList.Items.Count > 0 Then
            ShipSouteList.SelectedIndex = 0
        End If

        Update_Qte()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If ReadyShip.SelectedIndex = -1 Then Exit Sub

        Dim buf_ship = ReadyShip.SelectedItem
        ShipSouteList.Items.Add(buf_ship)
        ShipSouteList.SelectedIndex = ShipSouteList.Items.Count - 1

        ReadyShip.Items.RemoveAt(ReadyShip.SelectedIndex)
        If ReadyShip.Items.Count > 0 Then
            ReadyShip.SelectedIndex = 0
        End If

        Update_Qte()
    End Sub

    ' Gen Aircraft
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim Aircraft As Aircraft
        ' Appends three each of interceptor, bomber and assault craft (nine in all) to whatever
        ' the hold already contains.
        For counter = 1 To 3
            Aircraft = AircraftGenerator.getEmpireInterceptor()
            Aircraft.RequiresDetails = True
            ShipSouteList.Items.Add(Aircraft)
        Next

        For counter = 1 To 3
            Aircraft = AircraftGenerator.getEmpireBomber()
            Aircraft.RequiresDetails = True
            ShipSouteList.Items.Add(Aircraft)
        Next

        For counter = 1 To 3
            Aircraft = AircraftGenerator.getEmpireAssault()
            Aircraft.RequiresDetails = True
            ShipSouteList.Items.Add(Aircraft)
        Next

        ' Safe to select index 0 because nine items were just added.
        ShipSouteList.SelectedIndex = 0

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs)


        If ReadyShip.SelectedIndex = -1 Then Exit Sub

        Dim buf_ship = ReadyShip.SelectedItem
        WingListing.Items.Add(buf_ship)
        WingListing.SelectedIndex = WingListing.Items.Count - 1

        ReadyShip.Items.RemoveAt(ReadyShip.SelectedIndex)
        If ReadyShip.Items.Count > 0 Then
            ReadyShip.SelectedIndex = 0
        End If

        Update_Qte()
    End Sub


    Private Sub Button11_Click(sender As Object, e As EventArgs)

        If WingListing.SelectedIndex = -1 Then Exit Sub

        Dim buf_ship = WingListing.SelectedItem
        ReadyShip.Items.Add(buf_ship)
        ReadyShip.SelectedIndex = ReadyShip.Items.Count - 1

        WingListing.Items.RemoveAt(WingListing.SelectedIndex)
        If WingListing.Items.Count > 0 Then
            WingListing.SelectedIndex = 0
        End If

        Update_Qte()
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Both a wing and a ready craft must be selected; the wing is checked first, and a message
        ' names whichever is missing.
        If WingListing.SelectedIndex = -1 Then
            MsgBox("Aucune Wing sélectionnée")
            Exit Sub
        End If

        If ReadyShip.SelectedIndex = -1 Then
            MsgBox("Aucun vaisseau sélectionné")
            Exit Sub
        End If

        Dim buf_ship = ReadyShip.SelectedItem

        Dim bufferwing As WingManagement
        ' Late-bound access to the selected wing's WingManagement; the craft goes into that form's
        ' ListBox1.
        bufferwing = WingListing.SelectedItem.wm
        bufferwing.ListBox1.Items.Add(buf_ship)
        bufferwing.ListBox1.SelectedIndex = bufferwing.ListBox1.Items.Count - 1

        ReadyShip.Items.RemoveAt(ReadyShip.SelectedIndex)
        If ReadyShip.Items.Count > 0 Then
            ReadyShip.SelectedIndex = 0
        End If

        Update_Qte()
    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' New wing
        Dim encapsulator As New WingEncapsuler(last_id, New WingManagement())
        last_id += 1
        encapsulator.ShowIt()
        ' Crew is 20 plus 10 per EquipageQuality point, e.g. quality 3 gives 50, shown in the
        ' radio text and stored in Equipage.
        encapsulator.wm.RadioButton1.Text = "Equipage (" & 20 + (Form1.Ship.EquipageQuality * 10) & ")"
        encapsulator.wm.Equipage = 20 + (Form1.Ship.EquipageQuality * 10)
        ' WingList is the source the timer rebuilds WingListing from, so a wing must be added to
        ' both.
        WingList.Add(encapsulator)
        WingListing.Items.Add(encapsulator)
        WingListing.SelectedIndex = WingListing.Items.Count - 1

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


        Dim buf = WingListing.SelectedItem

        ' WingListing is rebuilt only from WingList, so any entry present in WingListing but not
        ' in WingList is gone after the next tick.
        WingListing.Items.Clear()
        For Each item In WingList
            WingListing.Items.Add(item)
        Next
        WingListing.SelectedItem = buf


        ' Clearing and re-adding makes each list box redraw its items' current text; the selection
        ' is saved in buf and restored by reference.
        buf = ShipSouteList.SelectedItem
        Dim bufferArray = New ArrayList
        ' Items are copied out first because the collection is cleared before being refilled.
        For Each item In ShipSouteList.Items
            bufferArray.Add(item)
        Next
        ShipSouteList.Items.Clear()
        For Each item In bufferArray
            ShipSouteList.Items.Add(item)
        Next
        ShipSouteList.SelectedItem = buf


        buf = ReadyShip.SelectedItem
        bufferArray = New ArrayList
        For Each item In ReadyShip.Items
            bufferArray.Add(item)
        Next
        ReadyShip.Items.Clear()
        For Each item In bufferArray
            ReadyShip.Items.Add(item)
        Next
        ReadyShip.SelectedItem = buf

    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click

        ' This form's wings advance their turn before Torpedo_Manager's.
        UpdateTurnHere()
        Torpedo_Manager.UpdateTurnHere()

    End Sub

    Public Sub UpdateTurnHere()
        For Each item In WingListing.Items
            ' Late-bound call on every WingListing entry.
            item.UpdateTurn()
        Next
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        ' Repairs act only on craft selected in the hold list, not on ready craft or craft in
        ' wings.
        If ShipSouteList.SelectedIndex = -1 Then Exit Sub

        Dim craft As Aircraft = ShipSouteList.SelectedItem
        craft.repairAll()

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        If ShipSouteList.SelectedIndex = -1 Then Exit Sub

        Dim craft As Aircraft = ShipSouteList.SelectedItem
        craft.repairOne()

    End Sub

    Private Sub WingListing_Click(sender As Object, e As EventArgs) Handles WingListing.Click
        ' Appui sur une wing, on met celle ci en premier (pour l'attaque)

        If WingListing.SelectedIndex = -1 Then Exit Sub


        Dim selection As WingEncapsuler = WingListing.SelectedItem

        selection.DisplayFirst()


    End Sub
End Class
