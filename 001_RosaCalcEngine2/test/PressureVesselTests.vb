''' <summary>
''' Runs vessels of NewElement elements in series and checks that each concentrate object feeds the
''' next element. It also checks that the permeates merge into a balanced vessel permeate and that
''' the stored pressure drops give falling permeate pressures on the next call. The other tests
''' cover how codes 3 and 1 come back, that the starting permeate pressure is kept on failure, and
''' the permeate split, which scales one element and then restores its area and path length.
''' </summary>
Public Class PressureVesselTests
    Public Sub New()
        TestSetup.Init()
    End Sub

    <Fact>
    Public Sub SixElementsInSeriesGiveTheMergedPermeateAndStoreTheirDrops()
        Dim f As Stream = BrackishFeed(40, 200)
        Dim pv As Pressure_Vessel = NewVessel(f, 6)
        pv.StageNumber = 1

        Assert.Equal(0S, pv.perform_calculations(False))

        Dim dPerm As Double
        For i As Integer = 1 To 6
            ' The chaining is by object: element i−1's concentrate is element i's feed.
            If i > 1 Then Assert.Same(pv.Element(i - 1).Concentrate_Stream, pv.Element(i).Feed_Stream)
            ' Every element stores a flow drop and a connector drop for the next pass.
            Assert.True(pv.Element(i).DPFlow > 0 And pv.Element(i).DPconnector > 0)
            dPerm += pv.Element(i).Permeate_Stream.flow
        Next
        ' The vessel's concentrate is the last element's object.
        Assert.Same(pv.Element(6).Concentrate_Stream, pv.Concentrate_Stream)
        Assert.Equal(dPerm, pv.Permeate_Stream.flow, 9)
        Assert.InRange(pv.Permeate_Stream.flow, 12, 32)
        Assert.Equal(f.flow, pv.Permeate_Stream.flow + pv.Concentrate_Stream.flow, 9)
        ' The TDS mass balance holds over the whole vessel.
        Assert.Equal(f.flow * TDS(f), pv.Permeate_Stream.flow * TDS(pv.Permeate_Stream) + pv.Concentrate_Stream.flow * TDS(pv.Concentrate_Stream), 6)

        ' The next pass builds the permeate pressures from the stored drops: odd stages from the
        ' last element back, so element 1 sits at the highest.
        pv.perform_calculations(False)
        For i As Integer = 1 To 5
            Assert.True(pv.Element(i).Permeate_Stream.Pressure > pv.Element(i + 1).Permeate_Stream.Pressure)
        Next
        Assert.True(pv.Element(6).Permeate_Stream.Pressure > 0)
        ' The vessel permeate keeps the pressure of 0 it was given.
        Assert.Equal(0, pv.Permeate_Stream.Pressure)
    End Sub

    <Fact>
    Public Sub FirstElementCodeIsPassedBackWithTheVesselStreamsBalanced()
        Dim pv As Pressure_Vessel = NewVessel(BrackishFeed(40, 200), 6)
        ' A permeate pressure of 250 over the feed's 200 makes the first element return 3. The
        ' vessel passes it back, with all 40 in the concentrate.
        pv.Permeate_Stream.Pressure = 250
        Assert.Equal(3S, pv.perform_calculations(False))
        Assert.Equal(0, pv.Permeate_Stream.flow)
        Assert.Equal(40, pv.Concentrate_Stream.flow)
    End Sub

    <Fact>
    Public Sub FailuresReturnCodeOneAndKeepThePermeatePressure()
        ' An exception in the vessel itself (no elements to calculate).
        Dim pv As Pressure_Vessel = NewVessel(BrackishFeed(40, 200), 0)
        ' A vessel with zero elements throws and returns 1.
        Assert.Equal(1S, pv.perform_calculations(False))
        Assert.StartsWith("*Exception in Pressure_Vessel:perform_calculations", CStr(EH.colMsg(1)))

        ' Code 1 from a later element: the vessel's permeate pressure is the one it started with.
        pv = NewVessel(BrackishFeed(40, 200), 3)
        pv.Permeate_Stream.Pressure = 5
        ' A first good call, then element 2 loses its membrane so that the second call fails
        ' partway through.
        pv.perform_calculations(False)
        pv.Element(2).Membrane = Nothing
        Assert.Equal(1S, pv.perform_calculations(False))
        Assert.Equal(5, pv.Permeate_Stream.Pressure)
    End Sub

    <Fact>
    Public Sub PermeateSplitScalesTheSplitElementForOneCallAndRestoresIt()
        Dim whole As Pressure_Vessel = NewVessel(BrackishFeed(40, 200), 6)
        whole.perform_calculations(False)

        ' Split at element 3, with 40% of it calculated in stage P1 S1.
        bPermeateSplit = True
        nElementWhichSplitOccurs = 3
        dElementSplitPercent = 0.4
        sCurrentStage = "P1 S1"
        Dim s1 As Pressure_Vessel = NewVessel(BrackishFeed(40, 200), 6)
        Assert.Equal(0S, s1.perform_calculations(False))
        ' Under P1 S1, element 3 gives about 40% of its unsplit permeate.
        Assert.InRange(s1.Element(3).Permeate_Stream.flow / whole.Element(3).Permeate_Stream.flow, 0.35, 0.45)
        ' The elements before the split are untouched.
        Assert.Equal(whole.Element(2).Permeate_Stream.flow, s1.Element(2).Permeate_Stream.flow, 9)

        ' P1 S2 calculates element 1 with the rest of the split element.
        sCurrentStage = "P1 S2"
        Dim s2 As Pressure_Vessel = NewVessel(BrackishFeed(40, 200), 6)
        Assert.Equal(0S, s2.perform_calculations(False))
        ' Under P1 S2, element 1 stands in for the remaining 60%.
        Assert.InRange(s2.Element(1).Permeate_Stream.flow / whole.Element(1).Permeate_Stream.flow, 0.55, 0.65)

        ' After both calls, every element is back at 37 m² and 0.94.
        For Each pv As Pressure_Vessel In {s1, s2}
            For i As Integer = 1 To 6
                Assert.Equal(37, pv.Element(i).ElementType.Effective_Surface_Area)
                Assert.Equal(0.94, pv.Element(i).ElementType.Path_Length)
            Next
        Next
    End Sub
End Class
