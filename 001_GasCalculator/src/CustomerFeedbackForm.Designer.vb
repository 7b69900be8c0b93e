<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerFeedbackForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerFeedbackForm))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optOther = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.optHelp = New System.Windows.Forms.RadioButton()
        Me.optBug = New System.Windows.Forms.RadioButton()
        Me.optFeature = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblProductCaption = New System.Windows.Forms.Label()
        Me.AciLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AciLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(152, 470)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 16)
        Me.Label10.TabIndex = 141
        Me.Label10.Text = "Thank you!"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(3, 464)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(91, 29)
        Me.cmdCancel.TabIndex = 140
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdSubmit
        '
        Me.cmdSubmit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdSubmit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdSubmit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSubmit.Location = New System.Drawing.Point(365, 464)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(91, 29)
        Me.cmdSubmit.TabIndex = 139
        Me.cmdSubmit.Text = "Submit"
        Me.cmdSubmit.UseVisualStyleBackColor = False
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(3, 326)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessage.Size = New System.Drawing.Size(453, 132)
        Me.txtMessage.TabIndex = 138
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(10, 307)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(437, 16)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Please enter your feedback below and click Submit when finished."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optOther)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.optHelp)
        Me.GroupBox1.Controls.Add(Me.optBug)
        Me.GroupBox1.Controls.Add(Me.optFeature)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 95)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 200)
        Me.GroupBox1.TabIndex = 136
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select a Feedback Category:"
        '
        'optOther
        '
        Me.optOther.AutoSize = True
        Me.optOther.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOther.Location = New System.Drawing.Point(6, 177)
        Me.optOther.Name = "optOther"
        Me.optOther.Size = New System.Drawing.Size(57, 17)
        Me.optOther.TabIndex = 124
        Me.optOther.Text = "Other"
        Me.optOther.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(6, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(436, 19)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "More information or training on specific features/processes in this product."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(436, 34)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Please provide a description of the bug or error encountered as well as any steps" &
    " needed to reproduce the issue."
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(6, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(436, 34)
        Me.Label7.TabIndex = 122
        Me.Label7.Text = "Existing feature needs expanded upon or propose a new feature. Please include rea" &
    "son(s) for your suggestions."
        '
        'optHelp
        '
        Me.optHelp.AutoSize = True
        Me.optHelp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHelp.Location = New System.Drawing.Point(6, 132)
        Me.optHelp.Name = "optHelp"
        Me.optHelp.Size = New System.Drawing.Size(119, 17)
        Me.optHelp.TabIndex = 120
        Me.optHelp.Text = "Request for Help"
        Me.optHelp.UseVisualStyleBackColor = True
        '
        'optBug
        '
        Me.optBug.AutoSize = True
        Me.optBug.Checked = True
        Me.optBug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBug.Location = New System.Drawing.Point(6, 19)
        Me.optBug.Name = "optBug"
        Me.optBug.Size = New System.Drawing.Size(92, 17)
        Me.optBug.TabIndex = 118
        Me.optBug.TabStop = True
        Me.optBug.Text = "Bug or Error"
        Me.optBug.UseVisualStyleBackColor = True
        '
        'optFeature
        '
        Me.optFeature.AutoSize = True
        Me.optFeature.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFeature.Location = New System.Drawing.Point(6, 75)
        Me.optFeature.Name = "optFeature"
        Me.optFeature.Size = New System.Drawing.Size(69, 17)
        Me.optFeature.TabIndex = 119
        Me.optFeature.Text = "Feature"
        Me.optFeature.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDate.Location = New System.Drawing.Point(85, 63)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(117, 16)
        Me.lblDate.TabIndex = 135
        Me.lblDate.Text = "October 1, 2019"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(13, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProductVersion
        '
        Me.lblProductVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductVersion.ForeColor = System.Drawing.Color.Black
        Me.lblProductVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProductVersion.Location = New System.Drawing.Point(85, 35)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(117, 16)
        Me.lblProductVersion.TabIndex = 133
        Me.lblProductVersion.Text = "5.12.0"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(13, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Version:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.Black
        Me.lblProduct.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProduct.Location = New System.Drawing.Point(85, 9)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(117, 16)
        Me.lblProduct.TabIndex = 131
        Me.lblProduct.Text = "eRCM Viewer"
        '
        'lblMinLoadFlowInc
        '
        Me.lblProductCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblProductCaption.ForeColor = System.Drawing.Color.Black
        Me.lblProductCaption.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProductCaption.Location = New System.Drawing.Point(13, 9)
        Me.lblProductCaption.Name = "lblMinLoadFlowInc"
        Me.lblProductCaption.Size = New System.Drawing.Size(70, 16)
        Me.lblProductCaption.TabIndex = 130
        Me.lblProductCaption.Text = "Product:"
        Me.lblProductCaption.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'AciLogo
        '
        Me.AciLogo.BackColor = System.Drawing.Color.Transparent
        Me.AciLogo.BackgroundImage = ThermoResources.ACI_logo_average_size
        Me.AciLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AciLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AciLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AciLogo.Location = New System.Drawing.Point(345, 5)
        Me.AciLogo.Name = "pbACI"
        Me.AciLogo.Size = New System.Drawing.Size(109, 36)
        Me.AciLogo.TabIndex = 142
        Me.AciLogo.TabStop = False
        '
        'frmCustomerFeedback
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(458, 498)
        Me.Controls.Add(Me.AciLogo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSubmit)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblProductVersion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.lblProductCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomerFeedback"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customer Feedback"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AciLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AciLogo As PictureBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdSubmit As Button
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents optOther As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents optHelp As RadioButton
    Friend WithEvents optBug As RadioButton
    Friend WithEvents optFeature As RadioButton
    Friend WithEvents lblDate As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblProductVersion As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblProduct As Label
    Friend WithEvents lblProductCaption As Label
End Class
