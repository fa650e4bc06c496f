''' <summary>
''' Shows the product version and, when the registration check fails, a trial suffix on the
''' application name; its buttons and labels close the form or open web pages in the default
''' browser.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, the form still opens if the version lookup or the
        ' registration check throws, and the remaining statements just run on.
        On Error Resume Next
        lblProductVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        If Restrictions.RegUser() = False Then lblApplicationName.Text &= " (30-Day Trial Version)"
    End Sub

    Private Sub cmdOK_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub lblSupport_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles lblSupport.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.helpcenter.example/")
    End Sub

    Private Sub cmdUpdates_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdates.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.helpcenter.example/updates/")
    End Sub

    Private Sub lblAuroraSite_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles lblAuroraSite.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.sample-site.example")
    End Sub

End Class
