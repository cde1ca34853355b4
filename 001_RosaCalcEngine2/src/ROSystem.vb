''' <summary>
''' Holds an RO system's streams, membranes, element types and calculation order, and runs the full
''' calculation in DoCalc. DoCalc walks the calc-order units in sequence and dispatches on the
''' runtime type name. Stage, convergence, divergence and pH units compute. Stream units act as
''' loop-back points that jump to any linked unit whose LoopClosed is still false. The walk ends
''' when it passes the last unit or after 2000 loop-backs, and the iteration count and last return
''' code are then appended to the system name.
''' </summary>
Public Class ROSystem
    Private mvarFeed As Stream
    Private mvarPermeate As Stream
    Private mvarConcentrate As Stream
    Private mFilePath As String
    Private mvarStreamList As New colStreams
    Private mvarSoluteList As colComponents
    Private mvarMembraneList As New colMembranes
    Private mvarElementTypeList As New colElementTypes
    Private mvarCalcOrder As New colCalcOrder
    Private mvarSystemName As String
    Private mvarNF As Boolean

    Public ReadOnly Property MembraneList() As colMembranes
        Get
            MembraneList = mvarMembraneList
        End Get
    End Property

    Public ReadOnly Property ElementTypeList() As colElementTypes
        Get
            ElementTypeList = mvarElementTypeList
        End Get
    End Property

    Public Sub New()
        mvarSoluteList = SysSoluteList
    End Sub

    Public ReadOnly Property SoluteList() As colComponents
        Get
            SoluteList = mvarSoluteList
        End Get
    End Property

    Public ReadOnly Property StreamList() As colStreams
        Get
            StreamList = mvarStreamList
        End Get
    End Property

    Public ReadOnly Property CalcOrder() As colCalcOrder
        Get
            CalcOrder = mvarCalcOrder
        End Get
    End Property

    Public Property SystemName() As String
        Get
            SystemName = mvarSystemName
        End Get
        Set(ByVal Value As String)
            mvarSystemName = Value
        End Set
    End Property

    Public Property Concentrate() As Stream
        Get
            Concentrate = mvarConcentrate
        End Get
        Set(ByVal Value As Stream)
            mvarConcentrate = Value
        End Set
    End Property

    Public Property Permeate() As Stream
        Get
            Permeate = mvarPermeate
        End Get
        Set(ByVal Value As Stream)
            mvarPermeate = Value
        End Set
    End Property

    Public Property Feed() As Stream
        Get
            Feed = mvarFeed
        End Get
        Set(ByVal Value As Stream)
            mvarFeed = Value
        End Set
    End Property

    Public Property FilePath() As String
        Get
            FilePath = mFilePath
        End Get
        Set(ByVal Value As String)
            mFilePath = Value
        End Set
    End Property

    Public Sub DoCalc()
        On Error GoTo ErrHandler
        Dim CalcOrderUnit As CalcUnit
        Dim Cobject
        Dim Converged As Boolean
        Dim RC As Short, CumIt As Short, g As Short, n As Short

        Dim TimeAtStart As Single
        Dim TimeAtEnd As Single

        Dim Answer As Short

        TimeAtStart = Timer
        Converged = False
        RC = 0
        CumIt = 1
        'Loop through calc order collection
        g = 1
        nCurrentIteration = 0
        bDesignHosed = False
        ' CumIt counts loop-backs and starts at 1, so reaching 2000 stops the walk.
        While g <= mvarCalcOrder.Count And CumIt < 2000

            CalcOrderUnit = mvarCalcOrder.Item(g)
            Cobject = CalcOrderUnit.Cobject

            If Not bReadOnly Then
                PrintLine(LogFile, g & "->" & TypeName(Cobject))
            End If

            Select Case TypeName(Cobject)
                Case "Stream"
                    'Determine if total flow is being calculated by 2 streams
                    For n = 1 To CalcOrderUnit.BeginCount
                        ' Item(n) is an index into the calc order, and the object there is late
                        ' bound and must expose LoopClosed. Setting g one below it lands on that
                        ' unit after the increment at the bottom. Exit For means only the first
                        ' open loop is revisited on each pass.
                        If Not mvarCalcOrder.Item(CalcOrderUnit.Item(n)).Cobject.LoopClosed Then
                            g = CalcOrderUnit.Item(n) - 1
                            CumIt = CumIt + 1
                            nCurrentIteration = CumIt
                            If Not bReadOnly Then
                                PrintLine(LogFile, "")
                                PrintLine(LogFile, "ITERATION #" & CumIt)
                            End If
                            Exit For
                        End If
                    Next
                Case "Stage"
                    'Call perform calculations on each CSTR in the series with corresponding pressure drops
                    RC = Cobject.perform_calculations(Converged)

                    ' Return code 1 from a stage ends the run at once, with no name suffix and no
                    ' timing message.
                    If RC = 1 Then
                        'Houston, we've had a problem
                        Exit Sub
                    End If

                Case "Convergence"

                    RC = Cobject.perform_calculations
                Case "Divergence"

                    RC = Cobject.perform_calculations
                Case "pHadjust"

                    RC = Cobject.perform_calculations
            End Select
            g = g + 1
            'Check to see if 2 separate approaches are necessary
            If g > mvarCalcOrder.Count And mvarNF = True Then
                If Not Converged Then
                    Answer = MsgBox("A rough calculation has been completed." & "  Would you like to continue " & "refinement of the system calculations? ", vbYesNo)
                    If Answer = vbYes Then
                        g = 1
                        Converged = True
                        TimeAtStart = Timer
                    End If
                End If
            End If
        End While

        If CumIt >= 2000 Then
            ' The raise happens under On Error, so control goes to ErrHandler and the message is
            ' logged rather than thrown to the caller; the name suffix is not applied.
            Err.Raise(vbObjectError + 1000, "DoCalc", "The ROSA calculation engine failed to converge in " & 2000 & " iterations." & vbCrLf & "Please review your design and make changes to allow ROSA to complete the calculation.")
        End If

        ' The suffix replaces the one an earlier run left on the name.
        If InStr(mvarSystemName, "  iter: ") > 0 Then mvarSystemName = Left(mvarSystemName, InStr(mvarSystemName, "  iter: ") - 1)
        ' Example: a name "Sys" after 12 loop-backs with a last return code of 0 becomes "Sys
        ' iter: 12  err: 0".
        mvarSystemName = mvarSystemName & "  iter: " & CumIt & "  err: " & RC

        TimeAtEnd = Timer

        ' Timer returns seconds since midnight, so the elapsed value is in seconds.
        EH.colMsg.Add("Converged in " & CumIt & " iterations. Max set at " & 2000 & ". Elapsed: " & _
            TimeAtEnd - TimeAtStart)

        Exit Sub
ErrHandler:
        EH.colMsg.Add(Err.Description)

    End Sub

End Class
