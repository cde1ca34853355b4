''' <summary>
''' The three dumps written to a temp log, read back after the log is closed.
''' </summary>
Public Class StreamDumpTests
    ''' <summary>
    ''' Same ion order as the example, so ion i (1-based) is Ions(i - 1).
    ''' </summary>
    Private Shared ReadOnly Ions() As String = Split("NH4 K Na Mg Ca Sr Ba CO3 HCO3 NO3 Cl F SO4 SiO2 B CO2 PO4 Fe")

    ' Concentration of ion i is nID * 100 + i, so every logged value names its stream.
    Private Shared Function Water(ByVal nID As Integer, ByVal nIons As Integer) As cWater
        Dim w As New cWater
        w.ID = nID
        w.MyOwner = "Owner" & nID
        ' Concentrations run from nID*100+1 to nID*100+nIons. For example, water 32 with 18 ions
        ' has Fe=3218. With 17 ions the list stops at PO4 and Fe is left out.
        For i As Integer = 1 To nIons
            Dim imp As New cImpurity
            imp.Component = New Component
            imp.Component.Short_Name = Ions(i - 1)
            imp.Concentration.Value = nID * 100 + i
            w.Impurities.Add(imp)
        Next
        ' Flow, TDS and temperature are fixed and not derived from the ions, so the dump shows
        ' Flow=12, TDS=480 and Temp=25 for every water.
        w.Flow.Value = 12
        w.TDS.Value = 480
        w.Temperature.Value = 25
        Water = w
    End Function

    ''' <summary>
    ''' nID is ByRef and advances by 3, so each unit gets three consecutive IDs for feed, permeate
    ''' and concentrate. The system gets 10, 11 and 12.
    ''' </summary>
    Private Shared Sub Fill(ByVal u As cStreamUnit, ByRef nID As Integer)
        u.feed_stream = Water(nID, 18)
        u.permeate_stream = Water(nID + 1, 18)
        u.Concentrate_Stream = Water(nID + 2, 18)
        nID = nID + 3
    End Sub

    ' One pass of two stages, each with vessel "1" holding one element. Stream IDs: raw feeds 1-4,
    ' system 10-12, pass 13-15, then per stage: stage, vessel, element (16-24 and 25-33).
    Private Shared Function Project(ByVal sSecondStageKey As String) As cROSAProjItem
        Dim oPI As New cROSAProjItem
        ' IDs start at 10 and skip 5 to 9. The WaterOnly tests use 5 and 6 on their own.
        Dim nID As Integer = 10
        oPI.WaterFed = Water(1, 18)
        ' Unlike the example, WaterFeeds holds a separate water (ID 2), not WaterFed itself.
        oPI.WaterFeeds.Add(Water(2, 18))
        oPI.Fed_Adjusted = Water(3, 18)
        oPI.Fed_Rejected = Water(4, 18)
        Fill(oPI.RO_System, nID)
        Dim oPass As New cPass
        Fill(oPass, nID)
        oPI.RO_System.Passes.Add(oPass)
        ' The second stage's key is the parameter, so passing "3" leaves no stage under "2".
        For Each sKey As String In New String() {"1", sSecondStageKey}
            Dim oStage As New cStage
            Dim oPV As New cPressureVessel
            Dim oEl As New cElement
            Fill(oStage, nID)
            Fill(oPV, nID)
            Fill(oEl, nID)
            oPV.Elements.Add(oEl)
            oStage.PressureVessels.Add(oPV, "1")
            oPass.Stages.Add(oStage, sKey)
        Next
        Project = oPI
    End Function

    Private Shared Function Logged(ByVal act As Action) As String()
        Dim sPath As String = IO.Path.GetTempFileName()
        OpenLog(sPath)
        Try
            act()
        Finally
            CloseLog()
        End Try
        Logged = IO.File.ReadAllLines(sPath)
        IO.File.Delete(sPath)
    End Function

    <Fact>
    Public Sub LogStream_writes_header_and_every_named_stream()
        Dim lines() As String = Logged(Sub() cStreamDump.LogStream(Project("2"), "after design"))

        ' The header sits between dashed lines at indexes 1 and 3.
        Assert.Equal("cStreamDump:LogStream Location: after design", lines(2))
        Assert.StartsWith("-----", lines(1))
        Assert.StartsWith("-----", lines(3))
        Assert.Contains("WaterFed Stream ID: 1", lines)
        Assert.Contains(" WaterFed Conc: NH4=101", lines)
        Assert.Contains("oPI.WaterFeeds.Count=1", lines)
        Assert.Contains(" Conc: Fe=218", lines)
        Assert.Contains("SYSTEM Conc Stream ID: 12", lines)
        Assert.Contains("PASS Feed Stream ID: 13", lines)
        Assert.Contains("STAGE#2 Feed Stream ID: 25", lines)
        Assert.Contains("PV Perm Stream ID: 29", lines)
        Assert.Contains(" Element Perm: Fe=3218", lines)
        ' 28 streams (4 raw, 3 system, 3 pass, 9 per stage), 18 impurities each.
        Assert.Equal(28 * 18, lines.Count(Function(l) l.StartsWith(" ")))
    End Sub

    <Fact>
    Public Sub LogStream_missing_stage_reaches_caller_after_earlier_lines()
        Dim ex As Exception = Nothing
        ' The second stage is keyed "3", so Stages.Item("2") fails.
        Dim lines() As String = Logged(Sub() ex = Record.Exception(Sub() cStreamDump.LogStream(Project("3"), "x")))

        Assert.IsAssignableFrom(Of ArgumentException)(ex)
        ' Stage 1's element permeate is water 23, so Fe=2318 proves stage 1 was fully written
        ' before the lookup of "2" failed.
        Assert.Contains(" Element Perm: Fe=2318", lines)
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("STAGE#2"))
    End Sub

    <Fact>
    Public Sub WaterOnly_writes_owner_impurities_flow_tds_temperature()
        ' The message count is taken before the dump to show that a complete water adds nothing to
        ' EH.
        Dim nMsgs As Integer = EH.colMsg.Count
        Dim lines() As String = Logged(Sub() cStreamDump.WaterOnly(Water(5, 18)))

        Assert.Equal(New String() {"", "STREAMDUMP Stream owner: Owner5", " NH4=501"}, lines.Take(3).ToArray())
        ' Index 0 is blank, 1 is the owner and 2 to 19 are the 18 ions. Fe at 19 is followed by
        ' flow, TDS, temperature and a closing blank line.
        Assert.Equal(New String() {" Fe=518", " Flow=12", " TDS=480", " Temp=25", ""}, lines.Skip(19).ToArray())
        Assert.Equal(nMsgs, EH.colMsg.Count)
    End Sub

    <Fact>
    Public Sub WaterOnly_short_impurity_list_is_logged_and_added_to_EH()
        Dim nMsgs As Integer = EH.colMsg.Count
        Dim lines() As String = Logged(Sub() cStreamDump.WaterOnly(Water(6, 17)))

        ' With 17 ions, indexes 2 to 18 hold the impurities and PO4 is last.
        Assert.Equal(" PO4=617", lines(18))
        Assert.StartsWith("*Exception in cStreamDump:waterOnly: ", lines(19))
        ' 20 lines in all: no Flow, TDS or Temp line follows the exception line.
        Assert.Equal(20, lines.Length)
        Assert.Equal(nMsgs + 1, EH.colMsg.Count)
        ' The prefix "*Exception in cStreamDump:waterOnly: " is 37 characters long. What follows
        ' it must equal the newest EH message, read at index Count.
        Assert.Equal(lines(19).Substring(37), CStr(EH.colMsg(EH.colMsg.Count)))
    End Sub

    <Fact>
    Public Sub StageDump_writes_the_stage_settings()
        ' Every setting gets a distinct value, so each expected line can only match its own field.
        Dim S As New cStage
        S.ID = 2
        S.Ave_Flux.Value = 14
        S.BackPressure.Value = 5
        S.BoosterPump.Control_ID = 7
        S.BoosterPump.Efficiency = 80
        S.BoosterPump.Pressure.Value = 150
        S.BoosterPump.PumpPower.Value = 11
        S.Concentrate_Destination_Idx = 3
        S.Concentrate_destination_type = 1
        S.Feed_source_Idx = 1
        S.Feed_source_type = 2
        S.Permeate_Destination_Idx = 4
        S.permeate_destination_type = 3
        S.PressDropInPlumbing.Value = 6
        S.RecircleFrom = 1
        S.RecircleRatio = 0.25
        S.Stage_Name = "Stage 2"

        Dim lines() As String = Logged(Sub() cStreamDump.StageDump(S))

        ' RecircleRatio's expected text uses CStr(0.25), so it follows the current culture's
        ' decimal separator.
        Assert.Equal(New String() {"", "Info on Stage: 2", "Ave_Flux=14", "BackPressure=5",
            "BoosterPump.Control_ID=7", "BoosterPump.Efficiency=80", "BoosterPump.Pressure=150",
            "BoosterPump.PumpPower=11", "Concentrate_Destination_Idx=3", "Concentrate_Destination_type=1",
            "Feed_source_Idx=1", "Feed_source_type=2", "Permeate_Destination_Idx=4",
            "Permeate_Destination_type=3", "PressDropInPlumbing=6", "RecircleFrom=1",
            "RecircleRatio=" & CStr(0.25), "Stage_Name=Stage 2"}, lines)
    End Sub
End Class
