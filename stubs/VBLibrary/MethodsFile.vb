' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6FileMethods: VB6's numbered-file statements
' (FreeFile, Open, Close, Print #, Line Input #, EOF), handing on to Microsoft.VisualBasic.FileSystem.
Namespace Global.VBLibrary

    Public Module VB6FileMethods

        ''' <summary>VB6 FreeFile: the next unused file number.</summary>
        Public Function FreeFile6(Optional ByVal RangeNumber As Object = Nothing) As Integer
            Return FileSystem.FreeFile()
        End Function

        ''' <summary>VB6 Open ... For mode As #n.</summary>
        Public Sub FileOpen6(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode,
                             Optional ByVal Access As OpenAccess = OpenAccess.Default,
                             Optional ByVal Share As OpenShare = OpenShare.Default,
                             Optional ByVal RecordLength As Integer = -1)
            FileSystem.FileOpen(FileNumber, FileName, Mode, Access, Share, RecordLength)
        End Sub

        ''' <summary>VB6 Close #n (no number closes every file).</summary>
        Public Sub FileClose6(ByVal ParamArray FileNumbers() As Integer)
            FileSystem.FileClose(FileNumbers)
        End Sub

        ''' <summary>VB6 Print #n, ...: writes the values and ends the line.</summary>
        Public Sub FilePrintLine6(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
            FileSystem.PrintLine(FileNumber, Output)
        End Sub

        ''' <summary>VB6 Line Input #n: the next line of the file.</summary>
        Public Function FileLineInput6(ByVal FileNumber As Integer) As String
            Return FileSystem.LineInput(FileNumber)
        End Function

        ''' <summary>VB6 EOF(n): True at the end of the file.</summary>
        Public Function EOF6(ByVal FileNumber As Integer) As Boolean
            Return FileSystem.EOF(FileNumber)
        End Function

    End Module

End Namespace
