''' <summary>
''' The values the calculation units share while a design runs. The caller fills SysSoluteList and
''' opens LogFile (OpenLogFile) before any calculation.
''' </summary>
Public Module Globals
    Public SysSoluteList As New colComponents
    Public bReadOnly As Boolean
    Public LogFile As Integer
    Public nCurrentIteration As Short
    Public bDesignHosed As Boolean
    Public EH As New ErrorHandler
    Public lElementCnt As Long
    Public sCurrentStage As String = ""
    Public nCurrentElement As Integer
    Public bPermeateSplit As Boolean
    Public nElementWhichSplitOccurs As Integer
    Public dElementSplitPercent As Double
    Public dOriginalPathLength As Double
    Public dOriginalEffSurfaceArea As Double
    Public bModifyP1S1 As Boolean
    Public bModifyP1S2 As Boolean
    Public dCurrentP1S1PermFlow As Double
    Public bUse61Constants As Boolean
    Public bHysteresisON As Boolean
    Public nRunNumber As Short
    Public colAvals As New Collection

    ''' <summary>
    ''' Visual Basic file numbers belong to the assembly that opens them, so a caller in another
    ''' assembly opens and closes the engine's log through these.
    ''' </summary>
    Public Sub OpenLogFile(ByVal sPath As String)
        LogFile = FreeFile()
        FileOpen(LogFile, sPath, OpenMode.Output)
    End Sub

    Public Sub CloseLogFile()
        FileClose(LogFile)
    End Sub
End Module

''' <summary>
''' Gathers the messages of a run: exceptions caught by the units and the convergence summary.
''' </summary>
Public Class ErrorHandler
    Public colMsg As New Collection
End Class
