Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickNatGas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickBioGas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickCO2Injection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickDryCO2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickDryH2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickAir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImporteRCMProGasSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ucEstHP As UnitConversion.UnitConvert
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents mnuYoutubeTraining As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCR As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaxAccuracy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMedAccuracy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLowAccuracy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdPictureTwo As System.Windows.Forms.PictureBox
    Friend WithEvents AdPictureOne As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
