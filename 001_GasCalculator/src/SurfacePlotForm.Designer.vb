<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SurfacePlotForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SurfacePlotForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.NChartControl1 = New Nevron.Chart.WinForm.NChartControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblZoom = New System.Windows.Forms.Label()
        Me.scrollZoom = New System.Windows.Forms.HScrollBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkZScale = New System.Windows.Forms.CheckBox()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmbAxis2 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbAxis1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbAxis0 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkWallsFloor = New System.Windows.Forms.CheckBox()
        Me.chkWallsBack = New System.Windows.Forms.CheckBox()
        Me.chkWallsFront = New System.Windows.Forms.CheckBox()
        Me.chkWallsRight = New System.Windows.Forms.CheckBox()
        Me.chkWallsLeft = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkFlatContour = New System.Windows.Forms.CheckBox()
        Me.chkGridLines = New System.Windows.Forms.CheckBox()
        Me.chkPerspective = New System.Windows.Forms.CheckBox()
        Me.chkLegend = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.scrollCC = New System.Windows.Forms.HScrollBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.scrollTB = New System.Windows.Forms.HScrollBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.scrollLR = New System.Windows.Forms.HScrollBar()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.chkAnimate = New System.Windows.Forms.CheckBox()
        Me.lblViewingAngleY = New System.Windows.Forms.Label()
        Me.scrollViewingAngleY = New System.Windows.Forms.HScrollBar()
        Me.lblViewingAngleX = New System.Windows.Forms.Label()
        Me.scrollViewingAngleX = New System.Windows.Forms.HScrollBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtZScaleMax = New System.Windows.Forms.TextBox()
        Me.txtZScaleMin = New System.Windows.Forms.TextBox()
        Me.scrollTranslucency = New System.Windows.Forms.HScrollBar()
        Me.chkTranslucency = New System.Windows.Forms.CheckBox()
        Me.cmbNumBands = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbPaletteColor = New System.Windows.Forms.ComboBox()
        Me.chkSmoothPalette = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'NChartControl1
        '
        Me.NChartControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NChartControl1.AutoRefresh = False
        Me.NChartControl1.BackColor = System.Drawing.SystemColors.Control
        Me.NChartControl1.InputKeys = New System.Windows.Forms.Keys(-1) {}
        Me.NChartControl1.Location = New System.Drawing.Point(218, 2)
        Me.NChartControl1.Name = "NChartControl1"
        Me.NChartControl1.Size = New System.Drawing.Size(789, 727)
        Me.NChartControl1.State = CType(resources.GetObject("NChartControl1.State"), Nevron.Chart.WinForm.NState)
        Me.NChartControl1.TabIndex = 3
        Me.NChartControl1.Text = "NChartControl1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblZoom)
        Me.GroupBox1.Controls.Add(Me.scrollZoom)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkZScale)
        Me.GroupBox1.Controls.Add(Me.cmdCopy)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Controls.Add(Me.cmbAxis2)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cmbAxis1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cmbAxis0)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.chkWallsFloor)
        Me.GroupBox1.Controls.Add(Me.chkWallsBack)
        Me.GroupBox1.Controls.Add(Me.chkWallsFront)
        Me.GroupBox1.Controls.Add(Me.chkWallsRight)
        Me.GroupBox1.Controls.Add(Me.chkWallsLeft)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.chkFlatContour)
        Me.GroupBox1.Controls.Add(Me.chkGridLines)
        Me.GroupBox1.Controls.Add(Me.chkPerspective)
        Me.GroupBox1.Controls.Add(Me.chkLegend)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.scrollCC)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.scrollTB)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.scrollLR)
        Me.GroupBox1.Controls.Add(Me.cmdReset)
        Me.GroupBox1.Controls.Add(Me.chkAnimate)
        Me.GroupBox1.Controls.Add(Me.lblViewingAngleY)
        Me.GroupBox1.Controls.Add(Me.scrollViewingAngleY)
        Me.GroupBox1.Controls.Add(Me.lblViewingAngleX)
        Me.GroupBox1.Controls.Add(Me.scrollViewingAngleX)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtZScaleMax)
        Me.GroupBox1.Controls.Add(Me.txtZScaleMin)
        Me.GroupBox1.Controls.Add(Me.scrollTranslucency)
        Me.GroupBox1.Controls.Add(Me.chkTranslucency)
        Me.GroupBox1.Controls.Add(Me.cmbNumBands)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbPaletteColor)
        Me.GroupBox1.Controls.Add(Me.chkSmoothPalette)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 727)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Plot Options:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(5, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Zoom:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblZoom
        '
        Me.lblZoom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoom.ForeColor = System.Drawing.Color.Black
        Me.lblZoom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZoom.Location = New System.Drawing.Point(48, 266)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(43, 16)
        Me.lblZoom.TabIndex = 134
        Me.lblZoom.Text = "80%"
        Me.lblZoom.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'scrollZoom
        '
        Me.scrollZoom.Location = New System.Drawing.Point(95, 263)
        Me.scrollZoom.Maximum = 200
        Me.scrollZoom.Minimum = 1
        Me.scrollZoom.Name = "scrollZoom"
        Me.scrollZoom.Size = New System.Drawing.Size(114, 19)
        Me.scrollZoom.TabIndex = 133
        Me.scrollZoom.Value = 80
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(5, 242)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 16)
        Me.Label16.TabIndex = 132
        Me.Label16.Text = "Y:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 218)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "X:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 16)
        Me.Label2.TabIndex = 130
        Me.Label2.Text = "Maximum:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "Minimum:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkZScale
        '
        Me.chkZScale.ForeColor = System.Drawing.Color.Firebrick
        Me.chkZScale.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkZScale.Location = New System.Drawing.Point(6, 130)
        Me.chkZScale.Name = "chkZScale"
        Me.chkZScale.Size = New System.Drawing.Size(74, 20)
        Me.chkZScale.TabIndex = 128
        Me.chkZScale.Text = "Z-Scale"
        Me.ToolTip1.SetToolTip(Me.chkZScale, "When checked, the plot will clip at the desired Z axis range.")
        Me.chkZScale.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.Color.Lavender
        Me.cmdCopy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCopy.Location = New System.Drawing.Point(122, 685)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(89, 38)
        Me.cmdCopy.TabIndex = 127
        Me.cmdCopy.Text = "Copy Graph"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmdPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPrint.Location = New System.Drawing.Point(6, 685)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(89, 38)
        Me.cmdPrint.TabIndex = 126
        Me.cmdPrint.Text = "Print Graph"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmbAxis2
        '
        Me.cmbAxis2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAxis2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbAxis2.FormattingEnabled = True
        Me.cmbAxis2.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAxis2.Location = New System.Drawing.Point(95, 650)
        Me.cmbAxis2.Name = "cmbAxis2"
        Me.cmbAxis2.Size = New System.Drawing.Size(114, 21)
        Me.cmbAxis2.TabIndex = 125
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(6, 653)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 16)
        Me.Label15.TabIndex = 124
        Me.Label15.Text = "Vertical/Z:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbAxis1
        '
        Me.cmbAxis1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAxis1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbAxis1.FormattingEnabled = True
        Me.cmbAxis1.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAxis1.Location = New System.Drawing.Point(95, 628)
        Me.cmbAxis1.Name = "cmbAxis1"
        Me.cmbAxis1.Size = New System.Drawing.Size(114, 21)
        Me.cmbAxis1.TabIndex = 123
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(6, 631)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 16)
        Me.Label14.TabIndex = 122
        Me.Label14.Text = "Discharge:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbAxis0
        '
        Me.cmbAxis0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAxis0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbAxis0.FormattingEnabled = True
        Me.cmbAxis0.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAxis0.Location = New System.Drawing.Point(95, 606)
        Me.cmbAxis0.Name = "cmbAxis0"
        Me.cmbAxis0.Size = New System.Drawing.Size(114, 21)
        Me.cmbAxis0.TabIndex = 121
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(6, 609)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 16)
        Me.Label13.TabIndex = 120
        Me.Label13.Text = "Suction:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Firebrick
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(5, 589)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 16)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "Axis Labels and Titles:"
        '
        'chkWallsFloor
        '
        Me.chkWallsFloor.Checked = True
        Me.chkWallsFloor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWallsFloor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWallsFloor.ForeColor = System.Drawing.Color.Black
        Me.chkWallsFloor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkWallsFloor.Location = New System.Drawing.Point(6, 567)
        Me.chkWallsFloor.Name = "chkWallsFloor"
        Me.chkWallsFloor.Size = New System.Drawing.Size(114, 17)
        Me.chkWallsFloor.TabIndex = 118
        Me.chkWallsFloor.Text = "Floor"
        Me.chkWallsFloor.UseVisualStyleBackColor = False
        '
        'chkWallsBack
        '
        Me.chkWallsBack.Checked = True
        Me.chkWallsBack.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWallsBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWallsBack.ForeColor = System.Drawing.Color.Black
        Me.chkWallsBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkWallsBack.Location = New System.Drawing.Point(115, 544)
        Me.chkWallsBack.Name = "chkWallsBack"
        Me.chkWallsBack.Size = New System.Drawing.Size(94, 17)
        Me.chkWallsBack.TabIndex = 117
        Me.chkWallsBack.Text = "Back"
        Me.chkWallsBack.UseVisualStyleBackColor = False
        '
        'chkWallsFront
        '
        Me.chkWallsFront.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWallsFront.ForeColor = System.Drawing.Color.Black
        Me.chkWallsFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkWallsFront.Location = New System.Drawing.Point(6, 544)
        Me.chkWallsFront.Name = "chkWallsFront"
        Me.chkWallsFront.Size = New System.Drawing.Size(101, 17)
        Me.chkWallsFront.TabIndex = 116
        Me.chkWallsFront.Text = "Front"
        Me.chkWallsFront.UseVisualStyleBackColor = False
        '
        'chkWallsRight
        '
        Me.chkWallsRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWallsRight.ForeColor = System.Drawing.Color.Black
        Me.chkWallsRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkWallsRight.Location = New System.Drawing.Point(115, 521)
        Me.chkWallsRight.Name = "chkWallsRight"
        Me.chkWallsRight.Size = New System.Drawing.Size(94, 17)
        Me.chkWallsRight.TabIndex = 115
        Me.chkWallsRight.Text = "Right"
        Me.chkWallsRight.UseVisualStyleBackColor = False
        '
        'chkWallsLeft
        '
        Me.chkWallsLeft.Checked = True
        Me.chkWallsLeft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWallsLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWallsLeft.ForeColor = System.Drawing.Color.Black
        Me.chkWallsLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkWallsLeft.Location = New System.Drawing.Point(6, 521)
        Me.chkWallsLeft.Name = "chkWallsLeft"
        Me.chkWallsLeft.Size = New System.Drawing.Size(66, 17)
        Me.chkWallsLeft.TabIndex = 114
        Me.chkWallsLeft.Text = "Left"
        Me.chkWallsLeft.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Firebrick
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 506)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 16)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Show Walls:"
        '
        'chkFlatContour
        '
        Me.chkFlatContour.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFlatContour.ForeColor = System.Drawing.Color.Black
        Me.chkFlatContour.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFlatContour.Location = New System.Drawing.Point(6, 481)
        Me.chkFlatContour.Name = "chkFlatContour"
        Me.chkFlatContour.Size = New System.Drawing.Size(114, 17)
        Me.chkFlatContour.TabIndex = 112
        Me.chkFlatContour.Text = "Flat Contour Plot"
        Me.chkFlatContour.UseVisualStyleBackColor = False
        '
        'chkGridLines
        '
        Me.chkGridLines.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGridLines.ForeColor = System.Drawing.Color.Black
        Me.chkGridLines.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkGridLines.Location = New System.Drawing.Point(6, 458)
        Me.chkGridLines.Name = "chkGridLines"
        Me.chkGridLines.Size = New System.Drawing.Size(101, 17)
        Me.chkGridLines.TabIndex = 110
        Me.chkGridLines.Text = "Show Grid Lines"
        Me.chkGridLines.UseVisualStyleBackColor = False
        '
        'chkPerspective
        '
        Me.chkPerspective.Checked = True
        Me.chkPerspective.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerspective.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerspective.ForeColor = System.Drawing.Color.Black
        Me.chkPerspective.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkPerspective.Location = New System.Drawing.Point(115, 435)
        Me.chkPerspective.Name = "chkPerspective"
        Me.chkPerspective.Size = New System.Drawing.Size(94, 17)
        Me.chkPerspective.TabIndex = 109
        Me.chkPerspective.Text = "Perspective"
        Me.chkPerspective.UseVisualStyleBackColor = False
        '
        'chkLegend
        '
        Me.chkLegend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLegend.ForeColor = System.Drawing.Color.Black
        Me.chkLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLegend.Location = New System.Drawing.Point(6, 435)
        Me.chkLegend.Name = "chkLegend"
        Me.chkLegend.Size = New System.Drawing.Size(66, 17)
        Me.chkLegend.TabIndex = 108
        Me.chkLegend.Text = "Legend"
        Me.chkLegend.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Firebrick
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(6, 416)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 16)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Misc. Options:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(6, 392)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 16)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Clock/Counter:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Rotate Clockwise--Counter Clockwise ")
        '
        'scrollCC
        '
        Me.scrollCC.LargeChange = 1
        Me.scrollCC.Location = New System.Drawing.Point(95, 390)
        Me.scrollCC.Maximum = 19
        Me.scrollCC.Minimum = -10
        Me.scrollCC.Name = "scrollCC"
        Me.scrollCC.Size = New System.Drawing.Size(114, 19)
        Me.scrollCC.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 371)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 16)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "Top/Bottom:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label8, " Rotate Top<-->Bottom ")
        '
        'scrollTB
        '
        Me.scrollTB.LargeChange = 1
        Me.scrollTB.Location = New System.Drawing.Point(95, 369)
        Me.scrollTB.Maximum = 19
        Me.scrollTB.Minimum = -10
        Me.scrollTB.Name = "scrollTB"
        Me.scrollTB.Size = New System.Drawing.Size(114, 19)
        Me.scrollTB.TabIndex = 103
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 350)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 16)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Left/Right:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label7, " Rotate Left<-->Right ")
        '
        'scrollLR
        '
        Me.scrollLR.LargeChange = 1
        Me.scrollLR.Location = New System.Drawing.Point(95, 348)
        Me.scrollLR.Maximum = 19
        Me.scrollLR.Minimum = -10
        Me.scrollLR.Name = "scrollLR"
        Me.scrollLR.Size = New System.Drawing.Size(114, 19)
        Me.scrollLR.TabIndex = 101
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.cmdReset.Location = New System.Drawing.Point(64, 290)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(80, 29)
        Me.cmdReset.TabIndex = 100
        Me.cmdReset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.cmdReset, "Reset to Default Viewing and Animation Angles.")
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'chkAnimate
        '
        Me.chkAnimate.ForeColor = System.Drawing.Color.Firebrick
        Me.chkAnimate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAnimate.Location = New System.Drawing.Point(6, 322)
        Me.chkAnimate.Name = "chkAnimate"
        Me.chkAnimate.Size = New System.Drawing.Size(74, 17)
        Me.chkAnimate.TabIndex = 99
        Me.chkAnimate.Text = "Animate"
        Me.chkAnimate.UseVisualStyleBackColor = False
        '
        'lblViewingAngleY
        '
        Me.lblViewingAngleY.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViewingAngleY.ForeColor = System.Drawing.Color.Black
        Me.lblViewingAngleY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblViewingAngleY.Location = New System.Drawing.Point(51, 242)
        Me.lblViewingAngleY.Name = "lblViewingAngleY"
        Me.lblViewingAngleY.Size = New System.Drawing.Size(40, 16)
        Me.lblViewingAngleY.TabIndex = 98
        Me.lblViewingAngleY.Text = "0"
        Me.lblViewingAngleY.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'scrollViewingAngleY
        '
        Me.scrollViewingAngleY.Location = New System.Drawing.Point(95, 239)
        Me.scrollViewingAngleY.Maximum = 369
        Me.scrollViewingAngleY.Name = "scrollViewingAngleY"
        Me.scrollViewingAngleY.Size = New System.Drawing.Size(114, 19)
        Me.scrollViewingAngleY.TabIndex = 97
        '
        'lblViewingAngleX
        '
        Me.lblViewingAngleX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViewingAngleX.ForeColor = System.Drawing.Color.Black
        Me.lblViewingAngleX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblViewingAngleX.Location = New System.Drawing.Point(51, 218)
        Me.lblViewingAngleX.Name = "lblViewingAngleX"
        Me.lblViewingAngleX.Size = New System.Drawing.Size(41, 16)
        Me.lblViewingAngleX.TabIndex = 96
        Me.lblViewingAngleX.Text = "0"
        Me.lblViewingAngleX.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'scrollViewingAngleX
        '
        Me.scrollViewingAngleX.Location = New System.Drawing.Point(95, 216)
        Me.scrollViewingAngleX.Maximum = 369
        Me.scrollViewingAngleX.Name = "scrollViewingAngleX"
        Me.scrollViewingAngleX.Size = New System.Drawing.Size(114, 19)
        Me.scrollViewingAngleX.TabIndex = 95
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Firebrick
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 16)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "Viewing Angles:"
        '
        'txtZScaleMax
        '
        Me.txtZScaleMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZScaleMax.Location = New System.Drawing.Point(84, 174)
        Me.txtZScaleMax.Name = "txtZScaleMax"
        Me.txtZScaleMax.Size = New System.Drawing.Size(60, 21)
        Me.txtZScaleMax.TabIndex = 91
        Me.txtZScaleMax.Text = "100"
        '
        'txtZScaleMin
        '
        Me.txtZScaleMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZScaleMin.Location = New System.Drawing.Point(84, 150)
        Me.txtZScaleMin.Name = "txtZScaleMin"
        Me.txtZScaleMin.Size = New System.Drawing.Size(60, 21)
        Me.txtZScaleMin.TabIndex = 1
        Me.txtZScaleMin.Text = "0"
        '
        'scrollTranslucency
        '
        Me.scrollTranslucency.Location = New System.Drawing.Point(6, 108)
        Me.scrollTranslucency.Maximum = 109
        Me.scrollTranslucency.Name = "scrollTranslucency"
        Me.scrollTranslucency.Size = New System.Drawing.Size(203, 19)
        Me.scrollTranslucency.TabIndex = 1
        Me.scrollTranslucency.Value = 30
        '
        'chkTranslucency
        '
        Me.chkTranslucency.ForeColor = System.Drawing.Color.Firebrick
        Me.chkTranslucency.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTranslucency.Location = New System.Drawing.Point(6, 88)
        Me.chkTranslucency.Name = "chkTranslucency"
        Me.chkTranslucency.Size = New System.Drawing.Size(114, 17)
        Me.chkTranslucency.TabIndex = 84
        Me.chkTranslucency.Text = "Translucency"
        Me.chkTranslucency.UseVisualStyleBackColor = False
        '
        'cmbNumBands
        '
        Me.cmbNumBands.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumBands.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbNumBands.FormattingEnabled = True
        Me.cmbNumBands.Items.AddRange(New Object() {"2", "5", "10", "15", "20", "30"})
        Me.cmbNumBands.Location = New System.Drawing.Point(95, 61)
        Me.cmbNumBands.Name = "cmbNumBands"
        Me.cmbNumBands.Size = New System.Drawing.Size(114, 21)
        Me.cmbNumBands.TabIndex = 83
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(6, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Else, # Bands ="
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbPaletteColor
        '
        Me.cmbPaletteColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaletteColor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbPaletteColor.FormattingEnabled = True
        Me.cmbPaletteColor.Items.AddRange(New Object() {"G: Green", "R: Red", "GR: Green-Red", "RG: Red-Green", "GBR: Green-Blue-Red", "RBG: Red-Blue-Green", "GCBR: Green-Cyan-Blue-Red", "RBCG: Red-Blue-Cyan-Green", "GCBYR: Green-Cyan-Blue-Yellow-Red", "RYBCG: Red-Yellow-Blue-Cyan-Green", "Y/G: Yellow-Green", "G/Y: Green-Yellow", "Y/R: Yellow-Red", _
                                     "R/Y: Red-Yellow", "G/B: Green-Blue", "B/G: Blue-Green"})
        Me.cmbPaletteColor.Location = New System.Drawing.Point(6, 36)
        Me.cmbPaletteColor.Name = "cmbPaletteColor"
        Me.cmbPaletteColor.Size = New System.Drawing.Size(203, 21)
        Me.cmbPaletteColor.TabIndex = 81
        '
        'chkSmoothPalette
        '
        Me.chkSmoothPalette.Checked = True
        Me.chkSmoothPalette.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmoothPalette.ForeColor = System.Drawing.Color.Firebrick
        Me.chkSmoothPalette.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkSmoothPalette.Location = New System.Drawing.Point(6, 20)
        Me.chkSmoothPalette.Name = "chkSmoothPalette"
        Me.chkSmoothPalette.Size = New System.Drawing.Size(114, 17)
        Me.chkSmoothPalette.TabIndex = 80
        Me.chkSmoothPalette.Text = "Smooth Palette"
        Me.chkSmoothPalette.UseVisualStyleBackColor = False
        '
        'frm3DPlots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.NChartControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frm3DPlots"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "3D Plots"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents NChartControl1 As Nevron.Chart.WinForm.NChartControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents scrollZoom As System.Windows.Forms.HScrollBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkZScale As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmbAxis2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbAxis1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbAxis0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkWallsFloor As System.Windows.Forms.CheckBox
    Friend WithEvents chkWallsBack As System.Windows.Forms.CheckBox
    Friend WithEvents chkWallsFront As System.Windows.Forms.CheckBox
    Friend WithEvents chkWallsRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkWallsLeft As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkFlatContour As System.Windows.Forms.CheckBox
    Friend WithEvents chkGridLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerspective As System.Windows.Forms.CheckBox
    Friend WithEvents chkLegend As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents scrollCC As System.Windows.Forms.HScrollBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents scrollTB As System.Windows.Forms.HScrollBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents scrollLR As System.Windows.Forms.HScrollBar
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents chkAnimate As System.Windows.Forms.CheckBox
    Friend WithEvents lblViewingAngleY As System.Windows.Forms.Label
    Friend WithEvents scrollViewingAngleY As System.Windows.Forms.HScrollBar
    Friend WithEvents lblViewingAngleX As System.Windows.Forms.Label
    Friend WithEvents scrollViewingAngleX As System.Windows.Forms.HScrollBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtZScaleMax As System.Windows.Forms.TextBox
    Friend WithEvents txtZScaleMin As System.Windows.Forms.TextBox
    Friend WithEvents scrollTranslucency As System.Windows.Forms.HScrollBar
    Friend WithEvents chkTranslucency As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNumBands As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbPaletteColor As System.Windows.Forms.ComboBox
    Friend WithEvents chkSmoothPalette As System.Windows.Forms.CheckBox
End Class
