''' <summary>
''' Lists preset craft templates for each faction, with "---" strings as separators. Picking one
''' fills the labels with its stats and shows in green or crimson whether each role is possible.
''' Button1 adds to AirCraftList.ShipSouteList a clone with RequiresDetails set, so the templates
''' stay untouched and each added entry is its own full-strength squadron that displays its size.
''' </summary>
Public Class Aircraft_Selectionneur

    Private Sub Aircraft_Selectionneur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Add(getEmpireInterceptor())
        ListBox1.Items.Add(getEmpireBomber())
        ListBox1.Items.Add(getEmpireAssault())
        ListBox1.Items.Add("---")
        ListBox1.Items.Add(getChaosFigher())
        ListBox1.Items.Add(getChaosBomber())
        ListBox1.Items.Add(getChaosAssault())
        ListBox1.Items.Add("---")
        ListBox1.Items.Add(getEldarFigher())
        ListBox1.Items.Add(getEldarBomber())
        ListBox1.Items.Add("---")
        ListBox1.Items.Add(getRakGolFighter())
        ListBox1.Items.Add("---")
        ListBox1.Items.Add(getOrkFighter())
        ListBox1.Items.Add(getOrkAssault())
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Separator rows are plain strings, not Aircraft, so they must be skipped before the
        ' late-bound member reads below.
        If ListBox1.SelectedItem.Equals("---") Then
            Exit Sub
        End If

        ' SelectedItem is typed Object, so Nom and the other members are resolved at run time.
        Label1.Text = "Nom : " & ListBox1.SelectedItem.Nom
        Label2.Text = "Craft Rating : " & ListBox1.SelectedItem.CraftRating
        Label3.Text = "Vitesse : " & ListBox1.SelectedItem.Speed
        Label4.Text = "Taille d'escadrons : " & ListBox1.SelectedItem.SquadronMaxSize
        If ListBox1.SelectedItem.Fighter Then
            Label5.Text = "CVP/Interception/Escorte : Possible"
            Label5.ForeColor = Color.DarkGreen
        Else
            Label5.Text = "CVP/Interception/Escorte : Impossible"
            Label5.ForeColor = Color.Crimson
        End If
        If ListBox1.SelectedItem.Bomber Then
            Label6.Text = "Bombardement : Possible"
            Label6.ForeColor = Color.DarkGreen
        Else
            Label6.Text = "Bombardement : Impossible"
            Label6.ForeColor = Color.Crimson
        End If
        If ListBox1.SelectedItem.Assault Then
            Label7.Text = "Assaut : Possible"
            Label7.ForeColor = Color.DarkGreen
        Else
            Label7.Text = "Assaut : Impossible"
            Label7.ForeColor = Color.Crimson
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing OrElse ListBox1.SelectedItem.Equals("---") Then
            Exit Sub
        End If
        ' A clone is taken so that later losses on the added squadron never change the template
        ' shown in this list.
        Dim req As Aircraft = ListBox1.SelectedItem.getClone
        req.RequiresDetails = True
        AirCraftList.ShipSouteList.Items.Add(req)

    End Sub
End Class
