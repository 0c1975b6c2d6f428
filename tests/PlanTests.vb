''' <summary>
''' Saves and reloads ship plans through the display and main windows, answering their file dialogs
''' with a temporary .vsc path.
''' </summary>
Public Class PlanTests

    Private Shared Function Shown() As String
        Dim d = App.Display
        ' Joins the display's title, label texts and component names into one string, so two
        ' displays can be compared whole.
        Return d.Text & "|" & String.Join("|", d.Controls.OfType(Of Label)().Select(Function(l) l.Text)) &
            "|" & String.Join("|", d.ListBox1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
    End Function

    <Fact>
    Sub SavingWritesThePlanAndSaysSo()
        Generate(Function(x) x.TransportClass)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".vsc")
        ' Two modal forms open: the save dialog, which is given the path, and a message, which
        ' Click closes.
        Assert.Equal(2, Click(App.Display.Button1, AnswerFileDialog(path)))
        Assert.True(New IO.FileInfo(path).Length > 0)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Sub LoadingAPlanShowsTheSavedShip()
        Dim f = Generate(Function(x) x.TransportClass)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".vsc")
        Click(App.Display.Button1, AnswerFileDialog(path))
        Dim saved = Shown()
        Dim savedShip = f.Ship
        Generate(Function(x) x.CruiserClass)
        Assert.NotEqual(saved, Shown())
        Assert.Equal(2, Click(f.Button1, AnswerFileDialog(path)))
        ' Loading builds a new Ship object whose display matches the saved one exactly.
        Assert.NotSame(savedShip, f.Ship)
        Assert.Equal(saved, Shown())
        Assert.True(App.WeaponUtility.Visible)
        IO.File.Delete(path)
    End Sub
End Class
