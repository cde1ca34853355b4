''' <summary>
''' Runs a two-stage brackish-water design: 5% of the feed bypasses the membranes; the rest is
''' acidified to pH 7, pumped and treated by a 2:1 array of six-element vessels; the pump pressure
''' is searched so that the membrane permeate is 75% of the membrane feed; the bypass is blended
''' into the permeate.
''' </summary>
Module Program
    ''' <summary>
    ''' The index order of these five parallel arrays sets each solute's position: entry i becomes
    ''' Solute(i + 1) of every stream, because Stream copies SysSoluteList in order.
    ''' </summary>
    Private ReadOnly Names() As String = Split("Na K Ca Mg Cl SO4 HCO3 NO3 SiO2 H2CO3")
    Private ReadOnly MW() As Double = {22.99, 39.098, 40.078, 24.305, 35.453, 96.06, 61.017, 62.004, 60.08, 62.025}
    Private ReadOnly Charge() As Short = {1, 1, 2, 2, -1, -2, -1, -1, 0, 0}
    Private ReadOnly Diffusion() As Double = {1.334, 1.957, 0.792, 0.706, 2.032, 1.065, 1.185, 1.902, 1.0, 1.92}
    ''' <summary>
    ''' Summed, this feed is 1961.4 mg/L, which TDS prints as 1961.
    ''' </summary>
    Private ReadOnly FeedMgL() As Double = {560, 10, 80, 30, 790, 250, 200, 10, 20, 11.4}

    Sub Main()
        Dim i As Integer
        For i = 0 To Names.Length - 1
            Dim c As New Component
            c.Short_Name = Names(i)
            c.Molecular_Weight = MW(i)
            c.Ionic_Charge = Charge(i)
            c.Diffusion_Constant = Diffusion(i)
            ' This must finish before the first Stream is built, including those that Divergence,
            ' Stage and Convergence create as field initializers; a stream made earlier would have
            ' no solutes.
            SysSoluteList.Add(c, Names(i))
        Next
        OpenLogFile(IO.Path.Combine(IO.Path.GetTempPath(), "RosaCalcEngine2.Example.log"))

        Dim sys As New ROSystem
        sys.SystemName = "Brackish 2:1"
        Dim feed As New Stream("Feed")
        For i = 1 To feed.Solute.Count
            ' Stream solutes are 1-based and the array is 0-based, hence i - 1.
            feed.Solute(i).Concentration = FeedMgL(i - 1)
        Next
        feed.flow = 100
        feed.temperature = 25
        feed.pH = 7.6

        Dim split As New Divergence
        split.Inlet_Stream = feed
        ' Outlet_Stream1 gets 95 gpm for the membranes and Outlet_Stream2 gets the 5 gpm bypass.
        split.Fraction = 0.95
        Dim acid As New pHadjust
        ' Units share stream objects rather than copies, so acid reads whatever split last wrote
        ' into Outlet_Stream1; each link below works the same way.
        acid.Inlet_Stream = split.Outlet_Stream1
        acid.pH_Target = 7
        Dim hp As New Pump
        ' The two vessels of stage 1 each get 47.5 gpm of the 95; the single vessel of stage 2
        ' takes the whole stage-1 concentrate.
        Dim s1 As Stage = NewStage(1, 2, acid.Outlet_Stream)
        s1.Pump = hp
        Dim s2 As Stage = NewStage(2, 1, s1.Concentrate_Stream)
        Dim perm As New Convergence
        perm.Inlet_Streams.Add(s1.Permeate_Stream)
        perm.Inlet_Streams.Add(s2.Permeate_Stream)
        Dim blend As New Convergence
        blend.Inlet_Streams.Add(perm.Outlet_Stream)
        blend.Inlet_Streams.Add(split.Outlet_Stream2)
        hp.ControlStream = perm.Outlet_Stream
        ' 71.25 gpm: the setpoint is taken from the 95 gpm membrane feed, not the 100 gpm feed, so
        ' the bypass does not count toward recovery.
        hp.Setpoint = 0.75 * 95
        hp.Tolerance = 0.1

        ' The last entry sends the walk back to the pump (position 4) until it closes.
        Dim units() As Object = {feed, split, acid, hp, s1, s2, perm, blend, perm.Outlet_Stream}
        ' Positions are 1-based: feed 1, split 2, acid 3, hp 4, s1 5, s2 6, perm 7, blend 8,
        ' perm.Outlet_Stream 9.
        For i = 0 To units.Length - 1
            Dim u As New CalcUnit
            u.Cobject = units(i)
            sys.CalcOrder.Add(u)
        Next
        ' BeginCount must be set first, because it resizes the position array, which starts with
        ' only index 0; assigning Item(1) before it would fail.
        sys.CalcOrder.Item(9).BeginCount = 1
        sys.CalcOrder.Item(9).Item(1) = 4

        sys.DoCalc()

        Console.WriteLine(sys.SystemName)
        Console.WriteLine("Feed {0:0.0} gpm, TDS {1:0} mg/L, pH {2:0.00}", feed.flow, TDS(feed), feed.pH)
        ' s1.Feed_Stream is acid.Outlet_Stream itself, so this prints the pressure the pump put on
        ' it.
        Console.WriteLine("Acidified pH {0:0.00}, pump pressure {1:0.0} psi", acid.Outlet_Stream.pH, s1.Feed_Stream.Pressure)
        Report("Stage 1", s1)
        Report("Stage 2", s2)
        Console.WriteLine("Membrane permeate {0:0.00} gpm, TDS {1:0.0} mg/L", perm.Outlet_Stream.flow, TDS(perm.Outlet_Stream))
        Console.WriteLine("Blended permeate  {0:0.00} gpm, TDS {1:0.0} mg/L", blend.Outlet_Stream.flow, TDS(blend.Outlet_Stream))
        ' Exceptions caught by the units land here instead of stopping the run, so a failed step
        ' shows only in this list.
        For Each m As Object In EH.colMsg
            Console.WriteLine(m)
        Next
        CloseLogFile()
    End Sub

    ' A stage of n vessels of six 37 m² brackish elements.
    Private Function NewStage(ByVal nStage As Integer, ByVal n As Integer, ByVal f As Stream) As Stage
        Dim s As New Stage
        s.StageNumber = nStage
        s.NumberOfVessels = n
        s.Feed_Stream = f
        ' Every element gets identical membrane and construction values.
        For i As Integer = 1 To 6
            Dim e As New Element
            e.Membrane.ID = "BW 400"
            e.Membrane.A_value = 0.0001
            ' With these values CalculateDms gives Cl a permeability of 0.00002 × 2.032 / 1.334 ≈
            ' 3.05e-5 at a 2000 mg/L feed, and Ca 0.00002 × 0.792 / 1.334 / 4 ≈ 2.97e-6.
            e.Membrane.B_value_Na = 0.00002
            e.Membrane.A_TCF_Factor_Hi = 2640
            e.Membrane.A_TCF_Factor_Lo = 3020
            e.Membrane.Fouling_Factor = 1
            With e.ElementType
                ' 37 m² is about 398 ft² (37 × 10.764), so each six-element vessel holds 222 m².
                .Effective_Surface_Area = 37
                .Path_Length = 0.94
                .Leaf_Length = 0.8
                .Brine_Thickness = 0.00071
                .Bypass_Flow_Factor = 0.01
                .Polarization_Coefficient = 0.5
                .Polarization_Exponent = 0.5
                .Pressure_Drop_Coefficient = 5
                .Pressure_Drop_Exponent = -0.3
                .AvgLengthFactor = 0.5
                .PWTID = 0.9
                .PWTLength = 40
                .InterConnID = 0.8
                .InterConnLength = 6
                .AdapterID = 0.8
                .AdapterLength = 8
                .PermOutletID = 1
            End With
            ' All six go to the stage's one vessel, which Stage calculates once for every one of
            ' its NumberOfVessels.
            s.Pressure_Vessel.Element.Add(e)
        Next
        NewStage = s
    End Function

    Private Sub Report(ByVal sName As String, ByVal s As Stage)
        Console.WriteLine("{0}: feed {1:0.0} psi; permeate {2:0.00} gpm, TDS {3:0.0} mg/L; concentrate {4:0.00} gpm, TDS {5:0} mg/L, {6:0.0} psi", _
            sName, s.Feed_Stream.Pressure, s.Permeate_Stream.flow, TDS(s.Permeate_Stream), s.Concentrate_Stream.flow, TDS(s.Concentrate_Stream), s.Concentrate_Stream.Pressure)
    End Sub

    ' The sum of the solutes, mg/L.
    Private Function TDS(ByVal s As Stream) As Double
        Dim d As Double
        ' Every solute is added, the neutral SiO2 and H2CO3 included; an empty catalog gives 0.
        For i As Integer = 1 To s.Solute.Count
            d = d + s.Solute(i).Concentration
        Next
        TDS = d
    End Function
End Module
