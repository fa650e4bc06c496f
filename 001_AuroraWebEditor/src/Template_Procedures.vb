''' <summary>
''' Extracts files from a combined template container. The container has a 31-character header at
''' byte 1, a 4-byte table offset at byte 32, and a table of entries, each giving a start offset, a
''' length and a null-terminated name. OpenCombinedTemplateFile lists the entry names, then calls
''' ExtractTemplateFile to copy the index entry to the requested HTML file and the other entries
''' into that file's folder, with IsPathInsideFolder rejecting names that resolve outside it. Both
''' table readers walk the table through the shared FileListStart field, resetting it from byte 32
''' each time, so their calls must not be interleaved. Two further routines read a whole text file
''' through the FileSystemObject as ANSI or Unicode.
''' </summary>
Module Template_Procedures

    Public TemplateEditOpen As Boolean
    Public TemplateEditFileName As String
    ''' <summary>
    ''' Byte cursor into the entry table, reloaded from byte 32 and advanced entry by entry by both
    ''' table readers.
    ''' </summary>
    Public FileListStart As Integer
    Public FileList As String
    Public DocumentFileList(999) As String
    ''' <summary>
    ''' Extraction mode set by OpenCombinedTemplateFile: 1 writes the index and the further entries,
    ''' 3 writes only the index.
    ''' </summary>
    Public CombinedTplSelectedOption As Short
    Public DifferentLocationSelection As String
    Public ListedDocuments As Short

    ''' <summary>
    ''' Reads the whole file with InputString over its LOF length, then rewrites it in place;
    ''' PrintLine appends a line ending after the content.
    ''' </summary>
    Private Sub ConvertToASCIIFile(ByRef RequestedFile As String)

        'Change char(10) to char(10) + char(13) - this happens because Access custom file formats create char(10) carriage returns.
        'We convert to ASCII and then read out the contents of the file and write it across again.

        Dim TemplateDataFileNumber As Short
        Dim TemplateFileContent As Object

        TemplateDataFileNumber = FreeFile()

        FileOpen(TemplateDataFileNumber, RequestedFile, OpenMode.Input)
        TemplateFileContent = InputString(TemplateDataFileNumber, LOF(TemplateDataFileNumber))
        FileClose(TemplateDataFileNumber)

        TemplateDataFileNumber = FreeFile()

        FileOpen(TemplateDataFileNumber, RequestedFile, OpenMode.Output)
        PrintLine(TemplateDataFileNumber, TemplateFileContent) 'Output as a printline to keep the cr's
        FileClose(TemplateDataFileNumber)


    End Sub

    ''' <summary>
    ''' Copies one entry, matched by name ignoring case, into DestinationFile. It writes nothing
    ''' when the destination already exists, the template is missing, the table is empty, or the
    ''' table ends before a match.
    ''' </summary>
    Public Sub ExtractTemplateFile(ByRef TemplateToExtractFileFrom As String, ByRef FileToExtract As String, ByRef DestinationFile As String)

        'Extract Template File

        On Error GoTo ErrHandler

        'Check that we are not overwriting the file
        If CheckIfFileExists(DestinationFile) = True Then
            Exit Sub
        End If

        Dim FileStart As Integer
        Dim FileLength As Integer
        Dim FileString As String
        Dim TempString As String
        Dim WorkingFileName As String
        Dim DestinationFileNumber As Short
        Dim TemplateFileNumber As Short
        Dim FileCount As Object

        If CheckIfFileExists(TemplateToExtractFileFrom) = True Then

            TemplateFileNumber = FreeFile()

            If CheckIfFileExists(DestinationFile) = True Then
                On Error Resume Next
                Dim fso As Object
                fso = CreateObject("Scripting.FileSystemObject")
                fso.DeleteFile(DestinationFile, True)
                On Error GoTo ErrHandler
            End If

            FileOpen(TemplateFileNumber, TemplateToExtractFileFrom, OpenMode.Binary)

            'Read Template Table Start
            FileGet(TemplateFileNumber, FileListStart, 32)

            ' Binary positions are 1-based: the header fills bytes 1-31, so the offset just read
            ' sits at byte 32, and zero means there is no table.
            If FileListStart = 0 Then 'The table is empty
                FileClose(TemplateFileNumber)
                Exit Sub
            End If

            Do
                ' Each entry holds a 4-byte start, a 4-byte length and a null-terminated name; an
                ' entry at 100 named a.htm reads its start at 100, its length at 104 and its name
                ' at 108, and the next entry begins at 108+5+1 = 114.
                FileGet(TemplateFileNumber, FileStart, FileListStart)
                FileListStart = FileListStart + 4
                FileGet(TemplateFileNumber, FileLength, FileListStart)
                FileListStart = FileListStart + 4
                ' The 255-character buffer also takes in bytes after the terminator, which the Mid
                ' below cuts off at the first null.
                WorkingFileName = New String(vbNullChar, 255)
                FileGet(TemplateFileNumber, WorkingFileName, FileListStart, )
                WorkingFileName = Mid(WorkingFileName, 1, InStr(1, WorkingFileName, vbNullChar) - 1)
                FileListStart = FileListStart + Len(WorkingFileName) + 1 '+1 for the null char

                ' An empty name, or a zero start or length, marks the end of the table, so the
                ' requested entry is absent.
                If WorkingFileName = "" Or FileStart = 0 Or FileLength = 0 Then
                    FileClose(TemplateFileNumber)
                    Exit Sub
                End If

                'Once - the load the file
                If LCase(WorkingFileName) = LCase(FileToExtract) Then
                    DestinationFileNumber = FreeFile()
                    FileOpen(DestinationFileNumber, DestinationFile, OpenMode.Binary)

                    ' Large entries are copied in 1,000,000-character pieces. For a length of
                    ' 2,500,000, FileCount takes the values 0, 1,000,000 and 2,000,000, the last
                    ' piece is 500,000 long, and the loop stops because 2,000,000 + 999,999
                    ' reaches the length.
                    If FileLength > 1000000 Then
                        FileCount = -1000000
                        Do
                            FileCount = FileCount + 1000000
                            If FileCount + 999999 >= FileLength Then
                                TempString = New String(vbNullChar, FileLength - FileCount)
                            Else
                                TempString = New String(vbNullChar, 1000000)
                            End If

                            FileGet(TemplateFileNumber, TempString, FileCount + FileStart, False)
                            ' The source is read from FileStart plus the offset, and the
                            ' destination is written from byte 1, so each piece keeps its relative
                            ' position.
                            FilePut(DestinationFileNumber, TempString, FileCount + 1, True)

                        Loop Until FileCount + 999999 >= FileLength
                    Else
                        TempString = New String(vbNullChar, FileLength)
                        FileGet(TemplateFileNumber, TempString, FileStart, False)
                        FilePut(DestinationFileNumber, TempString, 1, False)
                    End If

                    FileClose(DestinationFileNumber)
                    FileClose(TemplateFileNumber)
                    Exit Sub
                End If

            Loop While FileListStart <= LOF(TemplateFileNumber)

            FileClose(TemplateFileNumber)

        End If

        Exit Sub

ErrHandler:

        If TemplateFileNumber > 0 Then FileClose(TemplateFileNumber)
        If DestinationFileNumber > 0 Then FileClose(DestinationFileNumber)

        ' After closing any open file numbers, error 75 (path/file access) ends quietly and other
        ' errors go to GeneralFileError.
        If Err.Number = 75 Then
            Exit Sub
        End If

        GeneralFileError(Err.Number)

    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and its first 31 bytes match the expected header,
    ''' ignoring case.
    ''' </summary>
    Public Function CheckIfValidTemplateFile(ByRef FileToValidate As String) As Boolean
        'Check the file to ensure that it is a valid Template by checking for the header
        Dim WorkingTemplateFileNumber As Short
        Dim TempTxt As String
        WorkingTemplateFileNumber = FreeFile()
        TempTxt = New String(vbNullChar, 31)

        If CheckIfFileExists(FileToValidate) = False Then
            CheckIfValidTemplateFile = False
            Exit Function
        End If

        FileOpen(WorkingTemplateFileNumber, FileToValidate, OpenMode.Binary)
        FileGet(WorkingTemplateFileNumber, TempTxt, 1)
        If LCase(TempTxt) = "bestaddress2003combinedtemplate" Then
            CheckIfValidTemplateFile = True
        Else
            CheckIfValidTemplateFile = False
        End If
        FileClose(WorkingTemplateFileNumber)

    End Function

    ''' <summary>
    ''' Returns False when the table offset is zero or an error reaches a handler. Otherwise it
    ''' returns True after extracting, including when the template file is missing and nothing is
    ''' listed.
    ''' </summary>
    Public Function OpenCombinedTemplateFile(ByRef RequestedFileName As String, ByVal RequestedHTMLOutputFile As String) As Boolean
        'Determine how many documents we need to open

        '1 - no conflics - ask the user to select a directory or single file name
        '2 - combine is checked to open all Template files to a HTML file

        Dim FileStart As Integer
        Dim FileLength As Integer
        Dim FileString As String
        Dim WorkingFileName As String

        Dim WorkingTemplateFileNumber As Short
        Dim DestinationFileNumber As Short
        Dim TemplateFileNumber As Short

        Dim EntryCount As Short
        Dim DocumentFileListHold(999) As String
        Dim DocumentFileListCount As Short
        Dim EntryIndex As Short

        EntryCount = 0

        ' Errors while listing close the template and return False without a message.
        On Error GoTo ErrHandler

        'Read in all documents inside the Template file

        If CheckIfFileExists(RequestedFileName) = True Then

            TemplateFileNumber = FreeFile()
            FileOpen(TemplateFileNumber, RequestedFileName, OpenMode.Binary)

            'Read Template Table Start
            FileGet(TemplateFileNumber, FileListStart, 32)

            If FileListStart = 0 Then 'The table is empty
                FileClose(TemplateFileNumber)
                Exit Function
            End If

            Do
                FileGet(TemplateFileNumber, FileStart, FileListStart)
                FileListStart = FileListStart + 4
                FileGet(TemplateFileNumber, FileLength, FileListStart)
                FileListStart = FileListStart + 4
                WorkingFileName = New String(vbNullChar, 255)
                FileGet(TemplateFileNumber, WorkingFileName, FileListStart, )
                WorkingFileName = Mid(WorkingFileName, 1, InStr(1, WorkingFileName, vbNullChar) - 1)
                FileListStart = FileListStart + Len(WorkingFileName) + 1 '+1 for the null char

                ' This end marker ends the table; extraction follows it, the end of file or 999
                ' names.
                If WorkingFileName = "" Or FileStart = 0 Or FileLength = 0 Then
                    FileClose(TemplateFileNumber)
                    Exit Do
                End If

                ' Names fill from index 1, so EntryCount is also the last index; at most 999 fit
                ' the 0-999 array.
                DocumentFileListHold(EntryCount + 1) = WorkingFileName
                EntryCount = EntryCount + 1
                If EntryCount = 999 Then
                    Exit Do
                End If

            Loop While FileListStart <= LOF(TemplateFileNumber)

            FileClose(TemplateFileNumber)

        End If

        ' From here, errors restore the default cursor and are reported through GeneralFileError.
        On Error GoTo ErrHandlerVerbose

        CombinedTplSelectedOption = 1

        ' With exactly one entry, only index_tmp.dat is extracted; otherwise mode 1 also writes
        ' the remaining entries.
        If EntryCount = 1 Then CombinedTplSelectedOption = 3

        If CombinedTplSelectedOption = 1 Or CombinedTplSelectedOption = 2 Then

            ExtractTemplateFile(RequestedFileName, "index_tmp.dat", RequestedHTMLOutputFile)

        End If

        If CombinedTplSelectedOption = 1 Then

            ' Entries from index 2 onward are written under their stored names beside the output
            ' file; ExtractTemplateFile leaves files that already exist untouched.
            For EntryIndex = 2 To EntryCount
                If IsPathInsideFolder(ReturnPathFromFile(RequestedHTMLOutputFile), DocumentFileListHold(EntryIndex)) Then
                    ExtractTemplateFile(RequestedFileName, DocumentFileListHold(EntryIndex), ReturnPathFromFile(RequestedHTMLOutputFile) & DocumentFileListHold(EntryIndex))
                End If
            Next

        ElseIf CombinedTplSelectedOption = 3 Then

            ExtractTemplateFile(RequestedFileName, "index_tmp.dat", RequestedHTMLOutputFile)

        ElseIf CombinedTplSelectedOption = 0 Then

            Exit Function

        End If

        OpenCombinedTemplateFile = True
        Exit Function

