''' <summary>
''' Stand-in for the four file members of the Visual Basic runtime that FileWriter.Ini_Writer calls
''' (FreeFile, FileOpen in Append mode, PrintLine with one string, FileClose). On Windows they write
''' the system's ANSI code page, Shift_JIS (932), which ReadFile reads back; Mono's runtime writes
''' UTF-8 instead, so this module writes code page 932 as the Windows runtime would there. Being in
''' the root namespace, it is found before the Microsoft.VisualBasic import.
''' </summary>
Module AnsiFileSystem
    Private ReadOnly OpenFiles As New Dictionary(Of Integer, System.IO.StreamWriter)

    ''' <summary>The lowest file number that is not open.</summary>
    Public Function FreeFile() As Integer
        Dim number As Integer = 1
        While OpenFiles.ContainsKey(number)
            number += 1
        End While
        Return number
    End Function

    ''' <summary>Opens the file to append to it; Append is the only mode that the program uses.</summary>
    Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode,
                        ByVal Access As OpenAccess, ByVal Share As OpenShare)
        OpenFiles.Add(FileNumber, New System.IO.StreamWriter(FileName, True, System.Text.Encoding.GetEncoding(932)))
    End Sub

    ''' <summary>Writes the text and a line break.</summary>
    Public Sub PrintLine(ByVal FileNumber As Integer, ByVal Output As String)
        OpenFiles(FileNumber).Write(Output & vbCrLf)
    End Sub

    Public Sub FileClose(ByVal FileNumber As Integer)
        OpenFiles(FileNumber).Close()
        OpenFiles.Remove(FileNumber)
    End Sub
End Module
