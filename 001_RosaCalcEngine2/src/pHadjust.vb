''' <summary>
''' Acid dosing: brings the inlet stream down to pH_Target in the outlet stream. Each mole of H+
''' turns one mole of HCO3 into H2CO3 by the carbonic-acid equilibrium
''' pH = pKa1 + log10([HCO3]/[H2CO3]) with pKa1 = 6.35, and brings one equivalent of the acid's
''' anion (SO4) with it, so the charge balance stays as it was. A target at or above the
''' stream's carbonate pH doses nothing.
''' </summary>
Public Class pHadjust
    Private Const pKa1 As Double = 6.35
    Private mvarpH_Target As Double
    'The acid dosed is sulfuric: its anion, SO4, must be in the solute set
    Private Const Acid_Anion As String = "SO4"
    Private mvarInlet_Stream As New Stream("pHadjust.Inlet")
    Private mvarOutlet_Stream As New Stream("pHadjust.Outlet")

    Public Property pH_Target() As Double
        Get
            pH_Target = mvarpH_Target
        End Get
        Set(ByVal Value As Double)
            mvarpH_Target = Value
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

    Public Property Outlet_Stream() As Stream
        Get
            Outlet_Stream = mvarOutlet_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarOutlet_Stream = Value
        End Set
    End Property

    Public Function perform_calculations() As Short
        Dim HCO3 As Solute, H2CO3 As Solute, Anion As Solute
        Dim CT As Double, Ratio As Double, Moved As Double

        On Error GoTo ErrHandler

        mvarOutlet_Stream.copy_from(mvarInlet_Stream, "pHadjust.perform_calcs")
        HCO3 = mvarOutlet_Stream.Solute("HCO3")
        H2CO3 = mvarOutlet_Stream.Solute("H2CO3")
        Anion = mvarOutlet_Stream.Solute(Acid_Anion)

        'Carbonate in mmol/L (mg/L over molecular weight), and the HCO3 share at the target pH
        CT = HCO3.Concentration / HCO3.Molecular_Weight + H2CO3.Concentration / H2CO3.Molecular_Weight
        Ratio = 10 ^ (mvarpH_Target - pKa1)
        Moved = HCO3.Concentration / HCO3.Molecular_Weight - CT * Ratio / (1 + Ratio)

        If Moved > 0 Then
            HCO3.Concentration = HCO3.Concentration - Moved * HCO3.Molecular_Weight
            H2CO3.Concentration = H2CO3.Concentration + Moved * H2CO3.Molecular_Weight
            'One equivalent of anion per mole of H+ dosed
            Anion.Concentration = Anion.Concentration + Moved * Anion.Molecular_Weight / Math.Abs(Anion.Ionic_Charge)
            mvarOutlet_Stream.pH = mvarpH_Target
        End If

        perform_calculations = 0
        Exit Function
ErrHandler:
        EH.colMsg.Add("*Exception in pHadjust:perform_calculations: " & Err.Description)
        perform_calculations = 1
    End Function
End Class
