''' <summary>
''' Module flagged isGenerator, with id -1 and costs left zero.
''' </summary>
<Serializable()> _
Public Class Generator
    Inherits BaseModule
    
    Public Sub New()
        Me.isGenerator = True
        id = -1
    End Sub
End Class
