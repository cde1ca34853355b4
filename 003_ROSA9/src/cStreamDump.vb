' Writes plain-text diagnostic dumps of water streams and stage settings to the log file number
' LogFile. LogStream walks one project item from its top-level feed streams down through the
' system and its first pass. For each stage of that pass, it also covers the first pressure vessel
' and that vessel's first element. For every stream it visits, it prints the stream ID and 18
' impurity name=concentration lines. WaterOnly dumps a single stream with its flow, TDS and
' temperature, and StageDump dumps a stage's scalar settings. Only WaterOnly traps errors, so a
' failure in the other two goes back to the caller after any lines already written.
Option Strict On
Option Explicit On 

'------------------------------------------------------------------------
'cStreamDump is a class that has only static methods
'  
''' <summary>
''' Shared-only helper. Every method writes to the file number LogFile, so that file must be open
''' before any call, or PrintLine raises an error.
''' </summary>
Public Class cStreamDump

    ''' <summary>
    ''' Output order is fixed: the WaterFed stream, then each WaterFeeds entry, Fed_Adjusted,
    ''' Fed_Rejected, system concentrate/feed/permeate, pass 1 concentrate/feed/permeate, then per
    ''' stage the stage, vessel and element streams. Every impurity loop reads items 1 to 18, so
    ''' each Impurities collection must hold at least 18 entries or Item raises partway through the
    ''' dump. Passes after the first, vessels after the first and elements after the first are never
    ''' printed.
    ''' </summary>
    Public Shared Sub LogStream(ByVal oPI As cROSAProjItem, ByVal sLocation As String)
        Dim pIdx As Short
        Dim tIdx As Short
        PrintLine(LogFile, "")
        PrintLine(LogFile, "----------------------------------------------------------------------")
        PrintLine(LogFile, "cStreamDump:LogStream Location: " & sLocation)
        PrintLine(LogFile, "----------------------------------------------------------------------")
        PrintLine(LogFile, "")

        PrintLine(LogFile, "WaterFed Stream ID: " & CStr(oPI.WaterFed.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " WaterFed Conc: " & oPI.WaterFed.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.WaterFed.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "oPI.WaterFeeds.Count=" & CStr(oPI.WaterFeeds.Count))
        ' The count is narrowed to Short to match the loop counter. If WaterFeeds is empty, the
        ' range 1 To 0 makes the loop body run zero times and only the count line is written.
        For tIdx = 1 To CShort(oPI.WaterFeeds.Count)
            PrintLine(LogFile, "")
            PrintLine(LogFile, "WaterFeeds(" & CStr(tIdx) & ")ID=" & CStr(oPI.WaterFeeds.Item(tIdx).ID))
            For pIdx = 1 To 18
                ' Here Impurities(pIdx) goes through the default indexer rather than .Item as the
                ' other loops do; both read the same entry by position.
                PrintLine(LogFile, " Conc: " & oPI.WaterFeeds.Item(tIdx).Impurities(pIdx).Component.Short_Name & "=" & CStr(oPI.WaterFeeds.Item(tIdx).Impurities(pIdx).Concentration.Value))
            Next pIdx
        Next tIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "Fed_Adjusted Stream ID: " & CStr(oPI.Fed_Adjusted.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " Fed_Adjusted Conc: " & oPI.Fed_Adjusted.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.Fed_Adjusted.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "Fed_Rejected Stream ID: " & CStr(oPI.Fed_Rejected.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " Fed_Rejected Conc: " & oPI.Fed_Rejected.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.Fed_Rejected.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "SYSTEM Conc Stream ID: " & CStr(oPI.RO_System.Concentrate_Stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " System Conc: " & oPI.RO_System.Concentrate_Stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Concentrate_Stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "SYSTEM Feed Stream ID: " & CStr(oPI.RO_System.feed_stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " System Feed: " & oPI.RO_System.feed_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.feed_stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "SYSTEM Perm Stream ID: " & CStr(oPI.RO_System.permeate_stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " System Perm: " & oPI.RO_System.permeate_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.permeate_stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        ' Passes.Item(1) is a numeric index, so the system must have at least one pass. Every
        ' pass, stage, vessel and element line below depends on it.
        PrintLine(LogFile, "PASS Conc Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Concentrate_Stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " Pass Conc: " & oPI.RO_System.Passes.Item(1).Concentrate_Stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Concentrate_Stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "PASS Feed Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).feed_stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " Pass Feed: " & oPI.RO_System.Passes.Item(1).feed_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).feed_stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        PrintLine(LogFile, "")
        PrintLine(LogFile, "PASS Perm Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).permeate_stream.ID))
        For pIdx = 1 To 18
            PrintLine(LogFile, " Pass Perm: " & oPI.RO_System.Passes.Item(1).permeate_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).permeate_stream.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        ' The loop count comes from pass 1's Stages, but each stage is fetched with CStr(tIdx), a
        ' text key. With Count = 3, the keys "1", "2" and "3" are requested. Stages must therefore
        ' be stored under consecutive keys starting at "1", or a lookup fails before the loop
        ' ends.
        For tIdx = 1 To CShort(oPI.RO_System.Passes.Item(1).Stages.Count)

            PrintLine(LogFile, "")
            ' The same long Passes.Item(1).Stages.Item(key) chain is re-evaluated on every line
            ' and every impurity. A change to how stages are reached must be made in each repeated
            ' expression.
            PrintLine(LogFile, "STAGE#" & CStr(tIdx) & " Conc Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).Concentrate_Stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Stage Conc: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).Concentrate_Stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).Concentrate_Stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "STAGE#" & CStr(tIdx) & " Feed Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).feed_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Stage Feed: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).feed_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).feed_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "STAGE#" & CStr(tIdx) & " Perm Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).permeate_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Stage Perm: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).permeate_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).permeate_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            ' The vessel is fetched by the text key "1", not by position. A stage whose vessels
            ' lack that key stops the dump here, after the stage's own three streams are already
            ' written.
            PrintLine(LogFile, "PV Conc Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Concentrate_Stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " PV Conc: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Concentrate_Stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Concentrate_Stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "PV Feed Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").feed_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " PV Feed: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").feed_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").feed_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "PV Perm Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").permeate_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " PV Perm: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").permeate_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").permeate_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            ' Elements.Item(1) is a numeric index into the first vessel's elements. Only that
            ' first element's concentrate, feed and permeate streams are logged for each stage.
            PrintLine(LogFile, "Element Conc Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).Concentrate_Stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Element Conc: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).Concentrate_Stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).Concentrate_Stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "Element Feed Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).feed_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Element Feed: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).feed_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).feed_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

            PrintLine(LogFile, "")
            PrintLine(LogFile, "Element Perm Stream ID: " & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).permeate_stream.ID))
            For pIdx = 1 To 18
                PrintLine(LogFile, " Element Perm: " & oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).permeate_stream.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oPI.RO_System.Passes.Item(1).Stages.Item(CStr(tIdx)).PressureVessels.Item("1").Elements.Item(1).permeate_stream.Impurities.Item(pIdx).Concentration.Value))
            Next pIdx

        Next tIdx

        ' This trailing blank line separates the dump from whatever is logged next. It is reached
        ' only if every lookup above succeeded.
        PrintLine(LogFile, "")

    End Sub
    ''' <summary>
    ''' Dumps one stream under a handler, so a missing impurity or property does not stop the
    ''' caller. Lines printed before the failure stay in the log, followed by the exception line. If
    ''' the handler's own PrintLine fails, for example because LogFile is not open, that second
    ''' error is raised to the caller.
    ''' </summary>
    Public Shared Sub WaterOnly(ByVal oW As cWater)
        Dim pIdx As Short
        On Error GoTo Exception_Handler

        PrintLine(LogFile, "")
        ' MyOwner is joined directly as text. The header shows which object the stream belongs to,
        ' since no stream ID is printed here.
        PrintLine(LogFile, "STREAMDUMP Stream owner: " & oW.MyOwner)
        For pIdx = 1 To 18
            PrintLine(LogFile, " " & oW.Impurities.Item(pIdx).Component.Short_Name & "=" & CStr(oW.Impurities.Item(pIdx).Concentration.Value))
        Next pIdx

        ' These three values are read only after all 18 impurities succeed. An error in the
        ' impurity loop therefore leaves them out of the log.
        PrintLine(LogFile, " Flow=" & CStr(oW.Flow.Value))
        PrintLine(LogFile, " TDS=" & CStr(oW.TDS.Value))
        PrintLine(LogFile, " Temp=" & CStr(oW.Temperature.Value))
        PrintLine(LogFile, "")

        ' Without this exit, the normal path would fall through into the handler and log a false
        ' exception plus an extra EH.colMsg entry.
        Exit Sub

