' Replacement of the TextStream object of the COM component Scripting.FileSystemObject (what
' File.OpenAsTextStream returns). Only the members the program calls: ReadAll and Close.

Public Class TextStream

    Public Const ForReading As Integer = 1
    Public Const ForWriting As Integer = 2
    Public Const ForAppending As Integer = 8
    Public Const TristateFalse As Integer = 0
    Public Const TristateTrue As Integer = -1
    Public Const TristateUseDefault As Integer = -2

    Private Reader As StreamReader
    Private Writer As StreamWriter

    ''' <summary>Format 0 (ASCII) and -2 use the system's code page, -1 UTF-16.</summary>
    Friend Sub New(ByVal Path As String, ByVal IOMode As Integer, ByVal Format As Integer)
        Dim TextEncoding As Encoding = Encoding.Default
        Select Case Format
            Case TristateTrue : TextEncoding = Encoding.Unicode
            Case TristateFalse, TristateUseDefault
            Case Else : Err.Raise(5) 'Invalid procedure call or argument
        End Select
        Select Case IOMode
            Case ForReading : Reader = New StreamReader(Path, TextEncoding, False)
            Case ForWriting : Writer = New StreamWriter(Path, False, TextEncoding)
            Case ForAppending : Writer = New StreamWriter(Path, True, TextEncoding)
            Case Else : Err.Raise(5)
        End Select
    End Sub

    ''' <summary>
    ''' The rest of the stream. At its end (e.g. an empty file) it raises error 62, "Input past end
    ''' of file", as the callers expect; on a stream opened for writing, error 54, "Bad file mode".
    ''' </summary>
    Public Function ReadAll() As String
        If Reader Is Nothing Then Err.Raise(54)
        If Reader.EndOfStream Then Err.Raise(62)
        Return Reader.ReadToEnd()
    End Function

    Public Sub Close()
        If Reader IsNot Nothing Then Reader.Dispose()
        If Writer IsNot Nothing Then Writer.Dispose()
    End Sub

End Class
