' Replacement of the COM component Scripting.FileSystemObject (Microsoft Scripting Runtime), which
' is not to be had here. VB's CreateObject("Scripting.FileSystemObject") finds this class through
' its ProgId. Only the members the program calls: FileExists, DeleteFile, GetFile. Errors are
' raised with the component's VB error numbers (53 File not found).
Imports System.Runtime.InteropServices

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function FileExists(ByVal FileSpec As String) As Boolean
        Return System.IO.File.Exists(FileSpec)
    End Function

    ''' <summary>Force also deletes a read-only file.</summary>
    Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
        If Not System.IO.File.Exists(FileSpec) Then Err.Raise(53)
        If Force Then System.IO.File.SetAttributes(FileSpec, System.IO.File.GetAttributes(FileSpec) And Not FileAttributes.ReadOnly)
        System.IO.File.Delete(FileSpec)
    End Sub

    Public Function GetFile(ByVal FilePath As String) As File
        If Not System.IO.File.Exists(FilePath) Then Err.Raise(53)
        Return New File(FilePath)
    End Function

End Class
