' The engine keeps its state in the Globals module, so tests must not run side by side.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The caller's part, shared by the engine's tests: the solute catalog, the open log, a brackish
''' feed, and a 37 m² brackish element.
''' </summary>
Public Module TestSetup
    ''' <summary>
    ''' Fills SysSoluteList once (H2CO3 last, as the element's mid-feed balance skips the last
    ''' solute, which suits the one solute that passes unrejected), opens LogFile once, empties
    ''' EH.colMsg and colAvals, and clears the hysteresis and permeate-split settings.
    ''' </summary>
    Public Sub Init()
        If SysSoluteList.Count = 0 Then
            AddSolute("Na", 22.99, 1, 1.334)
            AddSolute("K", 39.098, 1, 1.957)
            AddSolute("Ca", 40.078, 2, 0.792)
            AddSolute("Mg", 24.305, 2, 0.706)
            AddSolute("Cl", 35.453, -1, 2.032)
            AddSolute("SO4", 96.06, -2, 1.065)
            AddSolute("HCO3", 61.017, -1, 1.185)
            AddSolute("NO3", 62.004, -1, 1.902)
            AddSolute("SiO2", 60.08, 0, 1.0)
            AddSolute("H2CO3", 62.025, 0, 1.92)
        End If
        If LogFile = 0 Then
            OpenLogFile(IO.Path.Combine(IO.Path.GetTempPath(), "RosaCalcEngine2.Tests.log"))
        End If
        EH.colMsg.Clear()
        colAvals.Clear()
        bHysteresisON = False
        nRunNumber = 0
        bPermeateSplit = False
        sCurrentStage = ""
        nCurrentElement = 0
        dCurrentP1S1PermFlow = 0
    End Sub

    Private Sub AddSolute(ByVal sName As String, ByVal dMW As Double, ByVal nCharge As Short, ByVal dDiff As Double)
        Dim c As New Component
        c.Short_Name = sName
        c.Molecular_Weight = dMW
        c.Ionic_Charge = nCharge
        c.Diffusion_Constant = dDiff
        SysSoluteList.Add(c, sName)
    End Sub

    ''' <summary>
    ''' About 1960 mg/L, charge-balanced within 0.5%, 25 °C, pH 7.6 (H2CO3 set to match).
    ''' </summary>
    Public Function BrackishFeed(ByVal dFlow As Double, ByVal dPressure As Double) As Stream
        Dim s As New Stream("Test.Feed")
        Dim v() As Double = {560, 10, 80, 30, 790, 250, 200, 10, 20, 11.4}
        For i As Integer = 1 To s.Solute.Count
            s.Solute(i).Concentration = v(i - 1)
        Next
        s.flow = dFlow
        s.Pressure = dPressure
        s.temperature = 25
        s.pH = 7.6
        Return s
    End Function

    ''' <summary>
    ''' A 37 m² brackish element (A = 1e-4 gpm/(ft²·psi), Na B = 2e-5 gpm/ft²) fed with f.
    ''' </summary>
    Public Function NewElement(ByVal f As Stream, Optional ByVal sMembraneID As String = "BW 400") As Element
        Dim e As New Element
        Dim m As New Membrane
        Dim t As New ElementType
        m.ID = sMembraneID
        m.A_value = 0.0001
        m.B_value_Na = 0.00002
        m.A_TCF_Factor_Hi = 2640
        m.A_TCF_Factor_Lo = 3020
        m.Fouling_Factor = 1
        m.PercentPolysulfoneSolids = 12
        t.Effective_Surface_Area = 37
        t.Path_Length = 0.94
        t.Leaf_Length = 0.8
        t.Brine_Thickness = 0.00071
        t.Bypass_Flow_Factor = 0.01
        t.Polarization_Coefficient = 0.5
        t.Polarization_Exponent = 0.5
        t.Pressure_Drop_Coefficient = 5
        t.Pressure_Drop_Exponent = -0.3
        t.AvgLengthFactor = 0.5
        t.PWTID = 0.9
        t.PWTLength = 40
        t.InterConnID = 0.8
        t.InterConnLength = 6
        t.AdapterID = 0.8
        t.AdapterLength = 8
        t.PermOutletID = 1
        e.Membrane = m
        e.ElementType = t
        e.Feed_Stream = f
        Return e
    End Function

    ''' <summary>
    ''' A vessel of n such elements, fed with f.
    ''' </summary>
    Public Function NewVessel(ByVal f As Stream, ByVal n As Integer) As Pressure_Vessel
        Dim pv As New Pressure_Vessel
        pv.Feed_Stream = f
        For i As Integer = 1 To n
            pv.Element.Add(NewElement(Nothing))
        Next
        Return pv
    End Function

    Public Function TDS(ByVal s As Stream) As Double
        For i As Integer = 1 To s.Solute.Count
            TDS += s.Solute(i).Concentration
        Next
    End Function

    ''' <summary>
    ''' Σz·c/MW over Σ|z|·c/MW: 0 for a neutral stream.
    ''' </summary>
    Public Function ChargeImbalance(ByVal s As Stream) As Double
        Dim dNet As Double, dAll As Double
        For i As Integer = 1 To s.Solute.Count
            dNet += s.Solute(i).Ionic_Charge * s.Solute(i).Concentration / s.Solute(i).Molecular_Weight
            dAll += Math.Abs(s.Solute(i).Ionic_Charge) * s.Solute(i).Concentration / s.Solute(i).Molecular_Weight
        Next
        Return dNet / dAll
    End Function
End Module
