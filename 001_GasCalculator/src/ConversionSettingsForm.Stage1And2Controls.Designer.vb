Partial Class ConversionSettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucStg1TsMin As UnitConversion.UnitConvert
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ucStg1PsMin As UnitConversion.UnitConvert
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ucStg1TsMax As UnitConversion.UnitConvert
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucStg1PsMax As UnitConversion.UnitConvert
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ucStg1PdMax As UnitConversion.UnitConvert
    Friend WithEvents ucStg2TsMax As UnitConversion.UnitConvert
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ucStg2TsMin As UnitConversion.UnitConvert
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbNumStages As System.Windows.Forms.ComboBox
    Friend WithEvents pnlStg1 As System.Windows.Forms.Panel
    Friend WithEvents lblStg1SuggestedCols As System.Windows.Forms.Label
    Friend WithEvents lblStg1SuggestedRows As System.Windows.Forms.Label
    Friend WithEvents ucStg1Cols As UnitConversion.UnitConvert
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ucStg1Rows As UnitConversion.UnitConvert
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblStg1IdealDeltaPress As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lblStg1TInc As System.Windows.Forms.Label
    Friend WithEvents ucStg1DeltaT As UnitConversion.UnitConvert
    Friend WithEvents lblStg1PInc As System.Windows.Forms.Label
    Friend WithEvents ucStg1DeltaP As UnitConversion.UnitConvert
    Friend WithEvents pnlStg2 As System.Windows.Forms.Panel
    Friend WithEvents lblStg2IdealDeltaPress As System.Windows.Forms.Label
    Friend WithEvents lblStg2TInc As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ucStg2DeltaT As UnitConversion.UnitConvert
    Friend WithEvents lblStg2PInc As System.Windows.Forms.Label
    Friend WithEvents ucStg2TdMax As UnitConversion.UnitConvert
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ucStg2DeltaP As UnitConversion.UnitConvert
    Friend WithEvents lblStg2SuggestedCols As System.Windows.Forms.Label
    Friend WithEvents lblStg2SuggestedRows As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

End Class
