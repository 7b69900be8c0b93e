<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThermoTableForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ThermoTableForm))
        Me.ucPMin = New UnitConversion.UnitConvert()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ucTMin = New UnitConversion.UnitConvert()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ucTMax = New UnitConversion.UnitConvert()
        Me.ucPMax = New UnitConversion.UnitConvert()
        Me.ucNumRows = New UnitConversion.UnitConvert()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ucNumCols = New UnitConversion.UnitConvert()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSuggestedRows = New System.Windows.Forms.Label()
        Me.lblSuggestedCols = New System.Windows.Forms.Label()
        Me.cmdPlot = New System.Windows.Forms.Button()
        Me.GasComboBox = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbClose = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdSaveTable = New System.Windows.Forms.Button()
        Me.optDropoutTable = New System.Windows.Forms.RadioButton()
        Me.optEntropyTable = New System.Windows.Forms.RadioButton()
        Me.optZTable = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ucDeltaT = New UnitConversion.UnitConvert()
        Me.ucDeltaP = New UnitConversion.UnitConvert()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblIdealDeltaPress = New System.Windows.Forms.Label()
        Me.lblEstimatedFileSize = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ucPMin
        '
        Me.ucPMin.ActualText = "0.0"
        Me.ucPMin.AtmPressure = 14.696!
        Me.ucPMin.AutoAdjustMinMax = True
        Me.ucPMin.BackColor = System.Drawing.Color.Transparent
        Me.ucPMin.BasePressurePSIA = 14.696!
        Me.ucPMin.BaseTemperatureR = 519.67!
        Me.ucPMin.BaseZ = 0.9971!
        Me.ucPMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPMin.Density_g_cm3 = 1.0!
        Me.ucPMin.DisplayUnit = "psiG"
        Me.ucPMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPMin.DisplayValue = 0!
        Me.ucPMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucPMin.FormatNumber = "######0.0"
        Me.ucPMin.HideRightSide = False
        Me.ucPMin.HideSlider = True
        Me.ucPMin.HideTooltipOnTextbox = False
        Me.ucPMin.Location = New System.Drawing.Point(155, 64)
        Me.ucPMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucPMin.LockText = False
        Me.ucPMin.LockUnits = True
        Me.ucPMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucPMin.Max = 9999999.0!
        Me.ucPMin.Min = -9999999.0!
        Me.ucPMin.MoleWeight = 16.94745!
        Me.ucPMin.Name = "ucPMin"
        Me.ucPMin.Redraw = True
        Me.ucPMin.ReturnUnit = "psiG"
        Me.ucPMin.ReturnValue = 0!
        Me.ucPMin.ScrollBarLargeChange = 100
        Me.ucPMin.ScrollBarMax = 10099
        Me.ucPMin.ScrollBarMin = 0
        Me.ucPMin.ScrollBarSmallChange = 10
        Me.ucPMin.ShowOnlyUnits = False
        Me.ucPMin.Size = New System.Drawing.Size(157, 22)
        Me.ucPMin.SpecificGravity = 0.585!
        Me.ucPMin.SuppressMsgs = False
        Me.ucPMin.TabIndex = 1
        Me.ucPMin.TextBackColor = System.Drawing.Color.White
        Me.ucPMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucPMin.TextBoxWidth = CType(69, Long)
        Me.ucPMin.TextForeColor = System.Drawing.Color.Black
        Me.ucPMin.TurnsPerInch = 8.0!
        Me.ucPMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucPMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(51, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Pressure:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucTMin
        '
        Me.ucTMin.ActualText = "0.0"
        Me.ucTMin.AtmPressure = 14.696!
        Me.ucTMin.AutoAdjustMinMax = False
        Me.ucTMin.BackColor = System.Drawing.Color.Transparent
        Me.ucTMin.BasePressurePSIA = 14.696!
        Me.ucTMin.BaseTemperatureR = 519.67!
        Me.ucTMin.BaseZ = 0.9971!
        Me.ucTMin.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTMin.Density_g_cm3 = 1.0!
        Me.ucTMin.DisplayUnit = "° F"
        Me.ucTMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTMin.DisplayValue = 0!
        Me.ucTMin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucTMin.FormatNumber = "######0.0"
        Me.ucTMin.HideRightSide = False
        Me.ucTMin.HideSlider = True
        Me.ucTMin.HideTooltipOnTextbox = False
        Me.ucTMin.Location = New System.Drawing.Point(155, 91)
        Me.ucTMin.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucTMin.LockText = False
        Me.ucTMin.LockUnits = True
        Me.ucTMin.Margin = New System.Windows.Forms.Padding(0)
        Me.ucTMin.Max = 9999999.0!
        Me.ucTMin.Min = -9999999.0!
        Me.ucTMin.MoleWeight = 16.94745!
        Me.ucTMin.Name = "ucTMin"
        Me.ucTMin.Redraw = True
        Me.ucTMin.ReturnUnit = "° F"
        Me.ucTMin.ReturnValue = 0!
        Me.ucTMin.ScrollBarLargeChange = 170
        Me.ucTMin.ScrollBarMax = 10099
        Me.ucTMin.ScrollBarMin = 0
        Me.ucTMin.ScrollBarSmallChange = 17
        Me.ucTMin.ShowOnlyUnits = False
        Me.ucTMin.Size = New System.Drawing.Size(157, 22)
        Me.ucTMin.SpecificGravity = 0.585!
        Me.ucTMin.SuppressMsgs = True
        Me.ucTMin.TabIndex = 3
        Me.ucTMin.TextBackColor = System.Drawing.Color.White
        Me.ucTMin.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucTMin.TextBoxWidth = CType(69, Long)
        Me.ucTMin.TextForeColor = System.Drawing.Color.Black
        Me.ucTMin.TurnsPerInch = 8.0!
        Me.ucTMin.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucTMin.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(51, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Temperature:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(163, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Min"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(320, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "Max"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucTMax
        '
        Me.ucTMax.ActualText = "0.0"
        Me.ucTMax.AtmPressure = 14.696!
        Me.ucTMax.AutoAdjustMinMax = False
        Me.ucTMax.BackColor = System.Drawing.Color.Transparent
        Me.ucTMax.BasePressurePSIA = 14.696!
        Me.ucTMax.BaseTemperatureR = 519.67!
        Me.ucTMax.BaseZ = 0.9971!
        Me.ucTMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTMax.Density_g_cm3 = 1.0!
        Me.ucTMax.DisplayUnit = "° F"
        Me.ucTMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTMax.DisplayValue = 0!
        Me.ucTMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucTMax.FormatNumber = "######0.0"
        Me.ucTMax.HideRightSide = False
        Me.ucTMax.HideSlider = True
        Me.ucTMax.HideTooltipOnTextbox = False
        Me.ucTMax.Location = New System.Drawing.Point(312, 91)
        Me.ucTMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucTMax.LockText = False
        Me.ucTMax.LockUnits = True
        Me.ucTMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucTMax.Max = 9999999.0!
        Me.ucTMax.Min = -9999999.0!
        Me.ucTMax.MoleWeight = 16.94745!
        Me.ucTMax.Name = "ucTMax"
        Me.ucTMax.Redraw = True
        Me.ucTMax.ReturnUnit = "° F"
        Me.ucTMax.ReturnValue = 0!
        Me.ucTMax.ScrollBarLargeChange = 170
        Me.ucTMax.ScrollBarMax = 10099
        Me.ucTMax.ScrollBarMin = 0
        Me.ucTMax.ScrollBarSmallChange = 17
        Me.ucTMax.ShowOnlyUnits = False
        Me.ucTMax.Size = New System.Drawing.Size(157, 22)
        Me.ucTMax.SpecificGravity = 0.585!
        Me.ucTMax.SuppressMsgs = True
        Me.ucTMax.TabIndex = 4
        Me.ucTMax.TextBackColor = System.Drawing.Color.White
        Me.ucTMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucTMax.TextBoxWidth = CType(68, Long)
        Me.ucTMax.TextForeColor = System.Drawing.Color.Black
        Me.ucTMax.TurnsPerInch = 8.0!
        Me.ucTMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucTMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucPMax
        '
        Me.ucPMax.ActualText = "0.0"
        Me.ucPMax.AtmPressure = 14.696!
        Me.ucPMax.AutoAdjustMinMax = True
        Me.ucPMax.BackColor = System.Drawing.Color.Transparent
        Me.ucPMax.BasePressurePSIA = 14.696!
        Me.ucPMax.BaseTemperatureR = 519.67!
        Me.ucPMax.BaseZ = 0.9971!
        Me.ucPMax.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPMax.Density_g_cm3 = 1.0!
        Me.ucPMax.DisplayUnit = "psiG"
        Me.ucPMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPMax.DisplayValue = 0!
        Me.ucPMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucPMax.FormatNumber = "######0.0"
        Me.ucPMax.HideRightSide = False
        Me.ucPMax.HideSlider = True
        Me.ucPMax.HideTooltipOnTextbox = False
        Me.ucPMax.Location = New System.Drawing.Point(312, 64)
        Me.ucPMax.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucPMax.LockText = False
        Me.ucPMax.LockUnits = True
        Me.ucPMax.Margin = New System.Windows.Forms.Padding(0)
        Me.ucPMax.Max = 9999999.0!
        Me.ucPMax.Min = -9999999.0!
        Me.ucPMax.MoleWeight = 16.94745!
        Me.ucPMax.Name = "ucPMax"
        Me.ucPMax.Redraw = True
        Me.ucPMax.ReturnUnit = "psiG"
        Me.ucPMax.ReturnValue = 0!
        Me.ucPMax.ScrollBarLargeChange = 100
        Me.ucPMax.ScrollBarMax = 10099
        Me.ucPMax.ScrollBarMin = 0
        Me.ucPMax.ScrollBarSmallChange = 10
        Me.ucPMax.ShowOnlyUnits = False
        Me.ucPMax.Size = New System.Drawing.Size(157, 22)
        Me.ucPMax.SpecificGravity = 0.585!
        Me.ucPMax.SuppressMsgs = False
        Me.ucPMax.TabIndex = 2
        Me.ucPMax.TextBackColor = System.Drawing.Color.White
        Me.ucPMax.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucPMax.TextBoxWidth = CType(68, Long)
        Me.ucPMax.TextForeColor = System.Drawing.Color.Black
        Me.ucPMax.TurnsPerInch = 8.0!
        Me.ucPMax.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucPMax.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucNumRows
        '
        Me.ucNumRows.ActualText = "5"
        Me.ucNumRows.AtmPressure = 14.696!
        Me.ucNumRows.AutoAdjustMinMax = False
        Me.ucNumRows.BackColor = System.Drawing.Color.Transparent
        Me.ucNumRows.BasePressurePSIA = 14.696!
        Me.ucNumRows.BaseTemperatureR = 519.67!
        Me.ucNumRows.BaseZ = 0.9971!
        Me.ucNumRows.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucNumRows.Density_g_cm3 = 1.0!
        Me.ucNumRows.DisplayUnit = "%"
        Me.ucNumRows.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucNumRows.DisplayValue = 5.0!
        Me.ucNumRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucNumRows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucNumRows.FormatNumber = "######0"
        Me.ucNumRows.HideRightSide = True
        Me.ucNumRows.HideSlider = True
        Me.ucNumRows.HideTooltipOnTextbox = True
        Me.ucNumRows.Location = New System.Drawing.Point(155, 135)
        Me.ucNumRows.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucNumRows.LockText = False
        Me.ucNumRows.LockUnits = True
        Me.ucNumRows.Margin = New System.Windows.Forms.Padding(0)
        Me.ucNumRows.Max = 2001.0!
        Me.ucNumRows.Min = 5.0!
        Me.ucNumRows.MoleWeight = 16.94745!
        Me.ucNumRows.Name = "ucNumRows"
        Me.ucNumRows.Redraw = True
        Me.ucNumRows.ReturnUnit = "%"
        Me.ucNumRows.ReturnValue = 5.0!
        Me.ucNumRows.ScrollBarLargeChange = 170
        Me.ucNumRows.ScrollBarMax = 10099
        Me.ucNumRows.ScrollBarMin = 0
        Me.ucNumRows.ScrollBarSmallChange = 17
        Me.ucNumRows.ShowOnlyUnits = False
        Me.ucNumRows.Size = New System.Drawing.Size(68, 22)
        Me.ucNumRows.SpecificGravity = 0.585!
        Me.ucNumRows.SuppressMsgs = False
        Me.ucNumRows.TabIndex = 5
        Me.ucNumRows.TextBackColor = System.Drawing.Color.White
        Me.ucNumRows.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucNumRows.TextBoxWidth = CType(0, Long)
        Me.ucNumRows.TextForeColor = System.Drawing.Color.Black
        Me.ucNumRows.TurnsPerInch = 8.0!
        Me.ucNumRows.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucNumRows.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(28, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 20)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "Number of Rows (P):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucNumCols
        '
        Me.ucNumCols.ActualText = "5"
        Me.ucNumCols.AtmPressure = 14.696!
        Me.ucNumCols.AutoAdjustMinMax = False
        Me.ucNumCols.BackColor = System.Drawing.Color.Transparent
        Me.ucNumCols.BasePressurePSIA = 14.696!
        Me.ucNumCols.BaseTemperatureR = 519.67!
        Me.ucNumCols.BaseZ = 0.9971!
        Me.ucNumCols.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucNumCols.Density_g_cm3 = 1.0!
        Me.ucNumCols.DisplayUnit = "%"
        Me.ucNumCols.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucNumCols.DisplayValue = 5.0!
        Me.ucNumCols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucNumCols.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucNumCols.FormatNumber = "######0"
        Me.ucNumCols.HideRightSide = True
        Me.ucNumCols.HideSlider = True
        Me.ucNumCols.HideTooltipOnTextbox = True
        Me.ucNumCols.Location = New System.Drawing.Point(155, 164)
        Me.ucNumCols.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucNumCols.LockText = False
        Me.ucNumCols.LockUnits = True
        Me.ucNumCols.Margin = New System.Windows.Forms.Padding(0)
        Me.ucNumCols.Max = 601.0!
        Me.ucNumCols.Min = 5.0!
        Me.ucNumCols.MoleWeight = 16.94745!
        Me.ucNumCols.Name = "ucNumCols"
        Me.ucNumCols.Redraw = True
        Me.ucNumCols.ReturnUnit = "%"
        Me.ucNumCols.ReturnValue = 5.0!
        Me.ucNumCols.ScrollBarLargeChange = 170
        Me.ucNumCols.ScrollBarMax = 10099
        Me.ucNumCols.ScrollBarMin = 0
        Me.ucNumCols.ScrollBarSmallChange = 17
        Me.ucNumCols.ShowOnlyUnits = False
        Me.ucNumCols.Size = New System.Drawing.Size(68, 22)
        Me.ucNumCols.SpecificGravity = 0.585!
        Me.ucNumCols.SuppressMsgs = False
        Me.ucNumCols.TabIndex = 6
        Me.ucNumCols.TextBackColor = System.Drawing.Color.White
        Me.ucNumCols.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucNumCols.TextBoxWidth = CType(0, Long)
        Me.ucNumCols.TextForeColor = System.Drawing.Color.Black
        Me.ucNumCols.TurnsPerInch = 8.0!
        Me.ucNumCols.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucNumCols.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 20)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "Number of Columns (T):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSuggestedRows
        '
        Me.lblSuggestedRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuggestedRows.ForeColor = System.Drawing.Color.Black
        Me.lblSuggestedRows.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSuggestedRows.Location = New System.Drawing.Point(226, 138)
        Me.lblSuggestedRows.Name = "lblSuggestedRows"
        Me.lblSuggestedRows.Size = New System.Drawing.Size(110, 20)
        Me.lblSuggestedRows.TabIndex = 144
        Me.lblSuggestedRows.Text = "Suggested: 9999"
        '
        'lblSuggestedCols
        '
        Me.lblSuggestedCols.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuggestedCols.ForeColor = System.Drawing.Color.Black
        Me.lblSuggestedCols.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSuggestedCols.Location = New System.Drawing.Point(226, 167)
        Me.lblSuggestedCols.Name = "lblSuggestedCols"
        Me.lblSuggestedCols.Size = New System.Drawing.Size(110, 20)
        Me.lblSuggestedCols.TabIndex = 145
        Me.lblSuggestedCols.Text = "Suggested:"
        '
        'cmdPlot
        '
        Me.cmdPlot.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdPlot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPlot.Location = New System.Drawing.Point(4, 256)
        Me.cmdPlot.Name = "cmdPlot"
        Me.cmdPlot.Size = New System.Drawing.Size(124, 36)
        Me.cmdPlot.TabIndex = 7
        Me.cmdPlot.Text = "Generate Tables"
        Me.ToolTip1.SetToolTip(Me.cmdPlot, "Press [Esc] to cancel.")
        Me.cmdPlot.UseVisualStyleBackColor = False
        '
        'GasComboBox
        '
        Me.GasComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GasComboBox.FormattingEnabled = True
        Me.GasComboBox.Items.AddRange(New Object() {"Original Main Gas", "Compressor Gas", "Original Side Stream Gas", "Final Gas"})
        Me.GasComboBox.Location = New System.Drawing.Point(155, 12)
        Me.GasComboBox.Name = "GasComboBox"
        Me.GasComboBox.Size = New System.Drawing.Size(351, 21)
        Me.GasComboBox.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(26, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 20)
        Me.Label9.TabIndex = 494
        Me.Label9.Text = "Choose Gas:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbClose
        '
        Me.cmbClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbClose.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbClose.Location = New System.Drawing.Point(425, 256)
        Me.cmbClose.Name = "cmbClose"
        Me.cmbClose.Size = New System.Drawing.Size(82, 36)
        Me.cmbClose.TabIndex = 8
        Me.cmbClose.Text = "Close"
        Me.cmbClose.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(130, 263)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(289, 23)
        Me.ProgressBar1.TabIndex = 496
        Me.ProgressBar1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdSaveTable)
        Me.Panel1.Controls.Add(Me.optDropoutTable)
        Me.Panel1.Controls.Add(Me.optEntropyTable)
        Me.Panel1.Controls.Add(Me.optZTable)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(12, 321)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(438, 87)
        Me.Panel1.TabIndex = 497
        Me.Panel1.Visible = False
        '
        'cmdSaveTable
        '
        Me.cmdSaveTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdSaveTable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveTable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSaveTable.Location = New System.Drawing.Point(136, 26)
        Me.cmdSaveTable.Name = "cmdSaveTable"
        Me.cmdSaveTable.Size = New System.Drawing.Size(82, 36)
        Me.cmdSaveTable.TabIndex = 8
        Me.cmdSaveTable.Text = "Save Table"
        Me.cmdSaveTable.UseVisualStyleBackColor = False
        '
        'optDropoutTable
        '
        Me.optDropoutTable.AutoSize = True
        Me.optDropoutTable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDropoutTable.Location = New System.Drawing.Point(6, 58)
        Me.optDropoutTable.Name = "optDropoutTable"
        Me.optDropoutTable.Size = New System.Drawing.Size(104, 18)
        Me.optDropoutTable.TabIndex = 2
        Me.optDropoutTable.Text = "Dropout Table"
        Me.optDropoutTable.UseVisualStyleBackColor = True
        '
        'optEntropyTable
        '
        Me.optEntropyTable.AutoSize = True
        Me.optEntropyTable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEntropyTable.Location = New System.Drawing.Point(6, 35)
        Me.optEntropyTable.Name = "optEntropyTable"
        Me.optEntropyTable.Size = New System.Drawing.Size(102, 18)
        Me.optEntropyTable.TabIndex = 1
        Me.optEntropyTable.Text = "Entropy Table"
        Me.optEntropyTable.UseVisualStyleBackColor = True
        '
        'optZTable
        '
        Me.optZTable.AutoSize = True
        Me.optZTable.Checked = True
        Me.optZTable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optZTable.Location = New System.Drawing.Point(6, 12)
        Me.optZTable.Name = "optZTable"
        Me.optZTable.Size = New System.Drawing.Size(66, 18)
        Me.optZTable.TabIndex = 0
        Me.optZTable.TabStop = True
        Me.optZTable.Text = "Z Table"
        Me.optZTable.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(25, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 20)
        Me.Label7.TabIndex = 501
        Me.Label7.Text = "Delta Pressure:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(28, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 20)
        Me.Label8.TabIndex = 500
        Me.Label8.Text = "Delta Temperature:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ucDeltaT
        '
        Me.ucDeltaT.ActualText = "0.000"
        Me.ucDeltaT.AtmPressure = 14.696!
        Me.ucDeltaT.AutoAdjustMinMax = False
        Me.ucDeltaT.BackColor = System.Drawing.Color.Transparent
        Me.ucDeltaT.BasePressurePSIA = 14.696!
        Me.ucDeltaT.BaseTemperatureR = 519.67!
        Me.ucDeltaT.BaseZ = 0.9971!
        Me.ucDeltaT.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucDeltaT.Density_g_cm3 = 1.0!
        Me.ucDeltaT.DisplayUnit = "° F"
        Me.ucDeltaT.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucDeltaT.DisplayValue = 0!
        Me.ucDeltaT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucDeltaT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucDeltaT.FormatNumber = "######0.000"
        Me.ucDeltaT.HideRightSide = False
        Me.ucDeltaT.HideSlider = True
        Me.ucDeltaT.HideTooltipOnTextbox = False
        Me.ucDeltaT.Location = New System.Drawing.Point(155, 222)
        Me.ucDeltaT.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucDeltaT.LockText = True
        Me.ucDeltaT.LockUnits = True
        Me.ucDeltaT.Margin = New System.Windows.Forms.Padding(0)
        Me.ucDeltaT.Max = 9999999.0!
        Me.ucDeltaT.Min = -9999999.0!
        Me.ucDeltaT.MoleWeight = 16.94745!
        Me.ucDeltaT.Name = "ucDeltaT"
        Me.ucDeltaT.Redraw = True
        Me.ucDeltaT.ReturnUnit = "° F"
        Me.ucDeltaT.ReturnValue = 0!
        Me.ucDeltaT.ScrollBarLargeChange = 170
        Me.ucDeltaT.ScrollBarMax = 10099
        Me.ucDeltaT.ScrollBarMin = 0
        Me.ucDeltaT.ScrollBarSmallChange = 17
        Me.ucDeltaT.ShowOnlyUnits = False
        Me.ucDeltaT.Size = New System.Drawing.Size(157, 22)
        Me.ucDeltaT.SpecificGravity = 0.585!
        Me.ucDeltaT.SuppressMsgs = True
        Me.ucDeltaT.TabIndex = 503
        Me.ucDeltaT.TextBackColor = System.Drawing.Color.Silver
        Me.ucDeltaT.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucDeltaT.TextBoxWidth = CType(69, Long)
        Me.ucDeltaT.TextForeColor = System.Drawing.Color.Black
        Me.ucDeltaT.TurnsPerInch = 8.0!
        Me.ucDeltaT.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucDeltaT.UnitsForeColor = System.Drawing.Color.Black
        '
        'ucDeltaP
        '
        Me.ucDeltaP.ActualText = "0.000"
        Me.ucDeltaP.AtmPressure = 0!
        Me.ucDeltaP.AutoAdjustMinMax = True
        Me.ucDeltaP.BackColor = System.Drawing.Color.Transparent
        Me.ucDeltaP.BasePressurePSIA = 14.696!
        Me.ucDeltaP.BaseTemperatureR = 519.67!
        Me.ucDeltaP.BaseZ = 0.9971!
        Me.ucDeltaP.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucDeltaP.Density_g_cm3 = 1.0!
        Me.ucDeltaP.DisplayUnit = "psiA"
        Me.ucDeltaP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucDeltaP.DisplayValue = 0!
        Me.ucDeltaP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucDeltaP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucDeltaP.FormatNumber = "######0.000"
        Me.ucDeltaP.HideRightSide = False
        Me.ucDeltaP.HideSlider = True
        Me.ucDeltaP.HideTooltipOnTextbox = False
        Me.ucDeltaP.Location = New System.Drawing.Point(155, 193)
        Me.ucDeltaP.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucDeltaP.LockText = True
        Me.ucDeltaP.LockUnits = True
        Me.ucDeltaP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucDeltaP.Max = 9999999.0!
        Me.ucDeltaP.Min = -9999999.0!
        Me.ucDeltaP.MoleWeight = 16.94745!
        Me.ucDeltaP.Name = "ucDeltaP"
        Me.ucDeltaP.Redraw = True
        Me.ucDeltaP.ReturnUnit = "psiA"
        Me.ucDeltaP.ReturnValue = 0!
        Me.ucDeltaP.ScrollBarLargeChange = 100
        Me.ucDeltaP.ScrollBarMax = 10099
        Me.ucDeltaP.ScrollBarMin = 0
        Me.ucDeltaP.ScrollBarSmallChange = 10
        Me.ucDeltaP.ShowOnlyUnits = False
        Me.ucDeltaP.Size = New System.Drawing.Size(157, 22)
        Me.ucDeltaP.SpecificGravity = 0.585!
        Me.ucDeltaP.SuppressMsgs = False
        Me.ucDeltaP.TabIndex = 502
        Me.ucDeltaP.TextBackColor = System.Drawing.Color.Silver
        Me.ucDeltaP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucDeltaP.TextBoxWidth = CType(69, Long)
        Me.ucDeltaP.TextForeColor = System.Drawing.Color.Black
        Me.ucDeltaP.TurnsPerInch = 8.0!
        Me.ucDeltaP.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucDeltaP.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(336, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 20)
        Me.Label10.TabIndex = 504
        Me.Label10.Text = "(From 5 to 2001)"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(336, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 20)
        Me.Label11.TabIndex = 505
        Me.Label11.Text = "(From 5 to 601)"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(336, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 20)
        Me.Label12.TabIndex = 506
        Me.Label12.Text = "(Ideally From 1° to 5°)"
        '
        'lblIdealDeltaPress
        '
        Me.lblIdealDeltaPress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdealDeltaPress.ForeColor = System.Drawing.Color.Black
        Me.lblIdealDeltaPress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIdealDeltaPress.Location = New System.Drawing.Point(336, 225)
        Me.lblIdealDeltaPress.Name = "lblIdealDeltaPress"
        Me.lblIdealDeltaPress.Size = New System.Drawing.Size(152, 20)
        Me.lblIdealDeltaPress.TabIndex = 507
        Me.lblIdealDeltaPress.Text = "(Ideally From X to Y)"
        '
        'lblEstimatedFileSize
        '
        Me.lblEstimatedFileSize.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedFileSize.ForeColor = System.Drawing.Color.Black
        Me.lblEstimatedFileSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEstimatedFileSize.Location = New System.Drawing.Point(130, 265)
        Me.lblEstimatedFileSize.Name = "lblEstimatedFileSize"
        Me.lblEstimatedFileSize.Size = New System.Drawing.Size(227, 20)
        Me.lblEstimatedFileSize.TabIndex = 508
        Me.lblEstimatedFileSize.Text = "Estimated Database Size:"
        '
        'frmThermoTableForExpress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(509, 413)
        Me.Controls.Add(Me.lblEstimatedFileSize)
        Me.Controls.Add(Me.lblIdealDeltaPress)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ucDeltaT)
        Me.Controls.Add(Me.ucDeltaP)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cmbClose)
        Me.Controls.Add(Me.GasComboBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdPlot)
        Me.Controls.Add(Me.lblSuggestedCols)
        Me.Controls.Add(Me.lblSuggestedRows)
        Me.Controls.Add(Me.ucNumCols)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ucNumRows)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ucTMax)
        Me.Controls.Add(Me.ucPMax)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ucTMin)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ucPMin)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmThermoTableForExpress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Thermo Table for eRCM Express"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ucPMin As UnitConversion.UnitConvert
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ucTMin As UnitConversion.UnitConvert
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucTMax As UnitConversion.UnitConvert
    Friend WithEvents ucPMax As UnitConversion.UnitConvert
    Friend WithEvents ucNumRows As UnitConversion.UnitConvert
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ucNumCols As UnitConversion.UnitConvert
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSuggestedRows As System.Windows.Forms.Label
    Friend WithEvents lblSuggestedCols As System.Windows.Forms.Label
    Friend WithEvents cmdPlot As System.Windows.Forms.Button
    Friend WithEvents GasComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbClose As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSaveTable As System.Windows.Forms.Button
    Friend WithEvents optDropoutTable As System.Windows.Forms.RadioButton
    Friend WithEvents optEntropyTable As System.Windows.Forms.RadioButton
    Friend WithEvents optZTable As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ucDeltaT As UnitConversion.UnitConvert
    Friend WithEvents ucDeltaP As UnitConversion.UnitConvert
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblIdealDeltaPress As System.Windows.Forms.Label
    Friend WithEvents lblEstimatedFileSize As System.Windows.Forms.Label
End Class