ErrHandler:
        If TemplateFileNumber > 0 Then FileClose(TemplateFileNumber)
        Exit Function

ErrHandlerVerbose:

        Cursor.Current = Cursors.Default
        GeneralFileError(Err.Number)

    End Function

    ''' <summary>
    ''' Resolves both paths with GetFullPath so that .. segments are applied, then requires the
    ''' target to start with the base plus a trailing separator, ignoring case. For example, base
    ''' C:\out\ with ..\x.htm resolves to C:\x.htm and is rejected. The length test rejects a name
    ''' that resolves to the base itself, and any exception yields False.
    ''' </summary>
    Private Function IsPathInsideFolder(ByVal BaseFolder As String, ByVal EntryName As String) As Boolean
        Try
            Dim FullBase As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(BaseFolder), ".", BaseFolder))
            If Not FullBase.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
                FullBase = FullBase & System.IO.Path.DirectorySeparatorChar
            End If
            Dim FullTarget As String = System.IO.Path.GetFullPath(BaseFolder & EntryName)
            Return FullTarget.StartsWith(FullBase, StringComparison.OrdinalIgnoreCase) AndAlso FullTarget.Length > FullBase.Length
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the whole file in OpenedTemplateFileContent; OpenAsTextStream mode 1 opens for
    ''' reading, and format 0 or -1 selects ANSI or Unicode.
    ''' </summary>
    Public Sub OpenInitialTemplateFile(ByRef RequestedFileName As String, ByRef UseUnicode As Boolean)

        On Error GoTo ErrHandler

        Dim fso As Object
        Dim f As Object
        Dim TemplateDataFileNumber As Object

        fso = CreateObject("Scripting.FileSystemObject")

        f = fso.GetFile(RequestedFileName)
        If UseUnicode = False Then
            TemplateDataFileNumber = f.OpenAsTextStream(1, 0)
        Else
            TemplateDataFileNumber = f.OpenAsTextStream(1, -1)
        End If

        OpenedTemplateFileContent = TemplateDataFileNumber.ReadAll
        TemplateDataFileNumber.Close()

        Exit Sub

