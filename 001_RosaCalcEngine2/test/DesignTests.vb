''' <summary>
''' Whole designs run by ROSystem.DoCalc, and the units of its calc order: Stage, Divergence,
''' Convergence, pHadjust.
''' </summary>
Public Class DesignTests
    ''' <summary>
    ''' Every test begins from the shared solute catalog, with the message log, the A-value store
    ''' and the hysteresis and split settings emptied. The engine keeps its state in globals, so the
    ''' tests would otherwise see one another's leftovers.
    ''' </summary>
    Public Sub New()
        TestSetup.Init()
    End Sub

    ''' <summary>
    ''' All nElements go into the stage's one Pressure_Vessel, and their own feeds are left Nothing.
    ''' nVessels only scales the flows: in the StageShares test, 3 vessels on 120 give each vessel
    ''' 40, and the stage permeate is three times the vessel's.
    ''' </summary>
    Private Function NewStage(ByVal f As Stream, ByVal nVessels As Integer, ByVal nElements As Integer) As Stage
        Dim s As New Stage
        s.Feed_Stream = f
        s.NumberOfVessels = nVessels
        For i As Integer = 1 To nElements
            s.Pressure_Vessel.Element.Add(NewElement(Nothing))
        Next
        Return s
    End Function

    ''' <summary>
    ''' A calc order of the given units; the last one, a Stream, lists the loop unit at nLoopAt.
    ''' </summary>
    Private Function NewDesign(ByVal nLoopAt As Short, ByVal ParamArray units() As Object) As ROSystem
        ' Each unit is wrapped in a CalcUnit in the order given, so the argument order is the calc
        ' order DoCalc walks.
        Dim sys As New ROSystem
        sys.SystemName = "Design"
        For Each o As Object In units
            Dim u As New CalcUnit
            u.Cobject = o
            sys.CalcOrder.Add(u)
        Next
        ' BeginCount 1 with Item(1) = nLoopAt gives the last unit one loop target. In the
        ' one-stage design, nLoopAt 2 points at the pump, the second of feed, pump, stage and
        ' permeate.
        sys.CalcOrder.Item(units.Length).BeginCount = 1
        sys.CalcOrder.Item(units.Length).Item(1) = nLoopAt
        Return sys
    End Function

    ''' <summary>
    ''' The log is 1-based, so Count indexes the newest message.
    ''' </summary>
    Private Function LastMsg() As String
        Return CStr(EH.colMsg.Item(EH.colMsg.Count))
    End Function

    <Fact>
    Public Sub OneStageDesignConvergesOnThePermeateSetpoint()
        ' The feed starts at pressure 0; the pump supplies the pressure.
        Dim feed As Stream = BrackishFeed(40, 0)
        Dim s As Stage = NewStage(feed, 1, 6)
        Dim p As New Pump
        s.Pump = p
        ' The control stream is the same object the stage writes its permeate into, so the pump
        ' reads the flow the stage has just produced.
        p.ControlStream = s.Permeate_Stream
        p.Setpoint = 20
        p.Tolerance = 0.1
        Dim sys As ROSystem = NewDesign(2, feed, p, s, s.Permeate_Stream)
        ' lElementCnt is not reset by Init, so this run's element calculations are counted as a
        ' difference.
        Dim nElementsBefore As Long = lElementCnt

        sys.DoCalc()

        Dim n As Integer = nCurrentIteration
        ' A converged run leaves a single message: the summary.
        Assert.Equal(1, EH.colMsg.Count)
        Assert.StartsWith("Converged in " & n & " iterations. Max set at 2000.", LastMsg())
        ' On success, DoCalc appends the pass count and error to SystemName, with two spaces
        ' before each part.
        Assert.Equal("Design  iter: " & n & "  err: 0", sys.SystemName)
        ' The permeate must land within 0.04 of the 20 setpoint.
        Assert.InRange(s.Permeate_Stream.flow, 19.96, 20.04)
        Assert.InRange(feed.Pressure, 100, 400)
        ' The loop jump lands on the pump, so the stage runs once a pass: n passes of 6 elements.
        Assert.True(n > 2)
        ' 6 × n means one run of the six-element stage per pass.
        Assert.Equal(6 * n, lElementCnt - nElementsBefore)
    End Sub

    <Fact>
    Public Sub TwoStageDesignWithAcidAndBypassBalances()
        Dim feed As Stream = BrackishFeed(50, 0)
        Dim split As New Divergence
        split.Inlet_Stream = feed
        ' Fraction goes to Outlet_Stream1: 0.9 of 50 sends 45 through acid and RO, and the other 5
        ' bypass through Outlet_Stream2.
        split.Fraction = 0.9
        Dim acid As New pHadjust
        acid.Inlet_Stream = split.Outlet_Stream1
        acid.pH_Target = 7
        Dim p As New Pump
        Dim s1 As Stage = NewStage(acid.Outlet_Stream, 2, 3)
        s1.Pump = p
        ' The second stage is fed by the first stage's concentrate.
        Dim s2 As Stage = NewStage(s1.Concentrate_Stream, 1, 3)
        s2.StageNumber = 2
        Dim perm As New Convergence
        ' perm collects both stage permeates; blend then adds the bypass to that product.
        perm.Inlet_Streams.Add(s1.Permeate_Stream)
        perm.Inlet_Streams.Add(s2.Permeate_Stream)
        Dim blend As New Convergence
        blend.Inlet_Streams.Add(perm.Outlet_Stream)
        blend.Inlet_Streams.Add(split.Outlet_Stream2)
        ' The pump controls the total permeate, not the blended product.
        p.ControlStream = perm.Outlet_Stream
        p.Setpoint = 27
        p.Tolerance = 0.1
        ' The loop target 4 is the pump, so feed, split and acid sit before the looped units.
        Dim sys As ROSystem = NewDesign(4, feed, split, acid, p, s1, s2, perm, blend, perm.Outlet_Stream)

        sys.DoCalc()

        Assert.StartsWith("Converged in ", LastMsg())
        Assert.EndsWith("  err: 0", sys.SystemName)
        Assert.InRange(perm.Outlet_Stream.flow, 26.97, 27.03)
        ' Flow and chloride (which the acid does not add) balance over the whole design.
        Assert.Equal(feed.flow, blend.Outlet_Stream.flow + s2.Concentrate_Stream.flow, 9)
        ' Chloride is checked as a flow-weighted mass balance because the acid adds SO4, not Cl.
        Assert.Equal(feed.flow * feed.Solute("Cl").Concentration, _
            blend.Outlet_Stream.flow * blend.Outlet_Stream.Solute("Cl").Concentration + _
            s2.Concentrate_Stream.flow * s2.Concentrate_Stream.Solute("Cl").Concentration, 6)
        ' pHadjust writes the target itself as the outlet pH.
        Assert.Equal(7, s1.Feed_Stream.pH, 9)
        ' The second stage's feed is the first stage's concentrate object, so the pressures match;
        ' stage 1's pressure loss leaves stage 2 lower.
        Assert.Equal(s1.Concentrate_Stream.Pressure, s2.Feed_Stream.Pressure)
        Assert.True(s2.Feed_Stream.Pressure < s1.Feed_Stream.Pressure)
        ' The blend must fall strictly between permeate and feed, with 1 mg/L margins.
        Assert.InRange(TDS(blend.Outlet_Stream), TDS(perm.Outlet_Stream) + 1, TDS(feed) - 1)
        Assert.True(TDS(perm.Outlet_Stream) < 0.05 * TDS(feed))
        Assert.True(TDS(s2.Concentrate_Stream) > 2 * TDS(feed))
    End Sub

    <Fact>
    Public Sub DesignThatCannotReachItsSetpointStopsAtTheCap()
        ' The pump raises pressure to raise its control flow; a concentrate flow falls instead, so
        ' the search runs away from the setpoint and never closes.
        Dim feed As Stream = BrackishFeed(40, 0)
        ' One vessel of one element.
        Dim s As Stage = NewStage(feed, 1, 1)
        Dim p As New Pump
        s.Pump = p
        p.ControlStream = s.Concentrate_Stream
        p.Setpoint = 20
        p.Tolerance = 0.1
        Dim sys As ROSystem = NewDesign(2, feed, p, s, s.Concentrate_Stream)

        sys.DoCalc()

        ' The run stops at the 2000-pass cap with a single failure message.
        Assert.Equal(2000, nCurrentIteration)
        Assert.Equal(1, EH.colMsg.Count)
        Assert.StartsWith("The ROSA calculation engine failed to converge in 2000 iterations.", LastMsg())
        ' A failed run adds no iteration suffix to SystemName.
        Assert.Equal("Design", sys.SystemName)
    End Sub

    <Fact>
    Public Sub StageSharesItsFeedAppliesThePumpAndPassesCodes()
        Dim feed As Stream = BrackishFeed(120, 0)
        Dim s As Stage = NewStage(feed, 3, 2)
        Dim p As New Pump
        s.Pump = p
        s.Pass = 1
        s.StageNumber = 2
        Dim perm As Stream = s.Permeate_Stream
        p.ControlStream = perm

        ' The False flag is the one Element.perform_calculations takes for its complex ionic path;
        ' 0 is success.
        Assert.Equal(0, s.perform_calculations(False))
        ' The stage label is built from Pass and StageNumber.
        Assert.Equal("P1 S2", sCurrentStage)
        ' The pump's first pressure, 400, is also seen in PumpTests.
        Assert.Equal(400, feed.Pressure)   ' the pump's first try
        ' 120 shared by 3 vessels gives 40 to the one vessel calculated.
        Assert.Equal(40, s.Pressure_Vessel.Feed_Stream.flow)
        Assert.Equal(3 * s.Pressure_Vessel.Permeate_Stream.flow, perm.flow, 9)
        Assert.Equal(120, perm.flow + s.Concentrate_Stream.flow, 9)
        Assert.Same(perm, s.Permeate_Stream)
        Assert.Same(perm, p.ControlStream)
        ' The stage permeate takes the vessel's permeate concentrations unchanged.
        Assert.Equal(s.Pressure_Vessel.Permeate_Stream.Solute("Na").Concentration, perm.Solute("Na").Concentration)

        ' Feed below the permeate back pressure: the vessel's 3 comes back, all feed to concentrate.
        s.Pump = Nothing
        feed.Pressure = 5
        ' A back pressure of 10 over a feed at 5 makes the vessel return 3.
        s.Pressure_Vessel.Permeate_Stream.Pressure = 10
        Assert.Equal(3, s.perform_calculations(False))
        Assert.Equal(0, perm.flow)
        Assert.Equal(120, s.Concentrate_Stream.flow, 9)
        ' Code 3 is not logged.
        Assert.Empty(EH.colMsg)
    End Sub

    <Fact>
    Public Sub StageCodeOneEndsTheRunWithoutSummary()
        ' A stage with no feed throws, which is reported as code 1.
        Dim s As Stage = NewStage(Nothing, 1, 1)
        Dim sys As ROSystem = NewDesign(1, s, New Stream("Loop"))

        sys.DoCalc()

        ' Code 1 ends the run: no suffix and no convergence summary.
        Assert.Equal("Design", sys.SystemName)
        Assert.StartsWith("*Exception in Stage:perform_calculations", LastMsg())
        Assert.DoesNotContain(EH.colMsg.Cast(Of String)(), Function(m) m.StartsWith("Converged"))
    End Sub

    <Fact>
    Public Sub SplitAndMixBalance()
        Dim feed As Stream = BrackishFeed(50, 150)
        Dim d As New Divergence
        d.Inlet_Stream = feed
        d.Fraction = 0.3
        Assert.Equal(0, d.perform_calculations())
        ' 0.3 of 50 gives 15 to Outlet_Stream1, and the remaining 35 go to Outlet_Stream2 at the
        ' feed's concentrations.
        Assert.Equal(15, d.Outlet_Stream1.flow, 9)
        Assert.Equal(35, d.Outlet_Stream2.flow, 9)
        Assert.Equal(feed.Solute("Cl").Concentration, d.Outlet_Stream2.Solute("Cl").Concentration)

        ' Three inlets: flows add, concentrations are flow-weighted; the outlet object stays.
        Dim other As Stream = BrackishFeed(10, 150)
        ' A chloride-free third inlet dilutes the mix.
        other.Solute("Cl").Concentration = 0
        Dim c As New Convergence
        Dim outlet As Stream = c.Outlet_Stream
        c.Inlet_Streams.Add(d.Outlet_Stream1)
        c.Inlet_Streams.Add(d.Outlet_Stream2)
        c.Inlet_Streams.Add(other)
        Assert.Equal(0, c.perform_calculations())
        ' The outlet object is reused, so units already holding it see the new values.
        Assert.Same(outlet, c.Outlet_Stream)
        Assert.Equal(60, outlet.flow, 9)
        ' Cl·(15 + 35) + 0·10 over 60 gives Cl·50/60.
        Assert.Equal(feed.Solute("Cl").Concentration * 50 / 60, outlet.Solute("Cl").Concentration, 9)
        Assert.Empty(EH.colMsg)
    End Sub

    <Fact>
    Public Sub AcidMovesBicarbonateToCarbonicAcidAndKeepsTheChargeBalance()
        Dim feed As Stream = BrackishFeed(50, 0)
        Dim a As New pHadjust
        a.Inlet_Stream = feed
        a.pH_Target = 6.5
        Assert.Equal(0, a.perform_calculations())
        Dim o As Stream = a.Outlet_Stream

        ' mg/L over molecular weight gives mmol/L. With the feed's 200 mg/L HCO3 and 11.4 mg/L
        ' H2CO3, CT is 3.462 and 6.5 keeps a share of 0.5855, so 1.251 mmol/L moves.
        Dim dMoved As Double = (feed.Solute("HCO3").Concentration - o.Solute("HCO3").Concentration) / 61.017
        Assert.True(dMoved > 0)
        Assert.Equal(dMoved, (o.Solute("H2CO3").Concentration - feed.Solute("H2CO3").Concentration) / 62.025, 9)
        ' SO4 carries charge −2, so half a mole comes per mole of H+. The 1.251 mmol/L above adds
        ' about 60.1 mg/L of SO4.
        Assert.Equal(dMoved / 2, (o.Solute("SO4").Concentration - feed.Solute("SO4").Concentration) / 96.06, 9)
        Assert.Equal(ChargeImbalance(feed), ChargeImbalance(o), 12)
        Assert.Equal(6.5, o.pH, 9)
        ' Rebalance recomputes the pH from the carbonate, and it must agree with the target.
        o.Rebalance("DesignTests")   ' the stream's own carbonate pH agrees
        Assert.Equal(6.5, o.pH, 9)
        Assert.Equal(feed.Solute("Na").Concentration, o.Solute("Na").Concentration)

        ' A target above the water's pH doses nothing.
        a.pH_Target = 8
        ' At pH 8 the ratio is 10^1.65 ≈ 44.7 and the share 0.978. CT·0.978 ≈ 3.39 exceeds the
        ' 3.28 of HCO3 present, so Moved is negative and nothing changes.
        a.perform_calculations()
        Assert.Equal(feed.Solute("HCO3").Concentration, o.Solute("HCO3").Concentration)
        Assert.Equal(feed.Solute("SO4").Concentration, o.Solute("SO4").Concentration)
        ' The pH is the 7.6 copied from the inlet.
        Assert.Equal(7.6, o.pH)
        Assert.Empty(EH.colMsg)
    End Sub
End Class
