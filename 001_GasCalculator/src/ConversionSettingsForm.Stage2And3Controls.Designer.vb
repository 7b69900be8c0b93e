Partial Class ConversionSettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucStg2Cols As UnitConversion.UnitConvert
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ucStg2PsMin As UnitConversion.UnitConvert
    Friend WithEvents ucStg2Rows As UnitConversion.UnitConvert
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ucStg2PdMax As UnitConversion.UnitConvert
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ucStg2PsMax As UnitConversion.UnitConvert
    Friend WithEvents lblEstimatedFileSize As System.Windows.Forms.Label
    Friend WithEvents cmbClose As System.Windows.Forms.Button
    Friend WithEvents cmdPlot As System.Windows.Forms.Button
    Friend WithEvents ucStg1TdMax As UnitConversion.UnitConvert
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pnlStg3 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblStg3IdealDeltaPress As System.Windows.Forms.Label
    Friend WithEvents lblStg3TInc As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ucStg3DeltaT As UnitConversion.UnitConvert
    Friend WithEvents lblStg3PInc As System.Windows.Forms.Label
    Friend WithEvents ucStg3TdMax As UnitConversion.UnitConvert
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ucStg3DeltaP As UnitConversion.UnitConvert
    Friend WithEvents lblStg3SuggestedCols As System.Windows.Forms.Label
    Friend WithEvents ucStg3TsMax As UnitConversion.UnitConvert
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ucStg3TsMin As UnitConversion.UnitConvert
    Friend WithEvents lblStg3SuggestedRows As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ucStg3Cols As UnitConversion.UnitConvert
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ucStg3PsMin As UnitConversion.UnitConvert
    Friend WithEvents ucStg3Rows As UnitConversion.UnitConvert
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ucStg3PdMax As UnitConversion.UnitConvert
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label

End Class
