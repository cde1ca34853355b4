''' <summary>
''' Drives Pump.BoostPressure against a made-up pressure-to-flow curve until LoopClosed. It checks
''' that the first guess is 400, that the flow ends within tolerance, and that the next solve starts
''' from the last answer.
''' </summary>
Public Class PumpTests
    Public Sub New()
        TestSetup.Init()
    End Sub

    ''' <summary>
    ''' The caller's loop: read a pressure, set the control flow it gives, ask LoopClosed.
    ''' </summary>
    Private Function Solve(ByVal pump As Pump, ByRef dFirst As Double) As Double
        Dim p As Double
        For k As Integer = 1 To 50
            p = pump.BoostPressure(False, 0, "PumpTests")
            If k = 1 Then dFirst = p
            ' At 400 the curve gives 17.5 + 3.2 = 20.7, and at 380 it gives 19.39, so a setpoint
            ' of 20 lies between them.
            pump.ControlStream.flow = 0.05 * (p - 50) + 0.00002 * p * p
            If pump.LoopClosed Then Return p
        Next
        Return -1
    End Function

    <Fact>
    Public Sub BoostPressureReachesTheSetpointAndTheNextSolveStartsThere()
        Dim pump As New Pump
        Dim dFirst As Double
        pump.Setpoint = 20
        pump.Tolerance = 1

        Dim p As Double = Solve(pump, dFirst)
        Assert.Equal(400, dFirst)
        Assert.InRange(p, 380, 400)
        Assert.InRange(pump.ControlStream.flow, 19.6, 20.4)

        pump.Setpoint = 25
        Dim p2 As Double = Solve(pump, dFirst)
        ' The second solve starts at the first one's answer.
        Assert.Equal(p, dFirst)
        Assert.InRange(pump.ControlStream.flow, 24.5, 25.5)
        Assert.True(p2 > p)
        Assert.Empty(EH.colMsg)
    End Sub
End Class