ErrHandler:

        ' ReadAll on a zero-length file raises error 62 (input past end), and Resume Next then
        ' closes the stream, leaving OpenedTemplateFileContent unchanged.
        If Err.Number = 62 Then
            If FileLen(RequestedFileName) = 0 Then
                Resume Next
            End If
        End If

        GeneralFileError(Err.Number)

    End Sub

    ''' <summary>
    ''' Same read as OpenInitialTemplateFile, but it returns the text instead of storing it.
    ''' </summary>
    Public Function OpenTemplateDataFileLogic(ByRef RequestedFileName As String, ByRef UseUnicode As Boolean) As String

        On Error GoTo ErrHandler

        Dim fso As Object
        Dim f As Object
        Dim TemplateDataFileNumber As Object
        Dim TemplateFileContent As String

        fso = CreateObject("Scripting.FileSystemObject")

        f = fso.GetFile(RequestedFileName)

        If UseUnicode = False Then
            TemplateDataFileNumber = f.OpenAsTextStream(1, 0)
        Else
            TemplateDataFileNumber = f.OpenAsTextStream(1, -1)
        End If

        TemplateFileContent = TemplateDataFileNumber.ReadAll
        TemplateDataFileNumber.Close()

        OpenTemplateDataFileLogic = TemplateFileContent

        Exit Function

ErrHandler:

        Cursor.Current = Cursors.Default
        ' For an empty file, error 62 resumes past ReadAll, so the function returns Nothing;
        ' reported errors also return Nothing.
        If Err.Number = 62 Then
            If FileLen(RequestedFileName) = 0 Then
                Resume Next
            End If
        End If

        GeneralFileError(Err.Number)

    End Function

End Module
