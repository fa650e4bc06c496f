' Turns a file name into one relative to the active document's folder when the ExcludeBasePath
' setting (on by default) allows it. On any failure, or when the name is outside that folder, the
' name comes back unchanged.
Option Strict Off
Option Explicit On
Module modExcludePath
    Function ReturnExcludedPath(ByVal RequestedFileName As String, ByVal ActiveChild As System.Windows.Forms.Form) As String
        On Error GoTo AbortPath

        Dim WindowPath As String
        Dim StrippedPath As String
        Dim Present As String
        Dim StartForm As frmWrite
        Present = ""
        'The dialogs hand in their owner: the main window, whose active child is the document
        StartForm = If(ActiveChild.IsMdiContainer, ActiveChild.ActiveMdiChild, ActiveChild)

        If LCase$(GetSetting("BA2007", "Settings", "ExcludeBasePath", "true")) = "true" Then
            If StartForm.FilePathLocation <> "" Then
                WindowPath = LCase$(ReturnPathFromFile(StartForm.FilePathLocation))
                StrippedPath = LCase$(ReturnPathFromFile(RequestedFileName))

                ' The prefix match ignores case, but the remainder keeps the original casing. For
                ' example, with the document at C:\site\index.html, C:\Site\img\a.png gives
                ' img\a.png.
                If InStr(1, LCase$(RequestedFileName), WindowPath, CompareMethod.Binary) = 1 Then
                    Present = Mid$(RequestedFileName, Len(WindowPath) + 1, Len(RequestedFileName) - Len(WindowPath))
                End If
            End If
        End If

        If Present = "" Then
            ReturnExcludedPath = RequestedFileName
        Else
            ReturnExcludedPath = Present
        End If

        Exit Function
' The handler is reached when the owner has no active child or the child is not a frmWrite.
AbortPath:
        ReturnExcludedPath = RequestedFileName
    End Function
End Module
