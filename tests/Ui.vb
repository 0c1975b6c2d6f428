''' <summary>
''' Reaches the program's default form instances and clicks its buttons as a user does.
''' </summary>
Module Ui

    Function App() As WindowsApplication1.My.MyProject.MyForms
        Return WindowsApplication1.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Clicks the button; each modal form it opens (message box, file dialog) is handed to
    ''' onModal, or closed. Returns how many modal forms opened.
    ''' </summary>
    Function Click(ByVal button As Button, Optional ByVal onModal As Action(Of Form) = Nothing) As Integer
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not seen.Contains(x)).ToList()
                                       seen.Add(f)
                                       If onModal Is Nothing Then f.Close() Else onModal(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            button.PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return seen.Count
    End Function

    ''' <summary>
    ''' For Click: answers a file dialog with this path and accepts it; closes a message box.
    ''' </summary>
    Function AnswerFileDialog(ByVal path As String) As Action(Of Form)
        Return Sub(modal)
                   Dim fileName = modal.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   If fileName Is Nothing Then
                       modal.Close()
                   Else
                       fileName.Text = path
                       CType(modal.AcceptButton, Button).PerformClick()
                   End If
               End Sub
    End Function

    ''' <summary>
    ''' Shows the main window, checks a class and the BfK expansion, and generates a ship.
    ''' </summary>
    Function Generate(ByVal shipClass As Func(Of WindowsApplication1.Form1, RadioButton), Optional ByVal bfk As Boolean = False) As WindowsApplication1.Form1
        Dim f = App.Form1
        f.Show()
        shipClass(f).Checked = True
        f.BfK.Checked = bfk
        Click(f.CreateNewShip)
        Return f
    End Function

    ''' <summary>
    ''' Lets the message loop run, so the windows' timers tick.
    ''' </summary>
    Sub Wait(ByVal milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' The Armement log's lines written since it held count lines.
    ''' </summary>
    Function LogSince(ByVal count As Integer) As List(Of String)
        Return App.WeaponUtility.ListBox2.Items.Cast(Of Object)().Skip(count).Select(Function(i) i.ToString()).ToList()
    End Function

    ''' <summary>
    ''' The degrees of a logged roll, as in "... Réussite avec 2.5 degrés (45)".
    ''' </summary>
    Function Degrees(ByVal line As String) As Decimal
        Return Decimal.Parse(line.Split({" avec "}, StringSplitOptions.None)(1).Split(" "c)(0))
    End Function
End Module
