' Solves one reverse-osmosis or nanofiltration membrane element. It splits the feed into a bypass
' part and a treated part, and it measures pressure net of the permeate back-pressure. It then
' estimates a pressure- and temperature-corrected water permeability and iterates flux and
' permeate solute concentrations inside a shrinking flux bracket. At the end it mass-balances the
' concentrate and merges the bypass into it. perform_calculations must rebuild CurFeed before its
' helpers run, because effective_A_value3, the pressure-drop routines and DoComplexIonicCalc all
' read that field. Failures are added to EH.colMsg instead of being raised. With hysteresis
' enabled, run 1 stores per-element A values in colAvals and run 2 reads them back.
Option Strict Off
Option Explicit On

''' <summary>
''' Feed, Permeate and Concentrate are exchanged with the caller through the properties below.
''' CurFeed and the private helpers hold the working state of a single solve.
''' </summary>
Public Class Element
    'local variable(s) to hold property value(s)
    Private Feed As New Stream("Element.Feed")  'local copy
    Private Permeate As New Stream("Element.Permeate") 'local copy
    Private Concentrate As New Stream("Element.Concentrate") 'local copy
    Private Construction As New ElementType 'local copy
    Private eMembrane As New Membrane
    ''' <summary>
    ''' Treated part of the feed with the bypass removed. During a solve its pressure is net of
    ''' permeate pressure, and it is replaced on every call to perform_calculations.
    ''' </summary>
    Private CurFeed As New Stream("Element.CurFeed")
    Private mvarDPFlow As Double
    Private mvarDPConnector As Double
    ''' <summary>
    ''' Factor that turns a channel flow into a cross velocity in GetPolarTempExp and in both
    ''' pressure-drop routines.
    ''' </summary>
    Private Const Vbase As Double = 0.0001261666

    Public Property Membrane() As Membrane
        Get
            Membrane = eMembrane
        End Get
        Set(ByVal Value As Membrane)
            eMembrane = Value
        End Set
    End Property
    Public Property ElementType() As ElementType
        Get
            ElementType = Construction
        End Get
        Set(ByVal Value As ElementType)
            Construction = Value
        End Set
    End Property

    Public Property Concentrate_Stream() As Stream
        Get
            Concentrate_Stream = Concentrate
        End Get
        Set(ByVal Value As Stream)
            Concentrate = Value

        End Set
    End Property

    Public Property Permeate_Stream() As Stream
        Get
            Permeate_Stream = Permeate
        End Get
        Set(ByVal Value As Stream)
            Permeate = Value
        End Set
    End Property

    Public Property Feed_Stream() As Stream
        Get
            Feed_Stream = Feed
        End Get
        Set(ByVal Value As Stream)
            Feed = Value
        End Set
    End Property

    Public Property DPFlow() As Double
        Get
            DPFlow = mvarDPFlow
        End Get
        Set(ByVal Value As Double)
            mvarDPFlow = Value
        End Set
    End Property

    Public Property DPconnector() As Double
        Get
            DPconnector = mvarDPConnector
        End Get
        Set(ByVal Value As Double)
            mvarDPConnector = Value
        End Set
    End Property

    ''' <summary>
    ''' Solves one element. It returns 0 on normal completion; 3 when net pressure is negative or
    ''' the TDS sum exceeds 1,000,000, with the whole feed passed to the concentrate; 4 when the net
    ''' feed flow is not positive or the permeate takes nearly all of it; and 1 when loop A or
    ''' loop C overruns or a runtime error occurs, each adding a message to EH.colMsg.
    ''' </summary>
    Public Function perform_calculations(ByRef ComplexCalc As Boolean) As Short
        ' tracker_dimension makes c(1) to c(5) a sliding window of recent permeate osmotic
        ' pressures for loop A.
        Dim tracker_dimension As Short = 5
        Dim bypass_stream As New Stream("Element.bypass_stream")
        Dim MidFeed As New Stream("Element.midfeed")
        Dim MidMembrane As New Stream("Element.MidMembrane")
        Dim FP As New Stream("Element.prevPerm")
        Dim MaxLoops As Integer
        Dim iMaxOuterLoops As Integer
        Dim iMaxSoluteLoops As Integer
        Dim iLoop As Integer
        Dim j As Integer
        Dim bSolutesDone As Boolean
        Dim bConverged As Boolean
        Dim bCapped As Boolean
        Dim bComplexAllowed As Boolean
        Dim ComplexIonicFlag As Boolean
        Dim iComplexPass As Integer
        Dim dSolute(,) As Double
        Dim c() As Double
        Dim Fs() As Double
        Dim PolarTempExp2() As Double
        Dim FeedTDS As Double
        Dim pavg As Double
        Dim effectiveA As Double
        Dim Flux_min As Double
        Dim Flux_max As Double
        Dim Flux_high As Double
        Dim Flux As Double
        Dim Flux_test As Double
        Dim Flux_low As Double
        Dim feed_OP As Double
        Dim OP_per_TDS As Double
        Dim perm_TDS As Double
        Dim Flux_flow_limit As Double
        Dim perm_OP As Double
        Dim Mem_perm_OP As Double
        Dim Mem_Flux As Double
        Dim pdrop As Double
        Dim delta As Double
        Dim i3 As Short

        ' dSolute keeps the last two per-solute permeate changes for solute indices up to 40. A
        ' larger index raises a runtime error, which ErrorHandler turns into a return of 1.
        ReDim dSolute(40, 2)
        ' One cap serves loop A (iLoop), loop C (iLoop) and the inner solute loop (iLoop + j).
        MaxLoops = 5000
        ReDim c(5)
        pavg = 0
        On Error GoTo ErrorHandler

        ' lElementCnt counts every call, including calls that return early.
        lElementCnt += 1

        If iMaxSoluteLoops = 0 Then iMaxSoluteLoops = 3
        If iMaxOuterLoops = 0 Then iMaxOuterLoops = 20
        ' Fs and PolarTempExp2 are indexed by solute from 1, so index Count is valid.
        ReDim Fs(Feed.Solute.Count)
        ReDim PolarTempExp2(Feed.Solute.Count)

        bypass_stream.copy_from(Feed, "Element.perform_calcs")
        bypass_stream.flow = Feed.flow * Construction.Bypass_Flow_Factor
        CurFeed = New Stream("Element.CurFeed")
        CurFeed.copy_from(Feed, "Element.perform_calcs")
        CurFeed.flow = CurFeed.flow - bypass_stream.flow
        CurFeed.Pressure = CurFeed.Pressure - Permeate.Pressure
        ' With no net driving pressure nothing permeates, and the concentrate receives the whole
        ' Feed, bypass included.
        If CurFeed.Pressure < 0 Then
            Permeate.flow = 0
            Concentrate.copy_from(Feed, "Element.perform_calcs")
            Return 3
        End If
        If CurFeed.flow <= 0 Then
            Permeate.flow = 0
            Concentrate.flow = 0
            Return 4
        End If

        FeedTDS = 0
        For i3 = 1 To CurFeed.Solute.Count
            FeedTDS += CurFeed.Solute(i3).Concentration
        Next i3
        If FeedTDS > 1000000 Then
            EH.colMsg.Add("FeedTDS > 1000000")
            Permeate.flow = 0
            Concentrate.copy_from(Feed, "Element.perform_calcs")
            Return 3
        End If
        ' Fs starts at a guess of 1.12. Loop C overwrites it only for solutes whose MidMembrane
        ' concentration is positive.
        For i3 = 1 To CurFeed.Solute.Count
            Fs(i3) = 1.12
        Next i3
        ' The permeability comes from effective_A_value3 at the feed osmotic pressure and net
        ' pressure, times the membrane fouling factor and the temperature factor, which equals 1
        ' at 25 °C.
        effectiveA = Me.Membrane.Fouling_Factor * Me.effective_A_value3(CurFeed.osmotic_pressure, CurFeed.Pressure) * Me.temperature_correction_factor(Feed.temperature)

        ' The membrane receives CurFeed before CalculateDms, so its Dms values are based on this
        ' feed's TDS. Loop C later replaces its feed stream with MidMembrane.
        Me.Membrane.Feed_Stream = CurFeed
        Me.Membrane.CalculateDms(FeedTDS)
        Flux_min = 0
        ' Flux_max is the smallest of pressure × effectiveA, the flow limit and 0.0694. Example:
        ' pressure 180 with A 0.0005 gives 0.09. A flow of 95 over area 37 gives 94.05/398.27 =
        ' 0.236. The result is 0.0694.
        Flux_max = CurFeed.Pressure * effectiveA
        Flux_flow_limit = CurFeed.flow * 0.99 / (Construction.Effective_Surface_Area * 10.764)
        If Flux_flow_limit < Flux_max Then Flux_max = Flux_flow_limit
        If 0.0694 < Flux_max Then Flux_max = 0.0694
        Permeate.temperature = CurFeed.temperature
        Flux_low = Flux_min
        Flux_high = Flux_max
        feed_OP = CurFeed.osmotic_pressure
        ' Osmotic pressure per unit of summed concentration, used to scale permeate TDS into
        ' permeate osmotic pressure. This assumes FeedTDS is not zero.
        OP_per_TDS = feed_OP / FeedTDS
        ' The starting perm_OP comes from whatever concentrations Permeate already holds. The loop
        ' runs over CurFeed's solute count, so Permeate must have at least that many solutes.
        perm_TDS = 0
        For i3 = 1 To CurFeed.Solute.Count
            perm_TDS += Permeate.Solute(i3).Concentration
        Next i3
        perm_OP = perm_TDS * OP_per_TDS
        ' basic starting flux
        Flux = (CurFeed.Pressure - Element_Pressure_Drop(CurFeed) / 2 - feed_OP + perm_OP) * effectiveA
        If Flux > Flux_high Then
            Flux = Flux_high
        End If
        If Flux < Flux_low Then
            Flux = (Flux_low + Flux_high) / 2
        End If
        ' Outer solution loop
        iLoop = 0
        ' Loop A is a fixed-point pass on permeate osmotic pressure at the bulk feed. Each solute
        ' follows Cp = Cf·B/(J+B). Example: Cf 1000, B 0.001 and J 0.02 give 1000·0.001/0.021 =
        ' 47.6.
        Do
            iLoop += 1
            Mem_Flux = Flux
            Mem_perm_OP = perm_OP
            For i3 = 1 To CurFeed.Solute.Count
                Permeate.Solute(i3).Concentration = CurFeed.Solute(i3).Concentration * eMembrane.B_value_Na_stream(i3).Value / (Flux + eMembrane.B_value_Na_stream(i3).Value)
            Next i3

            ' H2CO3 is given the feed concentration, so it passes without rejection. The stream
            ' must therefore contain a solute keyed "H2CO3".
            Permeate.Solute("H2CO3").Concentration = CurFeed.Solute("H2CO3").Concentration
            Permeate.correct_charge_imbalance("A (Permeate)")

            perm_TDS = 0
            For i3 = 1 To CurFeed.Solute.Count
                perm_TDS = perm_TDS + Permeate.Solute(i3).Concentration
            Next i3
            perm_OP = perm_TDS * OP_per_TDS
            ' basic starting flux
            Flux = (CurFeed.Pressure - _
                    Element_Pressure_Drop(CurFeed) / 2 - feed_OP + perm_OP) * effectiveA

            ' A flux that falls below the previous trial makes that trial the upper bound, and one
            ' that rises above it makes it the lower bound. An estimate outside the bracket is
            ' replaced by the midpoint, so the bracket only narrows.
            If Flux < Mem_Flux And Mem_Flux < Flux_high Then
                Flux_high = Mem_Flux
            End If
            If Flux > Mem_Flux And Mem_Flux > Flux_low Then
                Flux_low = Mem_Flux
            End If

            If Flux <= Flux_low Or Flux >= Flux_high Then
                Flux = (Flux_high + Flux_low) / 2
            End If

            '  perform the simple look ahead solution on Flux to make sure you are
            '  not looping back and work forward
            c(tracker_dimension - 4) = c(tracker_dimension - 3)
            c(tracker_dimension - 3) = c(tracker_dimension - 2)
            c(tracker_dimension - 2) = c(tracker_dimension - 1)
            c(tracker_dimension - 1) = c(tracker_dimension)
            ' pavg is the mean of the four earlier values before the current perm_OP is stored,
            ' and it starts from zeros. The loop exits when perm_OP changes by less than 0.5%,
            ' goes negative, or lands within 1% of pavg. The last test stops oscillation. Example:
            ' 10 after 10.04 exits, since 0.04 < 0.05.
            pavg = 0.25 * (c(tracker_dimension - 4) + c(tracker_dimension - 3) + c(tracker_dimension - 2) + _
                    c(tracker_dimension - 1))
            c(tracker_dimension) = perm_OP
            If iLoop > MaxLoops Then
                EH.colMsg.Add("Loop A exceeded " & MaxLoops & " in cElement:perform_calculations.")
                Return 1
            End If
        Loop Until Math.Abs(Mem_perm_OP - perm_OP) < 0.005 * perm_OP Or perm_OP < 0 Or Math.Abs(pavg - perm_OP) < 0.01 * Math.Abs(pavg)
        ' now mem workspace is filled with result info
        Flux_low = Flux_min
        Flux_high = Flux_max
        perm_OP = Permeate.osmotic_pressure
        iComplexPass = 1
        bComplexAllowed = ComplexCalc And Left(eMembrane.ID, 4) = "NF 2"
        ComplexIonicFlag = bComplexAllowed
        iLoop = 0
        ' Loop C finds the flux. It ends only when bConverged is set and the bracket [Flux_low,
        ' Flux_high] is within 0.05% of its upper end.
        Do
            ' Each pass rebuilds MidFeed from CurFeed. The trial permeate flow is taken out, the
            ' concentrate flow is floored at 0, and the mid flow is the mean of inlet and outlet.
            ' Example: CurFeed 95 and permeate 15 give a concentrate of 80 and a mid flow of 87.5.
            MidFeed.copy_from(CurFeed, "Element.perform_calcs")
            Permeate.flow = Flux * Construction.Effective_Surface_Area * 10.764

            Concentrate.flow = CurFeed.flow - Permeate.flow
            If Concentrate.flow < 0 Then
                Concentrate.flow = 0
            End If
            MidFeed.flow = (CurFeed.flow + Concentrate.flow) / 2
            ' Polarization exponents depend on the trial flux and the mid flow, so they are
            ' recomputed on every pass.
            Me.GetPolarTempExp(PolarTempExp2, Flux, MidFeed.flow, Feed)

            If ComplexIonicFlag Then
                ' call new algorithm
                Select Case iComplexPass
                    Case 1
                        DoComplexIonicCalc(Flux, PolarTempExp2)
                    Case 2
                        DoComplexIonicCalc(Flux, PolarTempExp2)
                End Select

                ' redefine the concentrations given previous results
                bConverged = True
                ' calculate midfeed tds given permeate concentrations for charge ions
                For i3 = 1 To CurFeed.Solute.Count
                    ' Solute balance over the first half of the element: Cm = (Qf·Cf −
                    ' (Qf−Qm)·Cp)/Qm. Example: Qf 95, Cf 1000, Qm 87.5 and Cp 20 give (95000 −
                    ' 150)/87.5 = 1084. A negative result falls back to half the feed
                    ' concentration.
                    MidFeed.Solute(i3).Concentration = _
                    (CurFeed.flow * CurFeed.Solute(i3).Concentration - _
                    (CurFeed.flow - MidFeed.flow) * Permeate.Solute(i3).Concentration) / MidFeed.flow
                    If MidFeed.Solute(i3).Concentration < 0 Then
                        MidFeed.Solute(i3).Concentration = CurFeed.Solute(i3).Concentration / 2
                    End If
                Next i3

                '  redefine the boundary layer from the midfeed and permeate concentrations
                MidMembrane.copy_from(MidFeed, "Element.perform_calcs")
                For i3 = 1 To MidMembrane.Solute.Count
                    If MidMembrane.Solute(i3).Concentration > 0 Then
                        ' Polarization factor Fs = Cp/Cm + e·(Cm−Cp)/Cm, floored at 1, and the
                        ' wall concentration is mid × Fs. Example: Cm 1084, Cp 20 and e 1.1 give
                        ' 0.0185 + 1.0797 = 1.098, so the wall concentration is about 1190.
                        Fs(i3) = Permeate.Solute(i3).Concentration / MidMembrane.Solute(i3).Concentration + PolarTempExp2(i3) * (MidMembrane.Solute(i3).Concentration - Permeate.Solute(i3).Concentration) / MidMembrane.Solute(i3).Concentration
                        If Fs(i3) < 1 Then Fs(i3) = 1
                        MidMembrane.Solute(i3).Concentration = MidFeed.Solute(i3).Concentration * Fs(i3)
                    End If
                Next i3
            Else
                ' Inner loop B holds the flux fixed and repeats the membrane solve until the
                ' permeate solutes settle, or until iLoop + j passes MaxLoops.
                j = 0
                Do
                    j += 1
                    Mem_perm_OP = perm_OP
                    ' FP is a snapshot of the permeate before this pass, used to measure how much
                    ' each solute moved.
                    FP.copy_from(Permeate, "Element.perform_calcs")
                    ' This loop stops at Count − 1, so the last solute keeps the MidFeed
                    ' concentration copied from CurFeed.
                    For i3 = 1 To CurFeed.Solute.Count - 1
                        MidFeed.Solute(i3).Concentration = _
                                (CurFeed.flow * CurFeed.Solute(i3).Concentration - _
                                (CurFeed.flow - MidFeed.flow) * Permeate.Solute(i3).Concentration) / MidFeed.flow
                        If MidFeed.Solute(i3).Concentration < 0 Then
                            MidFeed.Solute(i3).Concentration = CurFeed.Solute(i3).Concentration / 2
                        End If
                    Next i3
                    MidMembrane.copy_from(MidFeed, "Element.perform_calcs")
                    For i3 = 1 To MidMembrane.Solute.Count
                        If MidMembrane.Solute(i3).Concentration > 0 Then
                            Fs(i3) = Permeate.Solute(i3).Concentration / MidMembrane.Solute(i3).Concentration + PolarTempExp2(i3) * (MidMembrane.Solute(i3).Concentration - Permeate.Solute(i3).Concentration) / MidMembrane.Solute(i3).Concentration
                            If Fs(i3) < 1 Then Fs(i3) = 1
                            MidMembrane.Solute(i3).Concentration = MidFeed.Solute(i3).Concentration * Fs(i3)
                        End If
                    Next i3
                    ' The boundary-layer stream is charge-balanced before the membrane uses it as
                    ' feed.
                    MidMembrane.correct_charge_imbalance("D (MidMembrane)")

                    ' another mem solver routine
                    Me.Membrane.Feed_Stream = MidMembrane
                    Me.Membrane.Permeate_Stream = Permeate

                    ' The membrane solve receives the boundary-layer stream, this Permeate and the
                    ' trial flux. The lines after it read Permeate's concentrations as the new
                    ' result.
                    Me.Membrane.perform_calculations(Flux)
                    Permeate.Solute("H2CO3").Concentration = CurFeed.Solute("H2CO3").Concentration
                    bCapped = False
                    ' A permeate concentration above the bulk feed value is cut back to the feed
                    ' value.
                    For i3 = 1 To CurFeed.Solute.Count
                        If Permeate.Solute(i3).Concentration > CurFeed.Solute(i3).Concentration Then
                            bCapped = True
                            Permeate.Solute(i3).Concentration = CurFeed.Solute(i3).Concentration
                        End If
                    Next i3
                    Permeate.correct_charge_imbalance("B (Permeate)")

                    bSolutesDone = True
                    bConverged = True

                    ' dSolute(i,2) takes the previous change and dSolute(i,1) takes the current
                    ' one.
                    For i3 = 1 To Permeate.Solute.Count
                        dSolute(i3, 2) = dSolute(i3, 1)
                        dSolute(i3, 1) = Permeate.Solute(i3).Concentration - FP.Solute(i3).Concentration
                        ' A solute counts as unconverged when it changes by more than 0.5% of the
                        ' old and new sum and its concentration exceeds 1e-5. bSolutesDone stays
                        ' False, which repeats the inner loop, only for a rise above 1 or when the
                        ' bracket is narrower than 5% of its upper end. Otherwise the inner loop
                        ' exits and the outer loop carries on.
                        If Math.Abs(Permeate.Solute(i3).Concentration - FP.Solute(i3).Concentration) > 0.005 * (Permeate.Solute(i3).Concentration + FP.Solute(i3).Concentration) Then
                            If Permeate.Solute(i3).Concentration > 0.00001 Then
                                bConverged = False
                                If Permeate.Solute(i3).Concentration - FP.Solute(i3).Concentration > 1 Then
                                    bSolutesDone = False
                                Else
                                    If Flux_high - Flux_low < 0.05 * Flux_high Then
                                        bSolutesDone = False
                                    End If
                                End If
                                ' Damping: within a 0.5% bracket the new and old values are
                                ' averaged 50/50; otherwise the mix is 75/25 toward the new value.
                                ' When (iLoop + j) mod 10 is 9, a further 50/50 average is
                                ' applied. Example: new 30, old 20 gives 27.5, then 23.75.
                                If Flux_high - Flux_low < 0.005 * Flux_high Then
                                    Permeate.Solute(i3).Concentration = 0.5 * Permeate.Solute(i3).Concentration + 0.5 * FP.Solute(i3).Concentration
                                Else
                                    Permeate.Solute(i3).Concentration = 0.75 * Permeate.Solute(i3).Concentration + 0.25 * FP.Solute(i3).Concentration
                                End If
                                If (iLoop + j) Mod 10 = 9 Then
                                    Permeate.Solute(i3).Concentration = 0.5 * Permeate.Solute(i3).Concentration + 0.5 * FP.Solute(i3).Concentration
                                End If
                            End If
                        End If
                    Next i3
                    Permeate.Solute("H2CO3").Concentration = CurFeed.Solute("H2CO3").Concentration
                    ' The permeate is charge-balanced again only when some solute moved during
                    ' this pass.
                    If Not bConverged Then
                        Permeate.correct_charge_imbalance("C (Permeate)")
                    End If
                    ' Exceeding the combined cap forces loop B out. Loop C then checks iLoop
                    ' against MaxLoops itself.
                    If iLoop + j > MaxLoops Then
                        bSolutesDone = True
                        bConverged = True
                    End If
                    If Double.IsNaN(Flux_low) Then Flux_low = 0
                    ' Negative permeate concentrations are reset to half the feed value before the
                    ' next pass.
                    For i3 = 1 To Permeate.Solute.Count
                        If Permeate.Solute(i3).Concentration < 0 Then
                            Permeate.Solute(i3).Concentration = 0.5 * CurFeed.Solute(i3).Concentration
                        End If
                    Next i3
                Loop Until bSolutesDone
                If j > iMaxSoluteLoops Then iMaxSoluteLoops = j
            End If
            'compute last MidMembrane bl osmotic pressure
            feed_OP = MidMembrane.osmotic_pressure

            ' feed_OP now holds the boundary-layer osmotic pressure rather than the bulk value, so
            ' stronger polarization lowers Flux_test.
            perm_OP = Permeate.osmotic_pressure
            ' The pressure drop is evaluated at the MidMembrane flow. A drop larger than the net
            ' feed pressure is ignored, which leaves the full pressure available.
            pdrop = Element_Pressure_Drop(MidMembrane)
            If pdrop > CurFeed.Pressure Then
                pdrop = 0
            End If
            ' New flux estimate from the updated boundary-layer osmotic pressure (feed_OP) and
            ' permeate osmotic pressure. Half the pressure drop is taken as the mean loss along
            ' the element.
            Flux_test = (CurFeed.Pressure - pdrop / 2 - feed_OP + perm_OP) * effectiveA
            iLoop += 1
            Mem_Flux = Flux_test
            ' Bracket update. A test equal to the trial flux closes the bracket on it. A test below
            ' the trial flux makes the trial the new upper bound, and an upper bound under 1e-7
            ' collapses onto the lower one. A test above the trial makes the trial the new lower bound.
            If Flux_test = Flux Then
                Flux_high = Flux
                Flux_low = Flux
            ElseIf Flux_test < Flux Then
                Flux_high = Flux
                If Flux_high < 0.0000001 Then Flux_high = Flux_low
            Else
                Flux_low = Flux
            End If

            ' Example: a bracket from 0.01 to 0.03 gives delta 0.002. A test of 0.0285 lies in the
            ' outer tenth and is replaced by the midpoint 0.02, while a test of 0.02 is accepted
            ' as it is.
            delta = (Flux_high - Flux_low) / 10
            If Flux_test <= Flux_low + delta Or Flux_test >= Flux_high - delta Then
                Flux = (Flux_high + Flux_low) / 2
            Else
                Flux = Flux_test
            End If

            If ComplexIonicFlag And Flux_high - Flux_low <= 0.0005 * Flux_high Then
                iComplexPass = iComplexPass + 1
                If iComplexPass < 2 Then
                    ' expand range (essentially recalculate the ranges for Flux_high and Flux_low
                    ' centered around Flux
                    Flux_high = Flux_high * 2
                    If Flux_high > Flux_max Then Flux_high = Flux_max
                    Flux_low = Flux_low / 2
                    If Flux_low < Flux_min Then Flux_low = Flux_min
                End If
            End If
            ' Once the simple path has closed the bracket, the code widens it and switches to the
            ' complex path, so the loop continues. Example: a bracket from 0.0199 to 0.02 becomes
            ' 0.00995 to 0.04, clamped to the range from Flux_min to Flux_max.
            If bComplexAllowed And Not ComplexIonicFlag And Flux_high - Flux_low <= 0.0005 * Flux_high Then
                ' you ran the simple solution already, now run the complex algorithm
                ' expand range (essentially recalculate the ranges for Flux_high and Flux_low
                ' centered around Flux
                Flux_high = Flux_high * 2
                If Flux_high > Flux_max Then Flux_high = Flux_max
                Flux_low = Flux_low / 2
                If Flux_low < Flux_min Then Flux_low = Flux_min
                ComplexIonicFlag = True
            End If

            If iLoop > MaxLoops Then
                EH.colMsg.Add("Loop C exceeded " & MaxLoops & " in cElement:perform_calculations.")
                Return 1
            End If
            ' A NaN lower bound would make the bracket test at the loop end fail on every pass, so
            ' it is reset to 0.
            If Double.IsNaN(Flux_low) Then Flux_low = 0
        Loop Until bConverged And Math.Abs(Flux_high - Flux_low) <= 0.0005 * Flux_high

        If iLoop > iMaxOuterLoops Then iMaxOuterLoops = iLoop
        ' The final flux is the bracket midpoint. Permeate.flow keeps the value set from the last
        ' trial flux at the top of loop C.
        Flux = (Flux_low + Flux_high) / 2
        If pdrop < CurFeed.Pressure Then
            Concentrate.Pressure = CurFeed.Pressure - pdrop
        Else
            Concentrate.Pressure = 0
        End If
        ' we know the permeate and concentrate flows.. fix the concentration values
        perform_calculations = 0

        ' Example: CurFeed 95 with permeate 91 gives 91·1.05 = 95.55 > 95. The element is then
        ' treated as passing the whole treated feed as permeate, at its net pressure. The
        ' concentrate becomes just the bypass, and the function returns 4.
        If CurFeed.flow < Permeate.flow * 1.05 Then
            Permeate.copy_from(CurFeed, "Element.perform_calcs")
            Concentrate.copy_from(bypass_stream, "Element.perform_calcs")
            perform_calculations = 4
            Exit Function
        End If
        If pdrop > CurFeed.Pressure Then
            perform_calculations = 99
        End If
        Permeate.temperature = CurFeed.temperature
        Permeate.pH = CurFeed.pH
        ' Concentrate by mass balance: Cc = (Cf·Qf − Cp·Qp)/Qc. Example: Cf 1000, Qf 95, Cp 20, Qp
        ' 15 and Qc 80 give (95000 − 300)/80 = 1183.75. At zero concentrate flow the old
        ' concentrations are left in place.
        Concentrate.flow = CurFeed.flow - Permeate.flow
        Concentrate.temperature = CurFeed.temperature
        Concentrate.pH = CurFeed.pH
        If Concentrate.flow > 0 Then
            For i3 = 1 To CurFeed.Solute.Count
                Concentrate.Solute(i3).Concentration = ((CurFeed.Solute(i3).Concentration * CurFeed.flow) - (Permeate.Solute(i3).Concentration * Permeate.flow)) / Concentrate.flow
            Next i3
        End If
        Permeate.Rebalance("Element.perform_calculations")
        CurFeed.Pressure = CurFeed.Pressure + Permeate.Pressure
        Concentrate.Pressure = Concentrate.Pressure + Permeate.Pressure
        Concentrate.merge_streams(Concentrate, bypass_stream)
        perform_calculations = 0
        Exit Function
