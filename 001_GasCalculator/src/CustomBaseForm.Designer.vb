<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomBaseForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing as Boolean)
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ucBaseTemp = New UnitConversion.UnitConvert()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ucBasePressure = New UnitConversion.UnitConvert()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(8, 95)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(83, 36)
        Me.cmdCancel.TabIndex = 120
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOk.Location = New System.Drawing.Point(206, 95)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(83, 36)
        Me.cmdOk.TabIndex = 119
        Me.cmdOk.TabStop = False
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(12, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(158, 20)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Base Temperature:"
        '
        'ucBaseTemp
        '
        Me.ucBaseTemp.ActualText = "-459.7"
        Me.ucBaseTemp.AtmPressure = 14.696!
        Me.ucBaseTemp.BackColor = System.Drawing.Color.Transparent
        Me.ucBaseTemp.BasePressurePSIA = 14.696!
        Me.ucBaseTemp.BaseTemperatureR = 519.67!
        Me.ucBaseTemp.BaseZ = 0.9971!
        Me.ucBaseTemp.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucBaseTemp.Density_g_cm3 = 1.0!
        Me.ucBaseTemp.DisplayUnit = "° F"
        Me.ucBaseTemp.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucBaseTemp.DisplayValue = -459.67!
        Me.ucBaseTemp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucBaseTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucBaseTemp.FormatNumber = "######0.0"
        Me.ucBaseTemp.HideRightSide = False
        Me.ucBaseTemp.HideSlider = True
        Me.ucBaseTemp.HideTooltipOnTextbox = False
        Me.ucBaseTemp.Location = New System.Drawing.Point(183, 51)
        Me.ucBaseTemp.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucBaseTemp.LockText = False
        Me.ucBaseTemp.LockUnits = True
        Me.ucBaseTemp.Margin = New System.Windows.Forms.Padding(0)
        Me.ucBaseTemp.Max = 99999.0!
        Me.ucBaseTemp.Min = -99999.0!
        Me.ucBaseTemp.MoleWeight = 16.94745!
        Me.ucBaseTemp.Name = "ucBaseTemp"
        Me.ucBaseTemp.Redraw = True
        Me.ucBaseTemp.ReturnUnit = "° F"
        Me.ucBaseTemp.ReturnValue = 0.0!
        Me.ucBaseTemp.ScrollBarLargeChange = 100
        Me.ucBaseTemp.ScrollBarMax = 10099
        Me.ucBaseTemp.ScrollBarMin = 0
        Me.ucBaseTemp.ScrollBarSmallChange = 10
        Me.ucBaseTemp.ShowOnlyUnits = False
        Me.ucBaseTemp.Size = New System.Drawing.Size(106, 22)
        Me.ucBaseTemp.SpecificGravity = 0.585!
        Me.ucBaseTemp.SuppressMsgs = True
        Me.ucBaseTemp.TabIndex = 116
        Me.ucBaseTemp.TextBackColor = System.Drawing.Color.White
        Me.ucBaseTemp.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucBaseTemp.TextBoxWidth = CType(60, Long)
        Me.ucBaseTemp.TextForeColor = System.Drawing.Color.Black
        Me.ucBaseTemp.TurnsPerInch = 8.0!
        Me.ucBaseTemp.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucBaseTemp.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(12, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 20)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "Base Pressure:"
        '
        'ucBasePressure
        '
        Me.ucBasePressure.ActualText = "0.0"
        Me.ucBasePressure.AtmPressure = 0.0!
        Me.ucBasePressure.BackColor = System.Drawing.Color.Transparent
        Me.ucBasePressure.BasePressurePSIA = 14.696!
        Me.ucBasePressure.BaseTemperatureR = 519.67!
        Me.ucBasePressure.BaseZ = 0.9971!
        Me.ucBasePressure.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucBasePressure.Density_g_cm3 = 1.0!
        Me.ucBasePressure.DisplayUnit = "psiA"
        Me.ucBasePressure.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucBasePressure.DisplayValue = 0.0!
        Me.ucBasePressure.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucBasePressure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucBasePressure.FormatNumber = "######0.0"
        Me.ucBasePressure.HideRightSide = False
        Me.ucBasePressure.HideSlider = True
        Me.ucBasePressure.HideTooltipOnTextbox = False
        Me.ucBasePressure.Location = New System.Drawing.Point(183, 9)
        Me.ucBasePressure.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucBasePressure.LockText = False
        Me.ucBasePressure.LockUnits = True
        Me.ucBasePressure.Margin = New System.Windows.Forms.Padding(0)
        Me.ucBasePressure.Max = 99999.0!
        Me.ucBasePressure.Min = -99999.0!
        Me.ucBasePressure.MoleWeight = 16.94745!
        Me.ucBasePressure.Name = "ucBasePressure"
        Me.ucBasePressure.Redraw = True
        Me.ucBasePressure.ReturnUnit = "psiA"
        Me.ucBasePressure.ReturnValue = 0.0!
        Me.ucBasePressure.ScrollBarLargeChange = 100
        Me.ucBasePressure.ScrollBarMax = 10099
        Me.ucBasePressure.ScrollBarMin = 0
        Me.ucBasePressure.ScrollBarSmallChange = 10
        Me.ucBasePressure.ShowOnlyUnits = False
        Me.ucBasePressure.Size = New System.Drawing.Size(106, 22)
        Me.ucBasePressure.SpecificGravity = 0.585!
        Me.ucBasePressure.SuppressMsgs = True
        Me.ucBasePressure.TabIndex = 115
        Me.ucBasePressure.TextBackColor = System.Drawing.Color.White
        Me.ucBasePressure.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucBasePressure.TextBoxWidth = CType(60, Long)
        Me.ucBasePressure.TextForeColor = System.Drawing.Color.Black
        Me.ucBasePressure.TurnsPerInch = 8.0!
        Me.ucBasePressure.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucBasePressure.UnitsForeColor = System.Drawing.Color.Black
        '
        'frmCustomBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(298, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ucBaseTemp)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ucBasePressure)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Define Custom Base Conditions"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ucBaseTemp As UnitConversion.UnitConvert
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ucBasePressure As UnitConversion.UnitConvert
End Class
