''' <summary>
''' A membrane's transport data. A_value is the water permeability in gpm/(ft²·psi) (0.0001 is
''' 0.144 gfd/psi); B_value_Na is the salt permeability of Na in gpm/ft², as rated at 2000 mg/L.
''' CalculateDms spreads it over the solutes of Feed_Stream into B_value_Na_stream(i).Value, in the
''' same units as the flux.
''' </summary>
Public Class Membrane
    Private mvarID As String = ""
    Private mvarA_value As Double
    Private mvarA_TCF_Factor_Hi As Double
    Private mvarA_TCF_Factor_Lo As Double
    Private mvarFouling_Factor As Double
    Private mvarPercentPolysulfoneSolids As Double
    Private mvarB_value_Na As Double
    Private mvarB_value_Na_stream() As System.Runtime.CompilerServices.StrongBox(Of Double)
    Private mvarFeed_Stream As Stream
    Private mvarPermeate_Stream As Stream

    Public Property ID() As String
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As String)
            mvarID = Value
        End Set
    End Property

    Public Property A_value() As Double
        Get
            A_value = mvarA_value
        End Get
        Set(ByVal Value As Double)
            mvarA_value = Value
        End Set
    End Property

    Public Property A_TCF_Factor_Hi() As Double
        Get
            A_TCF_Factor_Hi = mvarA_TCF_Factor_Hi
        End Get
        Set(ByVal Value As Double)
            mvarA_TCF_Factor_Hi = Value
        End Set
    End Property

    Public Property A_TCF_Factor_Lo() As Double
        Get
            A_TCF_Factor_Lo = mvarA_TCF_Factor_Lo
        End Get
        Set(ByVal Value As Double)
            mvarA_TCF_Factor_Lo = Value
        End Set
    End Property

    Public Property Fouling_Factor() As Double
        Get
            Fouling_Factor = mvarFouling_Factor
        End Get
        Set(ByVal Value As Double)
            mvarFouling_Factor = Value
        End Set
    End Property

    Public Property PercentPolysulfoneSolids() As Double
        Get
            PercentPolysulfoneSolids = mvarPercentPolysulfoneSolids
        End Get
        Set(ByVal Value As Double)
            mvarPercentPolysulfoneSolids = Value
        End Set
    End Property

    Public Property B_value_Na() As Double
        Get
            B_value_Na = mvarB_value_Na
        End Get
        Set(ByVal Value As Double)
            mvarB_value_Na = Value
        End Set
    End Property

    ''' <summary>
    ''' Solute i's permeability (1-based, as the stream's solutes), set by CalculateDms.
    ''' </summary>
    Public ReadOnly Property B_value_Na_stream() As System.Runtime.CompilerServices.StrongBox(Of Double)()
        Get
            B_value_Na_stream = mvarB_value_Na_stream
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

    ''' <summary>
    ''' Sets each solute's permeability for a feed of FeedTDS mg/L: B_value_Na scaled by the
    ''' solute's diffusion constant over that of Na and divided by z². The charged layer holds ions
    ''' back less in a stronger feed: half of an ion's rated passage is taken as proportional to
    ''' FeedTDS (the Donnan limit), so an ion's B doubles from 2000 to 6000 mg/L. Neutral solutes
    ''' keep their rated value.
    ''' </summary>
    Public Sub CalculateDms(ByVal FeedTDS As Double)
        Dim i As Integer
        Dim z As Short
        Dim dB As Double
        On Error GoTo ErrHandler
        ReDim mvarB_value_Na_stream(mvarFeed_Stream.Solute.Count)
        For i = 1 To mvarFeed_Stream.Solute.Count
            z = mvarFeed_Stream.Solute(i).Ionic_Charge
            dB = mvarB_value_Na * mvarFeed_Stream.Solute(i).Diffusion_Constant / mvarFeed_Stream.Solute("Na").Diffusion_Constant
            If z <> 0 Then dB = dB / (z * z) * (1 + FeedTDS / 2000) / 2
            mvarB_value_Na_stream(i) = New System.Runtime.CompilerServices.StrongBox(Of Double)(dB)
        Next i
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Membrane:CalculateDms: " & Err.Description)
    End Sub

    ''' <summary>
    ''' Permeate concentrations from the membrane-surface (Feed_Stream) concentrations at the given
    ''' flux (gpm/ft²): Cp = Cm·B/(Jw+B).
    ''' </summary>
    Public Sub perform_calculations(ByVal Flux As Double)
        Dim i As Integer
        On Error GoTo ErrHandler
        For i = 1 To mvarFeed_Stream.Solute.Count
            mvarPermeate_Stream.Solute(i).Concentration = mvarFeed_Stream.Solute(i).Concentration * mvarB_value_Na_stream(i).Value / (Flux + mvarB_value_Na_stream(i).Value)
        Next i
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Membrane:perform_calculations: " & Err.Description)
    End Sub

    ''' <summary>
    ''' Fills dConc(i) with solute i's permeability.
    ''' </summary>
    Public Sub RetrieveIonicDms(ByRef dConc() As Double)
        Dim i As Integer
        On Error GoTo ErrHandler
        For i = 1 To mvarB_value_Na_stream.Length - 1
            dConc(i) = mvarB_value_Na_stream(i).Value
        Next i
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in Membrane:RetrieveIonicDms: " & Err.Description)
    End Sub
End Class

Public Class colMembranes
    Inherits colItems(Of Membrane)
End Class
