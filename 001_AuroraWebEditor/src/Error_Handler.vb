''' <summary>
''' Turns a numeric error code into a user-facing message box, with one function for file and disk
''' failures and one for memory failures. Callers pass the code, typically the Visual Basic runtime
''' error number from Err.Number, and each function picks a message, icon and caption by matching it
''' in a Select Case. Neither function changes ErrType or raises or clears any error, so the caller
''' keeps control of recovery after the box is dismissed.
''' </summary>
Module Error_Handler
    ''' <summary>
    ''' Shows one modal box per call and then returns; the message is chosen only by ErrType, except
    ''' for unmatched codes, which fall to the generic branch.
    ''' </summary>
    Public Function GeneralFileError(ByRef ErrType As Short) As Short
        Dim ErrorMsg As String
        Select Case ErrType
            ' Codes are listed in no numeric order, so search the whole Select when adding one; a
            ' duplicate Case value would never be reached because the first matching Case wins.
            Case 71 'the disk is not available
                ErrorMsg = "The disk is not ready. Make sure that a disk is available."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Disk Not Ready!")
                Exit Function
            Case 68
                ErrorMsg = "The path does not exist."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Invalid Path!")
                Exit Function
            Case 57  'Internal disk drive error (try repairing drive with ScanDisk)
                ErrorMsg = "An internal disk error occurred."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Internal Disk Error!")
                Exit Function
            Case 61  'out of free disk space
                ErrorMsg = "The disk is full. Please replace the disk, create more free space, or specify a new drive."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Disk Is Full!")
                Exit Function
            Case 64  'Illegal Filename
                ErrorMsg = "You can not use that file name."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Illegal File Name")
                Exit Function
            ' Codes 52 and 64 share the same text and caption, so users cannot tell which occurred
            ' from the box alone.
            Case 52  'Illegal Filename
                ErrorMsg = "You can not use that file name."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Illegal File Name")
                Exit Function
            ' Shows the same text as code 68 but with a different caption.
            Case 76  'Path Not Found Error
                ErrorMsg = "The path does not exist."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Path Not Found")
                Exit Function
            Case 54  'Bad File Mode
                ErrorMsg = "The file can not be opened for that type of access."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Bad File Mode")
                Exit Function
            Case 55 'File Already Open
                ErrorMsg = "The file is already open. If it is open in another application, try closing it."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "File Already Open")
                Exit Function
            Case 62 'File Corrupt
                ErrorMsg = "The file is corrupt, or is in the wrong format."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "File Corrupt")
                Exit Function
            Case 53 'File Not Found
                ErrorMsg = "The file could not be found."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "File Not Found")
                Exit Function
            Case 58 'File Already Exists
                ErrorMsg = "The file already exists."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "File Already Exists")
                Exit Function
            Case 67 'Too Many Files Open
                ErrorMsg = "There are too many files open." & vbCrLf & "Please close some, and try again."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Too Many Files Open")
                Exit Function
            Case 7  'Insufficient Memory Error
                ErrorMsg = "There is not enough memory to complete the operation." & vbCrLf & "Please close some applications, and then try again."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Out of Memory")
                Exit Function
            Case 70  'Permission denied
                ErrorMsg = "An attempt was made to write to a write-protected disk, or a locked file." & vbCrLf & "The operation could not be completed."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Can Not Write to File")
                Exit Function
            Case 75  'Path File Access Error
                ErrorMsg = "The file could not be opened." & vbCrLf & "The path specified may not exist, or the file may be read-only."
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Path/File Access Error")
                Exit Function
            Case Else 'All other errors
                ' Err.Description comes from the current Err object rather than from ErrType, so
                ' the text reflects whatever error is pending when the function is called, which
                ' may differ from the code passed in.
                ErrorMsg = "Unknown error:" & vbCrLf & Err.Description
                MsgBox(ErrorMsg, MsgBoxStyle.Exclamation, "Unknown Error")
                Exit Function
        End Select
    End Function
    ''' <summary>
    ''' Handles only codes 7 and 31001, both with identical text and caption; any other value passes
    ''' through the Select without showing anything, so callers get no feedback for unmatched codes.
    ''' </summary>
    Public Function GeneralErrorHandler(ByRef ErrType As Short) As Short
        Dim ErrorMsg As String
        Dim NL As String = vbCrLf 'New line
        'This handler sets the error message and requested action based on the value of the
        'parameter ErrType.
        Select Case ErrType
            Case 7  'Insufficient Memory Error
                ErrorMsg = "There is insufficient memory to complete this operation. " _
                    & "You might need to close some documents before you continue."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Insufficient Memory")
            ' 31001 fits within Short's range of -32768 to 32767; codes outside that range cannot
            ' be passed to either function at all.
            Case 31001
                ErrorMsg = "There is insufficient memory to complete this operation. " _
                    & "You might need to close some documents before you continue."
                MsgBox(ErrorMsg, MsgBoxStyle.Critical, "Insufficient Memory")
        End Select
    End Function
End Module
