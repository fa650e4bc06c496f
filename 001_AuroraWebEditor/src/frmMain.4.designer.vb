Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
End Class
