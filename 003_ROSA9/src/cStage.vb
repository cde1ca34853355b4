''' <summary>
''' A stage: its streams, its pressure vessels (reached by the keys "1", "2", ...) and the
''' settings StageDump writes. The destination, source and recirculation fields hold raw indexes
''' and type codes.
''' </summary>
Public Class cStage
    Inherits cStreamUnit
    ''' <summary>
    ''' A plain number, kept apart from Stage_Name. StageDump's "Info on Stage" line shows this
    ''' value.
    ''' </summary>
    Private mvarID As Integer
    ''' <summary>
    ''' The cQuantity fields are created here, so callers can set .Value directly without assigning
    ''' a quantity first.
    ''' </summary>
    Private mvarAve_Flux As New cQuantity
    Private mvarBackPressure As New cQuantity
    ''' <summary>
    ''' Also created up front, so BoosterPump.Pressure.Value and the other pump settings can be set
    ''' on a new stage.
    ''' </summary>
    Private mvarBoosterPump As New cBoosterPump
    ''' <summary>
    ''' The index and type fields below default to 0. They are stored and dumped as given, with no
    ''' check against the pass's stages.
    ''' </summary>
    Private mvarConcentrate_Destination_Idx As Integer
    Private mvarConcentrate_destination_type As Integer
    Private mvarFeed_source_Idx As Integer
    Private mvarFeed_source_type As Integer
    Private mvarPermeate_Destination_Idx As Integer
    Private mvarpermeate_destination_type As Integer
    Private mvarPressDropInPlumbing As New cQuantity
    Private mvarRecircleFrom As Integer
    ''' <summary>
    ''' RecircleRatio is the only Double among these settings, and it is stored without any range
    ''' check.
    ''' </summary>
    Private mvarRecircleRatio As Double
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so a dump of an unnamed stage still has text.
    ''' </summary>
    Private mvarStage_Name As String = ""
    ''' <summary>
    ''' Read-only, so the collection can be filled but never replaced. Vessels are added under a key
    ''' such as "1".
    ''' </summary>
    Private mvarPressureVessels As New cPressureVessels

    Public Property ID() As Integer
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Integer)
            mvarID = Value
        End Set
    End Property

    Public Property Ave_Flux() As cQuantity
        Get
            Ave_Flux = mvarAve_Flux
        End Get
        Set(ByVal Value As cQuantity)
            ' Replacing the quantity object cuts any link to the old one that another caller still
            ' holds.
            mvarAve_Flux = Value
        End Set
    End Property

    Public Property BackPressure() As cQuantity
        Get
            BackPressure = mvarBackPressure
        End Get
        Set(ByVal Value As cQuantity)
            mvarBackPressure = Value
        End Set
    End Property

    Public Property BoosterPump() As cBoosterPump
        Get
            BoosterPump = mvarBoosterPump
        End Get
        Set(ByVal Value As cBoosterPump)
            ' Assigning a new pump replaces all four pump settings at once.
            mvarBoosterPump = Value
        End Set
    End Property

    Public Property Concentrate_Destination_Idx() As Integer
        Get
            Concentrate_Destination_Idx = mvarConcentrate_Destination_Idx
        End Get
        Set(ByVal Value As Integer)
            mvarConcentrate_Destination_Idx = Value
        End Set
    End Property

    Public Property Concentrate_destination_type() As Integer
        Get
            Concentrate_destination_type = mvarConcentrate_destination_type
        End Get
        Set(ByVal Value As Integer)
            mvarConcentrate_destination_type = Value
        End Set
    End Property

    Public Property Feed_source_Idx() As Integer
        Get
            Feed_source_Idx = mvarFeed_source_Idx
        End Get
        Set(ByVal Value As Integer)
            mvarFeed_source_Idx = Value
        End Set
    End Property

    Public Property Feed_source_type() As Integer
        Get
            Feed_source_type = mvarFeed_source_type
        End Get
        Set(ByVal Value As Integer)
            mvarFeed_source_type = Value
        End Set
    End Property

    Public Property Permeate_Destination_Idx() As Integer
        Get
            Permeate_Destination_Idx = mvarPermeate_Destination_Idx
        End Get
        Set(ByVal Value As Integer)
            mvarPermeate_Destination_Idx = Value
        End Set
    End Property

    Public Property permeate_destination_type() As Integer
        Get
            permeate_destination_type = mvarpermeate_destination_type
        End Get
        Set(ByVal Value As Integer)
            mvarpermeate_destination_type = Value
        End Set
    End Property

    Public Property PressDropInPlumbing() As cQuantity
        Get
            PressDropInPlumbing = mvarPressDropInPlumbing
        End Get
        Set(ByVal Value As cQuantity)
            mvarPressDropInPlumbing = Value
        End Set
    End Property

    Public Property RecircleFrom() As Integer
        Get
            RecircleFrom = mvarRecircleFrom
        End Get
        Set(ByVal Value As Integer)
            mvarRecircleFrom = Value
        End Set
    End Property

    Public Property RecircleRatio() As Double
        Get
            RecircleRatio = mvarRecircleRatio
        End Get
        Set(ByVal Value As Double)
            mvarRecircleRatio = Value
        End Set
    End Property

    Public Property Stage_Name() As String
        Get
            Stage_Name = mvarStage_Name
        End Get
        Set(ByVal Value As String)
            mvarStage_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same collection on each call, so items added through it stay with the stage.
    ''' </summary>
    Public ReadOnly Property PressureVessels() As cPressureVessels
        Get
            PressureVessels = mvarPressureVessels
        End Get
    End Property
End Class

''' <summary>
''' A lookup by a key that was never added surfaces as an ArgumentException, as the missing-stage
''' test shows.
''' </summary>
Public Class cStages
    Inherits colItems(Of cStage)
End Class

''' <summary>
''' A stage's booster pump: its control ID, efficiency, pressure and power.
''' </summary>
Public Class cBoosterPump
    Private mvarControl_ID As Integer
    ''' <summary>
    ''' Stored as given, with no scale enforced: the example uses 0.8 and the test uses 80.
    ''' </summary>
    Private mvarEfficiency As Double
    ''' <summary>
    ''' Created here like the stage's quantities, so Pressure.Value can be set on a new pump.
    ''' </summary>
    Private mvarPressure As New cQuantity
    Private mvarPumpPower As New cQuantity

    Public Property Control_ID() As Integer
        Get
            Control_ID = mvarControl_ID
        End Get
        Set(ByVal Value As Integer)
            mvarControl_ID = Value
        End Set
    End Property

    Public Property Efficiency() As Double
        Get
            Efficiency = mvarEfficiency
        End Get
        Set(ByVal Value As Double)
            mvarEfficiency = Value
        End Set
    End Property

    Public Property Pressure() As cQuantity
        Get
            Pressure = mvarPressure
        End Get
        Set(ByVal Value As cQuantity)
            mvarPressure = Value
        End Set
    End Property

    Public Property PumpPower() As cQuantity
        Get
            PumpPower = mvarPumpPower
        End Get
        Set(ByVal Value As cQuantity)
            mvarPumpPower = Value
        End Set
    End Property
End Class
