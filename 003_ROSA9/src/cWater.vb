''' <summary>
''' A number read through its Value property: a concentration, flow, TDS, temperature, flux,
''' pressure or power.
''' </summary>
Public Class cQuantity
    Private mvarValue As Double

    Public Property Value() As Double
        Get
            Value = mvarValue
        End Get
        Set(ByVal Value As Double)
            mvarValue = Value
        End Set
    End Property
End Class

''' <summary>
''' One impurity of a water: the engine's Component and its concentration.
''' </summary>
Public Class cImpurity
    Private mvarComponent As Component
    Private mvarConcentration As New cQuantity

    Public Property Component() As Component
        Get
            Component = mvarComponent
        End Get
        Set(ByVal Value As Component)
            mvarComponent = Value
        End Set
    End Property

    Public Property Concentration() As cQuantity
        Get
            Concentration = mvarConcentration
        End Get
        Set(ByVal Value As cQuantity)
            mvarConcentration = Value
        End Set
    End Property
End Class

Public Class cImpurities
    Inherits colItems(Of cImpurity)
End Class

''' <summary>
''' A water stream: its ID, the name of its owner, its impurities (1-based), flow, TDS and
''' temperature.
''' </summary>
Public Class cWater
    Private mvarID As Integer
    Private mvarMyOwner As String = ""
    Private mvarImpurities As New cImpurities
    Private mvarFlow As New cQuantity
    Private mvarTDS As New cQuantity
    Private mvarTemperature As New cQuantity

    Public Property ID() As Integer
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Integer)
            mvarID = Value
        End Set
    End Property

    Public Property MyOwner() As String
        Get
            MyOwner = mvarMyOwner
        End Get
        Set(ByVal Value As String)
            mvarMyOwner = Value
        End Set
    End Property

    Public ReadOnly Property Impurities() As cImpurities
        Get
            Impurities = mvarImpurities
        End Get
    End Property

    Public Property Flow() As cQuantity
        Get
            Flow = mvarFlow
        End Get
        Set(ByVal Value As cQuantity)
            mvarFlow = Value
        End Set
    End Property

    Public Property TDS() As cQuantity
        Get
            TDS = mvarTDS
        End Get
        Set(ByVal Value As cQuantity)
            mvarTDS = Value
        End Set
    End Property

    Public Property Temperature() As cQuantity
        Get
            Temperature = mvarTemperature
        End Get
        Set(ByVal Value As cQuantity)
            mvarTemperature = Value
        End Set
    End Property
End Class

Public Class cWaters
    Inherits colItems(Of cWater)
End Class