' After logging, the description is also added to EH.colMsg and the Sub returns normally. The
' caller sees no error and must check that collection to learn of the failure.
Exception_Handler:
        PrintLine(LogFile, "*Exception in cStreamDump:waterOnly: " & Err.Description)
        EH.colMsg.Add(Err.Description)
    End Sub

    ''' <summary>
    ''' Prints one line per stage setting and no stream or impurity data. There is no handler, so a
    ''' stage without a BoosterPump, or any unset member, raises to the caller after the earlier
    ''' lines are written. Control_ID, Efficiency, the source/destination indexes and types,
    ''' RecircleFrom and RecircleRatio are printed as they are, while the measured quantities are
    ''' printed through .Value.
    ''' </summary>
    Public Shared Sub StageDump(ByVal S As cStage)

        PrintLine(LogFile, "")
        PrintLine(LogFile, "Info on Stage: " & CStr(S.ID))
        PrintLine(LogFile, "Ave_Flux=" & CStr(S.Ave_Flux.Value))
        PrintLine(LogFile, "BackPressure=" & CStr(S.BackPressure.Value))
        PrintLine(LogFile, "BoosterPump.Control_ID=" & CStr(S.BoosterPump.Control_ID))
        PrintLine(LogFile, "BoosterPump.Efficiency=" & CStr(S.BoosterPump.Efficiency))
        PrintLine(LogFile, "BoosterPump.Pressure=" & CStr(S.BoosterPump.Pressure.Value))
        PrintLine(LogFile, "BoosterPump.PumpPower=" & CStr(S.BoosterPump.PumpPower.Value))
        PrintLine(LogFile, "Concentrate_Destination_Idx=" & CStr(S.Concentrate_Destination_Idx))
        PrintLine(LogFile, "Concentrate_Destination_type=" & CStr(S.Concentrate_destination_type))
        PrintLine(LogFile, "Feed_source_Idx=" & CStr(S.Feed_source_Idx))
        PrintLine(LogFile, "Feed_source_type=" & CStr(S.Feed_source_type))
        PrintLine(LogFile, "Permeate_Destination_Idx=" & CStr(S.Permeate_Destination_Idx))
        PrintLine(LogFile, "Permeate_Destination_type=" & CStr(S.permeate_destination_type))
        PrintLine(LogFile, "PressDropInPlumbing=" & CStr(S.PressDropInPlumbing.Value))
        PrintLine(LogFile, "RecircleFrom=" & CStr(S.RecircleFrom))
        PrintLine(LogFile, "RecircleRatio=" & CStr(S.RecircleRatio))
        ' Stage_Name is joined without CStr, unlike the other fields here, so it goes into the
        ' line as text unchanged.
        PrintLine(LogFile, "Stage_Name=" & S.Stage_Name)

    End Sub

End Class
