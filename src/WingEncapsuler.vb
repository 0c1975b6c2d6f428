''' <summary>
''' Pairs a WingManagement window with a display name and an id. The constructor links the window
''' back to this wrapper, and ToString returns the name for list controls.
''' </summary>
Public Class WingEncapsuler

    Public nom = "Nouvelle Wing"
    Public id = 0
    Public wm As WingManagement
    Public jk

    Public Sub New(ByVal newId As Integer, ByVal w As WingManagement)
        id = newId
        wm = w
        wm.link(Me)
    End Sub

    Public Overrides Function ToString() As String
        Return nom
    End Function

    Sub ShowIt()
        wm.Show()
    End Sub

    Sub UpdateName(ByVal Str)
        nom = Str
    End Sub

    Sub UpdateTurn()
        wm.NumericUpDown3.Value = wm.NumericUpDown3.Value + 1
    End Sub

    Sub DisplayFirst()
        wm.BringToFront()
    End Sub

End Class
