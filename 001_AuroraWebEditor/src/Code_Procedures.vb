' Two string helpers: one turns a backslash-separated local path into a slash-separated remote
' path, and the other turns a point size into HTML font attributes.
Option Explicit On
Imports Microsoft.VisualBasic

Module Code_Procedures

    Public Function ConvertLocalToRemotePath(ByVal LocalFilePath As String) As String
        On Error Resume Next

        Dim I As Integer = 1

        Do
            ' Each pass finds the next backslash at or after I, splices a slash in its place so
            ' the length stays the same, and resumes one character past it. With no backslash,
            ' including an empty path, the input comes back as is. For example, a\b\c becomes
            ' a/b\c and then a/b/c.
            I = InStr(I, LocalFilePath, "\")
            If I > 0 Then
                LocalFilePath = CStr(Mid(LocalFilePath, 1, I - 1) & "/" & Mid(LocalFilePath, Len(Mid(LocalFilePath, 1, I - 1)) + 2, Len(LocalFilePath) - I))
                I = I + 1
            Else
                Exit Do
            End If
        Loop

        Return LocalFilePath

    End Function

    ''' <summary>
    ''' Maps a point size to an HTML size step and adds an inline point style unless the number
    ''' equals that step's standard size (7, 10, 12, 14, 18 or 24). The result starts with a space
    ''' so it can follow a tag name. For example, 12 gives size=3 alone, while 13 gives size=3 with
    ''' font-size 13pt.
    ''' </summary>
    Public Function ReturnFontSize(ByVal SelectedNumber As Integer) As String
        Dim sFontSize As String = " "
        If SelectedNumber < 7 Then
            sFontSize &= "size=1"
            sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 7 Then
            sFontSize &= "size=1"
            If SelectedNumber <> 7 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 11 Then
            sFontSize &= "size=2"
            If SelectedNumber <> 10 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 13 Then
            sFontSize &= "size=3"
            If SelectedNumber <> 12 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 16 Then
            sFontSize &= "size=4"
            If SelectedNumber <> 14 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 21 Then
            sFontSize &= "size=5"
            If SelectedNumber <> 18 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 30 Then
            sFontSize &= "size=6"
            If SelectedNumber <> 24 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber <= 31 Then
            sFontSize &= "size=7"
            If SelectedNumber <> 36 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        ElseIf SelectedNumber > 31 Then
            sFontSize &= "size=7"
            If SelectedNumber <> 36 Then sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        Else
            sFontSize &= " style=""font-size: " & SelectedNumber & "pt"""
        End If
        Return sFontSize
    End Function

End Module
