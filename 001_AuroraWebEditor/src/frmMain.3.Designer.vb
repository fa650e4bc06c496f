Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuTableDeleteCells As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTableSplitCell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnIndent As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOutdent As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDashUnderline As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuIndent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOutdent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashPageBackground As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPageBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashColourCode As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInsertColourCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSepColourSelector As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnColourSelector As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlTaskManager As System.Windows.Forms.Panel
    Friend WithEvents tbrTaskManagerBar As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnCloseTaskManager As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabTaskManager As System.Windows.Forms.TabControl
    Friend WithEvents tabGallery As System.Windows.Forms.TabPage
    Friend WithEvents pnlGalleryPhotos As System.Windows.Forms.Panel
    Friend WithEvents pnlGalleryCategories As System.Windows.Forms.Panel
    Friend WithEvents panelGalleryAlbums As Aurora_Web_Editor.AlbumsPane
    Friend WithEvents mnuDashQuickStartBar As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuickStartBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTaskManagerBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splitQuickStart As System.Windows.Forms.Splitter
    Friend WithEvents splitTaskManager As System.Windows.Forms.Splitter
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuNewDropBlank As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewDropTemplate As System.Windows.Forms.ToolStripMenuItem

End Class
