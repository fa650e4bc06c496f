Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents btnSepFind As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDashCloseDocument As System.Windows.Forms.ToolStripSeparator

#Region "Purpose: Custom print code"
#End Region ' Purpose: Custom print code
End Class
