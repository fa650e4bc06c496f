''' <summary>
''' Splash form that shows the application version when it loads and closes itself when its timer
''' ticks, ignoring errors in both handlers.
''' </summary>
Public Class frmSplash

    Private Sub tmrSplashClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSplashClose.Tick

        On Error Resume Next

        'Unload this form
        Me.Close()

    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        lblProductVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)

    End Sub


End Class