ErrorHandler:
        ' Any runtime error in the solve ends here. The streams keep whatever values the
        ' interrupted step had already written.
        EH.colMsg.Add("*Exception in Element:perform_calculations: " & Err.Description)
        perform_calculations = 1
    End Function
    ''' <summary>
    ''' Collects every charged solute with a concentration above 1 into zero-based ComplexIonicCalc
    ''' arrays, converting mass concentrations to molar by dividing by molecular weight. It scales
    ''' Dm, the feed flow and the flux by 60·24, runs MembCalc2Flux, and converts the returned
    ''' CpTemp values back into permeate mass concentrations. iPointer maps each packed index back
    ''' to its solute index.
    ''' </summary>
    Private Sub DoComplexIonicCalc(ByRef Flux As Double, ByRef PolarTempExp2() As Double)
        'calculates new permeate concentrations for charge species

        Dim iPointer(15) As Integer
        Dim dConc() As Double
        Dim IC As Integer
        Dim iP As Integer

        ReDim dConc(30)
        On Error GoTo ErrorHandler

        ' RetrieveIonicDms fills dConc by solute index, up to index 30, from the values the
        ' membrane set up in CalculateDms.
        Me.Membrane.RetrieveIonicDms(dConc)
        iP = 0
        For IC = 1 To CurFeed.Solute.Count
            If CurFeed.Solute(IC).Ionic_Charge <> 0 And 1 < CurFeed.Solute(IC).Concentration Then
                iP = iP + 1
                iPointer(iP - 1) = IC
                ComplexIonicCalc.Charge(iP - 1) = CurFeed.Solute(IC).Ionic_Charge
                ComplexIonicCalc.DiffConst(iP - 1) = CurFeed.Solute(IC).Diffusion_Constant
                ComplexIonicCalc.Dm(iP - 1) = dConc(IC) * 60 * 24
                ComplexIonicCalc.CfEnter(iP - 1) = CurFeed.Solute(IC).Concentration / Feed.Solute(IC).Molecular_Weight
                ComplexIonicCalc.PolarTempExp3(iP - 1) = PolarTempExp2(IC)
                ComplexIonicCalc.CpTemp(iP - 1) = Permeate.Solute(IC).Concentration / Permeate.Solute(IC).Molecular_Weight
            End If
        Next IC
        ' With no qualifying solute, the permeate is left unchanged.
        If iP > 0 Then
            ComplexIonicCalc.Area = Construction.Effective_Surface_Area * 10.764
            ComplexIonicCalc.MembCalc2Flux(iP, CurFeed.flow * 60 * 24, Flux * 60 * 24)
            For IC = 0 To iP - 1
                Permeate.Solute(iPointer(IC)).Concentration = ComplexIonicCalc.CpTemp(IC) * Permeate.Solute(iPointer(IC)).Molecular_Weight
            Next IC
        End If
        Exit Sub
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:DoComplexIonicCalc: " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds a per-solute polarization exponent exp(J·1440·k/(K·D^(2/3))), where K grows with the
    ''' channel Reynolds number. The Feed parameter hides the Feed field, and the caller passes the
    ''' element's full Feed with the treated mid flow. Doubling the flux squares the exponential,
    ''' since e^(2x) = (e^x)².
    ''' </summary>
    Private Sub GetPolarTempExp(ByRef polartempexp() As Double, ByRef Flux As Double, ByRef MidFlow As Double, ByRef Feed As Stream)
        Dim re As Double
        Dim dArray2(Feed.Solute.Count) As Double
        Dim average_diffusion_constant As Double
        Dim actual_flux As Double
        Dim characteristic_diameter As Double
        Dim turbulence_factor As Double
        Dim dConc(Feed.Solute.Count) As Double
        Dim i3 As Short
        On Error GoTo ErrorHandler

        average_diffusion_constant = 0
        Dim avg_D_over_Z As Double = 0

        For i3 = 1 To Feed.Solute.Count
            With Feed.Solute(i3)
                dConc(i3) = .Concentration / .Molecular_Weight
                ' average_diffusion_constant accumulates Σz²·c in molar terms, and avg_D_over_Z
                ' accumulates Σc·z/D.
                average_diffusion_constant += (.Ionic_Charge * .Ionic_Charge * dConc(i3))
                avg_D_over_Z += dConc(i3) * .Ionic_Charge / .Diffusion_Constant
            End With
        Next i3
        For i3 = 1 To Feed.Solute.Count
            With Feed.Solute(i3)
                If dConc(i3) * average_diffusion_constant <> 0 Then
                    ' A charged solute gets the coupled diffusivity 1/(1/D − z·Σ(c·z/D)/Σ(z²·c)).
                    ' A solute with zero molar concentration, or a stream with zero Σz²·c, keeps
                    ' its own D.
                    dArray2(i3) = 1 / (1 / .Diffusion_Constant - avg_D_over_Z * .Ionic_Charge / average_diffusion_constant)
                Else
                    dArray2(i3) = .Diffusion_Constant
                End If
            End With
        Next i3

        characteristic_diameter = 2 * Construction.Brine_Thickness
        ' The velocity is the flow over the channel cross-section (thickness × area / path length)
        ' times Vbase. The Reynolds number uses a hydraulic diameter of twice the brine thickness.
        actual_flux = MidFlow / (Construction.Brine_Thickness * Construction.Effective_Surface_Area / Construction.Path_Length) * Vbase
        re = actual_flux * characteristic_diameter / Feed.kinematic_viscosity
        turbulence_factor = 0.000001 * Construction.Polarization_Coefficient _
                    / 1 * re ^ Construction.Polarization_Exponent _
                    * Feed.kinematic_viscosity ^ (1 / 3) / characteristic_diameter
        For i3 = 1 To Feed.Solute.Count
            If Feed.Solute(i3).Ionic_Charge <> 0 Then
                ' Charged solutes use the coupled diffusivity from dArray2, and uncharged ones use
                ' their own diffusion constant.
                polartempexp(i3) = Math.Exp(Flux * 1440 * 0.000000471596 / (turbulence_factor * dArray2(i3) ^ (2 / 3)))
            Else
                polartempexp(i3) = Math.Exp(Flux * 1440 * 0.000000471596 / (turbulence_factor * Feed.Solute(i3).Diffusion_Constant ^ (2 / 3)))
            End If
        Next i3
        Exit Sub
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:GetPolarTempExp: " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Computes the same polarization factor as loop C, but from molar concentrations. It is set to
    ''' 1 when the feed molar concentration is zero and is floored at 1 in every case.
    ''' </summary>
    Private Sub IonicPolarization(ByRef polarization_factor() As Double, _
            ByRef polartempexp() As Double, ByRef Feed As Stream, ByRef perm As Stream)

        Dim f As Double
        Dim p As Double
        Dim i3 As Integer

        On Error GoTo ErrorHandler

        For i3 = 1 To Feed.Solute.Count
            f = Feed.Solute(i3).Concentration / Feed.Solute(i3).Molecular_Weight
            p = perm.Solute(i3).Concentration / perm.Solute(i3).Molecular_Weight
            If f <> 0 Then
                polarization_factor(i3) = p / f + polartempexp(i3) * (f - p) / f
            Else
                polarization_factor(i3) = 1
            End If
            If polarization_factor(i3) < 1 Then polarization_factor(i3) = 1
        Next i3
        Exit Sub
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:IonicPolarization: " & Err.Description)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Computes the channel pressure drop using the mean cross flow CurFeed.flow − Permeate.flow/2
    ''' read from the fields. It returns Dp = k·coefficient·Re^exponent·L/d·v², or 0 when the
    ''' velocity is not positive.
    ''' </summary>
    Private Function pressure_drop_within_element() As Double
        On Error GoTo ErrorHandler

        Dim cross_velocity As Double
        Dim cross_flow As Double
        Dim cross_flow_characteristic_diameter As Double
        Dim Dp As Double
        Dim Re As Double
        With Construction
            cross_flow = (CurFeed.flow - Permeate.flow / 2)
            cross_flow_characteristic_diameter = (2 * .Brine_Thickness)
            ' flow is the flow in a single feed channel area (two membrane leaves)
            cross_velocity = cross_flow / (.Brine_Thickness * .Effective_Surface_Area / .Path_Length) * Vbase
            If cross_velocity > 0 Then
                Re = cross_velocity * cross_flow_characteristic_diameter / CurFeed.kinematic_viscosity
                Dp = 0.28962934199999996 * .Pressure_Drop_Coefficient _
                        * Re ^ .Pressure_Drop_Exponent _
                        * .Path_Length / cross_flow_characteristic_diameter _
                        * (cross_velocity ^ 2)
            Else
                Dp = 0
            End If
        End With
        pressure_drop_within_element = Dp
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:pressure_drop_within_element: " & Err.Description)
        Return Dp
    End Function
    ''' <summary>
    ''' Uses the same correlation as pressure_drop_within_element, but on the flow of the passed
    ''' stream. It writes intermediate values with PrintLine, so LogFile must be an open file
    ''' number. Since Re ∝ v, Dp ∝ v^(2+exponent). Example: with exponent −0.2, doubling the flow
    ''' multiplies Dp by 2^1.8 ≈ 3.48. On error it returns 0.
    ''' </summary>
    Private Function Element_Pressure_Drop(ByRef Feed As Stream) As Double
        Dim Re As Double
        On Error GoTo ErrorHandler

        Dim cross_velocity As Double
        Dim Dp As Double
        Dim cross_flow As Double
        Dim characteristic_diameter As Double

        PrintLine(LogFile, "Element:Element_Pressure_Drop")
        cross_flow = Feed.flow
        With Construction
            characteristic_diameter = (2 * .Brine_Thickness)
            ' flow is the flow in a single feed channel area (two membrane leaves)
            ' this number is in gpd except for the Vbase which gets it in gpm and converts the whole of it into feet/sec
            ' Re is the Reynolds number
            cross_velocity = cross_flow / (.Brine_Thickness * .Effective_Surface_Area / .Path_Length) * Vbase
            PrintLine(LogFile, " flow=" & cross_flow)
            PrintLine(LogFile, " cross_flow=" & cross_velocity)
            If cross_velocity > 0 Then
                Re = cross_velocity * characteristic_diameter / Feed.kinematic_viscosity
                Dp = 0.28962934199999996 * .Pressure_Drop_Coefficient _
                        * Re ^ .Pressure_Drop_Exponent _
                        * .Path_Length / characteristic_diameter _
                        * (cross_velocity ^ 2)
            Else
                Dp = 0
            End If
        End With
        PrintLine(LogFile, " Feed.kinematic_viscosity=" & Feed.kinematic_viscosity)
        PrintLine(LogFile, " Reynolds_number=" & Re)
        PrintLine(LogFile, " DeltaP=" & Dp)
        Element_Pressure_Drop = Dp
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:Element_Pressure_Drop: " & Err.Description)
        Exit Function
    End Function
    ''' <summary>
    ''' Adds resistances in series, 1/A = R_fixed + TDS_perm, where R_fixed rises above 300 osmotic
    ''' pressure. It then applies a correction built from tanh(x), written out in exponentials and
    ''' scaled by the ratio of kinematic viscosity to a reference value.
    ''' </summary>
    Private Function effective_A_value(ByRef FeedTDS As Double, ByRef FeedOsmoticPressure As Double) As Double
        On Error GoTo ErrorHandler

        Dim MassTransCoeff As Double
        Dim CorrectionTerm As Double
        Dim Alpha As Double
        Dim TDS_perm As Double
        Dim TDS_DMS As Double = 40
        Dim RoseMassTransCoeff As Double

        If FeedOsmoticPressure < 300 Then
            RoseMassTransCoeff = 1 / 0.016944
        Else
            RoseMassTransCoeff = (1 + (0.812 * (FeedOsmoticPressure - 300))) / (0.016944)
        End If
        TDS_perm = (1 - Math.Exp(-1400 / 392) + Math.Exp((FeedOsmoticPressure - 1400) / 392)) / eMembrane.A_value
        MassTransCoeff = 1 / (RoseMassTransCoeff + TDS_perm)
        Dim DiffusionCoeff As Double = Math.Sqrt(MassTransCoeff * TDS_DMS * Construction.Leaf_Length * Construction.Leaf_Length * 82.81)
        Alpha = (Math.Exp(DiffusionCoeff) - Math.Exp(-DiffusionCoeff)) / (Math.Exp(DiffusionCoeff) + Math.Exp(-DiffusionCoeff))
        CorrectionTerm = 1 - ((1 - Alpha / DiffusionCoeff) * CurFeed.kinematic_viscosity / 1.037413244E-06)
        effective_A_value = MassTransCoeff * CorrectionTerm
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:effective_A_value: " & Err.Description)
        Exit Function
    End Function
    Private Function effective_A_value2(ByRef FeedTDS As Double, ByRef FeedOsmoticPressure As Double, ByRef AppliedPressure As Double) As Double
        On Error GoTo ErrorHandler
        Dim effectiveA As Double
        Dim Ap As Double
        Dim CorrectionTerm As Double
        Dim Alpha As Double
        Dim delP As Double
        Dim TDS_perm As Double
        ' invAprime is the membrane's own resistance left after the fixed resistance 1/0.016944 is
        ' removed.
        Dim invAprime As Double = (1 / eMembrane.A_value) - 1 / 0.016944

        If FeedOsmoticPressure < 2000 Then
            TDS_perm = (1 - Math.Exp(-1400 / 392) + Math.Exp((FeedOsmoticPressure - 1400) / 392)) * invAprime
            Ap = TDS_perm + 1 / 0.016944
            Dim PermeatePD As Double
            Dim DiffusionCoeff As Double
            Dim Cfact As Double
            ' Cfact is a non-positive slope of permeability against pressure. Its coefficients
            ' depend on whether PercentPolysulfoneSolids exceeds 15, and it is scaled by 1.4% per
            ' °C away from 25.
            If (eMembrane.PercentPolysulfoneSolids > 15) Then
                Cfact = (-0.000772 * (1440 / Ap)) + 0.0000277
                If Cfact > 0 Then Cfact = 0
            Else
                Cfact = (-0.000425 * (1440 / Ap)) + 0.0000114
                If Cfact > 0 Then Cfact = 0
            End If
            Cfact = (1 + (0.014 * (CurFeed.temperature - 25))) * Cfact
            If Cfact = 0 Then
                effectiveA = 1 / Ap
            Else
                ' delP = −b/(2·Cfact) is the vertex of the parabola P·(b + Cfact·P). Below the
                ' vertex, the linear form is used at the applied pressure; above it, the value at
                ' the vertex is scaled down by delP/P.
                delP = -(1440 / Ap) / (2 * Cfact)
                If delP > AppliedPressure Then
                    effectiveA = ((Cfact * AppliedPressure) + (1440 / Ap)) / 60 / 24
                Else
                    effectiveA = ((Cfact * delP) + (1440 / Ap)) / 60 / 24
                    effectiveA = effectiveA * delP / AppliedPressure
                End If
            End If
            If effectiveA < 0.00000001 Then
                effective_A_value2 = 0.00000001
            Else
                PermeatePD = StandardPermeatePD(AppliedPressure)
                DiffusionCoeff = Math.Sqrt(PermeatePD * Construction.Leaf_Length * Construction.Leaf_Length * 82.81 * effectiveA)
                Alpha = (Math.Exp(DiffusionCoeff) - Math.Exp(-DiffusionCoeff)) / (Math.Exp(DiffusionCoeff) + Math.Exp(-DiffusionCoeff))
                ' The correction reduces to tanh(x)/x. Example: x = 1 gives 0.7616, and small x
                ' gives values near 1.
                CorrectionTerm = 1 - (1 - Alpha / DiffusionCoeff)
                effective_A_value2 = CorrectionTerm * effectiveA
            End If
        Else
            effective_A_value2 = 0.00000001
        End If
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:effective_A_value2: " & Err.Description)
        Exit Function
    End Function
    Private Function effective_A_value3(ByRef FeedOsmoticPressure As Double, ByRef AppliedPressure As Double) As Double
        ' brackish water
        Dim Ap As Double
        Dim dFS_OsmoticPressure3 As Double
        Dim dFS_OsmoticPressure2 As Double
        Dim dFS_OsmoticPressure As Double
        Dim AvalPD As Double
        Dim offset As Double
        Dim delP_divisor As Double
        Dim Cfact_slope As Double = 0.00042535
        Dim temperature_factor_high As Double = 0.00503
        Dim temperature_factor_low As Double = 0.01611
        delP_divisor = 2

        On Error GoTo ErrorHandler

        Dim CorrectionTerm As Double
        Dim Alpha As Double
        Dim delP As Double
        Dim effectivePD As Double
        Dim sKey As String
        Dim DiffusionCoeff As Double
        Dim Cfact As Double

        If eMembrane.PercentPolysulfoneSolids > 15 Then
            Cfact = (-0.000772 * (eMembrane.A_value * 60 * 24)) + 0.0000277
            If Cfact > 0 Then Cfact = 0
        Else
            ' When bUse61Constants is False, a second set of slope, temperature and vertex-divisor
            ' constants is used for the lower-solids membranes.
            If bUse61Constants = False Then
                Cfact_slope = 0.00048355
                temperature_factor_high = 0.027
                temperature_factor_low = 0.0172
                delP_divisor = 1.4
            End If
            Cfact = (-Cfact_slope * (eMembrane.A_value * 60 * 24)) + 0.0000114
            If Cfact > 0 Then Cfact = 0
        End If
        ' Compaction effect
        ' Above and below 25 °C, different slopes scale Cfact.
        If CurFeed.temperature > 25 Then
            Cfact = (1 + (temperature_factor_high * (CurFeed.temperature - 25))) * Cfact
        Else
            Cfact = (1 + (temperature_factor_low * (CurFeed.temperature - 25))) * Cfact
        End If
        If Cfact = 0 Then
            AvalPD = eMembrane.A_value
        Else
            ' Example with bUse61Constants set, A 0.0001 at 25 °C: Cfact = −0.00042535·0.144 +
            ' 0.0000114 = −0.00004985, and delP = 0.144/0.0000997 ≈ 1444. At 200 applied, AvalPD =
            ' (0.144 − 0.00997)/1440 ≈ 0.0000931, about 7% below A.
            delP = -(1440 * eMembrane.A_value) / (delP_divisor * Cfact)
            If delP > AppliedPressure Then
                AvalPD = ((Cfact * AppliedPressure) + (1440 * eMembrane.A_value)) / 60 / 24
            Else
                AvalPD = ((Cfact * delP) + (1440 * eMembrane.A_value)) / 60 / 24
                AvalPD = AvalPD * delP / AppliedPressure
            End If
        End If
        If bHysteresisON = True And _
            nRunNumber = 2 And _
            eMembrane.PercentPolysulfoneSolids < 15 Then

            ' On run 2, AvalPD is replaced by the value stored on run 1 under "stage-element". A
            ' key missing from colAvals raises an error; the handler then logs the key, and the
            ' function returns 0.
            sKey = sCurrentStage & "-" & nCurrentElement
            If bPermeateSplit = True AndAlso sCurrentStage.StartsWith("P1") Then
                ' There may be a hysteresis correction in effect
                ' cycle thru the A matrix and key off of the first value
                ' that is different in a positive manner.....
                Dim iStageNum As Short
                ' For "P1…" stages under a permeate split, the fifth character is read as a stage
                ' digit. Example: a digit 3 with element 2 gives a key of the first four
                ' characters plus "2-2", which points at the previous stage's entry.
                iStageNum = CInt(sCurrentStage.Substring(4, 1))
                If iStageNum > 1 Then
                    iStageNum = iStageNum - 1
                    sKey = sCurrentStage.Substring(0, 4)
                    sKey = sKey & iStageNum.ToString
                    sKey = sKey & "-" & nCurrentElement
                End If
            End If
            AvalPD = colAvals(sKey)
        End If
        ' The pressure term in dFS_OsmoticPressure stops growing above an applied pressure of 800.
        If AppliedPressure > 800 Then
            dFS_OsmoticPressure = 1 / (1 / 0.016944 + (0.0035455 * 800 * 800))
        Else
            ' old method
            dFS_OsmoticPressure = 1 / (1 / 0.016944 + (0.0035455 * AppliedPressure * AppliedPressure))
        End If
        dFS_OsmoticPressure2 = 1 / (1 / eMembrane.A_value - 1 / dFS_OsmoticPressure)
        ' offset carries the pressure-compaction loss as an extra resistance on top of the
        ' osmotic-pressure model.
        offset = 1 / AvalPD - 1 / dFS_OsmoticPressure2
        If FeedOsmoticPressure < 2000 Then
            ' The scaling factor is 0.1 + 0.9/(1 − e^−6 + e^((OP−900)/150)). It is exactly 1 at OP
            ' 0, about 0.55 at OP 900, and falls toward 0.1 at high OP.
            dFS_OsmoticPressure3 = dFS_OsmoticPressure2 * (0.1 + (0.9 / (1 - Math.Exp(-6) + Math.Exp((FeedOsmoticPressure - 900) / 150))))
            Ap = 1 / (offset + 1 / dFS_OsmoticPressure3)
            ' compaction is the same here.... we just changed the membrane coefficients
            If Ap > 0.00000001 Then
                effectivePD = StandardPermeatePD(AppliedPressure)
                DiffusionCoeff = Math.Sqrt(effectivePD * Construction.Leaf_Length * Construction.Leaf_Length * 82.81 * Ap)
                Alpha = (Math.Exp(DiffusionCoeff) - Math.Exp(-DiffusionCoeff)) / (Math.Exp(DiffusionCoeff) + Math.Exp(-DiffusionCoeff))
                CorrectionTerm = 1 - (1 - Alpha / DiffusionCoeff)
                effective_A_value3 = CorrectionTerm * Ap
            Else
                effective_A_value3 = 0.00000001
            End If
        Else
            effective_A_value3 = 0.00000001
        End If
        ' Run 1 stores AvalPD, taken before the osmotic scaling, under "stage-element" and
        ' replaces any earlier entry for that key.
        If bHysteresisON AndAlso nRunNumber = 1 And eMembrane.PercentPolysulfoneSolids < 15 Then
            sKey = sCurrentStage & "-" & nCurrentElement
            If (Not (colAvals.Contains(sKey))) Then
                colAvals.Add(AvalPD, sKey)
            Else
                colAvals.Remove(sKey)
                colAvals.Add(AvalPD, sKey)
            End If
        End If
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:effective_A_value3: " & Err.Description & " key=" & sKey)
        Exit Function
    End Function
    ''' <summary>
    ''' Example: at 200 applied, a membrane at or below 15% solids gives 97.17 + 8.5 = 105.67.
    ''' </summary>
    Private Function StandardPermeatePD(ByRef AppliedPressure As Double) As Double
        'regression results on 1000 old FTs for spiral oxidized and non-oxidized membrane
        On Error GoTo ErrorHandler

        If eMembrane.PercentPolysulfoneSolids > 15 Then
            StandardPermeatePD = 25.99 + 0.075 * AppliedPressure
        Else
            StandardPermeatePD = 97.17 + 0.0425 * AppliedPressure
        End If
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:StandardPermeatePD: " & Err.Description)
        Exit Function
    End Function
    ''' <summary>
    ''' Applies only above 14% polysulfone solids and only above the pressure pref. Example: at 20%
    ''' solids, the slope is 0.000843; at 25 °C or below, the intercept is 1 and pref is 800. At
    ''' 1000 this gives A·(1 − 0.000843·200) = 0.831·A.
    ''' </summary>
    Private Function CompactionCorrection(ByRef Avalue As Double, ByRef PercentPSF As Double, ByRef Pressure As Double, ByRef temperature As Double) As Double
        On Error GoTo ErrorHandler

        Dim slope As Double
        Dim intercept As Double
        Dim pref As Double
        If PercentPSF > 14 Then
            slope = -0.0010146 + 0.00009288 * PercentPSF
            If temperature > 25 Then
                intercept = 1.13097 + (-0.0052388 * temperature)
            Else
                intercept = 1
            End If
            pref = 800 + ((intercept - 1) / (intercept * slope))
            If Pressure > pref Then
                CompactionCorrection = intercept * (Avalue - Avalue * slope * (Pressure - 800))
            Else
                CompactionCorrection = Avalue
            End If
        Else
            CompactionCorrection = Avalue
        End If
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:CompactionCorrection: " & Err.Description)
    End Function
    ''' <summary>
    ''' Arrhenius-style factor exp(k·(1/298.15 − 1/T)), which equals 1 at 25 °C, with separate k
    ''' values above and below 25 °C. Example: k = 2500 at 35 °C gives exp(2500·0.0001088) ≈ 1.31.
    ''' On error it returns 0.
    ''' </summary>
    Private Function temperature_correction_factor(ByRef temperature As Double) As Double
        On Error GoTo ErrorHandler

        If temperature > 25 Then
            temperature_correction_factor = Math.Exp(eMembrane.A_TCF_Factor_Hi * ((1 / 298.15) - 1 / (temperature + 273.15)))
        Else
            temperature_correction_factor = Math.Exp(eMembrane.A_TCF_Factor_Lo * ((1 / 298.15) - 1 / (temperature + 273.15)))
        End If
        Exit Function
ErrorHandler:
        EH.colMsg.Add("*Exception in Element:temperature_correction_factor: " & Err.Description)
    End Function
End Class
