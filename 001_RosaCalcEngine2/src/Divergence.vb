''' <summary>
''' A splitting point: the inlet stream goes to two outlets of the same composition, the first
''' taking Fraction of the flow and the second the rest.
''' </summary>
Public Class Divergence
    Private mvarFraction As Double
    Private mvarInlet_Stream As New Stream("Divergence.Inlet")
    Private mvarOutlet_Stream1 As New Stream("Divergence.Outlet1")
    Private mvarOutlet_Stream2 As New Stream("Divergence.Outlet2")

    ''' <summary>
    ''' The share of the inlet flow sent to Outlet_Stream1 (0 to 1).
    ''' </summary>
    Public Property Fraction() As Double
        Get
            Fraction = mvarFraction
        End Get
        Set(ByVal Value As Double)
            mvarFraction = Value
        End Set
    End Property

    Public Property Inlet_Stream() As Stream
        Get
            Inlet_Stream = mvarInlet_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarInlet_Stream = Value
        End Set
    End Property

    Public Property Outlet_Stream1() As Stream
        Get
            Outlet_Stream1 = mvarOutlet_Stream1
        End Get
        Set(ByVal Value As Stream)
            mvarOutlet_Stream1 = Value
        End Set
    End Property

    Public Property Outlet_Stream2() As Stream
        Get
            Outlet_Stream2 = mvarOutlet_Stream2
        End Get
        Set(ByVal Value As Stream)
            mvarOutlet_Stream2 = Value
        End Set
    End Property

    Public Function perform_calculations() As Short
        On Error GoTo ErrHandler

        mvarOutlet_Stream1.copy_from(mvarInlet_Stream, "Divergence.perform_calcs")
        mvarOutlet_Stream1.flow = mvarInlet_Stream.flow * mvarFraction
        mvarOutlet_Stream2.copy_from(mvarInlet_Stream, "Divergence.perform_calcs")
        mvarOutlet_Stream2.flow = mvarInlet_Stream.flow * (1 - mvarFraction)

        perform_calculations = 0
        Exit Function
ErrHandler:
        EH.colMsg.Add("*Exception in Divergence:perform_calculations: " & Err.Description)
        perform_calculations = 1
    End Function
End Class
