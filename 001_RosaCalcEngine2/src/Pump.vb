''' <summary>
''' Searches for the pump pressure that brings the controlled stream's flow to a setpoint, producing
''' one guess per call by bracketing, interpolation and bisection. Each read of the default
''' BoostPressure property records the flow the previous guess produced, narrows a MinPress/MaxPress
''' bracket and returns the next pressure. LoopClosed then checks that flow against Setpoint within
''' Tolerance percent. The two share the Iteration counter and the guess history, so a caller
''' alternates them: read BoostPressure, run the downstream calculation, then check LoopClosed. On
''' convergence LoopClosed resets Iteration and keeps the last pressure as the starting point of the
''' next search.
''' </summary>
Public Class Pump
    Private bReset As Boolean
    Private mvarControlStream As Stream
    Private mvarSetpoint As Double
    Private mvarTolerance As Double
    Private mvarP As Double
    Private mvarI As Double
    Private mvarD As Double
    Private mvarPreviousFlow As Double
    Private mvarPreviousError As Double
    Private mvarPreviousDeltaFlow As Double
    Private mvarControllerOutput As Double
    Private mvarIFactor As Double
    'Guesses
    Private mvarLagErr(0 To 5) As Double
    Private GuessPress(0 To 5) As Double
    Private GuessFlow(0 To 5) As Double
    'Bounds
    Private MinFlow As Double
    Private MaxPress As Double
    Private MinPress As Double
    Private MaxFlow As Double

    Private Iteration As Integer = 0
    Private InitialPress As Double = 0
    Private ReSpread As Boolean
    ''' <summary>
    ''' Upper cap on any returned pressure and on the upper bound MaxPress.
    ''' </summary>
    Private Const MaximumAppliedPressure As Double = 2000  'psia

    Public Sub New()
        mvarControlStream = New Stream("Pump")
    End Sub

    Default Public ReadOnly Property BoostPressure(ByVal ComplexCalc As Boolean, ByVal dSplitFlow As Double, ByVal sFrom As String) As Double
        Get
            On Error GoTo ErrHandler
            Iteration = Iteration + 1
            Dim g As Short
            Dim flow1 As Double, flow2 As Double, press1 As Double, press2 As Double
            Dim p1 As Double, p2 As Double, finalPress As Double
            PrintLine(LogFile, "Pump:BoostPressure Iteration=" & Iteration)
            ' First call of a search: the bracket is reset and the lower bound is set to zero
            ' pressure at zero flow.
            If Iteration = 1 Then
                'Several initializations
                ReSpread = False
                MinPress = 0#
                MinFlow = 0#
                ' A negative MaxPress means no upper bound has been found yet. Later calls expand
                ' the guess geometrically until a flow above setpoint appears.
                MaxPress = -1 'Force code to expand after first iteration
                MaxFlow = -1 'Estimate
                GuessFlow(1) = MinFlow
                GuessPress(1) = MinPress
                'Use existing solution if possible
                If InitialPress > 0 Then
                    finalPress = InitialPress
                Else
                    finalPress = 400 'First guess for all pumps
                End If
            Else
                'Next steps involve some smarter math
                'Save current steam flow in array for convergence measurement
                GuessFlow(0) = mvarControlStream.flow + dSplitFlow
                ' shift - go backwards
                For g = 5 To 1 Step -1
                    ' Each pair moves one slot older. After the loop, slot 1 holds the pair just
                    ' measured, and slot 0 keeps the same values until it is overwritten at the
                    ' end.
                    GuessPress(g) = GuessPress(g - 1)
                    GuessFlow(g) = GuessFlow(g - 1)
                    PrintLine(LogFile, " GuessPress(" & g & ")=" & GuessPress(g).ToString("0.0") & " GuessFlow(" & g & ")=" & GuessFlow(g).ToString("0.000"))
                Next g

                'Find bounds
                flow1 = GuessFlow(1)
                press1 = GuessPress(1)
                ' A flow below setpoint means the pressure was too low, so it may raise the lower
                ' bound. A flow above setpoint means the pressure was too high, so it may lower
                ' the upper bound. Each bound moves only inward here.
                If flow1 < mvarSetpoint And press1 > MinPress Then
                    'Update lower bound
                    MinPress = press1
                    MinFlow = flow1
                End If
                If flow1 > mvarSetpoint And (press1 < MaxPress Or MaxPress < 0) Then
                    'Update upper bound
                    MaxPress = press1
                    MaxFlow = flow1
                End If
                'Find initial guess
                If MaxPress < 0 Then
                    'No solution found
                    finalPress = press1 * 1.5 'Geometric expansion
                    ' Example: starting from 400, the guesses run 600, 900, 1350, then 2025 is
                    ' clipped to 2000. The 2000 also becomes MaxPress, which closes the bracket.
                    If finalPress > MaximumAppliedPressure Then
                        finalPress = MaximumAppliedPressure
                        MaxPress = MaximumAppliedPressure
                    End If
                Else
                    'Try a linear solution
                    p1 = 0
                    p2 = 0 'Default to bisection approach
                    'Lagrange Interpolation
                    flow2 = GuessFlow(2)
                    press2 = GuessPress(2)

                    ' Quadratic Lagrange interpolation through the three newest points, solved for
                    ' the pressure at the setpoint flow. It needs three distinct flows so that no
                    ' denominator is zero.
                    If Iteration > 2 And flow1 <> flow2 And flow2 <> GuessFlow(3) And flow1 <> GuessFlow(3) Then
                        p2 = press1 * (mvarSetpoint - flow2) * (mvarSetpoint - GuessFlow(3)) / ((flow1 - flow2) * (flow1 - GuessFlow(3))) + _
                             press2 * (mvarSetpoint - flow1) * (mvarSetpoint - GuessFlow(3)) / ((flow2 - flow1) * (flow2 - GuessFlow(3))) + _
                             GuessPress(3) * (mvarSetpoint - flow1) * (mvarSetpoint - flow2) / ((GuessFlow(3) - flow1) * (GuessFlow(3) - flow2))
                    End If
                    'Use estimate if available
                    If MaxFlow > MinFlow Then
                        'linear interpolation over region
                        p1 = MinPress * (mvarSetpoint - MaxFlow) / (MinFlow - MaxFlow) + _
                               MaxPress * (mvarSetpoint - MinFlow) / (MaxFlow - MinFlow)
                    End If
                    ' p1 is the straight-line pressure between the bounds. With MinPress 200 at
                    ' flow 80, MaxPress 300 at flow 120 and setpoint 100, p1 = 200·0.5 + 300·0.5 =
                    ' 250.
                    PrintLine(LogFile, " p1=" & p1.ToString("0.0") & " p2=" & p2.ToString("0.0") & " MaxFlow=" & MaxFlow.ToString("0.0"))
                    PrintLine(LogFile, " MinPress=" & MinPress.ToString("0.0") & " MaxPress=" & MaxPress.ToString("0.0"))
                    'Pick best value to return
                    finalPress = (MinPress + MaxPress) / 2 'Bisection Method
                    ' interpolate
                    If MinPress < p1 And p1 < MaxPress Then
                        'Value is in range
                        If InitialPress = 0 Then
                            ' Without a prior converged pressure, p1 is used only if the latest
                            ' flow stayed below MaxFlow; otherwise the midpoint stands.
                            If GuessFlow(0) < MaxFlow Then
                                finalPress = p1
                            End If
                        Else
                            finalPress = p1
                        End If
                    End If
                    ' The quadratic estimate wins whenever it lies strictly inside the bracket.
                    ' Otherwise the result stays at p1 or the bisection midpoint.
                    If MinPress < p2 And p2 < MaxPress Then
                        finalPress = p2
                    End If
                End If
            End If
            ' Stored so that the next call can pair this pressure with the flow it produces.
            GuessPress(0) = finalPress
            Return finalPress
' On an error the message is logged and the property returns the Double default of 0.
ErrHandler:
            EH.colMsg.Add("*Exception in Pump:BoostPressure: " & Err.Description)

        End Get
    End Property

    '***********************************************

    Public ReadOnly Property LoopClosed() As Boolean
        Get
            On Error GoTo ErrHandler
            PrintLine(LogFile, "Pump:LoopClosed")
            PrintLine(LogFile, "  mvarTolerance=" & mvarTolerance)
            ' Relative error against the setpoint, with the P1S1 permeate flow added to the stream
            ' flow; Tolerance is a percentage. Example: setpoint 100 and total flow 99 give 1/199
            ' ≈ 0.5%, which counts as closed for Tolerance 1.
            LoopClosed = Math.Abs(mvarSetpoint - (mvarControlStream.flow + dCurrentP1S1PermFlow)) / (mvarSetpoint + (mvarControlStream.flow + dCurrentP1S1PermFlow)) < mvarTolerance / 100
            'Did not converge to local point
            If Not LoopClosed And Iteration > 2 Then
                ' Check system convergence
                LoopClosed = Math.Abs(MaxPress - MinPress) / (MaxPress + MinPress) < mvarTolerance / 100
                ' If the bracket has collapsed without the flow test passing, it is widened by 10%
                ' each way and the loop is kept open. This happens once per search, because
                ' ReSpread is cleared only when BoostPressure starts a new search.
                If LoopClosed And Not ReSpread Then
                    'Numerical Roundoff precautions - signs of a bad point forcing a close range
                    MinPress = MinPress * 0.9
                    MaxPress = MaxPress * 1.1
                    If MaxPress > MaximumAppliedPressure Then
                        MaxPress = MaximumAppliedPressure
                    End If
                    LoopClosed = False
                    ReSpread = True
                End If
            End If
            ' Resetting Iteration makes the next BoostPressure call start a fresh search from the
            ' converged pressure.
            If LoopClosed Then
                Iteration = 0
                InitialPress = GuessPress(0)

                If Not bReadOnly Then
                    PrintLine(LogFile, "CONVERGED! Iteration reset to 0, InitialPress reset to " & _
                            InitialPress.ToString("0.00") & ", Flow is " & mvarControlStream.flow.ToString("0.00"))
                End If

            End If

            Exit Property
ErrHandler:
            EH.colMsg.Add("Pump:LoopClosed: " & Err.Description)

        End Get
    End Property

    Public Property D() As Double
        Get
            D = mvarD
        End Get
        Set(ByVal Value As Double)
            mvarD = Value
        End Set
    End Property

    Public Property i() As Double
        Get
            i = mvarI
        End Get
        Set(ByVal Value As Double)
            mvarI = Value
            mvarIFactor = 1.0
        End Set
    End Property

    Public Property P() As Double
        Get
            P = mvarP
        End Get
        Set(ByVal Value As Double)
            mvarP = Value
        End Set
    End Property

    Public Property Tolerance() As Double
        Get
            Tolerance = mvarTolerance
        End Get
        Set(ByVal Value As Double)
            mvarTolerance = Value
        End Set
    End Property

    Public Property Setpoint() As Double
        Get
            Setpoint = mvarSetpoint
        End Get
        Set(ByVal Value As Double)
            mvarSetpoint = Value
        End Set
    End Property

    Public Property ControlStream() As Stream
        Get
            ControlStream = mvarControlStream
        End Get
        Set(ByVal Value As Stream)
            mvarControlStream = Value
        End Set
    End Property
End Class
