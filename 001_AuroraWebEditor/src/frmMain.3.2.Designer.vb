Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnInsert As System.Windows.Forms.ToolStrip
    Friend WithEvents splitInfoBar As System.Windows.Forms.Splitter
End Class
