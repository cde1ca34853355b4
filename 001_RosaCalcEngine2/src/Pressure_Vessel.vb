''' <summary>
''' One pressure vessel. Its elements run in series, each taking the previous element's concentrate
''' as feed. Their permeates are summed into the vessel permeate stream.
''' </summary>
Public Class Pressure_Vessel
    Private mvarElement As New colElements
    Private mvarFeed_Stream As New Stream("Pressure_Vessel.Feed")
    Private mvarPermeate_Stream As New Stream("Pressure_Vessel.Permeate")
    Private mvarConcentrate_Stream As New Stream("Pressure_Vessel.Concentrate")

    Private mvarPermeatePressure As Double
    Private mvarStage As Integer

    Public ReadOnly Property Element() As colElements
        Get
            Element = mvarElement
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

    Public ReadOnly Property Permeate_Stream() As Stream
        Get
            Permeate_Stream = mvarPermeate_Stream
        End Get
    End Property

    Public Property Concentrate_Stream() As Stream
        Get
            Concentrate_Stream = mvarConcentrate_Stream
        End Get
        Set(ByVal Value As Stream)
            mvarConcentrate_Stream = Value
        End Set
    End Property

    Public Property PermeatePressure() As Double
        Get
            PermeatePressure = mvarPermeatePressure
        End Get
        Set(ByVal Value As Double)
            mvarPermeatePressure = Value
        End Set
    End Property

    Public WriteOnly Property StageNumber() As Integer
        Set(ByVal Value As Integer)
            mvarStage = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs only in the permeate-split case. dElementSplitPercent divides one element between two
    ''' stages. With 0.4, P1 S1 calculates the split element with 40% of its area and path length,
    ''' and P1 S2 calculates element 1 with the remaining 60%.
    ''' </summary>
    Private Sub ModifyConstructionData()
        'Procedure MODIFIES the element
        'surface area and path length
        'for permeate splitting for
        'CRL calculation
        Dim SplitType As ElementType

        'If the users permeate pressure is being
        'used, this routine is never called
        'Modify surface area and path length
        'on advancing materials CIP elements
        If sCurrentStage = "P1 S1" Then
            'Save off original path length and surface area
            dOriginalPathLength = Me.Element.Item(1).ElementType.Path_Length
            ' The originals are saved only in the P1 S1 branch and are always read from element 1.
            ' So P1 S1 must be calculated before P1 S2, and ResetConstructionData writes element
            ' 1's dimensions back to whichever element was split.
            dOriginalEffSurfaceArea = Me.Element.Item(1).ElementType.Effective_Surface_Area

            SplitType = Me.Element.Item(nElementWhichSplitOccurs).ElementType
            SplitType.Effective_Surface_Area = SplitType.Effective_Surface_Area * dElementSplitPercent
            SplitType.Path_Length = SplitType.Path_Length * dElementSplitPercent

            bModifyP1S1 = True
        End If
        ' P1 S2 always scales element 1 by the complement fraction and saves nothing. It reuses
        ' the originals recorded during P1 S1.
        If sCurrentStage = "P1 S2" Then
            SplitType = Me.Element.Item(1).ElementType
            SplitType.Effective_Surface_Area = SplitType.Effective_Surface_Area * (1 - dElementSplitPercent)
            SplitType.Path_Length = SplitType.Path_Length * (1 - dElementSplitPercent)

            bModifyP1S2 = True
        End If
    End Sub


    ''' <summary>
    ''' Must follow each ModifyConstructionData call once that element is calculated. Otherwise the
    ''' already scaled area and length would be scaled again on the next pass.
    ''' </summary>
    Private Sub ResetConstructionData(ByVal i As Integer)
        'Procedure RESETS the first element in
        'the array to its original path length
        'and surface area

        Me.Element.Item(i).ElementType.Path_Length = dOriginalPathLength
        Me.Element.Item(i).ElementType.Effective_Surface_Area = dOriginalEffSurfaceArea

    End Sub

    ''' <summary>
    ''' Returns 0 on success. Any nonzero code from element 1 is passed straight back. For later
    ''' elements, 1 and any code other than 0, 3 or 4 end the run, while 3 and 4 let it continue.
    ''' ComplexCalc is handed unchanged to every element.
    ''' </summary>
    Public Function perform_calculations(ByRef ComplexCalc As Boolean) As Short
        'Procedure performs mass balance and
        'solute flux calculations on the pressure vessel.
        'Values from the feed and membrane are
        'then averaged and passed to the permeate
        'and concentrate streams.

        'Created on March 29, 2002

        Dim i As Integer
        Dim p As Integer
        Dim RC As Short
        Dim PermPressure As Double
        Dim PrevPressure As Double
        Dim OnForward As Boolean

        On Error GoTo ErrHandler

        'Set current element Global variable
        nCurrentElement = 1
        'First element in the array receives the
        'feed stream from the pressure vessel
        Me.Element.Item(1).Feed_Stream = mvarFeed_Stream

        'Set permeate pressure back to its original value
        'before the next iteration of the loop.
        PermPressure = mvarPermeate_Stream.Pressure
        ' PrevPressure carries the running permeate pressure from element to element. PermPressure
        ' keeps the entry value for the restore at the end.
        PrevPressure = PermPressure

        ' Even stages build permeate pressure from element 1 upward, odd stages from the last
        ' element downward. Each element gets the previous value plus its connector drop plus half
        ' of its own and half of its neighbour's tube drop. Example: starting at 0 with
        ' DPconnector 0.2 and DPFlow 1.0 everywhere gives 0.7 for the first element and 1.9 for
        ' the second. The drops used are those stored on the elements by the previous pass.
        If (mvarStage Mod 2) = 0 Then
            'This means the stage is even - Forward
            OnForward = True
            'Loop through and set permeate pressure
            For p = 1 To Me.Element.Count
                Me.Element.Item(p).Permeate_Stream.Pressure = PrevPressure + Element.Item(p).DPconnector + Me.Element.Item(p).DPFlow / 2

                If p > 1 Then Me.Element.Item(p).Permeate_Stream.Pressure = _
                        Me.Element.Item(p).Permeate_Stream.Pressure + Element.Item(p - 1).DPFlow / 2

                PrevPressure = Me.Element.Item(p).Permeate_Stream.Pressure
            Next
        Else
            'This means the stage is odd - Reverse
            'Loop through and set permeate pressure
            'coming in the other end
            For p = Me.Element.Count To 1 Step -1
                Me.Element.Item(p).Permeate_Stream.Pressure = PrevPressure + Me.Element.Item(p).DPconnector + Me.Element.Item(p).DPFlow / 2

                If p < Me.Element.Count Then Me.Element.Item(p).Permeate_Stream.Pressure = _
                        Me.Element.Item(p).Permeate_Stream.Pressure + Element.Item(p + 1).DPFlow / 2

                PrevPressure = Me.Element.Item(p).Permeate_Stream.Pressure
            Next
        End If

        'This is done for CRL calculations for both
        'MaximumFlow and PermeateSplit
        'Modifies the first element in the array
        If bPermeateSplit = True And nElementWhichSplitOccurs = 1 And sCurrentStage = "P1 S1" Then
            ' The dimensions are changed just before element 1 is calculated and reset just after,
            ' so the reduced values affect only that one call.
            ModifyConstructionData()
        End If
        If bPermeateSplit = True And sCurrentStage = "P1 S2" Then
            ModifyConstructionData()
        End If

        'RC will contain feed return code
        'Perform calcs on the first element in the array
        RC = Me.Element.Item(1).perform_calculations(ComplexCalc)

        If bPermeateSplit = True And nElementWhichSplitOccurs = 1 And sCurrentStage = "P1 S1" Then
            ResetConstructionData(1)
        End If
        If bPermeateSplit = True And sCurrentStage = "P1 S2" Then
            ResetConstructionData(1)
        End If

        'Check if return code is bad
        If RC <> 0 Then
            ' Code 3 sends all feed to concentrate and code 4 sends all of it to permeate, so the
            ' vessel streams still balance on return. Other codes leave the streams as they are.
            If RC = 3 Then
                'Too much permeate flowrate - concentrate
                mvarPermeate_Stream.flow = 0
                mvarConcentrate_Stream.flow = mvarFeed_Stream.flow
            ElseIf RC = 4 Then
                'Not enough feed flowrate - permeate
                mvarPermeate_Stream.flow = mvarFeed_Stream.flow
                mvarConcentrate_Stream.flow = 0
            End If

            perform_calculations = RC
            Exit Function
        End If

        'Copy first permeate to perm stream
        mvarPermeate_Stream.copy_from(Me.Element.Item(1).Permeate_Stream, "PV.perform_calcs")

        'Calculate pressure drops over the vessel and adjust the permeate pressure value
        CalcPWTPressureDrops(Me.Element.Item(1), mvarPermeate_Stream, OnForward)

        'Perform calcs on glom of the pressure vessels
        For i = 2 To Me.Element.Count
            'Remember current element counter
            nCurrentElement = i
            'Loop through array, send
            'the concentrate coming
            'from the previous element
            'to the current element
            Me.Element.Item(i).Feed_Stream = Me.Element.Item(i - 1).Concentrate_Stream

            'CRL Developed splits the first element
            'in each train or CIP set.  To accomplish
            'this split, path length and area are modified
            If bPermeateSplit = True And nElementWhichSplitOccurs = i And sCurrentStage = "P1 S1" Then
                ModifyConstructionData()
            End If

            'Perform calcs on the next element in the array
            'Rc will contain element return code
            RC = Me.Element.Item(i).perform_calculations(ComplexCalc)

            If bPermeateSplit = True And nElementWhichSplitOccurs = i And sCurrentStage = "P1 S1" Then
                ResetConstructionData(i)
            End If

            'Check the value of the return code from the previous element
            If RC = 1 Then
                'We encounted an error that is really uncommon - error return code
                Me.mvarPermeate_Stream.Pressure = PermPressure
                perform_calculations = RC
                Exit Function
            End If

            'If RC is anything other than a zero, 3, or 4, remember it
            'and return it
            If RC <> 0 And RC <> 3 And RC <> 4 Then
                ' Codes 3 and 4 from a later element do not stop the loop, and that element's
                ' permeate is still merged.
                If RC <> 3 And RC <> 4 Then
                    Me.mvarPermeate_Stream.Pressure = PermPressure
                    perform_calculations = RC
                    Exit Function
                End If
            End If

            'Add permeate streams and return
            'the total to the vessel permeate stream.
            'This adds perm sidestreams
            mvarPermeate_Stream.merge_streams(mvarPermeate_Stream, _
            Me.Element.Item(i).Permeate_Stream)

            'Computes pressure drop between elements and adjusts permeate pressure accordingly
            CalcPWTPressureDrops(Me.Element.Item(i), mvarPermeate_Stream, (i = Me.Element.Count And OnForward = False))

        Next i

        'Set permeate stream to original pressure
        Me.mvarPermeate_Stream.Pressure = PermPressure

        'Set vessel concentrate stream to
        'the concentrate stream of the
        'last element in the array
        mvarConcentrate_Stream = mvarElement.Item(Me.Element.Count).Concentrate_Stream

        'Provided a satisfactory value is returned back to the stage
        'Pressure vessel maintains the return code for the following situations
        perform_calculations = 0

        Exit Function
