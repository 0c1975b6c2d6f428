''' <summary>
''' Holds ship modules up to the capacity given at construction; returnItemList returns the list
''' object itself, not a copy.
''' </summary>
<Serializable()> _
Public Class Babord
    Public max_module As Integer
    Public item_list As ArrayList
    
    Public Sub New(maxModule As Integer)
        max_module = maxModule
        item_list = New ArrayList
    End Sub
    
    Public Function returnItemList() As ArrayList
        Return item_list
    End Function
    Public Function AddItemList(ByVal Item As ShipModule) As Boolean
        ' The capacity check happens before adding, so with max_module 2 a third add returns False
        ' and the list stays at two.
        If item_list.Count >= max_module Then
            Return False
        Else
            item_list.Add(Item)
        End If
        Return True
    End Function
End Class
