''' <summary>
''' One stage: N identical pressure vessels in parallel. The feed flow is shared equally among
''' them, one vessel is calculated, and the stage permeate and concentrate are that vessel's
''' streams with N times its flows. With a Pump the feed is first put at its BoostPressure.
''' </summary>
Public Class Stage
    Private mvarPass As Integer = 1
    Private mvarStageNumber As Integer = 1
    Private mvarNumberOfVessels As Integer = 1
    Private mvarPump As Pump
    Private mvarPressure_Vessel As New Pressure_Vessel
    Private mvarFeed_Stream As New Stream("Stage.Feed")
    Private mvarPermeate_Stream As New Stream("Stage.Permeate")
    Private mvarConcentrate_Stream As New Stream("Stage.Concentrate")

    ''' <summary>
    ''' Pass and stage number make the stage name, "P1 S2" for pass 1, stage 2.
    ''' </summary>
    Public Property Pass() As Integer
        Get
            Pass = mvarPass
        End Get
        Set(ByVal Value As Integer)
            mvarPass = Value
        End Set
    End Property

    ''' <summary>
    ''' Handed to the vessel: even stages collect permeate from element 1 onward, odd ones from the
    ''' last element back.
    ''' </summary>
    Public Property StageNumber() As Integer
        Get
            StageNumber = mvarStageNumber
        End Get
        Set(ByVal Value As Integer)
            mvarStageNumber = Value
        End Set
    End Property

    Public Property NumberOfVessels() As Integer
        Get
            NumberOfVessels = mvarNumberOfVessels
        End Get
        Set(ByVal Value As Integer)
            mvarNumberOfVessels = Value
        End Set
    End Property

    ''' <summary>
    ''' The feed pump, or Nothing when the stage takes its feed at the pressure it comes with.
    ''' </summary>
    Public Property Pump() As Pump
        Get
            Pump = mvarPump
        End Get
        Set(ByVal Value As Pump)
            mvarPump = Value
        End Set
    End Property

    ''' <summary>
    ''' The one vessel calculated for all N; the caller adds its elements.
    ''' </summary>
    Public ReadOnly Property Pressure_Vessel() As Pressure_Vessel
        Get
            Pressure_Vessel = mvarPressure_Vessel
        End Get
    End Property

    Public Property Feed_Stream() As Stream
        Get
            Feed_Stream = mvarFeed_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarFeed_Stream = Value
        End Set
    End Property

    Public Property Permeate_Stream() As Stream
        Get
            Permeate_Stream = mvarPermeate_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarPermeate_Stream = Value
        End Set
    End Property

    Public Property Concentrate_Stream() As Stream
        Get
            Concentrate_Stream = mvarConcentrate_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarConcentrate_Stream = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the vessel's code (0, or 3/4 with the flows it set); 1 stops DoCalc. The stage
    ''' streams are filled with copy_from, so units holding them (a Pump's ControlStream, the next
    ''' stage's feed) see the new values.
    ''' </summary>
    Public Function perform_calculations(ByRef ComplexCalc As Boolean) As Short
        Dim RC As Short
        Dim PV As Pressure_Vessel

        On Error GoTo ErrHandler

        sCurrentStage = "P" & mvarPass & " S" & mvarStageNumber

        'Each read of BoostPressure is the pump's next try
        If Not mvarPump Is Nothing Then
            mvarFeed_Stream.Pressure = mvarPump.BoostPressure(ComplexCalc, dCurrentP1S1PermFlow, "Stage " & sCurrentStage)
        End If

        'Identical vessels in parallel: calculate one with its share of the feed
        PV = mvarPressure_Vessel
        PV.StageNumber = mvarStageNumber
        PV.Feed_Stream.copy_from(mvarFeed_Stream, "Stage.perform_calcs")
        PV.Feed_Stream.flow = mvarFeed_Stream.flow / mvarNumberOfVessels

        RC = PV.perform_calculations(ComplexCalc)
        If RC = 1 Then
            perform_calculations = 1
            Exit Function
        End If

        mvarPermeate_Stream.copy_from(PV.Permeate_Stream, "Stage.perform_calcs")
        mvarPermeate_Stream.flow = PV.Permeate_Stream.flow * mvarNumberOfVessels
        mvarConcentrate_Stream.copy_from(PV.Concentrate_Stream, "Stage.perform_calcs")
        mvarConcentrate_Stream.flow = PV.Concentrate_Stream.flow * mvarNumberOfVessels

        perform_calculations = RC
        Exit Function
ErrHandler:
        EH.colMsg.Add("*Exception in Stage:perform_calculations: " & Err.Description)
        perform_calculations = 1
    End Function
End Class
