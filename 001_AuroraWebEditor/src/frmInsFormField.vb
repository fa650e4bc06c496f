''' <summary>
''' A window for inserting a form field: the form element that holds the other form controls and
''' says where and how its values are sent.
''' </summary>
Public Class frmInsFormField
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the form.
    ''' </summary>
    Public CodeOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strOutput As String

        ' For example, name "order", action "send.php" and method "post" give
        ' <form name="order" action="send.php" method="post"></form>.
        strOutput = "<form"

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If txtAction.Text <> "" Then strOutput = strOutput & " action=""" & txtAction.Text & """"
        ' "(none)" or no selection adds no method attribute.
        Select Case cboMethod.Text
            Case "get" : strOutput = strOutput & " method=""get"""
            Case "post" : strOutput = strOutput & " method=""post"""
        End Select

        strOutput = strOutput & "></form>"

        ' Only OK sets CodeOutput, so a cancelled dialog leaves it empty.
        CodeOutput = strOutput

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
