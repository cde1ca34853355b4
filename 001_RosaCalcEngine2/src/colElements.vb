''' <summary>
''' A typed colItems collection of Element objects: 1-based, reached by position or by key.
''' </summary>
Public Class colElements
    Inherits colItems(Of Element)
End Class
