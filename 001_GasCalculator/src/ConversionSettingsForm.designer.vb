<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConversionSettingsForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConversionSettingsForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPlot = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ucStg1TsMin = New UnitConversion.UnitConvert
        Me.Label4 = New System.Windows.Forms.Label
        Me.ucStg1PsMin = New UnitConversion.UnitConvert
        Me.Label1 = New System.Windows.Forms.Label
        Me.ucStg1TsMax = New UnitConversion.UnitConvert
        Me.Label3 = New System.Windows.Forms.Label
        Me.ucStg1PsMax = New UnitConversion.UnitConvert
        Me.Label5 = New System.Windows.Forms.Label
        Me.ucStg1PdMax = New UnitConversion.UnitConvert
        Me.ucStg2TsMax = New UnitConversion.UnitConvert
        Me.Label8 = New System.Windows.Forms.Label
        Me.ucStg2TsMin = New UnitConversion.UnitConvert
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbNumStages = New System.Windows.Forms.ComboBox
        Me.pnlStg1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.ucStg1TdMax = New UnitConversion.UnitConvert
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblStg1IdealDeltaPress = New System.Windows.Forms.Label
        Me.lblStg1TInc = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.ucStg1DeltaT = New UnitConversion.UnitConvert
        Me.lblStg1PInc = New System.Windows.Forms.Label
        Me.ucStg1DeltaP = New UnitConversion.UnitConvert
        Me.lblStg1SuggestedCols = New System.Windows.Forms.Label
        Me.lblStg1SuggestedRows = New System.Windows.Forms.Label
        Me.ucStg1Cols = New UnitConversion.UnitConvert
        Me.Label12 = New System.Windows.Forms.Label
        Me.ucStg1Rows = New UnitConversion.UnitConvert
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlStg2 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblStg2IdealDeltaPress = New System.Windows.Forms.Label
        Me.lblStg2TInc = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ucStg2DeltaT = New UnitConversion.UnitConvert
        Me.lblStg2PInc = New System.Windows.Forms.Label
        Me.ucStg2TdMax = New UnitConversion.UnitConvert
        Me.Label30 = New System.Windows.Forms.Label
        Me.ucStg2DeltaP = New UnitConversion.UnitConvert
        Me.lblStg2SuggestedCols = New System.Windows.Forms.Label
        Me.lblStg2SuggestedRows = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ucStg2Cols = New UnitConversion.UnitConvert
        Me.Label25 = New System.Windows.Forms.Label
        Me.ucStg2PsMin = New UnitConversion.UnitConvert
        Me.ucStg2Rows = New UnitConversion.UnitConvert
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.ucStg2PdMax = New UnitConversion.UnitConvert
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.ucStg2PsMax = New UnitConversion.UnitConvert
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblEstimatedFileSize = New System.Windows.Forms.Label
        Me.cmbClose = New System.Windows.Forms.Button
        Me.pnlStg3 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblStg3IdealDeltaPress = New System.Windows.Forms.Label
        Me.lblStg3TInc = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.ucStg3DeltaT = New UnitConversion.UnitConvert
        Me.lblStg3PInc = New System.Windows.Forms.Label
        Me.ucStg3TdMax = New UnitConversion.UnitConvert
        Me.Label40 = New System.Windows.Forms.Label
        Me.ucStg3DeltaP = New UnitConversion.UnitConvert
        Me.lblStg3SuggestedCols = New System.Windows.Forms.Label
        Me.ucStg3TsMax = New UnitConversion.UnitConvert
        Me.Label42 = New System.Windows.Forms.Label
        Me.ucStg3TsMin = New UnitConversion.UnitConvert
        Me.lblStg3SuggestedRows = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.ucStg3Cols = New UnitConversion.UnitConvert
        Me.Label46 = New System.Windows.Forms.Label
        Me.ucStg3PsMin = New UnitConversion.UnitConvert
        Me.ucStg3Rows = New UnitConversion.UnitConvert
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.ucStg3PdMax = New UnitConversion.UnitConvert
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.ucStg3PsMax = New UnitConversion.UnitConvert
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.pnlStg1.SuspendLayout()
        Me.pnlStg2.SuspendLayout()
        Me.pnlStg3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPlot
        '
        Me.cmdPlot.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdPlot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPlot.Location = New System.Drawing.Point(12, 424)
        Me.cmdPlot.Name = "cmdPlot"
        Me.cmdPlot.Size = New System.Drawing.Size(124, 36)
        Me.cmdPlot.TabIndex = 543
        Me.cmdPlot.Text = "Generate Tables"
        Me.ToolTip1.SetToolTip(Me.cmdPlot, "Press [Esc] to cancel.")
        Me.cmdPlot.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "eRCM Viewer File Thermo (*.vft)|*.vft"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(10, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(249, 20)
        Me.Label9.TabIndex = 526
        Me.Label9.Text = "Gas modeled is from the current Process."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(103, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 520
        Me.Label2.Text = "Stage 1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucStg1TsMin
        '
        Me.ucStg1TsMin.ActualText = "0.0"
        Me.ucStg1TsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg1TsMin.AutoAdjustMinMax = False
        Me.ucStg1TsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1TsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1TsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1TsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg1TsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1TsMin.DisplayUnit = "° F"
        Me.ucStg1TsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg1TsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg1TsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1TsMin.FormatNumber = "######0.0"
        Me.ucStg1TsMin.HideRightSide = False
        Me.ucStg1TsMin.HideSlider = True
        Me.ucStg1TsMin.HideTooltipOnTextbox = False
        Me.ucStg1TsMin.Location = New System.Drawing.Point(97, 25)
        Me.ucStg1TsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1TsMin.LockText = False
        Me.ucStg1TsMin.LockUnits = True
        Me.ucStg1TsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1TsMin.Max = CType(9999999.0!, Single)
        Me.ucStg1TsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg1TsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg1TsMin.Name = "ucStg1TsMin"
        Me.ucStg1TsMin.Redraw = True
        Me.ucStg1TsMin.ReturnUnit = "° F"
        Me.ucStg1TsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg1TsMin.ScrollBarLargeChange = 170
        Me.ucStg1TsMin.ScrollBarMax = 10099
        Me.ucStg1TsMin.ScrollBarMin = 0
        Me.ucStg1TsMin.ScrollBarSmallChange = 17
        Me.ucStg1TsMin.ShowOnlyUnits = False
        Me.ucStg1TsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1TsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg1TsMin.SuppressMsgs = True
        Me.ucStg1TsMin.TabIndex = 0
        Me.ucStg1TsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg1TsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1TsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg1TsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1TsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1TsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1TsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 20)
        Me.Label4.TabIndex = 519
        Me.Label4.Text = "Ts-Min:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1PsMin
        '
        Me.ucStg1PsMin.ActualText = "0.000"
        Me.ucStg1PsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg1PsMin.AutoAdjustMinMax = True
        Me.ucStg1PsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1PsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1PsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1PsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg1PsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1PsMin.DisplayUnit = "psiG"
        Me.ucStg1PsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg1PsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg1PsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1PsMin.FormatNumber = "######0.000"
        Me.ucStg1PsMin.HideRightSide = False
        Me.ucStg1PsMin.HideSlider = True
        Me.ucStg1PsMin.HideTooltipOnTextbox = False
        Me.ucStg1PsMin.Location = New System.Drawing.Point(97, 83)
        Me.ucStg1PsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1PsMin.LockText = False
        Me.ucStg1PsMin.LockUnits = True
        Me.ucStg1PsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1PsMin.Max = CType(9999999.0!, Single)
        Me.ucStg1PsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg1PsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg1PsMin.Name = "ucStg1PsMin"
        Me.ucStg1PsMin.Redraw = True
        Me.ucStg1PsMin.ReturnUnit = "psiG"
        Me.ucStg1PsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg1PsMin.ScrollBarLargeChange = 100
        Me.ucStg1PsMin.ScrollBarMax = 10099
        Me.ucStg1PsMin.ScrollBarMin = 0
        Me.ucStg1PsMin.ScrollBarSmallChange = 10
        Me.ucStg1PsMin.ShowOnlyUnits = False
        Me.ucStg1PsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1PsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg1PsMin.SuppressMsgs = False
        Me.ucStg1PsMin.TabIndex = 2
        Me.ucStg1PsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg1PsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1PsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg1PsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1PsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1PsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1PsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 518
        Me.Label1.Text = "Ps-Min:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1TsMax
        '
        Me.ucStg1TsMax.ActualText = "0.0"
        Me.ucStg1TsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg1TsMax.AutoAdjustMinMax = False
        Me.ucStg1TsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1TsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1TsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1TsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg1TsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1TsMax.DisplayUnit = "° F"
        Me.ucStg1TsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg1TsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg1TsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1TsMax.FormatNumber = "######0.0"
        Me.ucStg1TsMax.HideRightSide = False
        Me.ucStg1TsMax.HideSlider = True
        Me.ucStg1TsMax.HideTooltipOnTextbox = False
        Me.ucStg1TsMax.Location = New System.Drawing.Point(97, 54)
        Me.ucStg1TsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1TsMax.LockText = False
        Me.ucStg1TsMax.LockUnits = True
        Me.ucStg1TsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1TsMax.Max = CType(9999999.0!, Single)
        Me.ucStg1TsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg1TsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg1TsMax.Name = "ucStg1TsMax"
        Me.ucStg1TsMax.Redraw = True
        Me.ucStg1TsMax.ReturnUnit = "° F"
        Me.ucStg1TsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg1TsMax.ScrollBarLargeChange = 170
        Me.ucStg1TsMax.ScrollBarMax = 10099
        Me.ucStg1TsMax.ScrollBarMin = 0
        Me.ucStg1TsMax.ScrollBarSmallChange = 17
        Me.ucStg1TsMax.ShowOnlyUnits = False
        Me.ucStg1TsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1TsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg1TsMax.SuppressMsgs = True
        Me.ucStg1TsMax.TabIndex = 1
        Me.ucStg1TsMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg1TsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1TsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg1TsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1TsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1TsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1TsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.TabIndex = 528
        Me.Label3.Text = "Ts-Max:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1PsMax
        '
        Me.ucStg1PsMax.ActualText = "0.000"
        Me.ucStg1PsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg1PsMax.AutoAdjustMinMax = True
        Me.ucStg1PsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1PsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1PsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1PsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg1PsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1PsMax.DisplayUnit = "psiG"
        Me.ucStg1PsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg1PsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg1PsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1PsMax.FormatNumber = "######0.000"
        Me.ucStg1PsMax.HideRightSide = False
        Me.ucStg1PsMax.HideSlider = True
        Me.ucStg1PsMax.HideTooltipOnTextbox = False
        Me.ucStg1PsMax.Location = New System.Drawing.Point(97, 112)
        Me.ucStg1PsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1PsMax.LockText = False
        Me.ucStg1PsMax.LockUnits = True
        Me.ucStg1PsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1PsMax.Max = CType(9999999.0!, Single)
        Me.ucStg1PsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg1PsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg1PsMax.Name = "ucStg1PsMax"
        Me.ucStg1PsMax.Redraw = True
        Me.ucStg1PsMax.ReturnUnit = "psiG"
        Me.ucStg1PsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg1PsMax.ScrollBarLargeChange = 100
        Me.ucStg1PsMax.ScrollBarMax = 10099
        Me.ucStg1PsMax.ScrollBarMin = 0
        Me.ucStg1PsMax.ScrollBarSmallChange = 10
        Me.ucStg1PsMax.ShowOnlyUnits = False
        Me.ucStg1PsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1PsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg1PsMax.SuppressMsgs = False
        Me.ucStg1PsMax.TabIndex = 3
        Me.ucStg1PsMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg1PsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1PsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg1PsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1PsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1PsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1PsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(6, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 20)
        Me.Label5.TabIndex = 530
        Me.Label5.Text = "Ps-Max:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1PdMax
        '
        Me.ucStg1PdMax.ActualText = "0.000"
        Me.ucStg1PdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg1PdMax.AutoAdjustMinMax = True
        Me.ucStg1PdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1PdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1PdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1PdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg1PdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1PdMax.DisplayUnit = "psiG"
        Me.ucStg1PdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg1PdMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg1PdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1PdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1PdMax.FormatNumber = "######0.000"
        Me.ucStg1PdMax.HideRightSide = False
        Me.ucStg1PdMax.HideSlider = True
        Me.ucStg1PdMax.HideTooltipOnTextbox = False
        Me.ucStg1PdMax.Location = New System.Drawing.Point(97, 140)
        Me.ucStg1PdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1PdMax.LockText = False
        Me.ucStg1PdMax.LockUnits = True
        Me.ucStg1PdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1PdMax.Max = CType(9999999.0!, Single)
        Me.ucStg1PdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg1PdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg1PdMax.Name = "ucStg1PdMax"
        Me.ucStg1PdMax.Redraw = True
        Me.ucStg1PdMax.ReturnUnit = "psiG"
        Me.ucStg1PdMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg1PdMax.ScrollBarLargeChange = 100
        Me.ucStg1PdMax.ScrollBarMax = 10099
        Me.ucStg1PdMax.ScrollBarMin = 0
        Me.ucStg1PdMax.ScrollBarSmallChange = 10
        Me.ucStg1PdMax.ShowOnlyUnits = False
        Me.ucStg1PdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1PdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg1PdMax.SuppressMsgs = False
        Me.ucStg1PdMax.TabIndex = 4
        Me.ucStg1PdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg1PdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1PdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg1PdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1PdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1PdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1PdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucStg2TsMax
        '
        Me.ucStg2TsMax.ActualText = "0.0"
        Me.ucStg2TsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg2TsMax.AutoAdjustMinMax = False
        Me.ucStg2TsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2TsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2TsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2TsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg2TsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2TsMax.DisplayUnit = "° F"
        Me.ucStg2TsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg2TsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg2TsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2TsMax.FormatNumber = "######0.0"
        Me.ucStg2TsMax.HideRightSide = False
        Me.ucStg2TsMax.HideSlider = True
        Me.ucStg2TsMax.HideTooltipOnTextbox = False
        Me.ucStg2TsMax.Location = New System.Drawing.Point(95, 54)
        Me.ucStg2TsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2TsMax.LockText = False
        Me.ucStg2TsMax.LockUnits = True
        Me.ucStg2TsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2TsMax.Max = CType(9999999.0!, Single)
        Me.ucStg2TsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg2TsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg2TsMax.Name = "ucStg2TsMax"
        Me.ucStg2TsMax.Redraw = True
        Me.ucStg2TsMax.ReturnUnit = "° F"
        Me.ucStg2TsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg2TsMax.ScrollBarLargeChange = 170
        Me.ucStg2TsMax.ScrollBarMax = 10099
        Me.ucStg2TsMax.ScrollBarMin = 0
        Me.ucStg2TsMax.ScrollBarSmallChange = 17
        Me.ucStg2TsMax.ShowOnlyUnits = False
        Me.ucStg2TsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2TsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg2TsMax.SuppressMsgs = True
        Me.ucStg2TsMax.TabIndex = 1
        Me.ucStg2TsMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg2TsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2TsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg2TsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2TsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2TsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2TsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(4, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 20)
        Me.Label8.TabIndex = 538
        Me.Label8.Text = "Ts-Max:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg2TsMin
        '
        Me.ucStg2TsMin.ActualText = "0.0"
        Me.ucStg2TsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg2TsMin.AutoAdjustMinMax = False
        Me.ucStg2TsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2TsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2TsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2TsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg2TsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2TsMin.DisplayUnit = "° F"
        Me.ucStg2TsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg2TsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg2TsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2TsMin.FormatNumber = "######0.0"
        Me.ucStg2TsMin.HideRightSide = False
        Me.ucStg2TsMin.HideSlider = True
        Me.ucStg2TsMin.HideTooltipOnTextbox = False
        Me.ucStg2TsMin.Location = New System.Drawing.Point(95, 25)
        Me.ucStg2TsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2TsMin.LockText = False
        Me.ucStg2TsMin.LockUnits = True
        Me.ucStg2TsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2TsMin.Max = CType(9999999.0!, Single)
        Me.ucStg2TsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg2TsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg2TsMin.Name = "ucStg2TsMin"
        Me.ucStg2TsMin.Redraw = True
        Me.ucStg2TsMin.ReturnUnit = "° F"
        Me.ucStg2TsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg2TsMin.ScrollBarLargeChange = 170
        Me.ucStg2TsMin.ScrollBarMax = 10099
        Me.ucStg2TsMin.ScrollBarMin = 0
        Me.ucStg2TsMin.ScrollBarSmallChange = 17
        Me.ucStg2TsMin.ShowOnlyUnits = False
        Me.ucStg2TsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2TsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg2TsMin.SuppressMsgs = True
        Me.ucStg2TsMin.TabIndex = 0
        Me.ucStg2TsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg2TsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2TsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg2TsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2TsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2TsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2TsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(4, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 20)
        Me.Label10.TabIndex = 536
        Me.Label10.Text = "Ts-Min:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(334, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 20)
        Me.Label11.TabIndex = 539
        Me.Label11.Text = "Number of Stages:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbNumStages
        '
        Me.cmbNumStages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumStages.FormattingEnabled = True
        Me.cmbNumStages.Items.AddRange(New Object() {"1"})
        Me.cmbNumStages.Location = New System.Drawing.Point(461, 7)
        Me.cmbNumStages.Name = "cmbNumStages"
        Me.cmbNumStages.Size = New System.Drawing.Size(54, 21)
        Me.cmbNumStages.TabIndex = 540
        '
        'pnlStg1
        '
        Me.pnlStg1.Controls.Add(Me.Label6)
        Me.pnlStg1.Controls.Add(Me.ucStg1TdMax)
        Me.pnlStg1.Controls.Add(Me.Label52)
        Me.pnlStg1.Controls.Add(Me.lblStg1IdealDeltaPress)
        Me.pnlStg1.Controls.Add(Me.lblStg1TInc)
        Me.pnlStg1.Controls.Add(Me.Label33)
        Me.pnlStg1.Controls.Add(Me.ucStg1DeltaT)
        Me.pnlStg1.Controls.Add(Me.lblStg1PInc)
        Me.pnlStg1.Controls.Add(Me.ucStg1DeltaP)
        Me.pnlStg1.Controls.Add(Me.lblStg1SuggestedCols)
        Me.pnlStg1.Controls.Add(Me.lblStg1SuggestedRows)
        Me.pnlStg1.Controls.Add(Me.ucStg1TsMin)
        Me.pnlStg1.Controls.Add(Me.Label1)
        Me.pnlStg1.Controls.Add(Me.ucStg1Cols)
        Me.pnlStg1.Controls.Add(Me.Label12)
        Me.pnlStg1.Controls.Add(Me.ucStg1PsMin)
        Me.pnlStg1.Controls.Add(Me.ucStg1Rows)
        Me.pnlStg1.Controls.Add(Me.Label13)
        Me.pnlStg1.Controls.Add(Me.Label4)
        Me.pnlStg1.Controls.Add(Me.Label2)
        Me.pnlStg1.Controls.Add(Me.Label3)
        Me.pnlStg1.Controls.Add(Me.ucStg1TsMax)
        Me.pnlStg1.Controls.Add(Me.ucStg1PdMax)
        Me.pnlStg1.Controls.Add(Me.Label5)
        Me.pnlStg1.Controls.Add(Me.ucStg1PsMax)
        Me.pnlStg1.Location = New System.Drawing.Point(12, 52)
        Me.pnlStg1.Name = "pnlStg1"
        Me.pnlStg1.Size = New System.Drawing.Size(282, 362)
        Me.pnlStg1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 20)
        Me.Label6.TabIndex = 554
        Me.Label6.Text = "Pd-Max:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1TdMax
        '
        Me.ucStg1TdMax.ActualText = "350.0"
        Me.ucStg1TdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg1TdMax.AutoAdjustMinMax = False
        Me.ucStg1TdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1TdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1TdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1TdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg1TdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1TdMax.DisplayUnit = "° F"
        Me.ucStg1TdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg1TdMax.DisplayValue = CType(350.0!, Single)
        Me.ucStg1TdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1TdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1TdMax.FormatNumber = "######0.0"
        Me.ucStg1TdMax.HideRightSide = False
        Me.ucStg1TdMax.HideSlider = True
        Me.ucStg1TdMax.HideTooltipOnTextbox = False
        Me.ucStg1TdMax.Location = New System.Drawing.Point(97, 168)
        Me.ucStg1TdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1TdMax.LockText = False
        Me.ucStg1TdMax.LockUnits = True
        Me.ucStg1TdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1TdMax.Max = CType(9999999.0!, Single)
        Me.ucStg1TdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg1TdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg1TdMax.Name = "ucStg1TdMax"
        Me.ucStg1TdMax.Redraw = True
        Me.ucStg1TdMax.ReturnUnit = "° F"
        Me.ucStg1TdMax.ReturnValue = CType(350.0!, Single)
        Me.ucStg1TdMax.ScrollBarLargeChange = 170
        Me.ucStg1TdMax.ScrollBarMax = 10099
        Me.ucStg1TdMax.ScrollBarMin = 0
        Me.ucStg1TdMax.ScrollBarSmallChange = 17
        Me.ucStg1TdMax.ShowOnlyUnits = False
        Me.ucStg1TdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg1TdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg1TdMax.SuppressMsgs = True
        Me.ucStg1TdMax.TabIndex = 5
        Me.ucStg1TdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg1TdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1TdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg1TdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1TdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1TdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1TdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(7, 170)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, 20)
        Me.Label52.TabIndex = 553
        Me.Label52.Text = "Td-Max:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStg1IdealDeltaPress
        '
        Me.lblStg1IdealDeltaPress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg1IdealDeltaPress.ForeColor = System.Drawing.Color.Black
        Me.lblStg1IdealDeltaPress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg1IdealDeltaPress.Location = New System.Drawing.Point(9, 332)
        Me.lblStg1IdealDeltaPress.Name = "lblStg1IdealDeltaPress"
        Me.lblStg1IdealDeltaPress.Size = New System.Drawing.Size(268, 20)
        Me.lblStg1IdealDeltaPress.TabIndex = 544
        Me.lblStg1IdealDeltaPress.Text = "(Press. Increments Ideally From X to Y)"
        '
        'lblStg1TInc
        '
        Me.lblStg1TInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg1TInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg1TInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg1TInc.Location = New System.Drawing.Point(170, 227)
        Me.lblStg1TInc.Name = "lblStg1TInc"
        Me.lblStg1TInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg1TInc.TabIndex = 551
        Me.lblStg1TInc.Text = "(Inc)"
        Me.lblStg1TInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg1TInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(9, 308)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(268, 20)
        Me.Label33.TabIndex = 543
        Me.Label33.Text = "(Temp. Increments Ideally From 1° to 5°)"
        '
        'ucStg1DeltaT
        '
        Me.ucStg1DeltaT.ActualText = "0.0"
        Me.ucStg1DeltaT.AtmPressure = CType(14.696, Single)
        Me.ucStg1DeltaT.AutoAdjustMinMax = False
        Me.ucStg1DeltaT.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1DeltaT.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1DeltaT.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1DeltaT.BaseZ = CType(0.9971, Single)
        Me.ucStg1DeltaT.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1DeltaT.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1DeltaT.DisplayUnit = "° F"
        Me.ucStg1DeltaT.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg1DeltaT.DisplayValue = CType(0.0!, Single)
        Me.ucStg1DeltaT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1DeltaT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1DeltaT.FormatNumber = "######0.0"
        Me.ucStg1DeltaT.HideRightSide = True
        Me.ucStg1DeltaT.HideSlider = True
        Me.ucStg1DeltaT.HideTooltipOnTextbox = False
        Me.ucStg1DeltaT.Location = New System.Drawing.Point(212, 225)
        Me.ucStg1DeltaT.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1DeltaT.LockText = True
        Me.ucStg1DeltaT.LockUnits = True
        Me.ucStg1DeltaT.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1DeltaT.Max = CType(9999999.0!, Single)
        Me.ucStg1DeltaT.Min = CType(-9999999.0!, Single)
        Me.ucStg1DeltaT.MoleWeight = CType(16.94745, Single)
        Me.ucStg1DeltaT.Name = "ucStg1DeltaT"
        Me.ucStg1DeltaT.Redraw = True
        Me.ucStg1DeltaT.ReturnUnit = "° F"
        Me.ucStg1DeltaT.ReturnValue = CType(0.0!, Single)
        Me.ucStg1DeltaT.ScrollBarLargeChange = 170
        Me.ucStg1DeltaT.ScrollBarMax = 10099
        Me.ucStg1DeltaT.ScrollBarMin = 0
        Me.ucStg1DeltaT.ScrollBarSmallChange = 17
        Me.ucStg1DeltaT.ShowOnlyUnits = False
        Me.ucStg1DeltaT.Size = New System.Drawing.Size(65, 22)
        Me.ucStg1DeltaT.SpecificGravity = CType(0.585, Single)
        Me.ucStg1DeltaT.SuppressMsgs = True
        Me.ucStg1DeltaT.TabIndex = 546
        Me.ucStg1DeltaT.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg1DeltaT.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1DeltaT.TextBoxWidth = CType(0, Long)
        Me.ucStg1DeltaT.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1DeltaT.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1DeltaT.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1DeltaT.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg1PInc
        '
        Me.lblStg1PInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg1PInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg1PInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg1PInc.Location = New System.Drawing.Point(170, 199)
        Me.lblStg1PInc.Name = "lblStg1PInc"
        Me.lblStg1PInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg1PInc.TabIndex = 550
        Me.lblStg1PInc.Text = "(Inc)"
        Me.lblStg1PInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg1PInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'ucStg1DeltaP
        '
        Me.ucStg1DeltaP.ActualText = "0.000"
        Me.ucStg1DeltaP.AtmPressure = CType(0.0!, Single)
        Me.ucStg1DeltaP.AutoAdjustMinMax = True
        Me.ucStg1DeltaP.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1DeltaP.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1DeltaP.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1DeltaP.BaseZ = CType(0.9971, Single)
        Me.ucStg1DeltaP.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1DeltaP.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1DeltaP.DisplayUnit = "psiA"
        Me.ucStg1DeltaP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg1DeltaP.DisplayValue = CType(0.0!, Single)
        Me.ucStg1DeltaP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1DeltaP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1DeltaP.FormatNumber = "######0.000"
        Me.ucStg1DeltaP.HideRightSide = True
        Me.ucStg1DeltaP.HideSlider = True
        Me.ucStg1DeltaP.HideTooltipOnTextbox = False
        Me.ucStg1DeltaP.Location = New System.Drawing.Point(212, 197)
        Me.ucStg1DeltaP.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1DeltaP.LockText = True
        Me.ucStg1DeltaP.LockUnits = True
        Me.ucStg1DeltaP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1DeltaP.Max = CType(9999999.0!, Single)
        Me.ucStg1DeltaP.Min = CType(-9999999.0!, Single)
        Me.ucStg1DeltaP.MoleWeight = CType(16.94745, Single)
        Me.ucStg1DeltaP.Name = "ucStg1DeltaP"
        Me.ucStg1DeltaP.Redraw = True
        Me.ucStg1DeltaP.ReturnUnit = "psiA"
        Me.ucStg1DeltaP.ReturnValue = CType(0.0!, Single)
        Me.ucStg1DeltaP.ScrollBarLargeChange = 100
        Me.ucStg1DeltaP.ScrollBarMax = 10099
        Me.ucStg1DeltaP.ScrollBarMin = 0
        Me.ucStg1DeltaP.ScrollBarSmallChange = 10
        Me.ucStg1DeltaP.ShowOnlyUnits = False
        Me.ucStg1DeltaP.Size = New System.Drawing.Size(65, 22)
        Me.ucStg1DeltaP.SpecificGravity = CType(0.585, Single)
        Me.ucStg1DeltaP.SuppressMsgs = False
        Me.ucStg1DeltaP.TabIndex = 545
        Me.ucStg1DeltaP.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg1DeltaP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1DeltaP.TextBoxWidth = CType(0, Long)
        Me.ucStg1DeltaP.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1DeltaP.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1DeltaP.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1DeltaP.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg1SuggestedCols
        '
        Me.lblStg1SuggestedCols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg1SuggestedCols.ForeColor = System.Drawing.Color.Black
        Me.lblStg1SuggestedCols.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg1SuggestedCols.Location = New System.Drawing.Point(9, 279)
        Me.lblStg1SuggestedCols.Name = "lblStg1SuggestedCols"
        Me.lblStg1SuggestedCols.Size = New System.Drawing.Size(200, 20)
        Me.lblStg1SuggestedCols.TabIndex = 547
        Me.lblStg1SuggestedCols.Text = "Suggested Cols:"
        '
        'lblStg1SuggestedRows
        '
        Me.lblStg1SuggestedRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg1SuggestedRows.ForeColor = System.Drawing.Color.Black
        Me.lblStg1SuggestedRows.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg1SuggestedRows.Location = New System.Drawing.Point(9, 255)
        Me.lblStg1SuggestedRows.Name = "lblStg1SuggestedRows"
        Me.lblStg1SuggestedRows.Size = New System.Drawing.Size(200, 20)
        Me.lblStg1SuggestedRows.TabIndex = 546
        Me.lblStg1SuggestedRows.Text = "Suggested Rows: 9999"
        '
        'ucStg1Cols
        '
        Me.ucStg1Cols.ActualText = "5"
        Me.ucStg1Cols.AtmPressure = CType(14.696, Single)
        Me.ucStg1Cols.AutoAdjustMinMax = False
        Me.ucStg1Cols.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1Cols.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1Cols.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1Cols.BaseZ = CType(0.9971, Single)
        Me.ucStg1Cols.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1Cols.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1Cols.DisplayUnit = "%"
        Me.ucStg1Cols.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg1Cols.DisplayValue = CType(5.0!, Single)
        Me.ucStg1Cols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1Cols.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1Cols.FormatNumber = "######0"
        Me.ucStg1Cols.HideRightSide = True
        Me.ucStg1Cols.HideSlider = True
        Me.ucStg1Cols.HideTooltipOnTextbox = True
        Me.ucStg1Cols.Location = New System.Drawing.Point(98, 225)
        Me.ucStg1Cols.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1Cols.LockText = False
        Me.ucStg1Cols.LockUnits = True
        Me.ucStg1Cols.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1Cols.Max = CType(601.0!, Single)
        Me.ucStg1Cols.Min = CType(5.0!, Single)
        Me.ucStg1Cols.MoleWeight = CType(16.94745, Single)
        Me.ucStg1Cols.Name = "ucStg1Cols"
        Me.ucStg1Cols.Redraw = True
        Me.ucStg1Cols.ReturnUnit = "%"
        Me.ucStg1Cols.ReturnValue = CType(5.0!, Single)
        Me.ucStg1Cols.ScrollBarLargeChange = 170
        Me.ucStg1Cols.ScrollBarMax = 10099
        Me.ucStg1Cols.ScrollBarMin = 0
        Me.ucStg1Cols.ScrollBarSmallChange = 17
        Me.ucStg1Cols.ShowOnlyUnits = False
        Me.ucStg1Cols.Size = New System.Drawing.Size(65, 22)
        Me.ucStg1Cols.SpecificGravity = CType(0.585, Single)
        Me.ucStg1Cols.SuppressMsgs = False
        Me.ucStg1Cols.TabIndex = 7
        Me.ucStg1Cols.TextBackColor = System.Drawing.Color.White
        Me.ucStg1Cols.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1Cols.TextBoxWidth = CType(0, Long)
        Me.ucStg1Cols.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1Cols.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1Cols.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1Cols.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(9, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 20)
        Me.Label12.TabIndex = 545
        Me.Label12.Text = "Columns (T):"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg1Rows
        '
        Me.ucStg1Rows.ActualText = "5"
        Me.ucStg1Rows.AtmPressure = CType(14.696, Single)
        Me.ucStg1Rows.AutoAdjustMinMax = False
        Me.ucStg1Rows.BackColor = System.Drawing.Color.Transparent
        Me.ucStg1Rows.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg1Rows.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg1Rows.BaseZ = CType(0.9971, Single)
        Me.ucStg1Rows.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1Rows.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg1Rows.DisplayUnit = "%"
        Me.ucStg1Rows.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg1Rows.DisplayValue = CType(5.0!, Single)
        Me.ucStg1Rows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg1Rows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg1Rows.FormatNumber = "######0"
        Me.ucStg1Rows.HideRightSide = True
        Me.ucStg1Rows.HideSlider = True
        Me.ucStg1Rows.HideTooltipOnTextbox = True
        Me.ucStg1Rows.Location = New System.Drawing.Point(98, 197)
        Me.ucStg1Rows.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg1Rows.LockText = False
        Me.ucStg1Rows.LockUnits = True
        Me.ucStg1Rows.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg1Rows.Max = CType(2001.0!, Single)
        Me.ucStg1Rows.Min = CType(5.0!, Single)
        Me.ucStg1Rows.MoleWeight = CType(16.94745, Single)
        Me.ucStg1Rows.Name = "ucStg1Rows"
        Me.ucStg1Rows.Redraw = True
        Me.ucStg1Rows.ReturnUnit = "%"
        Me.ucStg1Rows.ReturnValue = CType(5.0!, Single)
        Me.ucStg1Rows.ScrollBarLargeChange = 170
        Me.ucStg1Rows.ScrollBarMax = 10099
        Me.ucStg1Rows.ScrollBarMin = 0
        Me.ucStg1Rows.ScrollBarSmallChange = 17
        Me.ucStg1Rows.ShowOnlyUnits = False
        Me.ucStg1Rows.Size = New System.Drawing.Size(65, 22)
        Me.ucStg1Rows.SpecificGravity = CType(0.585, Single)
        Me.ucStg1Rows.SuppressMsgs = False
        Me.ucStg1Rows.TabIndex = 6
        Me.ucStg1Rows.TextBackColor = System.Drawing.Color.White
        Me.ucStg1Rows.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg1Rows.TextBoxWidth = CType(0, Long)
        Me.ucStg1Rows.TextForeColor = System.Drawing.Color.Black
        Me.ucStg1Rows.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg1Rows.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg1Rows.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(12, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 20)
        Me.Label13.TabIndex = 544
        Me.Label13.Text = "Rows (P):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlStg2
        '
        Me.pnlStg2.Controls.Add(Me.Label28)
        Me.pnlStg2.Controls.Add(Me.Label16)
        Me.pnlStg2.Controls.Add(Me.lblStg2IdealDeltaPress)
        Me.pnlStg2.Controls.Add(Me.lblStg2TInc)
        Me.pnlStg2.Controls.Add(Me.Label19)
        Me.pnlStg2.Controls.Add(Me.ucStg2DeltaT)
        Me.pnlStg2.Controls.Add(Me.lblStg2PInc)
        Me.pnlStg2.Controls.Add(Me.ucStg2TdMax)
        Me.pnlStg2.Controls.Add(Me.Label30)
        Me.pnlStg2.Controls.Add(Me.ucStg2DeltaP)
        Me.pnlStg2.Controls.Add(Me.lblStg2SuggestedCols)
        Me.pnlStg2.Controls.Add(Me.ucStg2TsMax)
        Me.pnlStg2.Controls.Add(Me.Label10)
        Me.pnlStg2.Controls.Add(Me.ucStg2TsMin)
        Me.pnlStg2.Controls.Add(Me.lblStg2SuggestedRows)
        Me.pnlStg2.Controls.Add(Me.Label8)
        Me.pnlStg2.Controls.Add(Me.Label24)
        Me.pnlStg2.Controls.Add(Me.ucStg2Cols)
        Me.pnlStg2.Controls.Add(Me.Label25)
        Me.pnlStg2.Controls.Add(Me.ucStg2PsMin)
        Me.pnlStg2.Controls.Add(Me.ucStg2Rows)
        Me.pnlStg2.Controls.Add(Me.Label26)
        Me.pnlStg2.Controls.Add(Me.Label29)
        Me.pnlStg2.Controls.Add(Me.ucStg2PdMax)
        Me.pnlStg2.Controls.Add(Me.Label32)
        Me.pnlStg2.Controls.Add(Me.Label34)
        Me.pnlStg2.Controls.Add(Me.ucStg2PsMax)
        Me.pnlStg2.Location = New System.Drawing.Point(300, 52)
        Me.pnlStg2.Name = "pnlStg2"
        Me.pnlStg2.Size = New System.Drawing.Size(282, 362)
        Me.pnlStg2.TabIndex = 1
        Me.pnlStg2.Visible = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(198, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(76, 20)
        Me.Label28.TabIndex = 553
        Me.Label28.Text = "(Cooler Max)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(198, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 20)
        Me.Label16.TabIndex = 552
        Me.Label16.Text = "(Cooler Min)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStg2IdealDeltaPress
        '
        Me.lblStg2IdealDeltaPress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg2IdealDeltaPress.ForeColor = System.Drawing.Color.Black
        Me.lblStg2IdealDeltaPress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg2IdealDeltaPress.Location = New System.Drawing.Point(6, 329)
        Me.lblStg2IdealDeltaPress.Name = "lblStg2IdealDeltaPress"
        Me.lblStg2IdealDeltaPress.Size = New System.Drawing.Size(268, 20)
        Me.lblStg2IdealDeltaPress.TabIndex = 544
        Me.lblStg2IdealDeltaPress.Text = "(Press. Increments Ideally From X to Y)"
        '
        'lblStg2TInc
        '
        Me.lblStg2TInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg2TInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg2TInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg2TInc.Location = New System.Drawing.Point(167, 225)
        Me.lblStg2TInc.Name = "lblStg2TInc"
        Me.lblStg2TInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg2TInc.TabIndex = 551
        Me.lblStg2TInc.Text = "(Inc)"
        Me.lblStg2TInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg2TInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(268, 20)
        Me.Label19.TabIndex = 543
        Me.Label19.Text = "(Temp. Increments Ideally From 1° to 5°)"
        '
        'ucStg2DeltaT
        '
        Me.ucStg2DeltaT.ActualText = "0.0"
        Me.ucStg2DeltaT.AtmPressure = CType(14.696, Single)
        Me.ucStg2DeltaT.AutoAdjustMinMax = False
        Me.ucStg2DeltaT.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2DeltaT.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2DeltaT.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2DeltaT.BaseZ = CType(0.9971, Single)
        Me.ucStg2DeltaT.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2DeltaT.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2DeltaT.DisplayUnit = "° F"
        Me.ucStg2DeltaT.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg2DeltaT.DisplayValue = CType(0.0!, Single)
        Me.ucStg2DeltaT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2DeltaT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2DeltaT.FormatNumber = "######0.0"
        Me.ucStg2DeltaT.HideRightSide = True
        Me.ucStg2DeltaT.HideSlider = True
        Me.ucStg2DeltaT.HideTooltipOnTextbox = False
        Me.ucStg2DeltaT.Location = New System.Drawing.Point(212, 223)
        Me.ucStg2DeltaT.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2DeltaT.LockText = True
        Me.ucStg2DeltaT.LockUnits = True
        Me.ucStg2DeltaT.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2DeltaT.Max = CType(9999999.0!, Single)
        Me.ucStg2DeltaT.Min = CType(-9999999.0!, Single)
        Me.ucStg2DeltaT.MoleWeight = CType(16.94745, Single)
        Me.ucStg2DeltaT.Name = "ucStg2DeltaT"
        Me.ucStg2DeltaT.Redraw = True
        Me.ucStg2DeltaT.ReturnUnit = "° F"
        Me.ucStg2DeltaT.ReturnValue = CType(0.0!, Single)
        Me.ucStg2DeltaT.ScrollBarLargeChange = 170
        Me.ucStg2DeltaT.ScrollBarMax = 10099
        Me.ucStg2DeltaT.ScrollBarMin = 0
        Me.ucStg2DeltaT.ScrollBarSmallChange = 17
        Me.ucStg2DeltaT.ShowOnlyUnits = False
        Me.ucStg2DeltaT.Size = New System.Drawing.Size(65, 22)
        Me.ucStg2DeltaT.SpecificGravity = CType(0.585, Single)
        Me.ucStg2DeltaT.SuppressMsgs = True
        Me.ucStg2DeltaT.TabIndex = 546
        Me.ucStg2DeltaT.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg2DeltaT.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2DeltaT.TextBoxWidth = CType(0, Long)
        Me.ucStg2DeltaT.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2DeltaT.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2DeltaT.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2DeltaT.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg2PInc
        '
        Me.lblStg2PInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg2PInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg2PInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg2PInc.Location = New System.Drawing.Point(167, 199)
        Me.lblStg2PInc.Name = "lblStg2PInc"
        Me.lblStg2PInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg2PInc.TabIndex = 550
        Me.lblStg2PInc.Text = "(Inc)"
        Me.lblStg2PInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg2PInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'ucStg2TdMax
        '
        Me.ucStg2TdMax.ActualText = "350.0"
        Me.ucStg2TdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg2TdMax.AutoAdjustMinMax = False
        Me.ucStg2TdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2TdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2TdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2TdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg2TdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2TdMax.DisplayUnit = "° F"
        Me.ucStg2TdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg2TdMax.DisplayValue = CType(350.0!, Single)
        Me.ucStg2TdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2TdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2TdMax.FormatNumber = "######0.0"
        Me.ucStg2TdMax.HideRightSide = False
        Me.ucStg2TdMax.HideSlider = True
        Me.ucStg2TdMax.HideTooltipOnTextbox = False
        Me.ucStg2TdMax.Location = New System.Drawing.Point(95, 168)
        Me.ucStg2TdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2TdMax.LockText = False
        Me.ucStg2TdMax.LockUnits = True
        Me.ucStg2TdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2TdMax.Max = CType(9999999.0!, Single)
        Me.ucStg2TdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg2TdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg2TdMax.Name = "ucStg2TdMax"
        Me.ucStg2TdMax.Redraw = True
        Me.ucStg2TdMax.ReturnUnit = "° F"
        Me.ucStg2TdMax.ReturnValue = CType(350.0!, Single)
        Me.ucStg2TdMax.ScrollBarLargeChange = 170
        Me.ucStg2TdMax.ScrollBarMax = 10099
        Me.ucStg2TdMax.ScrollBarMin = 0
        Me.ucStg2TdMax.ScrollBarSmallChange = 17
        Me.ucStg2TdMax.ShowOnlyUnits = False
        Me.ucStg2TdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2TdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg2TdMax.SuppressMsgs = True
        Me.ucStg2TdMax.TabIndex = 5
        Me.ucStg2TdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg2TdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2TdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg2TdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2TdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2TdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2TdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(4, 170)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, 20)
        Me.Label30.TabIndex = 528
        Me.Label30.Text = "Td-Max:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg2DeltaP
        '
        Me.ucStg2DeltaP.ActualText = "0.000"
        Me.ucStg2DeltaP.AtmPressure = CType(0.0!, Single)
        Me.ucStg2DeltaP.AutoAdjustMinMax = True
        Me.ucStg2DeltaP.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2DeltaP.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2DeltaP.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2DeltaP.BaseZ = CType(0.9971, Single)
        Me.ucStg2DeltaP.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2DeltaP.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2DeltaP.DisplayUnit = "psiA"
        Me.ucStg2DeltaP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg2DeltaP.DisplayValue = CType(0.0!, Single)
        Me.ucStg2DeltaP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2DeltaP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2DeltaP.FormatNumber = "######0.000"
        Me.ucStg2DeltaP.HideRightSide = True
        Me.ucStg2DeltaP.HideSlider = True
        Me.ucStg2DeltaP.HideTooltipOnTextbox = False
        Me.ucStg2DeltaP.Location = New System.Drawing.Point(212, 197)
        Me.ucStg2DeltaP.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2DeltaP.LockText = True
        Me.ucStg2DeltaP.LockUnits = True
        Me.ucStg2DeltaP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2DeltaP.Max = CType(9999999.0!, Single)
        Me.ucStg2DeltaP.Min = CType(-9999999.0!, Single)
        Me.ucStg2DeltaP.MoleWeight = CType(16.94745, Single)
        Me.ucStg2DeltaP.Name = "ucStg2DeltaP"
        Me.ucStg2DeltaP.Redraw = True
        Me.ucStg2DeltaP.ReturnUnit = "psiA"
        Me.ucStg2DeltaP.ReturnValue = CType(0.0!, Single)
        Me.ucStg2DeltaP.ScrollBarLargeChange = 100
        Me.ucStg2DeltaP.ScrollBarMax = 10099
        Me.ucStg2DeltaP.ScrollBarMin = 0
        Me.ucStg2DeltaP.ScrollBarSmallChange = 10
        Me.ucStg2DeltaP.ShowOnlyUnits = False
        Me.ucStg2DeltaP.Size = New System.Drawing.Size(65, 22)
        Me.ucStg2DeltaP.SpecificGravity = CType(0.585, Single)
        Me.ucStg2DeltaP.SuppressMsgs = False
        Me.ucStg2DeltaP.TabIndex = 545
        Me.ucStg2DeltaP.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg2DeltaP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2DeltaP.TextBoxWidth = CType(0, Long)
        Me.ucStg2DeltaP.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2DeltaP.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2DeltaP.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2DeltaP.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg2SuggestedCols
        '
        Me.lblStg2SuggestedCols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg2SuggestedCols.ForeColor = System.Drawing.Color.Black
        Me.lblStg2SuggestedCols.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg2SuggestedCols.Location = New System.Drawing.Point(6, 277)
        Me.lblStg2SuggestedCols.Name = "lblStg2SuggestedCols"
        Me.lblStg2SuggestedCols.Size = New System.Drawing.Size(200, 20)
        Me.lblStg2SuggestedCols.TabIndex = 547
        Me.lblStg2SuggestedCols.Text = "Suggested Cols:"
        '
        'lblStg2SuggestedRows
        '
        Me.lblStg2SuggestedRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg2SuggestedRows.ForeColor = System.Drawing.Color.Black
        Me.lblStg2SuggestedRows.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg2SuggestedRows.Location = New System.Drawing.Point(6, 253)
        Me.lblStg2SuggestedRows.Name = "lblStg2SuggestedRows"
        Me.lblStg2SuggestedRows.Size = New System.Drawing.Size(200, 20)
        Me.lblStg2SuggestedRows.TabIndex = 546
        Me.lblStg2SuggestedRows.Text = "Suggested Rows: 9999"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(4, 85)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 20)
        Me.Label24.TabIndex = 518
        Me.Label24.Text = "Ps-Min:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg2Cols
        '
        Me.ucStg2Cols.ActualText = "5"
        Me.ucStg2Cols.AtmPressure = CType(14.696, Single)
        Me.ucStg2Cols.AutoAdjustMinMax = False
        Me.ucStg2Cols.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2Cols.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2Cols.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2Cols.BaseZ = CType(0.9971, Single)
        Me.ucStg2Cols.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2Cols.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2Cols.DisplayUnit = "%"
        Me.ucStg2Cols.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg2Cols.DisplayValue = CType(5.0!, Single)
        Me.ucStg2Cols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2Cols.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2Cols.FormatNumber = "######0"
        Me.ucStg2Cols.HideRightSide = True
        Me.ucStg2Cols.HideSlider = True
        Me.ucStg2Cols.HideTooltipOnTextbox = True
        Me.ucStg2Cols.Location = New System.Drawing.Point(95, 223)
        Me.ucStg2Cols.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2Cols.LockText = False
        Me.ucStg2Cols.LockUnits = True
        Me.ucStg2Cols.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2Cols.Max = CType(601.0!, Single)
        Me.ucStg2Cols.Min = CType(5.0!, Single)
        Me.ucStg2Cols.MoleWeight = CType(16.94745, Single)
        Me.ucStg2Cols.Name = "ucStg2Cols"
        Me.ucStg2Cols.Redraw = True
        Me.ucStg2Cols.ReturnUnit = "%"
        Me.ucStg2Cols.ReturnValue = CType(5.0!, Single)
        Me.ucStg2Cols.ScrollBarLargeChange = 170
        Me.ucStg2Cols.ScrollBarMax = 10099
        Me.ucStg2Cols.ScrollBarMin = 0
        Me.ucStg2Cols.ScrollBarSmallChange = 17
        Me.ucStg2Cols.ShowOnlyUnits = False
        Me.ucStg2Cols.Size = New System.Drawing.Size(65, 22)
        Me.ucStg2Cols.SpecificGravity = CType(0.585, Single)
        Me.ucStg2Cols.SuppressMsgs = False
        Me.ucStg2Cols.TabIndex = 7
        Me.ucStg2Cols.TextBackColor = System.Drawing.Color.White
        Me.ucStg2Cols.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2Cols.TextBoxWidth = CType(0, Long)
        Me.ucStg2Cols.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2Cols.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2Cols.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2Cols.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(6, 225)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 20)
        Me.Label25.TabIndex = 545
        Me.Label25.Text = "Columns (T):"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg2PsMin
        '
        Me.ucStg2PsMin.ActualText = "0.000"
        Me.ucStg2PsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg2PsMin.AutoAdjustMinMax = True
        Me.ucStg2PsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2PsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2PsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2PsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg2PsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2PsMin.DisplayUnit = "psiG"
        Me.ucStg2PsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg2PsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg2PsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2PsMin.FormatNumber = "######0.000"
        Me.ucStg2PsMin.HideRightSide = False
        Me.ucStg2PsMin.HideSlider = True
        Me.ucStg2PsMin.HideTooltipOnTextbox = False
        Me.ucStg2PsMin.Location = New System.Drawing.Point(95, 83)
        Me.ucStg2PsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2PsMin.LockText = False
        Me.ucStg2PsMin.LockUnits = True
        Me.ucStg2PsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2PsMin.Max = CType(9999999.0!, Single)
        Me.ucStg2PsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg2PsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg2PsMin.Name = "ucStg2PsMin"
        Me.ucStg2PsMin.Redraw = True
        Me.ucStg2PsMin.ReturnUnit = "psiG"
        Me.ucStg2PsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg2PsMin.ScrollBarLargeChange = 100
        Me.ucStg2PsMin.ScrollBarMax = 10099
        Me.ucStg2PsMin.ScrollBarMin = 0
        Me.ucStg2PsMin.ScrollBarSmallChange = 10
        Me.ucStg2PsMin.ShowOnlyUnits = False
        Me.ucStg2PsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2PsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg2PsMin.SuppressMsgs = False
        Me.ucStg2PsMin.TabIndex = 2
        Me.ucStg2PsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg2PsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2PsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg2PsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2PsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2PsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2PsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucStg2Rows
        '
        Me.ucStg2Rows.ActualText = "5"
        Me.ucStg2Rows.AtmPressure = CType(14.696, Single)
        Me.ucStg2Rows.AutoAdjustMinMax = False
        Me.ucStg2Rows.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2Rows.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2Rows.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2Rows.BaseZ = CType(0.9971, Single)
        Me.ucStg2Rows.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2Rows.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2Rows.DisplayUnit = "%"
        Me.ucStg2Rows.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg2Rows.DisplayValue = CType(5.0!, Single)
        Me.ucStg2Rows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2Rows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2Rows.FormatNumber = "######0"
        Me.ucStg2Rows.HideRightSide = True
        Me.ucStg2Rows.HideSlider = True
        Me.ucStg2Rows.HideTooltipOnTextbox = True
        Me.ucStg2Rows.Location = New System.Drawing.Point(95, 197)
        Me.ucStg2Rows.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2Rows.LockText = False
        Me.ucStg2Rows.LockUnits = True
        Me.ucStg2Rows.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2Rows.Max = CType(2001.0!, Single)
        Me.ucStg2Rows.Min = CType(5.0!, Single)
        Me.ucStg2Rows.MoleWeight = CType(16.94745, Single)
        Me.ucStg2Rows.Name = "ucStg2Rows"
        Me.ucStg2Rows.Redraw = True
        Me.ucStg2Rows.ReturnUnit = "%"
        Me.ucStg2Rows.ReturnValue = CType(5.0!, Single)
        Me.ucStg2Rows.ScrollBarLargeChange = 170
        Me.ucStg2Rows.ScrollBarMax = 10099
        Me.ucStg2Rows.ScrollBarMin = 0
        Me.ucStg2Rows.ScrollBarSmallChange = 17
        Me.ucStg2Rows.ShowOnlyUnits = False
        Me.ucStg2Rows.Size = New System.Drawing.Size(65, 22)
        Me.ucStg2Rows.SpecificGravity = CType(0.585, Single)
        Me.ucStg2Rows.SuppressMsgs = False
        Me.ucStg2Rows.TabIndex = 6
        Me.ucStg2Rows.TextBackColor = System.Drawing.Color.White
        Me.ucStg2Rows.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2Rows.TextBoxWidth = CType(0, Long)
        Me.ucStg2Rows.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2Rows.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2Rows.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2Rows.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(9, 199)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 20)
        Me.Label26.TabIndex = 544
        Me.Label26.Text = "Rows (P):"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(103, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 20)
        Me.Label29.TabIndex = 520
        Me.Label29.Text = "Stage 2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucStg2PdMax
        '
        Me.ucStg2PdMax.ActualText = "0.000"
        Me.ucStg2PdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg2PdMax.AutoAdjustMinMax = True
        Me.ucStg2PdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2PdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2PdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2PdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg2PdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2PdMax.DisplayUnit = "psiG"
        Me.ucStg2PdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg2PdMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg2PdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2PdMax.FormatNumber = "######0.000"
        Me.ucStg2PdMax.HideRightSide = False
        Me.ucStg2PdMax.HideSlider = True
        Me.ucStg2PdMax.HideTooltipOnTextbox = False
        Me.ucStg2PdMax.Location = New System.Drawing.Point(95, 140)
        Me.ucStg2PdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2PdMax.LockText = False
        Me.ucStg2PdMax.LockUnits = True
        Me.ucStg2PdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2PdMax.Max = CType(9999999.0!, Single)
        Me.ucStg2PdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg2PdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg2PdMax.Name = "ucStg2PdMax"
        Me.ucStg2PdMax.Redraw = True
        Me.ucStg2PdMax.ReturnUnit = "psiG"
        Me.ucStg2PdMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg2PdMax.ScrollBarLargeChange = 100
        Me.ucStg2PdMax.ScrollBarMax = 10099
        Me.ucStg2PdMax.ScrollBarMin = 0
        Me.ucStg2PdMax.ScrollBarSmallChange = 10
        Me.ucStg2PdMax.ShowOnlyUnits = False
        Me.ucStg2PdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2PdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg2PdMax.SuppressMsgs = False
        Me.ucStg2PdMax.TabIndex = 4
        Me.ucStg2PdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg2PdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2PdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg2PdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2PdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2PdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2PdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(4, 114)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 20)
        Me.Label32.TabIndex = 530
        Me.Label32.Text = "Ps-Max:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(4, 142)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 20)
        Me.Label34.TabIndex = 534
        Me.Label34.Text = "Pd-Max:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg2PsMax
        '
        Me.ucStg2PsMax.ActualText = "0.000"
        Me.ucStg2PsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg2PsMax.AutoAdjustMinMax = True
        Me.ucStg2PsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg2PsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg2PsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg2PsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg2PsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg2PsMax.DisplayUnit = "psiG"
        Me.ucStg2PsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg2PsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg2PsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg2PsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg2PsMax.FormatNumber = "######0.000"
        Me.ucStg2PsMax.HideRightSide = False
        Me.ucStg2PsMax.HideSlider = True
        Me.ucStg2PsMax.HideTooltipOnTextbox = False
        Me.ucStg2PsMax.Location = New System.Drawing.Point(95, 112)
        Me.ucStg2PsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg2PsMax.LockText = True
        Me.ucStg2PsMax.LockUnits = True
        Me.ucStg2PsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg2PsMax.Max = CType(9999999.0!, Single)
        Me.ucStg2PsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg2PsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg2PsMax.Name = "ucStg2PsMax"
        Me.ucStg2PsMax.Redraw = True
        Me.ucStg2PsMax.ReturnUnit = "psiG"
        Me.ucStg2PsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg2PsMax.ScrollBarLargeChange = 100
        Me.ucStg2PsMax.ScrollBarMax = 10099
        Me.ucStg2PsMax.ScrollBarMin = 0
        Me.ucStg2PsMax.ScrollBarSmallChange = 10
        Me.ucStg2PsMax.ShowOnlyUnits = False
        Me.ucStg2PsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg2PsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg2PsMax.SuppressMsgs = False
        Me.ucStg2PsMax.TabIndex = 3
        Me.ucStg2PsMax.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg2PsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg2PsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg2PsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg2PsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg2PsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg2PsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkRed
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(567, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(273, 42)
        Me.Label21.TabIndex = 549
        Me.Label21.Text = "Make sure temperature increments align with next stage's suction (cooler) Min/Max" & _
            " values."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEstimatedFileSize
        '
        Me.lblEstimatedFileSize.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedFileSize.ForeColor = System.Drawing.Color.Black
        Me.lblEstimatedFileSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEstimatedFileSize.Location = New System.Drawing.Point(600, 433)
        Me.lblEstimatedFileSize.Name = "lblEstimatedFileSize"
        Me.lblEstimatedFileSize.Size = New System.Drawing.Size(182, 20)
        Me.lblEstimatedFileSize.TabIndex = 546
        Me.lblEstimatedFileSize.Text = "Estimated File Size:"
        '
        'cmbClose
        '
        Me.cmbClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbClose.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbClose.Location = New System.Drawing.Point(788, 424)
        Me.cmbClose.Name = "cmbClose"
        Me.cmbClose.Size = New System.Drawing.Size(82, 36)
        Me.cmbClose.TabIndex = 544
        Me.cmbClose.Text = "Close"
        Me.cmbClose.UseVisualStyleBackColor = False
        '
        'pnlStg3
        '
        Me.pnlStg3.Controls.Add(Me.Label27)
        Me.pnlStg3.Controls.Add(Me.Label31)
        Me.pnlStg3.Controls.Add(Me.lblStg3IdealDeltaPress)
        Me.pnlStg3.Controls.Add(Me.lblStg3TInc)
        Me.pnlStg3.Controls.Add(Me.Label38)
        Me.pnlStg3.Controls.Add(Me.ucStg3DeltaT)
        Me.pnlStg3.Controls.Add(Me.lblStg3PInc)
        Me.pnlStg3.Controls.Add(Me.ucStg3TdMax)
        Me.pnlStg3.Controls.Add(Me.Label40)
        Me.pnlStg3.Controls.Add(Me.ucStg3DeltaP)
        Me.pnlStg3.Controls.Add(Me.lblStg3SuggestedCols)
        Me.pnlStg3.Controls.Add(Me.ucStg3TsMax)
        Me.pnlStg3.Controls.Add(Me.Label42)
        Me.pnlStg3.Controls.Add(Me.ucStg3TsMin)
        Me.pnlStg3.Controls.Add(Me.lblStg3SuggestedRows)
        Me.pnlStg3.Controls.Add(Me.Label44)
        Me.pnlStg3.Controls.Add(Me.Label45)
        Me.pnlStg3.Controls.Add(Me.ucStg3Cols)
        Me.pnlStg3.Controls.Add(Me.Label46)
        Me.pnlStg3.Controls.Add(Me.ucStg3PsMin)
        Me.pnlStg3.Controls.Add(Me.ucStg3Rows)
        Me.pnlStg3.Controls.Add(Me.Label47)
        Me.pnlStg3.Controls.Add(Me.Label48)
        Me.pnlStg3.Controls.Add(Me.ucStg3PdMax)
        Me.pnlStg3.Controls.Add(Me.Label49)
        Me.pnlStg3.Controls.Add(Me.Label50)
        Me.pnlStg3.Controls.Add(Me.ucStg3PsMax)
        Me.pnlStg3.Location = New System.Drawing.Point(588, 52)
        Me.pnlStg3.Name = "pnlStg3"
        Me.pnlStg3.Size = New System.Drawing.Size(282, 362)
        Me.pnlStg3.TabIndex = 2
        Me.pnlStg3.Visible = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(198, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 20)
        Me.Label27.TabIndex = 553
        Me.Label27.Text = "(Cooler Max)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(198, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 20)
        Me.Label31.TabIndex = 552
        Me.Label31.Text = "(Cooler Min)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStg3IdealDeltaPress
        '
        Me.lblStg3IdealDeltaPress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg3IdealDeltaPress.ForeColor = System.Drawing.Color.Black
        Me.lblStg3IdealDeltaPress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg3IdealDeltaPress.Location = New System.Drawing.Point(6, 329)
        Me.lblStg3IdealDeltaPress.Name = "lblStg3IdealDeltaPress"
        Me.lblStg3IdealDeltaPress.Size = New System.Drawing.Size(268, 20)
        Me.lblStg3IdealDeltaPress.TabIndex = 544
        Me.lblStg3IdealDeltaPress.Text = "(Press. Increments Ideally From X to Y)"
        '
        'lblStg3TInc
        '
        Me.lblStg3TInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg3TInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg3TInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg3TInc.Location = New System.Drawing.Point(167, 225)
        Me.lblStg3TInc.Name = "lblStg3TInc"
        Me.lblStg3TInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg3TInc.TabIndex = 551
        Me.lblStg3TInc.Text = "(Inc)"
        Me.lblStg3TInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg3TInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(6, 306)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(268, 20)
        Me.Label38.TabIndex = 543
        Me.Label38.Text = "(Temp. Increments Ideally From 1° to 5°)"
        '
        'ucStg3DeltaT
        '
        Me.ucStg3DeltaT.ActualText = "0.0"
        Me.ucStg3DeltaT.AtmPressure = CType(14.696, Single)
        Me.ucStg3DeltaT.AutoAdjustMinMax = False
        Me.ucStg3DeltaT.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3DeltaT.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3DeltaT.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3DeltaT.BaseZ = CType(0.9971, Single)
        Me.ucStg3DeltaT.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3DeltaT.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3DeltaT.DisplayUnit = "° F"
        Me.ucStg3DeltaT.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg3DeltaT.DisplayValue = CType(0.0!, Single)
        Me.ucStg3DeltaT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3DeltaT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3DeltaT.FormatNumber = "######0.0"
        Me.ucStg3DeltaT.HideRightSide = True
        Me.ucStg3DeltaT.HideSlider = True
        Me.ucStg3DeltaT.HideTooltipOnTextbox = False
        Me.ucStg3DeltaT.Location = New System.Drawing.Point(212, 223)
        Me.ucStg3DeltaT.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3DeltaT.LockText = True
        Me.ucStg3DeltaT.LockUnits = True
        Me.ucStg3DeltaT.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3DeltaT.Max = CType(9999999.0!, Single)
        Me.ucStg3DeltaT.Min = CType(-9999999.0!, Single)
        Me.ucStg3DeltaT.MoleWeight = CType(16.94745, Single)
        Me.ucStg3DeltaT.Name = "ucStg3DeltaT"
        Me.ucStg3DeltaT.Redraw = True
        Me.ucStg3DeltaT.ReturnUnit = "° F"
        Me.ucStg3DeltaT.ReturnValue = CType(0.0!, Single)
        Me.ucStg3DeltaT.ScrollBarLargeChange = 170
        Me.ucStg3DeltaT.ScrollBarMax = 10099
        Me.ucStg3DeltaT.ScrollBarMin = 0
        Me.ucStg3DeltaT.ScrollBarSmallChange = 17
        Me.ucStg3DeltaT.ShowOnlyUnits = False
        Me.ucStg3DeltaT.Size = New System.Drawing.Size(65, 22)
        Me.ucStg3DeltaT.SpecificGravity = CType(0.585, Single)
        Me.ucStg3DeltaT.SuppressMsgs = True
        Me.ucStg3DeltaT.TabIndex = 546
        Me.ucStg3DeltaT.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg3DeltaT.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3DeltaT.TextBoxWidth = CType(0, Long)
        Me.ucStg3DeltaT.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3DeltaT.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3DeltaT.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3DeltaT.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg3PInc
        '
        Me.lblStg3PInc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg3PInc.ForeColor = System.Drawing.Color.Black
        Me.lblStg3PInc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg3PInc.Location = New System.Drawing.Point(167, 199)
        Me.lblStg3PInc.Name = "lblStg3PInc"
        Me.lblStg3PInc.Size = New System.Drawing.Size(39, 20)
        Me.lblStg3PInc.TabIndex = 550
        Me.lblStg3PInc.Text = "(Inc)"
        Me.lblStg3PInc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblStg3PInc, "Double click to calculate based on maximum ideal temperature and pressure increme" & _
                "nts below.")
        '
        'ucStg3TdMax
        '
        Me.ucStg3TdMax.ActualText = "350.0"
        Me.ucStg3TdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg3TdMax.AutoAdjustMinMax = False
        Me.ucStg3TdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3TdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3TdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3TdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg3TdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3TdMax.DisplayUnit = "° F"
        Me.ucStg3TdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg3TdMax.DisplayValue = CType(350.0!, Single)
        Me.ucStg3TdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3TdMax.FormatNumber = "######0.0"
        Me.ucStg3TdMax.HideRightSide = False
        Me.ucStg3TdMax.HideSlider = True
        Me.ucStg3TdMax.HideTooltipOnTextbox = False
        Me.ucStg3TdMax.Location = New System.Drawing.Point(95, 168)
        Me.ucStg3TdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3TdMax.LockText = False
        Me.ucStg3TdMax.LockUnits = True
        Me.ucStg3TdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3TdMax.Max = CType(9999999.0!, Single)
        Me.ucStg3TdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg3TdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg3TdMax.Name = "ucStg3TdMax"
        Me.ucStg3TdMax.Redraw = True
        Me.ucStg3TdMax.ReturnUnit = "° F"
        Me.ucStg3TdMax.ReturnValue = CType(350.0!, Single)
        Me.ucStg3TdMax.ScrollBarLargeChange = 170
        Me.ucStg3TdMax.ScrollBarMax = 10099
        Me.ucStg3TdMax.ScrollBarMin = 0
        Me.ucStg3TdMax.ScrollBarSmallChange = 17
        Me.ucStg3TdMax.ShowOnlyUnits = False
        Me.ucStg3TdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3TdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg3TdMax.SuppressMsgs = True
        Me.ucStg3TdMax.TabIndex = 5
        Me.ucStg3TdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg3TdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3TdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg3TdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3TdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3TdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3TdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(4, 170)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(87, 20)
        Me.Label40.TabIndex = 528
        Me.Label40.Text = "Td-Max:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg3DeltaP
        '
        Me.ucStg3DeltaP.ActualText = "0.000"
        Me.ucStg3DeltaP.AtmPressure = CType(0.0!, Single)
        Me.ucStg3DeltaP.AutoAdjustMinMax = True
        Me.ucStg3DeltaP.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3DeltaP.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3DeltaP.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3DeltaP.BaseZ = CType(0.9971, Single)
        Me.ucStg3DeltaP.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3DeltaP.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3DeltaP.DisplayUnit = "psiA"
        Me.ucStg3DeltaP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg3DeltaP.DisplayValue = CType(0.0!, Single)
        Me.ucStg3DeltaP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3DeltaP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3DeltaP.FormatNumber = "######0.000"
        Me.ucStg3DeltaP.HideRightSide = True
        Me.ucStg3DeltaP.HideSlider = True
        Me.ucStg3DeltaP.HideTooltipOnTextbox = False
        Me.ucStg3DeltaP.Location = New System.Drawing.Point(212, 197)
        Me.ucStg3DeltaP.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3DeltaP.LockText = True
        Me.ucStg3DeltaP.LockUnits = True
        Me.ucStg3DeltaP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3DeltaP.Max = CType(9999999.0!, Single)
        Me.ucStg3DeltaP.Min = CType(-9999999.0!, Single)
        Me.ucStg3DeltaP.MoleWeight = CType(16.94745, Single)
        Me.ucStg3DeltaP.Name = "ucStg3DeltaP"
        Me.ucStg3DeltaP.Redraw = True
        Me.ucStg3DeltaP.ReturnUnit = "psiA"
        Me.ucStg3DeltaP.ReturnValue = CType(0.0!, Single)
        Me.ucStg3DeltaP.ScrollBarLargeChange = 100
        Me.ucStg3DeltaP.ScrollBarMax = 10099
        Me.ucStg3DeltaP.ScrollBarMin = 0
        Me.ucStg3DeltaP.ScrollBarSmallChange = 10
        Me.ucStg3DeltaP.ShowOnlyUnits = False
        Me.ucStg3DeltaP.Size = New System.Drawing.Size(65, 22)
        Me.ucStg3DeltaP.SpecificGravity = CType(0.585, Single)
        Me.ucStg3DeltaP.SuppressMsgs = False
        Me.ucStg3DeltaP.TabIndex = 545
        Me.ucStg3DeltaP.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg3DeltaP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3DeltaP.TextBoxWidth = CType(0, Long)
        Me.ucStg3DeltaP.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3DeltaP.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3DeltaP.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3DeltaP.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg3SuggestedCols
        '
        Me.lblStg3SuggestedCols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg3SuggestedCols.ForeColor = System.Drawing.Color.Black
        Me.lblStg3SuggestedCols.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg3SuggestedCols.Location = New System.Drawing.Point(6, 277)
        Me.lblStg3SuggestedCols.Name = "lblStg3SuggestedCols"
        Me.lblStg3SuggestedCols.Size = New System.Drawing.Size(200, 20)
        Me.lblStg3SuggestedCols.TabIndex = 547
        Me.lblStg3SuggestedCols.Text = "Suggested Cols:"
        '
        'ucStg3TsMax
        '
        Me.ucStg3TsMax.ActualText = "0.0"
        Me.ucStg3TsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg3TsMax.AutoAdjustMinMax = False
        Me.ucStg3TsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3TsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3TsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3TsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg3TsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3TsMax.DisplayUnit = "° F"
        Me.ucStg3TsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg3TsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg3TsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3TsMax.FormatNumber = "######0.0"
        Me.ucStg3TsMax.HideRightSide = False
        Me.ucStg3TsMax.HideSlider = True
        Me.ucStg3TsMax.HideTooltipOnTextbox = False
        Me.ucStg3TsMax.Location = New System.Drawing.Point(95, 54)
        Me.ucStg3TsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3TsMax.LockText = False
        Me.ucStg3TsMax.LockUnits = True
        Me.ucStg3TsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3TsMax.Max = CType(9999999.0!, Single)
        Me.ucStg3TsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg3TsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg3TsMax.Name = "ucStg3TsMax"
        Me.ucStg3TsMax.Redraw = True
        Me.ucStg3TsMax.ReturnUnit = "° F"
        Me.ucStg3TsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg3TsMax.ScrollBarLargeChange = 170
        Me.ucStg3TsMax.ScrollBarMax = 10099
        Me.ucStg3TsMax.ScrollBarMin = 0
        Me.ucStg3TsMax.ScrollBarSmallChange = 17
        Me.ucStg3TsMax.ShowOnlyUnits = False
        Me.ucStg3TsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3TsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg3TsMax.SuppressMsgs = True
        Me.ucStg3TsMax.TabIndex = 1
        Me.ucStg3TsMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg3TsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3TsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg3TsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3TsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3TsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3TsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(4, 27)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(87, 20)
        Me.Label42.TabIndex = 536
        Me.Label42.Text = "Ts-Min:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg3TsMin
        '
        Me.ucStg3TsMin.ActualText = "0.0"
        Me.ucStg3TsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg3TsMin.AutoAdjustMinMax = False
        Me.ucStg3TsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3TsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3TsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3TsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg3TsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3TsMin.DisplayUnit = "° F"
        Me.ucStg3TsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucStg3TsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg3TsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3TsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3TsMin.FormatNumber = "######0.0"
        Me.ucStg3TsMin.HideRightSide = False
        Me.ucStg3TsMin.HideSlider = True
        Me.ucStg3TsMin.HideTooltipOnTextbox = False
        Me.ucStg3TsMin.Location = New System.Drawing.Point(95, 25)
        Me.ucStg3TsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3TsMin.LockText = False
        Me.ucStg3TsMin.LockUnits = True
        Me.ucStg3TsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3TsMin.Max = CType(9999999.0!, Single)
        Me.ucStg3TsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg3TsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg3TsMin.Name = "ucStg3TsMin"
        Me.ucStg3TsMin.Redraw = True
        Me.ucStg3TsMin.ReturnUnit = "° F"
        Me.ucStg3TsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg3TsMin.ScrollBarLargeChange = 170
        Me.ucStg3TsMin.ScrollBarMax = 10099
        Me.ucStg3TsMin.ScrollBarMin = 0
        Me.ucStg3TsMin.ScrollBarSmallChange = 17
        Me.ucStg3TsMin.ShowOnlyUnits = False
        Me.ucStg3TsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3TsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg3TsMin.SuppressMsgs = True
        Me.ucStg3TsMin.TabIndex = 0
        Me.ucStg3TsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg3TsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3TsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg3TsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3TsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3TsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3TsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStg3SuggestedRows
        '
        Me.lblStg3SuggestedRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStg3SuggestedRows.ForeColor = System.Drawing.Color.Black
        Me.lblStg3SuggestedRows.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStg3SuggestedRows.Location = New System.Drawing.Point(6, 253)
        Me.lblStg3SuggestedRows.Name = "lblStg3SuggestedRows"
        Me.lblStg3SuggestedRows.Size = New System.Drawing.Size(200, 20)
        Me.lblStg3SuggestedRows.TabIndex = 546
        Me.lblStg3SuggestedRows.Text = "Suggested Rows: 9999"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(4, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 20)
        Me.Label44.TabIndex = 538
        Me.Label44.Text = "Ts-Max:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(4, 85)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 20)
        Me.Label45.TabIndex = 518
        Me.Label45.Text = "Ps-Min:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg3Cols
        '
        Me.ucStg3Cols.ActualText = "5"
        Me.ucStg3Cols.AtmPressure = CType(14.696, Single)
        Me.ucStg3Cols.AutoAdjustMinMax = False
        Me.ucStg3Cols.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3Cols.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3Cols.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3Cols.BaseZ = CType(0.9971, Single)
        Me.ucStg3Cols.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3Cols.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3Cols.DisplayUnit = "%"
        Me.ucStg3Cols.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg3Cols.DisplayValue = CType(5.0!, Single)
        Me.ucStg3Cols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3Cols.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3Cols.FormatNumber = "######0"
        Me.ucStg3Cols.HideRightSide = True
        Me.ucStg3Cols.HideSlider = True
        Me.ucStg3Cols.HideTooltipOnTextbox = True
        Me.ucStg3Cols.Location = New System.Drawing.Point(95, 223)
        Me.ucStg3Cols.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3Cols.LockText = False
        Me.ucStg3Cols.LockUnits = True
        Me.ucStg3Cols.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3Cols.Max = CType(601.0!, Single)
        Me.ucStg3Cols.Min = CType(5.0!, Single)
        Me.ucStg3Cols.MoleWeight = CType(16.94745, Single)
        Me.ucStg3Cols.Name = "ucStg3Cols"
        Me.ucStg3Cols.Redraw = True
        Me.ucStg3Cols.ReturnUnit = "%"
        Me.ucStg3Cols.ReturnValue = CType(5.0!, Single)
        Me.ucStg3Cols.ScrollBarLargeChange = 170
        Me.ucStg3Cols.ScrollBarMax = 10099
        Me.ucStg3Cols.ScrollBarMin = 0
        Me.ucStg3Cols.ScrollBarSmallChange = 17
        Me.ucStg3Cols.ShowOnlyUnits = False
        Me.ucStg3Cols.Size = New System.Drawing.Size(65, 22)
        Me.ucStg3Cols.SpecificGravity = CType(0.585, Single)
        Me.ucStg3Cols.SuppressMsgs = False
        Me.ucStg3Cols.TabIndex = 7
        Me.ucStg3Cols.TextBackColor = System.Drawing.Color.White
        Me.ucStg3Cols.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3Cols.TextBoxWidth = CType(0, Long)
        Me.ucStg3Cols.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3Cols.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3Cols.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3Cols.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(6, 225)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 20)
        Me.Label46.TabIndex = 545
        Me.Label46.Text = "Columns (T):"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg3PsMin
        '
        Me.ucStg3PsMin.ActualText = "0.000"
        Me.ucStg3PsMin.AtmPressure = CType(14.696, Single)
        Me.ucStg3PsMin.AutoAdjustMinMax = True
        Me.ucStg3PsMin.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3PsMin.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3PsMin.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3PsMin.BaseZ = CType(0.9971, Single)
        Me.ucStg3PsMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PsMin.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3PsMin.DisplayUnit = "psiG"
        Me.ucStg3PsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg3PsMin.DisplayValue = CType(0.0!, Single)
        Me.ucStg3PsMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PsMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3PsMin.FormatNumber = "######0.000"
        Me.ucStg3PsMin.HideRightSide = False
        Me.ucStg3PsMin.HideSlider = True
        Me.ucStg3PsMin.HideTooltipOnTextbox = False
        Me.ucStg3PsMin.Location = New System.Drawing.Point(95, 83)
        Me.ucStg3PsMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3PsMin.LockText = False
        Me.ucStg3PsMin.LockUnits = True
        Me.ucStg3PsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3PsMin.Max = CType(9999999.0!, Single)
        Me.ucStg3PsMin.Min = CType(-9999999.0!, Single)
        Me.ucStg3PsMin.MoleWeight = CType(16.94745, Single)
        Me.ucStg3PsMin.Name = "ucStg3PsMin"
        Me.ucStg3PsMin.Redraw = True
        Me.ucStg3PsMin.ReturnUnit = "psiG"
        Me.ucStg3PsMin.ReturnValue = CType(0.0!, Single)
        Me.ucStg3PsMin.ScrollBarLargeChange = 100
        Me.ucStg3PsMin.ScrollBarMax = 10099
        Me.ucStg3PsMin.ScrollBarMin = 0
        Me.ucStg3PsMin.ScrollBarSmallChange = 10
        Me.ucStg3PsMin.ShowOnlyUnits = False
        Me.ucStg3PsMin.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3PsMin.SpecificGravity = CType(0.585, Single)
        Me.ucStg3PsMin.SuppressMsgs = False
        Me.ucStg3PsMin.TabIndex = 2
        Me.ucStg3PsMin.TextBackColor = System.Drawing.Color.White
        Me.ucStg3PsMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3PsMin.TextBoxWidth = CType(65, Long)
        Me.ucStg3PsMin.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3PsMin.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3PsMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3PsMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucStg3Rows
        '
        Me.ucStg3Rows.ActualText = "5"
        Me.ucStg3Rows.AtmPressure = CType(14.696, Single)
        Me.ucStg3Rows.AutoAdjustMinMax = False
        Me.ucStg3Rows.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3Rows.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3Rows.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3Rows.BaseZ = CType(0.9971, Single)
        Me.ucStg3Rows.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3Rows.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3Rows.DisplayUnit = "%"
        Me.ucStg3Rows.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucStg3Rows.DisplayValue = CType(5.0!, Single)
        Me.ucStg3Rows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3Rows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3Rows.FormatNumber = "######0"
        Me.ucStg3Rows.HideRightSide = True
        Me.ucStg3Rows.HideSlider = True
        Me.ucStg3Rows.HideTooltipOnTextbox = True
        Me.ucStg3Rows.Location = New System.Drawing.Point(95, 197)
        Me.ucStg3Rows.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3Rows.LockText = False
        Me.ucStg3Rows.LockUnits = True
        Me.ucStg3Rows.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3Rows.Max = CType(2001.0!, Single)
        Me.ucStg3Rows.Min = CType(5.0!, Single)
        Me.ucStg3Rows.MoleWeight = CType(16.94745, Single)
        Me.ucStg3Rows.Name = "ucStg3Rows"
        Me.ucStg3Rows.Redraw = True
        Me.ucStg3Rows.ReturnUnit = "%"
        Me.ucStg3Rows.ReturnValue = CType(5.0!, Single)
        Me.ucStg3Rows.ScrollBarLargeChange = 170
        Me.ucStg3Rows.ScrollBarMax = 10099
        Me.ucStg3Rows.ScrollBarMin = 0
        Me.ucStg3Rows.ScrollBarSmallChange = 17
        Me.ucStg3Rows.ShowOnlyUnits = False
        Me.ucStg3Rows.Size = New System.Drawing.Size(65, 22)
        Me.ucStg3Rows.SpecificGravity = CType(0.585, Single)
        Me.ucStg3Rows.SuppressMsgs = False
        Me.ucStg3Rows.TabIndex = 6
        Me.ucStg3Rows.TextBackColor = System.Drawing.Color.White
        Me.ucStg3Rows.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3Rows.TextBoxWidth = CType(0, Long)
        Me.ucStg3Rows.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3Rows.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3Rows.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3Rows.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(9, 199)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(83, 20)
        Me.Label47.TabIndex = 544
        Me.Label47.Text = "Rows (P):"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(103, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(57, 20)
        Me.Label48.TabIndex = 520
        Me.Label48.Text = "Stage 3"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucStg3PdMax
        '
        Me.ucStg3PdMax.ActualText = "0.000"
        Me.ucStg3PdMax.AtmPressure = CType(14.696, Single)
        Me.ucStg3PdMax.AutoAdjustMinMax = True
        Me.ucStg3PdMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3PdMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3PdMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3PdMax.BaseZ = CType(0.9971, Single)
        Me.ucStg3PdMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PdMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3PdMax.DisplayUnit = "psiG"
        Me.ucStg3PdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg3PdMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg3PdMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PdMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3PdMax.FormatNumber = "######0.000"
        Me.ucStg3PdMax.HideRightSide = False
        Me.ucStg3PdMax.HideSlider = True
        Me.ucStg3PdMax.HideTooltipOnTextbox = False
        Me.ucStg3PdMax.Location = New System.Drawing.Point(95, 140)
        Me.ucStg3PdMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3PdMax.LockText = False
        Me.ucStg3PdMax.LockUnits = True
        Me.ucStg3PdMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3PdMax.Max = CType(9999999.0!, Single)
        Me.ucStg3PdMax.Min = CType(-9999999.0!, Single)
        Me.ucStg3PdMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg3PdMax.Name = "ucStg3PdMax"
        Me.ucStg3PdMax.Redraw = True
        Me.ucStg3PdMax.ReturnUnit = "psiG"
        Me.ucStg3PdMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg3PdMax.ScrollBarLargeChange = 100
        Me.ucStg3PdMax.ScrollBarMax = 10099
        Me.ucStg3PdMax.ScrollBarMin = 0
        Me.ucStg3PdMax.ScrollBarSmallChange = 10
        Me.ucStg3PdMax.ShowOnlyUnits = False
        Me.ucStg3PdMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3PdMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg3PdMax.SuppressMsgs = False
        Me.ucStg3PdMax.TabIndex = 4
        Me.ucStg3PdMax.TextBackColor = System.Drawing.Color.White
        Me.ucStg3PdMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3PdMax.TextBoxWidth = CType(65, Long)
        Me.ucStg3PdMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3PdMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3PdMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3PdMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(4, 114)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(87, 20)
        Me.Label49.TabIndex = 530
        Me.Label49.Text = "Ps-Max:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(4, 142)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(87, 20)
        Me.Label50.TabIndex = 534
        Me.Label50.Text = "Pd-Max:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucStg3PsMax
        '
        Me.ucStg3PsMax.ActualText = "0.000"
        Me.ucStg3PsMax.AtmPressure = CType(14.696, Single)
        Me.ucStg3PsMax.AutoAdjustMinMax = True
        Me.ucStg3PsMax.BackColor = System.Drawing.Color.Transparent
        Me.ucStg3PsMax.BasePressurePSIA = CType(14.696, Single)
        Me.ucStg3PsMax.BaseTemperatureR = CType(519.67, Single)
        Me.ucStg3PsMax.BaseZ = CType(0.9971, Single)
        Me.ucStg3PsMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PsMax.Density_g_cm3 = CType(1.0!, Single)
        Me.ucStg3PsMax.DisplayUnit = "psiG"
        Me.ucStg3PsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucStg3PsMax.DisplayValue = CType(0.0!, Single)
        Me.ucStg3PsMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucStg3PsMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucStg3PsMax.FormatNumber = "######0.000"
        Me.ucStg3PsMax.HideRightSide = False
        Me.ucStg3PsMax.HideSlider = True
        Me.ucStg3PsMax.HideTooltipOnTextbox = False
        Me.ucStg3PsMax.Location = New System.Drawing.Point(95, 112)
        Me.ucStg3PsMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucStg3PsMax.LockText = True
        Me.ucStg3PsMax.LockUnits = True
        Me.ucStg3PsMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucStg3PsMax.Max = CType(9999999.0!, Single)
        Me.ucStg3PsMax.Min = CType(-9999999.0!, Single)
        Me.ucStg3PsMax.MoleWeight = CType(16.94745, Single)
        Me.ucStg3PsMax.Name = "ucStg3PsMax"
        Me.ucStg3PsMax.Redraw = True
        Me.ucStg3PsMax.ReturnUnit = "psiG"
        Me.ucStg3PsMax.ReturnValue = CType(0.0!, Single)
        Me.ucStg3PsMax.ScrollBarLargeChange = 100
        Me.ucStg3PsMax.ScrollBarMax = 10099
        Me.ucStg3PsMax.ScrollBarMin = 0
        Me.ucStg3PsMax.ScrollBarSmallChange = 10
        Me.ucStg3PsMax.ShowOnlyUnits = False
        Me.ucStg3PsMax.Size = New System.Drawing.Size(125, 22)
        Me.ucStg3PsMax.SpecificGravity = CType(0.585, Single)
        Me.ucStg3PsMax.SuppressMsgs = False
        Me.ucStg3PsMax.TabIndex = 3
        Me.ucStg3PsMax.TextBackColor = System.Drawing.Color.Silver
        Me.ucStg3PsMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucStg3PsMax.TextBoxWidth = CType(65, Long)
        Me.ucStg3PsMax.TextForeColor = System.Drawing.Color.Black
        Me.ucStg3PsMax.TurnsPerInch = CType(8.0!, Single)
        Me.ucStg3PsMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucStg3PsMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStatus.Location = New System.Drawing.Point(142, 435)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(390, 20)
        Me.lblStatus.TabIndex = 551
        Me.lblStatus.Text = "[Status]"
        Me.lblStatus.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(145, 430)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(212, 25)
        Me.ProgressBar1.TabIndex = 552
        Me.ProgressBar1.Visible = False
        '
        'frmThermoTablesForExpress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(874, 466)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.pnlStg3)
        Me.Controls.Add(Me.lblEstimatedFileSize)
        Me.Controls.Add(Me.cmbClose)
        Me.Controls.Add(Me.cmdPlot)
        Me.Controls.Add(Me.pnlStg2)
        Me.Controls.Add(Me.pnlStg1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmbNumStages)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmThermoTablesForExpress"
        Me.Text = "Thermo Tables for eRCM Express"
        Me.pnlStg1.ResumeLayout(False)
        Me.pnlStg2.ResumeLayout(False)
        Me.pnlStg3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
