<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhaseEnvelopeForm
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
        Me.picEnvelope = New System.Windows.Forms.PictureBox()
        Me.lblPressureAxis = New System.Windows.Forms.Label()
        Me.lblPMax = New System.Windows.Forms.Label()
        Me.lblPMin = New System.Windows.Forms.Label()
        Me.lblTMin = New System.Windows.Forms.Label()
        Me.lblTMax = New System.Windows.Forms.Label()
        Me.lblTemperatureAxis = New System.Windows.Forms.Label()
        Me.lblBubbleLegend = New System.Windows.Forms.Label()
        Me.lblDewLegend = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.picEnvelope, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picEnvelope
        '
        Me.picEnvelope.BackColor = System.Drawing.Color.White
        Me.picEnvelope.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picEnvelope.Location = New System.Drawing.Point(80, 36)
        Me.picEnvelope.Name = "picEnvelope"
        Me.picEnvelope.Size = New System.Drawing.Size(560, 400)
        Me.picEnvelope.TabIndex = 0
        Me.picEnvelope.TabStop = False
        '
        'lblPressureAxis
        '
        Me.lblPressureAxis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureAxis.Location = New System.Drawing.Point(12, 12)
        Me.lblPressureAxis.Name = "lblPressureAxis"
        Me.lblPressureAxis.Size = New System.Drawing.Size(300, 18)
        Me.lblPressureAxis.TabIndex = 1
        Me.lblPressureAxis.Text = "Pressure"
        '
        'lblPMax
        '
        Me.lblPMax.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblPMax.Location = New System.Drawing.Point(4, 36)
        Me.lblPMax.Name = "lblPMax"
        Me.lblPMax.Size = New System.Drawing.Size(72, 16)
        Me.lblPMax.TabIndex = 2
        Me.lblPMax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPMin
        '
        Me.lblPMin.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblPMin.Location = New System.Drawing.Point(4, 420)
        Me.lblPMin.Name = "lblPMin"
        Me.lblPMin.Size = New System.Drawing.Size(72, 16)
        Me.lblPMin.TabIndex = 3
        Me.lblPMin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTMin
        '
        Me.lblTMin.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblTMin.Location = New System.Drawing.Point(80, 440)
        Me.lblTMin.Name = "lblTMin"
        Me.lblTMin.Size = New System.Drawing.Size(100, 16)
        Me.lblTMin.TabIndex = 4
        '
        'lblTMax
        '
        Me.lblTMax.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblTMax.Location = New System.Drawing.Point(540, 440)
        Me.lblTMax.Name = "lblTMax"
        Me.lblTMax.Size = New System.Drawing.Size(100, 16)
        Me.lblTMax.TabIndex = 5
        Me.lblTMax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTemperatureAxis
        '
        Me.lblTemperatureAxis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureAxis.Location = New System.Drawing.Point(80, 458)
        Me.lblTemperatureAxis.Name = "lblTemperatureAxis"
        Me.lblTemperatureAxis.Size = New System.Drawing.Size(560, 18)
        Me.lblTemperatureAxis.TabIndex = 6
        Me.lblTemperatureAxis.Text = "Temperature"
        Me.lblTemperatureAxis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBubbleLegend
        '
        Me.lblBubbleLegend.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBubbleLegend.ForeColor = System.Drawing.Color.Blue
        Me.lblBubbleLegend.Location = New System.Drawing.Point(80, 484)
        Me.lblBubbleLegend.Name = "lblBubbleLegend"
        Me.lblBubbleLegend.Size = New System.Drawing.Size(200, 18)
        Me.lblBubbleLegend.TabIndex = 7
        Me.lblBubbleLegend.Text = "—— Bubble point curve"
        '
        'lblDewLegend
        '
        Me.lblDewLegend.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewLegend.ForeColor = System.Drawing.Color.Red
        Me.lblDewLegend.Location = New System.Drawing.Point(300, 484)
        Me.lblDewLegend.Name = "lblDewLegend"
        Me.lblDewLegend.Size = New System.Drawing.Size(200, 18)
        Me.lblDewLegend.TabIndex = 8
        Me.lblDewLegend.Text = "—— Dew point curve"
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblStatus.ForeColor = System.Drawing.Color.DarkRed
        Me.lblStatus.Location = New System.Drawing.Point(80, 508)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(560, 32)
        Me.lblStatus.TabIndex = 9
        '
        'PhaseEnvelopeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(660, 546)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblDewLegend)
        Me.Controls.Add(Me.lblBubbleLegend)
        Me.Controls.Add(Me.lblTemperatureAxis)
        Me.Controls.Add(Me.lblTMax)
        Me.Controls.Add(Me.lblTMin)
        Me.Controls.Add(Me.lblPMin)
        Me.Controls.Add(Me.lblPMax)
        Me.Controls.Add(Me.lblPressureAxis)
        Me.Controls.Add(Me.picEnvelope)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PhaseEnvelopeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Phase Envelope"
        CType(Me.picEnvelope, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents picEnvelope As System.Windows.Forms.PictureBox
    Friend WithEvents lblPressureAxis As System.Windows.Forms.Label
    Friend WithEvents lblPMax As System.Windows.Forms.Label
    Friend WithEvents lblPMin As System.Windows.Forms.Label
    Friend WithEvents lblTMin As System.Windows.Forms.Label
    Friend WithEvents lblTMax As System.Windows.Forms.Label
    Friend WithEvents lblTemperatureAxis As System.Windows.Forms.Label
    Friend WithEvents lblBubbleLegend As System.Windows.Forms.Label
    Friend WithEvents lblDewLegend As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
