Public Class TorpedoTests

    <Fact>
    Sub AttackedSalvoIsLoggedAndLeavesTheList()
        Dim t = App.Torpedo_Manager
        t.Show()
        t.Dispo.Checked = True
        t.RadioButton12.Checked = True
        Click(t.Button1)
        Dim salvos = t.ListBox1.Items.Count
        t.ListBox1.SelectedIndex = salvos - 1
        Dim logged = App.WeaponUtility.ListBox2.Items.Count
        Click(t.Button2)
        Assert.True(App.AskTurrets.Visible)
        App.AskTurrets.NumericUpDown1.Value = 0
        Click(App.AskTurrets.Button1)
        Assert.False(App.AskTurrets.Visible)
        Assert.Equal(salvos - 1, t.ListBox1.Items.Count)
        Assert.StartsWith(Now.Hour & ":", App.WeaponUtility.ListBox2.Items(logged).ToString())
        Assert.Contains("(Torpille Plasma Standard)", App.WeaponUtility.ListBox2.Items(logged).ToString())
    End Sub
End Class
