<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CopyDataForm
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdImg = New System.Windows.Forms.Button()
        Me.cmdCols = New System.Windows.Forms.Button()
        Me.cmdTransposed = New System.Windows.Forms.Button()
        Me.cmdTableAsIs = New System.Windows.Forms.Button()
        Me.pbCancel = New System.Windows.Forms.PictureBox()
        Me.pbImg = New System.Windows.Forms.PictureBox()
        Me.pbCols = New System.Windows.Forms.PictureBox()
        Me.pbTransposed = New System.Windows.Forms.PictureBox()
        Me.pbTableAsIs = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.pbCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTransposed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTableAsIs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.LightGray
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(96, 366)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(182, 33)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdImg
        '
        Me.cmdImg.BackColor = System.Drawing.Color.LightGray
        Me.cmdImg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImg.Location = New System.Drawing.Point(96, 281)
        Me.cmdImg.Name = "cmdImg"
        Me.cmdImg.Size = New System.Drawing.Size(182, 33)
        Me.cmdImg.TabIndex = 24
        Me.cmdImg.Text = "Table as Image"
        Me.cmdImg.UseVisualStyleBackColor = False
        '
        'cmdCols
        '
        Me.cmdCols.BackColor = System.Drawing.Color.LightGray
        Me.cmdCols.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCols.Location = New System.Drawing.Point(96, 196)
        Me.cmdCols.Name = "cmdCols"
        Me.cmdCols.Size = New System.Drawing.Size(182, 33)
        Me.cmdCols.TabIndex = 22
        Me.cmdCols.Text = "Columnized Data"
        Me.cmdCols.UseVisualStyleBackColor = False
        '
        'cmdTransposed
        '
        Me.cmdTransposed.BackColor = System.Drawing.Color.LightGray
        Me.cmdTransposed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransposed.Location = New System.Drawing.Point(96, 111)
        Me.cmdTransposed.Name = "cmdTransposed"
        Me.cmdTransposed.Size = New System.Drawing.Size(182, 33)
        Me.cmdTransposed.TabIndex = 20
        Me.cmdTransposed.Text = "Transposed Table Data"
        Me.cmdTransposed.UseVisualStyleBackColor = False
        '
        'cmdTableAsIs
        '
        Me.cmdTableAsIs.BackColor = System.Drawing.Color.LightGray
        Me.cmdTableAsIs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTableAsIs.Location = New System.Drawing.Point(96, 26)
        Me.cmdTableAsIs.Name = "cmdTableAsIs"
        Me.cmdTableAsIs.Size = New System.Drawing.Size(182, 33)
        Me.cmdTableAsIs.TabIndex = 18
        Me.cmdTableAsIs.Text = "Table Data As-is"
        Me.cmdTableAsIs.UseVisualStyleBackColor = False
        '
        'pbCancel
        '
        Me.pbCancel.BackgroundImage = ThermoResources.Table5
        Me.pbCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCancel.Location = New System.Drawing.Point(10, 347)
        Me.pbCancel.Name = "pbCancel"
        Me.pbCancel.Size = New System.Drawing.Size(81, 66)
        Me.pbCancel.TabIndex = 27
        Me.pbCancel.TabStop = False
        '
        'pbImg
        '
        Me.pbImg.BackgroundImage = ThermoResources.Table4
        Me.pbImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbImg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbImg.Location = New System.Drawing.Point(10, 262)
        Me.pbImg.Name = "pbImg"
        Me.pbImg.Size = New System.Drawing.Size(81, 66)
        Me.pbImg.TabIndex = 25
        Me.pbImg.TabStop = False
        '
        'pbCols
        '
        Me.pbCols.BackgroundImage = ThermoResources.Table3
        Me.pbCols.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbCols.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCols.Location = New System.Drawing.Point(10, 177)
        Me.pbCols.Name = "pbCols"
        Me.pbCols.Size = New System.Drawing.Size(81, 66)
        Me.pbCols.TabIndex = 23
        Me.pbCols.TabStop = False
        '
        'pbTransposed
        '
        Me.pbTransposed.BackgroundImage = ThermoResources.Table2
        Me.pbTransposed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbTransposed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbTransposed.Location = New System.Drawing.Point(10, 92)
        Me.pbTransposed.Name = "pbTransposed"
        Me.pbTransposed.Size = New System.Drawing.Size(81, 66)
        Me.pbTransposed.TabIndex = 21
        Me.pbTransposed.TabStop = False
        '
        'pbTableAsIs
        '
        Me.pbTableAsIs.BackgroundImage = ThermoResources.Table1
        Me.pbTableAsIs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbTableAsIs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbTableAsIs.Location = New System.Drawing.Point(10, 7)
        Me.pbTableAsIs.Name = "pbTableAsIs"
        Me.pbTableAsIs.Size = New System.Drawing.Size(81, 66)
        Me.pbTableAsIs.TabIndex = 19
        Me.pbTableAsIs.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(7, 433)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(271, 18)
        Me.Label8.TabIndex = 586
        Me.Label8.Text = "Values of -1 indicates data unavailable."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label8.Visible = False
        '
        'frmTablesCopyData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(289, 497)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pbCancel)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.pbImg)
        Me.Controls.Add(Me.cmdImg)
        Me.Controls.Add(Me.pbCols)
        Me.Controls.Add(Me.cmdCols)
        Me.Controls.Add(Me.pbTransposed)
        Me.Controls.Add(Me.cmdTransposed)
        Me.Controls.Add(Me.pbTableAsIs)
        Me.Controls.Add(Me.cmdTableAsIs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTablesCopyData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Copying Information to Windows Clipboard"
        CType(Me.pbCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTransposed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTableAsIs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbCancel As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents pbImg As System.Windows.Forms.PictureBox
    Friend WithEvents cmdImg As System.Windows.Forms.Button
    Friend WithEvents pbCols As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCols As System.Windows.Forms.Button
    Friend WithEvents pbTransposed As System.Windows.Forms.PictureBox
    Friend WithEvents cmdTransposed As System.Windows.Forms.Button
    Friend WithEvents pbTableAsIs As System.Windows.Forms.PictureBox
    Friend WithEvents cmdTableAsIs As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
