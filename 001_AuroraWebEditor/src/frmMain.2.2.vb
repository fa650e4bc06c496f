Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Sub New()
        ' This call is required by the Windows Form Designer.
            InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can attach to the print document's events
    ''' with Handles clauses.
    ''' </summary>
    Dim WithEvents pdoc As Printing.PrintDocument = New Drawing.Printing.PrintDocument

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release owned components only on an explicit Dispose; during finalization they may
        ' already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
