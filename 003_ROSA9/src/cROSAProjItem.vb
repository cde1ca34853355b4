''' <summary>
''' A project: its raw feed water, the feed waters it blends, the adjusted and rejected feed, and
''' its RO system.
''' </summary>
Public Class cROSAProjItem
    Private mvarWaterFed As cWater
    Private mvarWaterFeeds As New cWaters
    Private mvarFed_Adjusted As cWater
    Private mvarFed_Rejected As cWater
    Private mvarRO_System As New cROSystem

    Public Property WaterFed() As cWater
        Get
            WaterFed = mvarWaterFed
        End Get
        Set(ByVal Value As cWater)
            mvarWaterFed = Value
        End Set
    End Property

    Public ReadOnly Property WaterFeeds() As cWaters
        Get
            WaterFeeds = mvarWaterFeeds
        End Get
    End Property

    Public Property Fed_Adjusted() As cWater
        Get
            Fed_Adjusted = mvarFed_Adjusted
        End Get
        Set(ByVal Value As cWater)
            mvarFed_Adjusted = Value
        End Set
    End Property

    Public Property Fed_Rejected() As cWater
        Get
            Fed_Rejected = mvarFed_Rejected
        End Get
        Set(ByVal Value As cWater)
            mvarFed_Rejected = Value
        End Set
    End Property

    Public Property RO_System() As cROSystem
        Get
            RO_System = mvarRO_System
        End Get
        Set(ByVal Value As cROSystem)
            mvarRO_System = Value
        End Set
    End Property
End Class

''' <summary>
''' The three streams of a unit (system, pass, stage, vessel or element): feed, permeate and
''' concentrate.
''' </summary>
Public Class cStreamUnit
    Private mvarfeed_stream As cWater
    Private mvarpermeate_stream As cWater
    Private mvarConcentrate_Stream As cWater

    Public Property feed_stream() As cWater
        Get
            feed_stream = mvarfeed_stream
        End Get
        Set(ByVal Value As cWater)
            mvarfeed_stream = Value
        End Set
    End Property

    Public Property permeate_stream() As cWater
        Get
            permeate_stream = mvarpermeate_stream
        End Get
        Set(ByVal Value As cWater)
            mvarpermeate_stream = Value
        End Set
    End Property

    Public Property Concentrate_Stream() As cWater
        Get
            Concentrate_Stream = mvarConcentrate_Stream
        End Get
        Set(ByVal Value As cWater)
            mvarConcentrate_Stream = Value
        End Set
    End Property
End Class

''' <summary>
''' The RO system: its streams and its passes, reached by position.
''' </summary>
Public Class cROSystem
    Inherits cStreamUnit
    Private mvarPasses As New cPasses

    Public ReadOnly Property Passes() As cPasses
        Get
            Passes = mvarPasses
        End Get
    End Property
End Class

''' <summary>
''' A pass: its streams and its stages, which the dump reaches by the keys "1", "2", ...
''' </summary>
Public Class cPass
    Inherits cStreamUnit
    Private mvarStages As New cStages

    Public ReadOnly Property Stages() As cStages
        Get
            Stages = mvarStages
        End Get
    End Property
End Class

Public Class cPasses
    Inherits colItems(Of cPass)
End Class

''' <summary>
''' A pressure vessel: its streams and its elements, reached by position.
''' </summary>
Public Class cPressureVessel
    Inherits cStreamUnit
    Private mvarElements As New cElements

    Public ReadOnly Property Elements() As cElements
        Get
            Elements = mvarElements
        End Get
    End Property
End Class

Public Class cPressureVessels
    Inherits colItems(Of cPressureVessel)
End Class

''' <summary>
''' A membrane element: its streams.
''' </summary>
Public Class cElement
    Inherits cStreamUnit
End Class

Public Class cElements
    Inherits colItems(Of cElement)
End Class
