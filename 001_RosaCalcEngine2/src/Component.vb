''' <summary>
''' One solute of the catalog. Streams key their solutes by Short_Name.
''' </summary>
Public Class Component
    ''' <summary>
    ''' Streams use this as the key of each solute, and Stream.Rebalance looks up "HCO3" and "H2CO3"
    ''' while Membrane.CalculateDms looks up "Na", so those names must be in the catalog.
    ''' </summary>
    Private mvarShort_Name As String
    ''' <summary>
    ''' Streams divide mg/L by this to get mmol/L, so a zero here fails the osmotic and charge sums.
    ''' </summary>
    Private mvarMolecular_Weight As Double
    ''' <summary>
    ''' Its sign sorts cations from anions in correct_charge_imbalance; zero marks a neutral solute.
    ''' </summary>
    Private mvarIonic_Charge As Short
    ''' <summary>
    ''' CalculateDms scales each solute's permeability by this over the value for Na.
    ''' </summary>
    Private mvarDiffusion_Constant As Double

    Public Property Short_Name() As String
        Get
            Short_Name = mvarShort_Name
        End Get
        Set(ByVal Value As String)
            mvarShort_Name = Value
        End Set
    End Property

    Public Property Molecular_Weight() As Double
        Get
            Molecular_Weight = mvarMolecular_Weight
        End Get
        Set(ByVal Value As Double)
            mvarMolecular_Weight = Value
        End Set
    End Property

    Public Property Ionic_Charge() As Short
        Get
            Ionic_Charge = mvarIonic_Charge
        End Get
        Set(ByVal Value As Short)
            mvarIonic_Charge = Value
        End Set
    End Property

    Public Property Diffusion_Constant() As Double
        Get
            Diffusion_Constant = mvarDiffusion_Constant
        End Get
        Set(ByVal Value As Double)
            mvarDiffusion_Constant = Value
        End Set
    End Property
End Class

Public Class colComponents
    Inherits colItems(Of Component)
End Class
