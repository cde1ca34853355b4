''' <summary>
''' A mixing point: its inlet streams are merged into its outlet stream (flows added,
''' concentrations and temperature flow-weighted by Stream.merge_streams).
''' </summary>
Public Class Convergence
    Private mvarInlet_Streams As New colStreams
    Private mvarOutlet_Stream As New Stream("Convergence.Outlet")

    ''' <summary>
    ''' The streams to mix; the caller adds the stream objects of the units upstream.
    ''' </summary>
    Public ReadOnly Property Inlet_Streams() As colStreams
        Get
            Inlet_Streams = mvarInlet_Streams
        End Get
    End Property

    Public Property Outlet_Stream() As Stream
        Get
            Outlet_Stream = mvarOutlet_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarOutlet_Stream = Value
        End Set
    End Property

    Public Function perform_calculations() As Short
        Dim i As Integer

        On Error GoTo ErrHandler

        mvarOutlet_Stream.copy_from(mvarInlet_Streams.Item(1), "Convergence.perform_calcs")
        For i = 2 To mvarInlet_Streams.Count
            mvarOutlet_Stream.merge_streams(mvarOutlet_Stream, mvarInlet_Streams.Item(i))
        Next i

        perform_calculations = 0
        Exit Function
ErrHandler:
        EH.colMsg.Add("*Exception in Convergence:perform_calculations: " & Err.Description)
        perform_calculations = 1
    End Function
End Class
