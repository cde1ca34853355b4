''' <summary>
''' Opens and closes LogFile for cStreamDump. Visual Basic file numbers belong to the assembly
''' that opens them, so a file opened by the caller's own FileOpen is not open here: the caller
''' opens and closes the log through this module instead.
''' </summary>
Public Module DumpLog
    Public Sub OpenLog(ByVal sPath As String)
        LogFile = FreeFile()
        FileOpen(LogFile, sPath, OpenMode.Output)
    End Sub

    Public Sub CloseLog()
        FileClose(LogFile)
    End Sub
End Module
