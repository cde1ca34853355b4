''' <summary>
''' Holds one solute's concentration. Molecular weight, charge and diffusion constant are read
''' through Component, which must be set before those properties are read.
''' </summary>
Public Class Solute
    Private mvarID As String
    Private mvarConcentration As Double
    ''' <summary>
    ''' Held component supplies the three read-only properties; while it is Nothing, reading any of
    ''' them throws a NullReferenceException.
    ''' </summary>
    Private mvarComponent As Component

    Public ReadOnly Property Molecular_Weight() As Double
        Get
            ' Read from the component on every call rather than stored here, so assigning a
            ' different Component changes the result.
            Molecular_Weight = mvarComponent.Molecular_Weight
        End Get
    End Property

    Public ReadOnly Property Ionic_Charge() As Short
        Get
            Ionic_Charge = mvarComponent.Ionic_Charge
        End Get
    End Property

    Public Property ID() As String
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As String)
            mvarID = Value
        End Set
    End Property

    Public ReadOnly Property Diffusion_Constant() As Double
        Get
            Diffusion_Constant = mvarComponent.Diffusion_Constant
        End Get
    End Property

    Public Property Concentration() As Double
        Get
            Concentration = mvarConcentration
        End Get
        Set(ByVal Value As Double)
            ' Stored as given, with no range or sign check; the value stays 0 until first set.
            mvarConcentration = Value
        End Set
    End Property

    Public Property Component() As Component
        Get
            Component = mvarComponent
        End Get
        Set(ByVal Value As Component)
            ' Any value, including Nothing, is accepted without a check.
            mvarComponent = Value
        End Set
    End Property

End Class
