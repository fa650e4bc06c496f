' Replacement of the File object of the COM component Scripting.FileSystemObject (what its GetFile
' returns). Only the member the program calls: OpenAsTextStream.

Public Class File

    Private ReadOnly FilePath As String

    Friend Sub New(ByVal Path As String)
        FilePath = Path
    End Sub

    ''' <summary>
    ''' IOMode: 1 ForReading, 2 ForWriting, 8 ForAppending. Format: 0 ASCII (the system's code page),
    ''' -1 Unicode (UTF-16), -2 the system default.
    ''' </summary>
    Public Function OpenAsTextStream(Optional ByVal IOMode As Integer = TextStream.ForReading, Optional ByVal Format As Integer = TextStream.TristateFalse) As TextStream
        Return New TextStream(FilePath, IOMode, Format)
    End Function

End Class
