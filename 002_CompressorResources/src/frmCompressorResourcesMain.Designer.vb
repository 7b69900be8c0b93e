<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCompressorResourcesMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompressorResourcesMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbMiscResources = New System.Windows.Forms.PictureBox()
        Me.pbServices = New System.Windows.Forms.PictureBox()
        Me.pbSoftware = New System.Windows.Forms.PictureBox()
        Me.pbMiscHardware = New System.Windows.Forms.PictureBox()
        Me.pbUnloading = New System.Windows.Forms.PictureBox()
        Me.pbCylinders = New System.Windows.Forms.PictureBox()
        Me.pbAutomation = New System.Windows.Forms.PictureBox()
        Me.pbValves = New System.Windows.Forms.PictureBox()
        Me.pbAcoustics = New System.Windows.Forms.PictureBox()
        Me.pbLinkedIn = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pbFacebook = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.pbMiscResources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSoftware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMiscHardware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbUnloading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCylinders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAutomation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbValves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAcoustics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLinkedIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbMiscResources
        '
        Me.pbMiscResources.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.ResourcesImg
        Me.pbMiscResources.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMiscResources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMiscResources.Location = New System.Drawing.Point(413, 195)
        Me.pbMiscResources.Name = "pbMiscResources"
        Me.pbMiscResources.Size = New System.Drawing.Size(199, 186)
        Me.pbMiscResources.TabIndex = 5
        Me.pbMiscResources.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbMiscResources, "Miscellaneous Resources")
        '
        'pbServices
        '
        Me.pbServices.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Services
        Me.pbServices.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbServices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbServices.Location = New System.Drawing.Point(208, 195)
        Me.pbServices.Name = "pbServices"
        Me.pbServices.Size = New System.Drawing.Size(199, 186)
        Me.pbServices.TabIndex = 4
        Me.pbServices.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbServices, "Services")
        '
        'pbSoftware
        '
        Me.pbSoftware.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Software
        Me.pbSoftware.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbSoftware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbSoftware.Location = New System.Drawing.Point(3, 195)
        Me.pbSoftware.Name = "pbSoftware"
        Me.pbSoftware.Size = New System.Drawing.Size(199, 186)
        Me.pbSoftware.TabIndex = 3
        Me.pbSoftware.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbSoftware, "Software and Automation")
        '
        'pbMiscHardware
        '
        Me.pbMiscHardware.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Hardware
        Me.pbMiscHardware.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMiscHardware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMiscHardware.Location = New System.Drawing.Point(413, 3)
        Me.pbMiscHardware.Name = "pbMiscHardware"
        Me.pbMiscHardware.Size = New System.Drawing.Size(199, 186)
        Me.pbMiscHardware.TabIndex = 2
        Me.pbMiscHardware.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbMiscHardware, "Miscellaneous Hardware")
        '
        'pbUnloading
        '
        Me.pbUnloading.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Unloading
        Me.pbUnloading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbUnloading.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbUnloading.Location = New System.Drawing.Point(208, 3)
        Me.pbUnloading.Name = "pbUnloading"
        Me.pbUnloading.Size = New System.Drawing.Size(199, 186)
        Me.pbUnloading.TabIndex = 1
        Me.pbUnloading.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbUnloading, "Unloading")
        '
        'pbCylinders
        '
        Me.pbCylinders.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Cylinders
        Me.pbCylinders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbCylinders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCylinders.Location = New System.Drawing.Point(3, 3)
        Me.pbCylinders.Name = "pbCylinders"
        Me.pbCylinders.Size = New System.Drawing.Size(199, 186)
        Me.pbCylinders.TabIndex = 0
        Me.pbCylinders.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbCylinders, "Cylinders")
        '
        'pbAutomation
        '
        Me.pbAutomation.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Automation
        Me.pbAutomation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbAutomation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAutomation.Location = New System.Drawing.Point(3, 387)
        Me.pbAutomation.Name = "pbAutomation"
        Me.pbAutomation.Size = New System.Drawing.Size(199, 186)
        Me.pbAutomation.TabIndex = 6
        Me.pbAutomation.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbAutomation, "Automation")
        '
        'pbValves
        '
        Me.pbValves.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Valves
        Me.pbValves.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbValves.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbValves.Location = New System.Drawing.Point(208, 387)
        Me.pbValves.Name = "pbValves"
        Me.pbValves.Size = New System.Drawing.Size(199, 186)
        Me.pbValves.TabIndex = 7
        Me.pbValves.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbValves, "Valves")
        '
        'pbAcoustics
        '
        Me.pbAcoustics.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.Acoustics
        Me.pbAcoustics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbAcoustics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAcoustics.Location = New System.Drawing.Point(413, 387)
        Me.pbAcoustics.Name = "pbAcoustics"
        Me.pbAcoustics.Size = New System.Drawing.Size(199, 186)
        Me.pbAcoustics.TabIndex = 8
        Me.pbAcoustics.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbAcoustics, "Acoustics")
        '
        'pbLinkedIn
        '
        Me.pbLinkedIn.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.LinkedInLogo
        Me.pbLinkedIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbLinkedIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLinkedIn.Location = New System.Drawing.Point(572, 579)
        Me.pbLinkedIn.Name = "pbLinkedIn"
        Me.pbLinkedIn.Size = New System.Drawing.Size(33, 31)
        Me.pbLinkedIn.TabIndex = 60
        Me.pbLinkedIn.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbLinkedIn, "NORLETEC on Linked In")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.NORLETEC_logo_average_size
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(535, 616)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 26)
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Visit NORLETEC's Website")
        '
        'pbFacebook
        '
        Me.pbFacebook.BackgroundImage = Global.Compressor_Resources.My.Resources.Resources.FacebookLogo
        Me.pbFacebook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFacebook.Location = New System.Drawing.Point(534, 579)
        Me.pbFacebook.Name = "pbFacebook"
        Me.pbFacebook.Size = New System.Drawing.Size(33, 31)
        Me.pbFacebook.TabIndex = 56
        Me.pbFacebook.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbFacebook, "NORLETEC on Facebook")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(161, 582)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(367, 25)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Follow NORLETEC on Facebook and Linked In:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 616)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 26)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Visit NORLETEC's Website for multilingual documents:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 576)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(609, 69)
        Me.Label3.TabIndex = 62
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCompressorResourcesMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(615, 649)
        Me.Controls.Add(Me.pbLinkedIn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pbFacebook)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbAcoustics)
        Me.Controls.Add(Me.pbValves)
        Me.Controls.Add(Me.pbAutomation)
        Me.Controls.Add(Me.pbMiscResources)
        Me.Controls.Add(Me.pbServices)
        Me.Controls.Add(Me.pbSoftware)
        Me.Controls.Add(Me.pbMiscHardware)
        Me.Controls.Add(Me.pbUnloading)
        Me.Controls.Add(Me.pbCylinders)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompressorResourcesMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Compressor Resources"
        CType(Me.pbMiscResources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSoftware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMiscHardware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbUnloading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCylinders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAutomation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbValves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAcoustics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLinkedIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pbCylinders As PictureBox
    Friend WithEvents pbUnloading As PictureBox
    Friend WithEvents pbMiscHardware As PictureBox
    Friend WithEvents pbSoftware As PictureBox
    Friend WithEvents pbServices As PictureBox
    Friend WithEvents pbMiscResources As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents pbAutomation As PictureBox
    Friend WithEvents pbValves As PictureBox
    Friend WithEvents pbAcoustics As PictureBox
    Friend WithEvents pbLinkedIn As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents pbFacebook As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Label3 As Label
End Class