ErrHandler:
        EH.colMsg.Add("*Exception in Pressure_Vessel:perform_calculations: " & Err.Description)
        ' Exceptions are logged, not rethrown, and returned as the error code 1.
        perform_calculations = 1

    End Function

    ''' <summary>
    ''' Stores DPFlow (the drop along the element's permeate tube) and DPconnector (the drop through
    ''' the interconnector, or through the adapter when IsLastElement) on CurElement.
    ''' perform_calculations reads both on the next pass. Lengths and diameters are in inches and
    ''' are converted to feet by dividing by 12.
    ''' </summary>
    Private Sub CalcPWTPressureDrops(ByRef CurElement As Element, ByRef CurPermeate As Stream, ByRef IsLastElement As Boolean)
        'Purpose of subroutine is to calculate pressure drops within the pressure vessel
        'The three calculated pressure drops come from
        '   pressure drop in the permeate water collection tube pwt
        '   pressure drop in the interconnector pipe
        '   pressure drop from the permeate adapter for the last element in the vessel

        On Error GoTo ErrHandler
        '
        If CurElement.ElementType.AvgLengthFactor = 0.0# Then
            'When we have an 8 inch reverse stage, the element lengths are
            'set to 0 Lf for efficiency purposes.  However, when return code 3
            'floats back up, it can crash the system during calc UI refresh.
            'This code disallows a divide by zero.
            CurElement.DPFlow = 0
            ' Zero drops add nothing to the permeate pressure chain.
            CurElement.DPconnector = 0
            Exit Sub
        End If

        Dim InsideDiamPWT As Double
        Dim LengthPWT As Double
        Dim InsideDiamConn As Double
        Dim LengthConn As Double
        Dim AdapInsideDiam As Double
        Dim AdapLength As Double



        Dim PermOutletID As Double
        Dim AvgLengthFactor As Double
        Dim CumulativePermFlow As Double
        Dim PermeateFlow As Double
        Dim ShearVelocity As Double
        Dim Reynolds As Double
        Dim FrictionFactor As Double
        Dim Mixing As Double

        '
        InsideDiamPWT = CurElement.ElementType.PWTID
        LengthPWT = CurElement.ElementType.PWTLength
        InsideDiamConn = CurElement.ElementType.InterConnID
        LengthConn = CurElement.ElementType.InterConnLength
        AdapInsideDiam = CurElement.ElementType.AdapterID
        AdapLength = CurElement.ElementType.AdapterLength
        PermOutletID = CurElement.ElementType.PermOutletID
        AvgLengthFactor = CurElement.ElementType.AvgLengthFactor
        ' Dividing by 448.83114 converts gpm to ft³/s, so 10 gpm is about 0.0223 ft³/s. Below,
        ' 62.4 is water density in lb/ft³ and 0.00067197 a viscosity of about 1 cP in lb/(ft·s).
        ' 31.2 and 124.8 are half and twice 62.4.
        CumulativePermFlow = CurPermeate.flow / 448.83114
        ' 2 * cumulative - own permeate is the sum of the tube flow entering and leaving this
        ' element. With 3 cumulative and 1 from this element, that is 2 + 3 = 5. Zero flow gives
        ' Reynolds 0, a negative-infinite log and a friction factor of 0, so the drop is 0 with no
        ' exception.
        PermeateFlow = CurElement.Permeate_Stream.flow / 448.83114
        '
        'Shear velocity using cumulative permeate flow is outlined in formula in CRL Calculation Manual
        ShearVelocity = AvgLengthFactor * (2 * CumulativePermFlow - PermeateFlow) / ((Math.PI / 4) * (InsideDiamPWT / 12) ^ 2)
        'Reynolds number in Permeate Water Tube (PWT) is found using the shear velocity
        Reynolds = ShearVelocity * 62.4 * (InsideDiamPWT / 12) / 0.00067197
        'Friction factor in pwt is found using the smooth friction factor method
        FrictionFactor = 1 / ((1.82 * (Math.Log(Reynolds) / Math.Log(10)) - 1.64) ^ 2)
        'Pressure drop in the Permeate Water Tube is a function of the friction factor
        'per CRL methodology
        CurElement.DPFlow = 31.2 * ShearVelocity ^ 2 * FrictionFactor * (LengthPWT / 12) / (InsideDiamPWT / 12) / 4651.2

        'Average linear velocity through element in permeate water tube (pwt)
        Dim VelocityP As Double
        ' Mixing is the velocity of permeate already in the tube from upstream elements. VelocityP
        ' is the velocity of this element's own permeate.
        Dim VelocityPsq As Double
        Dim PermeateFlowavg As Double

        '
        'There is a second pressure drop in the pwt that is resultant from axial flow effects that are included
        'Assume that the flow that is being mixed is assumed to be proportional to the axial cumulative flow
        Mixing = (CumulativePermFlow - PermeateFlow) / ((Math.PI / 4) * (InsideDiamPWT / 12) ^ 2)
        'flow velocity in the pwt
        VelocityP = PermeateFlow / ((Math.PI / 4) * (InsideDiamPWT / 12) ^ 2)
        VelocityPsq = VelocityP * VelocityP
        'Equation is Mixing * veloc + 1/2* veloc^2
        PermeateFlowavg = (Mixing * VelocityP + (VelocityPsq / 2))

        'overall pressure loss
        CurElement.DPFlow = CurElement.DPFlow + 124.8 * PermeateFlowavg / 4651.2

        'Pressure drop through interconnector adapter
        If IsLastElement Then
            'flow velocity in the adapter
            ShearVelocity = CumulativePermFlow / ((Math.PI / 4) * (AdapInsideDiam / 12) ^ 2)
            'Reynolds number
            Reynolds = ShearVelocity * 62.4 * (AdapInsideDiam / 12) / 0.00067197
        Else
            'flow velocity in the interconnector
            ShearVelocity = CumulativePermFlow / ((Math.PI / 4) * (InsideDiamConn / 12) ^ 2)
            'Reynolds number
            Reynolds = ShearVelocity * 62.4 * (InsideDiamConn / 12) / 0.00067197
        End If
        ' The connector or adapter drop uses the full cumulative flow, not an element average,
        ' through that fitting's own diameter.
        FrictionFactor = 1 / ((1.82 * (Math.Log(Reynolds) / Math.Log(10)) - 1.64) ^ 2)
        'Correct the factor to remove diameter corrections
        Mixing = 31.2 * ShearVelocity ^ 2 / 4651.2
        ' Mixing is reused from here on as a velocity-head factor, not the mixing velocity above.
        If IsLastElement Then
            '(VELOC^2*63/4651.2)*(FF*(PermAdapLen/PermAdapID)+(PermAdapID/PermAdapOutletID)^2)
            '63/4651.2 is .0135 combines 31.2 with conversion of velocity and length from inches to feet
            CurElement.DPconnector = Mixing * (FrictionFactor * AdapLength / AdapInsideDiam + 0.5 * (1 - (AdapInsideDiam / InsideDiamPWT) ^ 2) + (1 - (AdapInsideDiam / PermOutletID) ^ 2) ^ 2)
        Else
            ' The adapter form uses the outlet diameter in its last term. The interconnector form
            ' uses the tube diameter in both ratio terms.
            CurElement.DPconnector = Mixing * (FrictionFactor * LengthConn / InsideDiamConn + 0.5 * (1 - (InsideDiamConn / InsideDiamPWT) ^ 2) + (1 - (InsideDiamConn / InsideDiamPWT) ^ 2) ^ 2)
        End If

        Exit Sub


' An exception is only logged. DPFlow and DPconnector keep whatever was last assigned.
ErrHandler:
        EH.colMsg.Add("*Exception in Pressure_Vessel:CalcPWTPressureDrops: " & Err.Description)

    End Sub
End Class
