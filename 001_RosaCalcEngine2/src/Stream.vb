''' <summary>
''' A water stream: flow (gpm), Pressure (psi), temperature (°C), pH and one Solute (mg/L) per
''' component of SysSoluteList, reached by position or by Short_Name. SysSoluteList must be filled
''' before a stream is created. Units hold references to streams, so values are copied in place.
''' </summary>
Public Class Stream
    Private mvarName As String
    Private mvarflow As Double
    Private mvarPressure As Double
    Private mvartemperature As Double
    Private mvarpH As Double
    Private mvarSolute As New Collection

    Public Sub New(ByVal sName As String)
        Dim i As Integer
        Dim s As Solute
        mvarName = sName
        For i = 1 To SysSoluteList.Count
            s = New Solute
            s.Component = SysSoluteList.Item(i)
            s.ID = s.Component.Short_Name
            mvarSolute.Add(s, s.ID)
        Next i
    End Sub

    Public Property flow() As Double
        Get
            flow = mvarflow
        End Get
        Set(ByVal Value As Double)
            mvarflow = Value
        End Set
    End Property

    Public Property Pressure() As Double
        Get
            Pressure = mvarPressure
        End Get
        Set(ByVal Value As Double)
            mvarPressure = Value
        End Set
    End Property

    Public Property temperature() As Double
        Get
            temperature = mvartemperature
        End Get
        Set(ByVal Value As Double)
            mvartemperature = Value
        End Set
    End Property

    Public Property pH() As Double
        Get
            pH = mvarpH
        End Get
        Set(ByVal Value As Double)
            mvarpH = Value
        End Set
    End Property

    Public ReadOnly Property Solute() As Collection
        Get
            Solute = mvarSolute
        End Get
    End Property

    ''' <summary>
    ''' Van 't Hoff osmotic pressure in psi: the sum of the solute molarities (mg/L over molecular
    ''' weight gives mmol/L) times R·T, with R = 0.082057 L·atm/(mol·K) and 14.696 psi per atm.
    ''' For example, 2000 mg/L of NaCl at 25 °C gives about 24.6 psi.
    ''' </summary>
    Public ReadOnly Property osmotic_pressure() As Double
        Get
            Dim i As Integer
            Dim dMolar As Double
            On Error GoTo ErrHandler
            For i = 1 To mvarSolute.Count
                dMolar = dMolar + mvarSolute(i).Concentration / mvarSolute(i).Molecular_Weight / 1000
            Next i
            osmotic_pressure = dMolar * 0.082057 * (mvartemperature + 273.15) * 14.696
            Exit Property
ErrHandler:
            EH.colMsg.Add("*Exception in Stream:osmotic_pressure (" & mvarName & "): " & Err.Description)
        End Get
    End Property

    ''' <summary>
    ''' Kinematic viscosity of water in m²/s: the Vogel dynamic viscosity
    ''' 2.414e-5·10^(247.8/(T+133.15)) Pa·s over 1000 kg/m³. About 8.9e-7 at 25 °C and 1.0e-6 at
    ''' 20 °C.
    ''' </summary>
    Public ReadOnly Property kinematic_viscosity() As Double
        Get
            kinematic_viscosity = 0.00002414 * 10 ^ (247.8 / (mvartemperature + 133.15)) / 1000
        End Get
    End Property

    ''' <summary>
    ''' Copies every value of source into this same object.
    ''' </summary>
    Public Sub copy_from(ByVal source As Stream, ByVal caller As String)
        Dim i As Integer
        On Error GoTo ErrHandler
        mvarflow = source.flow
        mvarPressure = source.Pressure
        mvartemperature = source.temperature
        mvarpH = source.pH
        For i = 1 To mvarSolute.Count
            mvarSolute(i).Concentration = source.Solute(i).Concentration
        Next i
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Stream:copy_from (" & mvarName & ", " & caller & "): " & Err.Description)
    End Sub

    ''' <summary>
    ''' Makes this stream the mix of a and b, either of which may be this stream. Flows add;
    ''' concentrations and temperature are flow-weighted; the pressure is the lower of the two, that
    ''' of the junction; the pH follows from the mixed carbonate species (Rebalance).
    ''' </summary>
    Public Sub merge_streams(ByVal a As Stream, ByVal b As Stream)
        Dim i As Integer
        Dim dFlow As Double
        Dim wa As Double
        Dim wb As Double
        Dim dConc() As Double
        On Error GoTo ErrHandler
        dFlow = a.flow + b.flow
        wa = a.flow / dFlow
        wb = b.flow / dFlow
        ReDim dConc(mvarSolute.Count)
        For i = 1 To mvarSolute.Count
            dConc(i) = wa * a.Solute(i).Concentration + wb * b.Solute(i).Concentration
        Next i
        mvartemperature = wa * a.temperature + wb * b.temperature
        mvarpH = wa * a.pH + wb * b.pH
        mvarPressure = Math.Min(a.Pressure, b.Pressure)
        mvarflow = dFlow
        For i = 1 To mvarSolute.Count
            mvarSolute(i).Concentration = dConc(i)
        Next i
        Rebalance("Stream.merge_streams")
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Stream:merge_streams (" & mvarName & "): " & Err.Description)
    End Sub

    ''' <summary>
    ''' Makes the charge equivalents (Σ z·c/MW) sum to zero. Rule: the cation and the anion
    ''' equivalents are each scaled to their geometric mean, so neither side is favoured. A stream
    ''' lacking either side is left as it is.
    ''' </summary>
    Public Sub correct_charge_imbalance(ByVal tag As String)
        Dim i As Integer
        Dim dCations As Double
        Dim dAnions As Double
        Dim dEq As Double
        On Error GoTo ErrHandler
        For i = 1 To mvarSolute.Count
            dEq = mvarSolute(i).Ionic_Charge * mvarSolute(i).Concentration / mvarSolute(i).Molecular_Weight
            If dEq > 0 Then dCations = dCations + dEq
            If dEq < 0 Then dAnions = dAnions - dEq
        Next i
        If dCations > 0 And dAnions > 0 Then
            For i = 1 To mvarSolute.Count
                If mvarSolute(i).Ionic_Charge > 0 Then
                    mvarSolute(i).Concentration = mvarSolute(i).Concentration * Math.Sqrt(dAnions / dCations)
                ElseIf mvarSolute(i).Ionic_Charge < 0 Then
                    mvarSolute(i).Concentration = mvarSolute(i).Concentration * Math.Sqrt(dCations / dAnions)
                End If
            Next i
        End If
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Stream:correct_charge_imbalance (" & mvarName & ", " & tag & "): " & Err.Description)
    End Sub

    ''' <summary>
    ''' Sets the pH from the carbonate species after a mass balance:
    ''' pH = 6.35 + log10([HCO3]/[H2CO3]) in molar terms. Without both species the pH is kept.
    ''' </summary>
    Public Sub Rebalance(ByVal tag As String)
        Dim dHCO3 As Double
        Dim dH2CO3 As Double
        On Error GoTo ErrHandler
        dHCO3 = mvarSolute("HCO3").Concentration / mvarSolute("HCO3").Molecular_Weight
        dH2CO3 = mvarSolute("H2CO3").Concentration / mvarSolute("H2CO3").Molecular_Weight
        If dHCO3 > 0 And dH2CO3 > 0 Then
            mvarpH = 6.35 + Math.Log10(dHCO3 / dH2CO3)
        End If
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Stream:Rebalance (" & mvarName & ", " & tag & "): " & Err.Description)
    End Sub
End Class

Public Class colStreams
    Inherits colItems(Of Stream)
End Class
