' Declares fields of MainForm that hold its labels, tool strip menu items and separators, a
' tooltip, printing components and a picture box, each declared WithEvents so that handlers in the
' class can attach to it with Handles clauses.
Imports Nevron.Chart
Imports Nevron.Chart.WinForm
Imports Nevron.Presentation.WinForm
Imports System.ComponentModel
Imports ACI_Message_Box.mdlMsgBox
Imports UnitConversion
Imports ACI_Message_Box
Imports UnitConversion.modMain
Imports System.Drawing.Printing
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls. Because of WithEvents,
    ''' assigning a different instance to a field moves any Handles-bound handlers to the new object
    ''' and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mnuNormalize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' PrintDocument1 describes a print job. The settings chosen in PrintDialog1 reach that job
    ''' only if the dialog's Document property is set to PrintDocument1.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Separators only draw dividing lines in the menu.
    ''' </summary>
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGasColorLegend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyCol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteCol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGasTableOpts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlashSideStreamInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
End Class
