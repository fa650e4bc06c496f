Option Strict Off
Option Explicit On
Module FileProcess
    Public FileLocation As String
    Public OutputHTMLLocaton As String
    Public OpenedTemplateFileContent As String

    Function CheckIfFileExists(ByRef DetermineFilePath As String) As Boolean
        On Error Resume Next

        Dim FSO As Object
        Dim Result As Boolean
        FSO = CreateObject("Scripting.FileSystemObject")

        If FSO.FileExists(DetermineFilePath) = True Then
            CheckIfFileExists = True
        Else
            CheckIfFileExists = False
        End If
    End Function
    ''' <summary>
    ''' Returns the folder with its trailing separator, so C:\a\b.txt gives C:\a\ (and /a/b.txt gives
    ''' /a/ under Mono). A bare file name gives an empty string.
    ''' </summary>
    Function ReturnPathFromFile(ByVal RequestedFileName As String) As String
        On Error Resume Next
        Dim Present As String, LocationOfBackslash As Integer
        Present = StripFileNamePath(RequestedFileName)

        LocationOfBackslash = Len(RequestedFileName) - Len(Present)

        ReturnPathFromFile = Mid$(RequestedFileName, 1, LocationOfBackslash)

    End Function
    Function GetFileExtension(ByVal Filename As String)
        On Error Resume Next
        Dim ALoci, BLoci As Integer
        Dim DCount As Integer
        Dim SCount As Integer
        For DCount = Len(Filename) To 1 Step -1
            If Mid(Filename, DCount, 1) = "." Then
                ALoci = DCount

                'Get the location of the last backslash
                For SCount = Len(Filename) To 1 Step -1
                    If Mid(Filename, SCount, 1) = "\" Or Mid(Filename, SCount, 1) = System.IO.Path.DirectorySeparatorChar Then
                        BLoci = SCount
                        GoTo FinishedSearch
                    End If
                Next
                Exit For
            End If
        Next
FinishedSearch:

        ' A backslash after the last dot means the dot is in a folder name, so C:\v1.2\readme has
        ' no extension.
        If BLoci > ALoci Then
            GetFileExtension = ""
            Exit Function
        End If
        'Result
        If ALoci = 0 Then
            GetFileExtension = ""
            Exit Function
        End If

        GetFileExtension = Mid(Filename, ALoci + 1, Len(Filename) - ALoci)
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash (or system separator), or the whole string when
    ''' there is none. A path ending in a separator gives an empty string.
    ''' </summary>
    Public Function StripFileNamePath(ByVal t As String) As String
        On Error Resume Next
        'Strips the file name and path
        Dim iPos As Integer
        Dim iStrt As Integer
        t = Replace(t, System.IO.Path.DirectorySeparatorChar, "\") 'the system's separator (/ under Mono) counts as \ too
        iStrt = InStr(t, "\")
        iPos = 0
        Do While iStrt
            iPos = iStrt
            iStrt = InStr(iPos + 1, t, "\")
        Loop
        StripFileNamePath = t
        If iPos > 0 Then StripFileNamePath = Mid(t, iPos + 1)
    End Function
End Module
