''' <summary>
''' Runs single elements built by NewElement and checks their water, solute and charge balances
''' against the feed. It also checks the documented return codes and where each sends the feed, a
''' fully fouled membrane, and the coupled ion path that only NF 270 takes. The last test covers the
''' per-element A values that hysteresis stores in colAvals under the stage label and element
''' number.
''' </summary>
Public Class ElementTests
    Public Sub New()
        TestSetup.Init()
    End Sub

    <Fact>
    Public Sub BrackishFeedIsSplitIntoBalancedPermeateAndConcentrate()
        Dim f As Stream = BrackishFeed(10, 200)
        Dim e As Element = NewElement(f)

        Assert.Equal(0S, e.perform_calculations(False))

        Dim p As Stream = e.Permeate_Stream, c As Stream = e.Concentrate_Stream
        Assert.InRange(p.flow, 1, 9)
        ' The permeate carries less than 2% of the feed TDS.
        Assert.InRange(TDS(p), 0, 0.02 * TDS(f))
        Assert.Equal(f.flow, p.flow + c.flow, 9)
        ' The mass balance holds solute by solute, in catalog order.
        For i As Integer = 1 To f.Solute.Count
            Assert.Equal(f.flow * f.Solute(i).Concentration, p.flow * p.Solute(i).Concentration + c.flow * c.Solute(i).Concentration, 6)
        Next
        ' Concentrate pressure sits below the 200 feed, by at least 0.01 and at most 10.
        Assert.InRange(c.Pressure, 190, 199.99)
        Assert.Equal(0, ChargeImbalance(p), 9)
        ' CO2 passes and bicarbonate does not: the permeate is more acid, the concentrate less.
        Assert.InRange(p.pH, 4, f.pH - 1)
        Assert.True(c.pH > f.pH)
        Assert.Empty(EH.colMsg)
    End Sub

    <Fact>
    Public Sub ReturnCodesSendTheFeedWhereTheyDocumentIt()
        ' 3: permeate pressure above the feed's, the whole feed goes to the concentrate.
        Dim f As Stream = BrackishFeed(10, 100)
        Dim e As Element = NewElement(f)
        ' A permeate pressure of 150 over a feed at 100 gives code 3.
        e.Permeate_Stream.Pressure = 150
        Assert.Equal(3S, e.perform_calculations(False))
        Assert.Equal(0, e.Permeate_Stream.flow)
        Assert.Equal(10, e.Concentrate_Stream.flow)
        ' The concentrate keeps the feed's composition.
        Assert.Equal(TDS(f), TDS(e.Concentrate_Stream), 9)

        ' 4: no feed flow.
        e = NewElement(BrackishFeed(0, 200))
        ' Zero feed flow gives code 4 and leaves the concentrate empty.
        Assert.Equal(4S, e.perform_calculations(False))
        Assert.Equal(0, e.Concentrate_Stream.flow)

        ' 4: the permeate would take nearly all the feed; it takes all but the bypass.
        f = BrackishFeed(1, 400)
        e = NewElement(f)
        Assert.Equal(4S, e.perform_calculations(False))
        Assert.Equal(0.99, e.Permeate_Stream.flow, 9)
        Assert.Equal(0.01, e.Concentrate_Stream.flow, 9)
        Assert.Equal(TDS(f), TDS(e.Permeate_Stream), 9)
    End Sub

    <Fact>
    Public Sub FullyFouledMembranePassesNoWaterAndTheFluxSearchEnds()
        ' Fouling factor 0 gives a flux test equal to the trial flux (0): the bracket closes there.
        Dim f As Stream = BrackishFeed(10, 200)
        Dim e As Element = NewElement(f)
        ' With zero fouling factor no water passes, yet the result is still code 0.
        e.Membrane.Fouling_Factor = 0
        Assert.Equal(0S, e.perform_calculations(False))
        Assert.Equal(0, e.Permeate_Stream.flow)
        Assert.Equal(f.flow, e.Concentrate_Stream.flow, 9)
        Assert.Empty(EH.colMsg)
    End Sub

    <Fact>
    Public Sub ExceptionIsLoggedAndReturnedAsCodeOne()
        Dim e As Element = NewElement(BrackishFeed(10, 200))
        ' A missing membrane throws; the exception is logged and returned as 1.
        e.Membrane = Nothing
        Assert.Equal(1S, e.perform_calculations(False))
        Assert.StartsWith("*Exception in Element:perform_calculations", CStr(EH.colMsg(1)))
    End Sub

    <Fact>
    Public Sub ComplexIonicPathRunsOnlyForNF2MembranesAndGivesANeutralPermeate()
        Dim simple As Element = NewElement(BrackishFeed(10, 100), "NF 270")
        Dim complex As Element = NewElement(BrackishFeed(10, 100), "NF 270")
        Dim other As Element = NewElement(BrackishFeed(10, 100), "BW 400")
        Assert.Equal(0S, simple.perform_calculations(False))
        Assert.Equal(0S, complex.perform_calculations(True))
        Assert.Equal(0S, other.perform_calculations(True))

        Dim pc As Stream = complex.Permeate_Stream
        Assert.Equal(0, ChargeImbalance(pc), 9)
        ' 1961.4 is the brackish feed's TDS, so this is the same 2% bound.
        Assert.InRange(TDS(pc), 0, 0.02 * 1961.4)
        ' The coupled ion passage differs from the independent one (Ca is held back less).
        Assert.NotEqual(simple.Permeate_Stream.Solute("Ca").Concentration, pc.Solute("Ca").Concentration, 4)
        Assert.Equal(simple.Permeate_Stream.Solute("Ca").Concentration, other.Permeate_Stream.Solute("Ca").Concentration, 9)
        Assert.Empty(EH.colMsg)
    End Sub

    <Fact>
    Public Sub HysteresisRunTwoReusesTheAValuesOfRunOne()
        ' Hysteresis on and run 1: the element stores its A under "P1 S1-1", the stage label, a
        ' dash and the element number.
        bHysteresisON = True
        sCurrentStage = "P1 S1"
        nCurrentElement = 1
        nRunNumber = 1
        Dim e1 As Element = NewElement(BrackishFeed(10, 200))
        e1.perform_calculations(False)
        ' The compacted A of the Element comment's example: 0.0001 at 200 psi and 25 °C.
        Assert.Equal(0.0000919, CDbl(colAvals("P1 S1-1")), 7)

        ' Run 2 reads the stored A, so an identical feed gives the identical flow.
        nRunNumber = 2
        Dim e2 As Element = NewElement(BrackishFeed(10, 200))
        e2.perform_calculations(False)
        Assert.Equal(e1.Permeate_Stream.flow, e2.Permeate_Stream.flow, 9)

        ' Swapping in a roughly halved A shows that run 2 really uses the store: the flow falls
        ' below 80%.
        colAvals.Remove("P1 S1-1")
        colAvals.Add(0.00005, "P1 S1-1")
        Dim e3 As Element = NewElement(BrackishFeed(10, 200))
        e3.perform_calculations(False)
        Assert.InRange(e3.Permeate_Stream.flow, 1, e2.Permeate_Stream.flow * 0.8)
    End Sub
End Class
