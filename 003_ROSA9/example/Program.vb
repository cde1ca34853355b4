''' <summary>
''' Builds a project of one pass with two stages, dumps it, one water and one stage to the log,
''' then prints the log.
''' </summary>
Module Program
    ' A brackish raw water, mg/l.
    Private ReadOnly Ions() As String = Split("NH4 K Na Mg Ca Sr Ba CO3 HCO3 NO3 Cl F SO4 SiO2 B CO2 PO4 Fe")
    ''' <summary>
    ''' Each value is the raw concentration of the ion at the same index in Ions, and MakeWater
    ''' reads both arrays for indexes 0 to 17, so both must keep exactly 18 entries in the same
    ''' order. At factor 1 they add up to a TDS of about 1469.
    ''' </summary>
    Private ReadOnly RawMgL() As Double = {1, 10, 350, 40, 80, 1, 0.05, 0.3, 200, 10, 550, 1, 200, 20, 0.5, 5, 0.1, 0.05}
    ''' <summary>
    ''' This counter is shared by every MakeWater call, so IDs follow call order: Main's waters get
    ''' 1 to 8, stage 1's element waters get 9 and 10, and stage 2's get 11 and 12.
    ''' </summary>
    Private nLastID As Integer

    ' A water whose ions are the raw water's times dFactor.
    Private Function MakeWater(ByVal sOwner As String, ByVal dFactor As Double, ByVal dFlow As Double) As cWater
        Dim w As New cWater
        nLastID = nLastID + 1
        w.ID = nLastID
        w.MyOwner = sOwner
        For i As Integer = 0 To 17
            Dim imp As New cImpurity
            imp.Component = New Component
            imp.Component.Short_Name = Ions(i)
            ' The value is rounded to 3 decimals before it is stored and before it is added to
            ' TDS. For example, Na at factor 2 gives 700.
            imp.Concentration.Value = Math.Round(RawMgL(i) * dFactor, 3)
            w.Impurities.Add(imp)
            ' TDS starts at 0 in a new cQuantity, so it ends as the sum of the rounded
            ' concentrations. The raw water at factor 1 gives about 1469.
            w.TDS.Value = w.TDS.Value + imp.Concentration.Value
        Next
        w.Flow.Value = dFlow
        w.Temperature.Value = 25
        MakeWater = w
    End Function

    ''' <summary>
    ''' The same cWater objects are assigned, not copies, so every unit given a stream shares that
    ''' instance and sees any change made to it.
    ''' </summary>
    Private Sub SetStreams(ByVal u As cStreamUnit, ByVal oFeed As cWater, ByVal oPerm As cWater, ByVal oConc As cWater)
        u.feed_stream = oFeed
        u.permeate_stream = oPerm
        u.Concentrate_Stream = oConc
    End Sub

    ' One vessel per stage, so vessel "1" carries the stage's streams; its first element has its own.
    Private Sub AddStage(ByVal oPass As cPass, ByVal nStage As Integer, ByVal dFeedFactor As Double, ByVal oFeed As cWater, ByVal oPerm As cWater, ByVal oConc As cWater)
        Dim oStage As New cStage
        Dim oPV As New cPressureVessel
        Dim oEl As New cElement
        SetStreams(oStage, oFeed, oPerm, oConc)
        SetStreams(oPV, oFeed, oPerm, oConc)
        ' The element shares the stage's feed but has its own permeate and concentrate. Both flows
        ' come from the feed flow: 100 in stage 1 gives 12 and 88, and 50 in stage 2 gives 6 and
        ' 44.
        SetStreams(oEl, oFeed, MakeWater("Stage " & nStage & " element 1 permeate", dFeedFactor * 0.008, oFeed.Flow.Value * 0.12), _
            MakeWater("Stage " & nStage & " element 1 concentrate", dFeedFactor * 1.13, oFeed.Flow.Value * 0.88))
        oPV.Elements.Add(oEl)
        oStage.PressureVessels.Add(oPV, "1")
        oStage.ID = nStage
        oStage.Stage_Name = "Stage " & nStage
        ' Stage 1 gets 14 and stage 2 gets 10.
        oStage.Ave_Flux.Value = 18 - 4 * nStage
        oStage.BackPressure.Value = 0
        ' The control ID is the ID MakeWater gave the stage's permeate, which is 4 for stage 1 and
        ' 6 for stage 2.
        oStage.BoosterPump.Control_ID = oPerm.ID
        oStage.BoosterPump.Efficiency = 0.8
        ' Stage 1 gets pressure 0 and power 0, and stage 2 gets 12 and 1.5.
        oStage.BoosterPump.Pressure.Value = 12 * (nStage - 1)
        oStage.BoosterPump.PumpPower.Value = 1.5 * (nStage - 1)
        ' These raw indexes are not checked here: stage 1 gets 0 and 2, and stage 2 gets 1 and 3.
        oStage.Feed_source_Idx = nStage - 1
        oStage.Concentrate_Destination_Idx = nStage + 1
        oStage.PressDropInPlumbing.Value = 0.5
        oPass.Stages.Add(oStage, CStr(nStage))
    End Sub

    Sub Main()
        Dim oPI As New cROSAProjItem
        Dim oPass As New cPass
        oPI.WaterFed = MakeWater("Raw water", 1, 100)
        oPI.WaterFeeds.Add(oPI.WaterFed)
        oPI.Fed_Adjusted = MakeWater("Adjusted feed", 1.01, 100)
        oPI.Fed_Rejected = MakeWater("Rejected feed", 1.01, 0)
        Dim oS1Perm As cWater = MakeWater("Stage 1 permeate", 0.01, 50)
        Dim oS1Conc As cWater = MakeWater("Stage 1 concentrate", 2, 50)
        Dim oS2Perm As cWater = MakeWater("Stage 2 permeate", 0.04, 25)
        Dim oS2Conc As cWater = MakeWater("Stage 2 concentrate", 3.96, 25)
        Dim oPerm As cWater = MakeWater("System permeate", 0.02, 75)
        ' The system and the pass take stage 2's concentrate as their own, so the last stage's
        ' concentrate is the system concentrate. Flows balance: 100 in, 50 + 25 = 75 permeate and
        ' 25 concentrate.
        SetStreams(oPI.RO_System, oPI.Fed_Adjusted, oPerm, oS2Conc)
        SetStreams(oPass, oPI.Fed_Adjusted, oPerm, oS2Conc)
        oPI.RO_System.Passes.Add(oPass)
        AddStage(oPass, 1, 1.01, oPI.Fed_Adjusted, oS1Perm, oS1Conc)
        ' Stage 2 is fed by stage 1's concentrate object itself, with factor 2 to match that
        ' water.
        AddStage(oPass, 2, 2, oS1Conc, oS2Perm, oS2Conc)

        Dim sLog As String = IO.Path.Combine(IO.Path.GetTempPath(), "rosa9_example.log")
        OpenLog(sLog)
        cStreamDump.LogStream(oPI, "example design")
        cStreamDump.WaterOnly(oPerm)
        cStreamDump.StageDump(oPass.Stages.Item("2"))
        CloseLog()
        ' The log is read only after CloseLog, so everything written through LogFile is in the
        ' file.
        Console.Write(IO.File.ReadAllText(sLog))
    End Sub
End Module
