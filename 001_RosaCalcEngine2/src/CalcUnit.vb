''' <summary>
''' One entry of the calc order: the unit to calculate (Cobject). A Stream entry also lists, in
''' Item(1..BeginCount), the calc-order positions of the loop units (Pumps) that DoCalc asks for
''' LoopClosed; the first one not closed sends the walk back to its position.
''' </summary>
Public Class CalcUnit
    Private mvarCobject As Object
    Private mvarBeginCount As Short
    Private mvarItem(0) As Short

    Public Property Cobject() As Object
        Get
            Cobject = mvarCobject
        End Get
        Set(ByVal Value As Object)
            mvarCobject = Value
        End Set
    End Property

    ''' <summary>
    ''' How many loop positions the entry lists. Setting it keeps the positions already given.
    ''' </summary>
    Public Property BeginCount() As Short
        Get
            BeginCount = mvarBeginCount
        End Get
        Set(ByVal Value As Short)
            mvarBeginCount = Value
            ReDim Preserve mvarItem(Value)
        End Set
    End Property

    ''' <summary>
    ''' The calc-order position of loop unit n (1..BeginCount).
    ''' </summary>
    Public Property Item(ByVal n As Short) As Short
        Get
            Item = mvarItem(n)
        End Get
        Set(ByVal Value As Short)
            mvarItem(n) = Value
        End Set
    End Property
End Class

''' <summary>
''' The calc order of a design: CalcUnit entries, 1-based, walked in order by ROSystem.DoCalc.
''' </summary>
Public Class colCalcOrder
    Inherits colItems(Of CalcUnit)
End Class
