<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitsOfMeasureForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbVolumetricFlow = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMassFlow = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbGaugePressure = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbAbsolutePressure = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTemperature = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbDensity = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbSoundSpeed = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbEnthalpy = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbEntropy = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbViscosity = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbThermalConductivity = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbPower = New System.Windows.Forms.ComboBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Volumetric Flow:"
        '
        'cmbVolumetricFlow
        '
        Me.cmbVolumetricFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVolumetricFlow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVolumetricFlow.FormattingEnabled = True
        Me.cmbVolumetricFlow.Items.AddRange(New Object() {"MMscfd", "Mscfd", "scfd", "scfh", "scfm", "MMSCMD", "Sm³/d", "Sm³/hr", "Nm³/hr"})
        Me.cmbVolumetricFlow.Location = New System.Drawing.Point(183, 12)
        Me.cmbVolumetricFlow.Name = "cmbVolumetricFlow"
        Me.cmbVolumetricFlow.Size = New System.Drawing.Size(106, 22)
        Me.cmbVolumetricFlow.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mass Flow:"
        '
        'cmbMassFlow
        '
        Me.cmbMassFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMassFlow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMassFlow.FormattingEnabled = True
        Me.cmbMassFlow.Items.AddRange(New Object() {"lb/hr", "lb/s", "lb/d", "kg/hr", "kg/s", "tonne/hr", "tonne/d"})
        Me.cmbMassFlow.Location = New System.Drawing.Point(183, 42)
        Me.cmbMassFlow.Name = "cmbMassFlow"
        Me.cmbMassFlow.Size = New System.Drawing.Size(106, 22)
        Me.cmbMassFlow.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Gauge Pressure:"
        '
        'cmbGaugePressure
        '
        Me.cmbGaugePressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGaugePressure.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGaugePressure.FormattingEnabled = True
        Me.cmbGaugePressure.Items.AddRange(New Object() {"psiG", "kPaG", "barG", "kg/cm²G", "MPaG"})
        Me.cmbGaugePressure.Location = New System.Drawing.Point(183, 72)
        Me.cmbGaugePressure.Name = "cmbGaugePressure"
        Me.cmbGaugePressure.Size = New System.Drawing.Size(106, 22)
        Me.cmbGaugePressure.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Absolute Pressure:"
        '
        'cmbAbsolutePressure
        '
        Me.cmbAbsolutePressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAbsolutePressure.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAbsolutePressure.FormattingEnabled = True
        Me.cmbAbsolutePressure.Items.AddRange(New Object() {"psiA", "kPaA", "barA", "atm", "kg/cm²A", "MPaA"})
        Me.cmbAbsolutePressure.Location = New System.Drawing.Point(183, 102)
        Me.cmbAbsolutePressure.Name = "cmbAbsolutePressure"
        Me.cmbAbsolutePressure.Size = New System.Drawing.Size(106, 22)
        Me.cmbAbsolutePressure.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Temperature:"
        '
        'cmbTemperature
        '
        Me.cmbTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTemperature.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTemperature.FormattingEnabled = True
        Me.cmbTemperature.Items.AddRange(New Object() {"° F", "° C", "K", "R"})
        Me.cmbTemperature.Location = New System.Drawing.Point(183, 132)
        Me.cmbTemperature.Name = "cmbTemperature"
        Me.cmbTemperature.Size = New System.Drawing.Size(106, 22)
        Me.cmbTemperature.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Density:"
        '
        'cmbDensity
        '
        Me.cmbDensity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDensity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDensity.FormattingEnabled = True
        Me.cmbDensity.Items.AddRange(New Object() {"g/cm³", "lb/ft³", "kg/m³"})
        Me.cmbDensity.Location = New System.Drawing.Point(183, 162)
        Me.cmbDensity.Name = "cmbDensity"
        Me.cmbDensity.Size = New System.Drawing.Size(106, 22)
        Me.cmbDensity.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Speed of Sound:"
        '
        'cmbSoundSpeed
        '
        Me.cmbSoundSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoundSpeed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSoundSpeed.FormattingEnabled = True
        Me.cmbSoundSpeed.Items.AddRange(New Object() {"M/S", "ft/s"})
        Me.cmbSoundSpeed.Location = New System.Drawing.Point(183, 192)
        Me.cmbSoundSpeed.Name = "cmbSoundSpeed"
        Me.cmbSoundSpeed.Size = New System.Drawing.Size(106, 22)
        Me.cmbSoundSpeed.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Enthalpy:"
        '
        'cmbEnthalpy
        '
        Me.cmbEnthalpy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnthalpy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEnthalpy.FormattingEnabled = True
        Me.cmbEnthalpy.Items.AddRange(New Object() {"CAL/G", "BTU/lb", "kJ/kg", "J/kg"})
        Me.cmbEnthalpy.Location = New System.Drawing.Point(183, 222)
        Me.cmbEnthalpy.Name = "cmbEnthalpy"
        Me.cmbEnthalpy.Size = New System.Drawing.Size(106, 22)
        Me.cmbEnthalpy.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Entropy / Specific Heat:"
        '
        'cmbEntropy
        '
        Me.cmbEntropy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEntropy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEntropy.FormattingEnabled = True
        Me.cmbEntropy.Items.AddRange(New Object() {"CAL/G-K", "BTU/lb-°F", "kJ/kg-K", "J/kg-K"})
        Me.cmbEntropy.Location = New System.Drawing.Point(183, 252)
        Me.cmbEntropy.Name = "cmbEntropy"
        Me.cmbEntropy.Size = New System.Drawing.Size(106, 22)
        Me.cmbEntropy.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(12, 285)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Viscosity:"
        '
        'cmbViscosity
        '
        Me.cmbViscosity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbViscosity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbViscosity.FormattingEnabled = True
        Me.cmbViscosity.Items.AddRange(New Object() {"PA-S", "cP", "lb/ft-s", "lb/ft-hr"})
        Me.cmbViscosity.Location = New System.Drawing.Point(183, 282)
        Me.cmbViscosity.Name = "cmbViscosity"
        Me.cmbViscosity.Size = New System.Drawing.Size(106, 22)
        Me.cmbViscosity.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(12, 315)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(165, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Thermal Conductivity:"
        '
        'cmbThermalConductivity
        '
        Me.cmbThermalConductivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThermalConductivity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbThermalConductivity.FormattingEnabled = True
        Me.cmbThermalConductivity.Items.AddRange(New Object() {"W/m-K", "BTU/hr-ft-°F"})
        Me.cmbThermalConductivity.Location = New System.Drawing.Point(183, 312)
        Me.cmbThermalConductivity.Name = "cmbThermalConductivity"
        Me.cmbThermalConductivity.Size = New System.Drawing.Size(106, 22)
        Me.cmbThermalConductivity.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(12, 345)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(165, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Power:"
        '
        'cmbPower
        '
        Me.cmbPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPower.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPower.FormattingEnabled = True
        Me.cmbPower.Items.AddRange(New Object() {"HP", "kW", "W"})
        Me.cmbPower.Location = New System.Drawing.Point(183, 342)
        Me.cmbPower.Name = "cmbPower"
        Me.cmbPower.Size = New System.Drawing.Size(106, 22)
        Me.cmbPower.TabIndex = 23
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(8, 380)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(83, 36)
        Me.cmdCancel.TabIndex = 25
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(206, 380)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(83, 36)
        Me.cmdOk.TabIndex = 24
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'UnitsOfMeasureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(298, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmbVolumetricFlow)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMassFlow)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbGaugePressure)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbAbsolutePressure)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbTemperature)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbDensity)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbSoundSpeed)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbEnthalpy)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbEntropy)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbViscosity)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbThermalConductivity)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbPower)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UnitsOfMeasureForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Units of Measure"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbVolumetricFlow As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbMassFlow As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbGaugePressure As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbAbsolutePressure As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTemperature As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbDensity As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbSoundSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbEnthalpy As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbEntropy As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbViscosity As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbThermalConductivity As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbPower As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
End Class
