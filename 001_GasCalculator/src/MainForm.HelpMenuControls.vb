' Declares, as WithEvents fields of the form, a set of menu items, separators, two buttons and a
' label, so any handler bound to one of them through a Handles clause is reattached whenever that
' field is given a new control.
Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend scope lets any code in the same assembly read or replace these controls, not only
    ''' MainForm itself.
    ''' </summary>
    Friend WithEvents mnuCustomerFeedback As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents mnuRegisterSoftware As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents mnuPatchNotes As ToolStripMenuItem
    Friend WithEvents mnuRecentPlaces As ToolStripMenuItem
    ''' <summary>
    ''' The nine recent-place items are separate fields rather than an array, so code must address
    ''' each one by its own name.
    ''' </summary>
    Friend WithEvents mnuRecentPlace1 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace2 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace3 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace4 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace5 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace6 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace7 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace8 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace9 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents mnuResetPressureRanges As ToolStripMenuItem
    Friend WithEvents cmdLiteVsDetailed As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents mnuThermoPropTable As ToolStripMenuItem
    Friend WithEvents cmdPrevProcess As Button
    Friend WithEvents mnuExporteRCMProGasSet As ToolStripMenuItem
End Class
