''' <summary>
''' The collection style of the model: 1-based, reached by position or by key.
''' </summary>
Public Class colItems(Of T)
    Private mCol As New Collection

    Public Function Add(ByVal Item As T, Optional ByVal sKey As String = Nothing) As T
        If sKey Is Nothing Then
            mCol.Add(Item)
        Else
            mCol.Add(Item, sKey)
        End If
        Add = Item
    End Function

    Default Public ReadOnly Property Item(ByVal vntIndexKey As Object) As T
        Get
            Item = CType(mCol.Item(vntIndexKey), T)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Count = mCol.Count
        End Get
    End Property
End Class
