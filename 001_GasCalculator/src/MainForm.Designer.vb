Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportToClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEmailFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImporteRCMProGasSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExporteRCMProGasSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRecentFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefineUnits = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTempPressBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBase12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVolFlowMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMassFlowMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPlots = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProcDiagram = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPsvsPdTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuThermoPropTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuResetColWidths = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetPressureRanges = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFlashSideStreamInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGasTableOpts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaxAccuracy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMedAccuracy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLowAccuracy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuYoutubeTraining = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRegisterSoftware = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPatchNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustomerFeedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBoxSearch = New System.Windows.Forms.TextBox()
        Me.cmbRelHumidity = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gridResultsUnits = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridGases = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridResults = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtErrors = New System.Windows.Forms.TextBox()
        Me.ucEstTd = New UnitConversion.UnitConvert()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ucCooler = New UnitConversion.UnitConvert()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ucSSTs = New UnitConversion.UnitConvert()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ucTs = New UnitConversion.UnitConvert()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ucPd = New UnitConversion.UnitConvert()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ucPs = New UnitConversion.UnitConvert()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ucATMPress = New UnitConversion.UnitConvert()
        Me.gridFlowDropout = New System.Windows.Forms.DataGridView()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.mnuGasTableStuff = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickNatGas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickBioGas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickCO2Injection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickDryCO2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickDryH2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickAir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNormalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFlashSSInput_TableMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGasColorLegend = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOnlyShowGasesWithData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopyCol = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPasteCol = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuColsWidths = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.lblDemoMode = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdLiteVsDetailed = New System.Windows.Forms.Button()
        Me.chkLinkProcesses = New System.Windows.Forms.CheckBox()
        Me.cmdPrevProcess = New System.Windows.Forms.Button()
        Me.cmdNextProcess = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AdPictureOne = New System.Windows.Forms.PictureBox()
        Me.AdPictureTwo = New System.Windows.Forms.PictureBox()
        Me.optDetailed = New System.Windows.Forms.RadioButton()
        Me.optLite = New System.Windows.Forms.RadioButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.AutomaticUpdater1 = New wyDay.Controls.AutomaticUpdater()
        Me.cmbProcessNum = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdFindNext = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ucEstHP = New UnitConversion.UnitConvert()
        Me.lblCR = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.gridResultsUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridGases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFlowDropout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuGasTableStuff.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdPictureOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdPictureTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuOptions, Me.mnuHelp, Me.mnuCompRes, Me.mnuCustomerFeedback})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1333, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.ToolStripSeparator2, Me.mnuOpen, Me.ToolStripSeparator1, Me.mnuSave, Me.mnuSaveAs, Me.ToolStripSeparator8, Me.mnuPrintReport, Me.mnuReportToClipboard, Me.mnuEmailFile, Me.ToolStripSeparator22, Me.mnuImporteRCMProGasSet, Me.mnuExporteRCMProGasSet, Me.ToolStripSeparator9, Me.mnuRecentFiles, Me.mnuRecentPlaces, Me.ToolStripSeparator19, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(219, 22)
        Me.mnuNew.Text = "&New"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(219, 22)
        Me.mnuOpen.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(219, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(219, 22)
        Me.mnuSaveAs.Text = "Save &As"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(216, 6)
        '
        'mnuPrintReport
        '
        Me.mnuPrintReport.Name = "mnuPrintReport"
        Me.mnuPrintReport.Size = New System.Drawing.Size(219, 22)
        Me.mnuPrintReport.Text = "&Print Report"
        '
        'mnuReportToClipboard
        '
        Me.mnuReportToClipboard.Name = "mnuReportToClipboard"
        Me.mnuReportToClipboard.Size = New System.Drawing.Size(219, 22)
        Me.mnuReportToClipboard.Text = "Export Report to &Clipboard"
        '
        'mnuEmailFile
        '
        Me.mnuEmailFile.Name = "mnuEmailFile"
        Me.mnuEmailFile.Size = New System.Drawing.Size(219, 22)
        Me.mnuEmailFile.Text = "&Email File"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(216, 6)
        '
        'mnuImporteRCMProGasSet
        '
        Me.mnuImporteRCMProGasSet.Name = "mnuImporteRCMProGasSet"
        Me.mnuImporteRCMProGasSet.Size = New System.Drawing.Size(219, 22)
        Me.mnuImporteRCMProGasSet.Text = "Import eRCM Pro Gas Set"
        '
        'mnuExporteRCMProGasSet
        '
        Me.mnuExporteRCMProGasSet.Name = "mnuExporteRCMProGasSet"
        Me.mnuExporteRCMProGasSet.Size = New System.Drawing.Size(219, 22)
        Me.mnuExporteRCMProGasSet.Text = "Export as eRCM Pro Gas Set"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(216, 6)
        '
        'mnuRecentFiles
        '
        Me.mnuRecentFiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRecentFile1, Me.mnuRecentFile2, Me.mnuRecentFile3, Me.mnuRecentFile4, Me.mnuRecentFile5, Me.mnuRecentFile6, Me.mnuRecentFile7, Me.mnuRecentFile8, Me.mnuRecentFile9})
        Me.mnuRecentFiles.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRecentFiles.Name = "mnuRecentFiles"
        Me.mnuRecentFiles.Size = New System.Drawing.Size(219, 22)
        Me.mnuRecentFiles.Text = "&Recent Files"
        '
        'mnuRecentFile1
        '
        Me.mnuRecentFile1.Name = "mnuRecentFile1"
        Me.mnuRecentFile1.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile1.Visible = False
        '
        'mnuRecentFile2
        '
        Me.mnuRecentFile2.Name = "mnuRecentFile2"
        Me.mnuRecentFile2.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile2.Visible = False
        '
        'mnuRecentFile3
        '
        Me.mnuRecentFile3.Name = "mnuRecentFile3"
        Me.mnuRecentFile3.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile3.Visible = False
        '
        'mnuRecentFile4
        '
        Me.mnuRecentFile4.Name = "mnuRecentFile4"
        Me.mnuRecentFile4.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile4.Visible = False
        '
        'mnuRecentFile5
        '
        Me.mnuRecentFile5.Name = "mnuRecentFile5"
        Me.mnuRecentFile5.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile5.Visible = False
        '
        'mnuRecentFile6
        '
        Me.mnuRecentFile6.Name = "mnuRecentFile6"
        Me.mnuRecentFile6.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile6.Visible = False
        '
        'mnuRecentFile7
        '
        Me.mnuRecentFile7.Name = "mnuRecentFile7"
        Me.mnuRecentFile7.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile7.Visible = False
        '
        'mnuRecentFile8
        '
        Me.mnuRecentFile8.Name = "mnuRecentFile8"
        Me.mnuRecentFile8.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile8.Visible = False
        '
        'mnuRecentFile9
        '
        Me.mnuRecentFile9.Name = "mnuRecentFile9"
        Me.mnuRecentFile9.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentFile9.Visible = False
        '
        'mnuRecentPlaces
        '
        Me.mnuRecentPlaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRecentPlace1, Me.mnuRecentPlace2, Me.mnuRecentPlace3, Me.mnuRecentPlace4, Me.mnuRecentPlace5, Me.mnuRecentPlace6, Me.mnuRecentPlace7, Me.mnuRecentPlace8, Me.mnuRecentPlace9})
        Me.mnuRecentPlaces.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRecentPlaces.Name = "mnuRecentPlaces"
        Me.mnuRecentPlaces.Size = New System.Drawing.Size(219, 22)
        Me.mnuRecentPlaces.Text = "Rece&nt Places"
        '
        'mnuRecentPlace1
        '
        Me.mnuRecentPlace1.Name = "mnuRecentPlace1"
        Me.mnuRecentPlace1.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace1.Visible = False
        '
        'mnuRecentPlace2
        '
        Me.mnuRecentPlace2.Name = "mnuRecentPlace2"
        Me.mnuRecentPlace2.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace2.Visible = False
        '
        'mnuRecentPlace3
        '
        Me.mnuRecentPlace3.Name = "mnuRecentPlace3"
        Me.mnuRecentPlace3.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace3.Visible = False
        '
        'mnuRecentPlace4
        '
        Me.mnuRecentPlace4.Name = "mnuRecentPlace4"
        Me.mnuRecentPlace4.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace4.Visible = False
        '
        'mnuRecentPlace5
        '
        Me.mnuRecentPlace5.Name = "mnuRecentPlace5"
        Me.mnuRecentPlace5.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace5.Visible = False
        '
        'mnuRecentPlace6
        '
        Me.mnuRecentPlace6.Name = "mnuRecentPlace6"
        Me.mnuRecentPlace6.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace6.Visible = False
        '
        'mnuRecentPlace7
        '
        Me.mnuRecentPlace7.Name = "mnuRecentPlace7"
        Me.mnuRecentPlace7.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace7.Visible = False
        '
        'mnuRecentPlace8
        '
        Me.mnuRecentPlace8.Name = "mnuRecentPlace8"
        Me.mnuRecentPlace8.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace8.Visible = False
        '
        'mnuRecentPlace9
        '
        Me.mnuRecentPlace9.Name = "mnuRecentPlace9"
        Me.mnuRecentPlace9.Size = New System.Drawing.Size(67, 22)
        Me.mnuRecentPlace9.Visible = False
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(216, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDefineUnits, Me.mnuTempPressBase, Me.ToolStripSeparator18, Me.mnuVolFlowMode, Me.mnuMassFlowMode, Me.ToolStripSeparator6, Me.mnuPlots, Me.mnuProcDiagram, Me.mnuPsvsPdTable, Me.mnuThermoPropTable, Me.ToolStripSeparator17, Me.mnuResetColWidths, Me.mnuResetPressureRanges, Me.ToolStripSeparator4, Me.mnuFlashSideStreamInput, Me.mnuGasTableOpts, Me.ToolStripMenuItem2})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "&Options"
        '
        'mnuDefineUnits
        '
        Me.mnuDefineUnits.Name = "mnuDefineUnits"
        Me.mnuDefineUnits.Size = New System.Drawing.Size(244, 22)
        Me.mnuDefineUnits.Text = "Units of Measure"
        '
        'mnuTempPressBase
        '
        Me.mnuTempPressBase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseCustom, Me.mnuBase0, Me.mnuBase1, Me.mnuBase2, Me.mnuBase3, Me.mnuBase4, Me.mnuBase5, Me.mnuBase6, Me.mnuBase7, Me.mnuBase8, Me.mnuBase9, Me.mnuBase10, Me.mnuBase11, Me.mnuBase12})
        Me.mnuTempPressBase.Name = "mnuTempPressBase"
        Me.mnuTempPressBase.Size = New System.Drawing.Size(244, 22)
        Me.mnuTempPressBase.Text = "Pressure and Temperature Bases"
        '
        'mnuBaseCustom
        '
        Me.mnuBaseCustom.Name = "mnuBaseCustom"
        Me.mnuBaseCustom.Size = New System.Drawing.Size(333, 22)
        Me.mnuBaseCustom.Text = "Custom"
        '
        'mnuBase0
        '
        Me.mnuBase0.CheckOnClick = True
        Me.mnuBase0.Name = "mnuBase0"
        Me.mnuBase0.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase0.Text = "60 °F   14.696 psiA (Default) SPE, OSHA, SCAQMD"
        '
        'mnuBase1
        '
        Me.mnuBase1.CheckOnClick = True
        Me.mnuBase1.Name = "mnuBase1"
        Me.mnuBase1.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase1.Text = "60 °F   14.730 psiA EGIA, OPEC, EIA"
        '
        'mnuBase2
        '
        Me.mnuBase2.CheckOnClick = True
        Me.mnuBase2.Name = "mnuBase2"
        Me.mnuBase2.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase2.Text = "59 °F   14.503 psiA Army Standard Metro"
        '
        'mnuBase3
        '
        Me.mnuBase3.CheckOnClick = True
        Me.mnuBase3.Name = "mnuBase3"
        Me.mnuBase3.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase3.Text = "59 °F   14.696 psiA ISO 2314, ISO 3977-2"
        '
        'mnuBase4
        '
        Me.mnuBase4.CheckOnClick = True
        Me.mnuBase4.Name = "mnuBase4"
        Me.mnuBase4.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase4.Text = "70 °F   14.696 psiA Just for Compressed Air"
        '
        'mnuBase5
        '
        Me.mnuBase5.CheckOnClick = True
        Me.mnuBase5.Name = "mnuBase5"
        Me.mnuBase5.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase5.Text = "0 °C  100.000 kPaA IUPAC (present definition)"
        '
        'mnuBase6
        '
        Me.mnuBase6.CheckOnClick = True
        Me.mnuBase6.Name = "mnuBase6"
        Me.mnuBase6.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase6.Text = "0 °C  101.325 kPaA IUPAC(old), NIST, ISO 10780"
        '
        'mnuBase7
        '
        Me.mnuBase7.CheckOnClick = True
        Me.mnuBase7.Name = "mnuBase7"
        Me.mnuBase7.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase7.Text = "15 °C  101.325 kPaA ISA , ISO 13443, EEA, EGIA"
        '
        'mnuBase8
        '
        Me.mnuBase8.CheckOnClick = True
        Me.mnuBase8.Name = "mnuBase8"
        Me.mnuBase8.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase8.Text = "20 °C  101.325 kPaA EPA, NIST"
        '
        'mnuBase9
        '
        Me.mnuBase9.CheckOnClick = True
        Me.mnuBase9.Name = "mnuBase9"
        Me.mnuBase9.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase9.Text = "25 °C  101.325 kPaA EPA"
        '
        'mnuBase10
        '
        Me.mnuBase10.CheckOnClick = True
        Me.mnuBase10.Name = "mnuBase10"
        Me.mnuBase10.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase10.Text = "25 °C  100.000 kPaA SATP"
        '
        'mnuBase11
        '
        Me.mnuBase11.CheckOnClick = True
        Me.mnuBase11.Name = "mnuBase11"
        Me.mnuBase11.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase11.Text = "20 °C  100.000 kPaA CAGI"
        '
        'mnuBase12
        '
        Me.mnuBase12.CheckOnClick = True
        Me.mnuBase12.Name = "mnuBase12"
        Me.mnuBase12.Size = New System.Drawing.Size(333, 22)
        Me.mnuBase12.Text = "15 °C  100.000 kPaA SPE"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(241, 6)
        '
        'mnuVolFlowMode
        '
        Me.mnuVolFlowMode.CheckOnClick = True
        Me.mnuVolFlowMode.Name = "mnuVolFlowMode"
        Me.mnuVolFlowMode.Size = New System.Drawing.Size(244, 22)
        Me.mnuVolFlowMode.Text = "Use Volumetric Flow Rates"
        '
        'mnuMassFlowMode
        '
        Me.mnuMassFlowMode.CheckOnClick = True
        Me.mnuMassFlowMode.Name = "mnuMassFlowMode"
        Me.mnuMassFlowMode.Size = New System.Drawing.Size(244, 22)
        Me.mnuMassFlowMode.Text = "Use Mass Flow Rates"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'mnuPlots
        '
        Me.mnuPlots.Name = "mnuPlots"
        Me.mnuPlots.Size = New System.Drawing.Size(244, 22)
        Me.mnuPlots.Text = "Phase Envelope"
        '
        'mnuProcDiagram
        '
        Me.mnuProcDiagram.Name = "mnuProcDiagram"
        Me.mnuProcDiagram.Size = New System.Drawing.Size(244, 22)
        Me.mnuProcDiagram.Text = "View Process Diagram"
        '
        'mnuPsvsPdTable
        '
        Me.mnuPsvsPdTable.Name = "mnuPsvsPdTable"
        Me.mnuPsvsPdTable.Size = New System.Drawing.Size(244, 22)
        Me.mnuPsvsPdTable.Text = "Thermodynamics Usability Map"
        Me.mnuPsvsPdTable.Visible = False
        '
        'mnuThermoPropTable
        '
        Me.mnuThermoPropTable.Name = "mnuThermoPropTable"
        Me.mnuThermoPropTable.Size = New System.Drawing.Size(244, 22)
        Me.mnuThermoPropTable.Text = "Thermodynamics Property Table"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(241, 6)
        '
        'mnuResetColWidths
        '
        Me.mnuResetColWidths.Name = "mnuResetColWidths"
        Me.mnuResetColWidths.Size = New System.Drawing.Size(244, 22)
        Me.mnuResetColWidths.Text = "Reset Column Widths"
        '
        'mnuResetPressureRanges
        '
        Me.mnuResetPressureRanges.Name = "mnuResetPressureRanges"
        Me.mnuResetPressureRanges.Size = New System.Drawing.Size(244, 22)
        Me.mnuResetPressureRanges.Text = "Restore Default Pressure Values"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(241, 6)
        '
        'mnuFlashSideStreamInput
        '
        Me.mnuFlashSideStreamInput.Name = "mnuFlashSideStreamInput"
        Me.mnuFlashSideStreamInput.Size = New System.Drawing.Size(244, 22)
        Me.mnuFlashSideStreamInput.Text = "Flash Side Stream Gas Input"
        '
        'mnuGasTableOpts
        '
        Me.mnuGasTableOpts.Name = "mnuGasTableOpts"
        Me.mnuGasTableOpts.Size = New System.Drawing.Size(244, 22)
        Me.mnuGasTableOpts.Text = "Gas Table Options..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaxAccuracy, Me.mnuMedAccuracy, Me.mnuLowAccuracy})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem2.Text = "Accuracy Level"
        Me.ToolStripMenuItem2.Visible = False
        '
        'mnuMaxAccuracy
        '
        Me.mnuMaxAccuracy.Checked = True
        Me.mnuMaxAccuracy.CheckOnClick = True
        Me.mnuMaxAccuracy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuMaxAccuracy.Name = "mnuMaxAccuracy"
        Me.mnuMaxAccuracy.Size = New System.Drawing.Size(129, 22)
        Me.mnuMaxAccuracy.Text = "Maximum"
        '
        'mnuMedAccuracy
        '
        Me.mnuMedAccuracy.CheckOnClick = True
        Me.mnuMedAccuracy.Name = "mnuMedAccuracy"
        Me.mnuMedAccuracy.Size = New System.Drawing.Size(129, 22)
        Me.mnuMedAccuracy.Text = "High"
        '
        'mnuLowAccuracy
        '
        Me.mnuLowAccuracy.CheckOnClick = True
        Me.mnuLowAccuracy.Name = "mnuLowAccuracy"
        Me.mnuLowAccuracy.Size = New System.Drawing.Size(129, 22)
        Me.mnuLowAccuracy.Text = "Fast"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuManual, Me.mnuYoutubeTraining, Me.ToolStripSeparator5, Me.mnuUpdates, Me.ToolStripSeparator3, Me.mnuLicense, Me.ToolStripSeparator15, Me.mnuRegisterSoftware, Me.ToolStripSeparator14, Me.mnuPatchNotes, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuManual
        '
        Me.mnuManual.Name = "mnuManual"
        Me.mnuManual.Size = New System.Drawing.Size(198, 22)
        Me.mnuManual.Text = "Software &Manual"
        Me.mnuManual.Visible = False
        '
        'mnuYoutubeTraining
        '
        Me.mnuYoutubeTraining.Name = "mnuYoutubeTraining"
        Me.mnuYoutubeTraining.Size = New System.Drawing.Size(198, 22)
        Me.mnuYoutubeTraining.Text = "&YouTube Training Video"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(195, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'mnuUpdates
        '
        Me.mnuUpdates.Name = "mnuUpdates"
        Me.mnuUpdates.Size = New System.Drawing.Size(198, 22)
        Me.mnuUpdates.Text = "&Check for Updates"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(195, 6)
        '
        'mnuLicense
        '
        Me.mnuLicense.Name = "mnuLicense"
        Me.mnuLicense.Size = New System.Drawing.Size(198, 22)
        Me.mnuLicense.Text = "Software &License"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(195, 6)
        '
        'mnuRegisterSoftware
        '
        Me.mnuRegisterSoftware.Name = "mnuRegisterSoftware"
        Me.mnuRegisterSoftware.Size = New System.Drawing.Size(198, 22)
        Me.mnuRegisterSoftware.Text = "&Register Software"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(195, 6)
        '
        'mnuPatchNotes
        '
        Me.mnuPatchNotes.Name = "mnuPatchNotes"
        Me.mnuPatchNotes.Size = New System.Drawing.Size(198, 22)
        Me.mnuPatchNotes.Text = "&Version History"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(198, 22)
        Me.mnuAbout.Text = "&About"
        '
        'mnuCompRes
        '
        Me.mnuCompRes.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuCompRes.Name = "mnuCompRes"
        Me.mnuCompRes.Size = New System.Drawing.Size(139, 20)
        Me.mnuCompRes.Text = "&Compressor Resources"
        '
        'mnuCustomerFeedback
        '
        Me.mnuCustomerFeedback.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuCustomerFeedback.Name = "mnuCustomerFeedback"
        Me.mnuCustomerFeedback.Size = New System.Drawing.Size(124, 20)
        Me.mnuCustomerFeedback.Text = "Customer F&eedback"
        '
        'TextBoxSearch
        '
        Me.TextBoxSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TextBoxSearch.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearch.Location = New System.Drawing.Point(4, 29)
        Me.TextBoxSearch.MaxLength = 20
        Me.TextBoxSearch.Name = "TextBoxSearch"
        Me.TextBoxSearch.Size = New System.Drawing.Size(129, 20)
        Me.TextBoxSearch.TabIndex = 116
        Me.TextBoxSearch.TabStop = False
        '
        'cmbRelHumidity
        '
        Me.cmbRelHumidity.BackColor = System.Drawing.Color.White
        Me.cmbRelHumidity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelHumidity.DropDownWidth = 180
        Me.cmbRelHumidity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRelHumidity.FormattingEnabled = True
        Me.cmbRelHumidity.Items.AddRange(New Object() {"100%", "95%", "90%", "85%", "80%", "75%", "70%", "65%", "60%", "55%", "50%", "45%", "40%", "35%", "30%", "25%", "20%", "15%", "10%", "5%", "0%", "User Entered"})
        Me.cmbRelHumidity.Location = New System.Drawing.Point(293, 27)
        Me.cmbRelHumidity.Name = "cmbRelHumidity"
        Me.cmbRelHumidity.Size = New System.Drawing.Size(103, 22)
        Me.cmbRelHumidity.TabIndex = 117
        Me.cmbRelHumidity.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(180, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 20)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Relative Humidity:"
        '
        'gridResultsUnits
        '
        Me.gridResultsUnits.AllowUserToAddRows = False
        Me.gridResultsUnits.AllowUserToDeleteRows = False
        Me.gridResultsUnits.AllowUserToOrderColumns = True
        Me.gridResultsUnits.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridResultsUnits.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridResultsUnits.ColumnHeadersHeight = 21
        Me.gridResultsUnits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridResultsUnits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridResultsUnits.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridResultsUnits.EnableHeadersVisualStyles = False
        Me.gridResultsUnits.Location = New System.Drawing.Point(976, 56)
        Me.gridResultsUnits.MultiSelect = False
        Me.gridResultsUnits.Name = "gridResultsUnits"
        Me.gridResultsUnits.RowHeadersVisible = False
        Me.gridResultsUnits.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gridResultsUnits.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridResultsUnits.Size = New System.Drawing.Size(69, 349)
        Me.gridResultsUnits.TabIndex = 122
        Me.gridResultsUnits.TabStop = False
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn13.HeaderText = "Units"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gridGases
        '
        Me.gridGases.AllowUserToAddRows = False
        Me.gridGases.AllowUserToDeleteRows = False
        Me.gridGases.AllowUserToOrderColumns = True
        Me.gridGases.AllowUserToResizeRows = False
        Me.gridGases.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridGases.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.gridGases.ColumnHeadersHeight = 32
        Me.gridGases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridGases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column8, Me.Column2, Me.Column3, Me.Column5, Me.Column4, Me.Column9, Me.Column7, Me.Column6, Me.Column16, Me.Column11})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridGases.DefaultCellStyle = DataGridViewCellStyle5
        Me.gridGases.EnableHeadersVisualStyles = False
        Me.gridGases.Location = New System.Drawing.Point(4, 56)
        Me.gridGases.Name = "gridGases"
        Me.gridGases.RowHeadersVisible = False
        Me.gridGases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.gridGases.Size = New System.Drawing.Size(713, 500)
        Me.gridGases.TabIndex = 121
        Me.gridGases.TabStop = False
        '
        'Column1
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Gas"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Silver
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column8.HeaderText = "Weight"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Silver
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "Formula"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column3.HeaderText = "Mole %"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column5.HeaderText = "Scrubber Liquid"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Silver
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column4.HeaderText = "Compress. Gas"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column9.HeaderText = "SS IN Mole %"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Silver
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column7.HeaderText = "Scrubber Liquid"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Silver
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column6.HeaderText = "Final Gas"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column16
        '
        Me.Column16.HeaderText = "CAS#"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Visible = False
        '
        'Column11
        '
        Me.Column11.HeaderText = "ID"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Visible = False
        '
        'gridResults
        '
        Me.gridResults.AllowUserToAddRows = False
        Me.gridResults.AllowUserToDeleteRows = False
        Me.gridResults.AllowUserToOrderColumns = True
        Me.gridResults.AllowUserToResizeRows = False
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.gridResults.ColumnHeadersHeight = 21
        Me.gridResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridResults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column14, Me.Column15})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridResults.DefaultCellStyle = DataGridViewCellStyle16
        Me.gridResults.EnableHeadersVisualStyles = False
        Me.gridResults.Location = New System.Drawing.Point(721, 56)
        Me.gridResults.MultiSelect = False
        Me.gridResults.Name = "gridResults"
        Me.gridResults.RowHeadersVisible = False
        Me.gridResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridResults.Size = New System.Drawing.Size(251, 349)
        Me.gridResults.TabIndex = 120
        Me.gridResults.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn2.HeaderText = "Suction"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column14
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Silver
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column14.HeaderText = "Discharge"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column15
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Silver
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column15.HeaderText = "Final"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtErrors
        '
        Me.txtErrors.BackColor = System.Drawing.Color.Gainsboro
        Me.txtErrors.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtErrors.ForeColor = System.Drawing.Color.White
        Me.txtErrors.Location = New System.Drawing.Point(720, 409)
        Me.txtErrors.Multiline = True
        Me.txtErrors.Name = "txtErrors"
        Me.txtErrors.ReadOnly = True
        Me.txtErrors.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtErrors.Size = New System.Drawing.Size(252, 63)
        Me.txtErrors.TabIndex = 123
        Me.txtErrors.TabStop = False
        Me.txtErrors.Visible = False
        '
        'ucEstTd
        '
        Me.ucEstTd.ActualText = "0.0"
        Me.ucEstTd.AtmPressure = 14.696!
        Me.ucEstTd.AutoAdjustMinMax = False
        Me.ucEstTd.BackColor = System.Drawing.Color.Transparent
        Me.ucEstTd.BasePressurePSIA = 14.696!
        Me.ucEstTd.BaseTemperatureR = 519.67!
        Me.ucEstTd.BaseZ = 0.9971!
        Me.ucEstTd.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucEstTd.Density_g_cm3 = 1.0!
        Me.ucEstTd.DisplayUnit = "° F"
        Me.ucEstTd.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucEstTd.DisplayValue = -7.459852E-06!
        Me.ucEstTd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucEstTd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucEstTd.FormatNumber = "######0.0"
        Me.ucEstTd.HideRightSide = False
        Me.ucEstTd.HideSlider = False
        Me.ucEstTd.HideTooltipOnTextbox = False
        Me.ucEstTd.Location = New System.Drawing.Point(889, 549)
        Me.ucEstTd.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucEstTd.LockText = True
        Me.ucEstTd.LockUnits = True
        Me.ucEstTd.Margin = New System.Windows.Forms.Padding(0)
        Me.ucEstTd.Max = 9999.0!
        Me.ucEstTd.Min = -9999.0!
        Me.ucEstTd.MoleWeight = 16.94745!
        Me.ucEstTd.Name = "ucEstTd"
        Me.ucEstTd.Redraw = True
        Me.ucEstTd.ReturnUnit = "° F"
        Me.ucEstTd.ReturnValue = -7.459852E-06!
        Me.ucEstTd.ScrollBarLargeChange = 170
        Me.ucEstTd.ScrollBarMax = 10099
        Me.ucEstTd.ScrollBarMin = 0
        Me.ucEstTd.ScrollBarSmallChange = 10
        Me.ucEstTd.ShowOnlyUnits = False
        Me.ucEstTd.Size = New System.Drawing.Size(157, 22)
        Me.ucEstTd.SpecificGravity = 0.585!
        Me.ucEstTd.SuppressMsgs = True
        Me.ucEstTd.TabIndex = 137
        Me.ucEstTd.TextBackColor = System.Drawing.Color.LightGray
        Me.ucEstTd.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucEstTd.TextBoxWidth = CType(68, Long)
        Me.ucEstTd.TextForeColor = System.Drawing.Color.Black
        Me.ucEstTd.TurnsPerInch = 8.0!
        Me.ucEstTd.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucEstTd.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(722, 551)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(178, 20)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "Est. Discharge Temperature:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(722, 601)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 20)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Cooler Temperature:"
        '
        'ucCooler
        '
        Me.ucCooler.ActualText = "0.0"
        Me.ucCooler.AtmPressure = 14.696!
        Me.ucCooler.AutoAdjustMinMax = False
        Me.ucCooler.BackColor = System.Drawing.Color.Transparent
        Me.ucCooler.BasePressurePSIA = 14.696!
        Me.ucCooler.BaseTemperatureR = 519.67!
        Me.ucCooler.BaseZ = 0.9971!
        Me.ucCooler.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucCooler.Density_g_cm3 = 1.0!
        Me.ucCooler.DisplayUnit = "° F"
        Me.ucCooler.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucCooler.DisplayValue = -7.459852E-06!
        Me.ucCooler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucCooler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucCooler.FormatNumber = "######0.0"
        Me.ucCooler.HideRightSide = False
        Me.ucCooler.HideSlider = False
        Me.ucCooler.HideTooltipOnTextbox = False
        Me.ucCooler.Location = New System.Drawing.Point(889, 599)
        Me.ucCooler.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucCooler.LockText = False
        Me.ucCooler.LockUnits = True
        Me.ucCooler.Margin = New System.Windows.Forms.Padding(0)
        Me.ucCooler.Max = 1000.0!
        Me.ucCooler.Min = -250.0!
        Me.ucCooler.MoleWeight = 16.94745!
        Me.ucCooler.Name = "ucCooler"
        Me.ucCooler.Redraw = True
        Me.ucCooler.ReturnUnit = "° F"
        Me.ucCooler.ReturnValue = -7.459852E-06!
        Me.ucCooler.ScrollBarLargeChange = 170
        Me.ucCooler.ScrollBarMax = 10099
        Me.ucCooler.ScrollBarMin = 0
        Me.ucCooler.ScrollBarSmallChange = 17
        Me.ucCooler.ShowOnlyUnits = False
        Me.ucCooler.Size = New System.Drawing.Size(157, 22)
        Me.ucCooler.SpecificGravity = 0.585!
        Me.ucCooler.SuppressMsgs = True
        Me.ucCooler.TabIndex = 128
        Me.ucCooler.TextBackColor = System.Drawing.Color.White
        Me.ucCooler.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucCooler.TextBoxWidth = CType(68, Long)
        Me.ucCooler.TextForeColor = System.Drawing.Color.Black
        Me.ucCooler.TurnsPerInch = 8.0!
        Me.ucCooler.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucCooler.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(722, 626)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 20)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Side Stream Temperature:"
        '
        'ucSSTs
        '
        Me.ucSSTs.ActualText = "0.0"
        Me.ucSSTs.AtmPressure = 14.696!
        Me.ucSSTs.AutoAdjustMinMax = False
        Me.ucSSTs.BackColor = System.Drawing.Color.Transparent
        Me.ucSSTs.BasePressurePSIA = 14.696!
        Me.ucSSTs.BaseTemperatureR = 519.67!
        Me.ucSSTs.BaseZ = 0.9971!
        Me.ucSSTs.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucSSTs.Density_g_cm3 = 1.0!
        Me.ucSSTs.DisplayUnit = "° F"
        Me.ucSSTs.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucSSTs.DisplayValue = -7.459852E-06!
        Me.ucSSTs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucSSTs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucSSTs.FormatNumber = "######0.0"
        Me.ucSSTs.HideRightSide = False
        Me.ucSSTs.HideSlider = False
        Me.ucSSTs.HideTooltipOnTextbox = False
        Me.ucSSTs.Location = New System.Drawing.Point(889, 624)
        Me.ucSSTs.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucSSTs.LockText = False
        Me.ucSSTs.LockUnits = True
        Me.ucSSTs.Margin = New System.Windows.Forms.Padding(0)
        Me.ucSSTs.Max = 1000.0!
        Me.ucSSTs.Min = -250.0!
        Me.ucSSTs.MoleWeight = 16.94745!
        Me.ucSSTs.Name = "ucSSTs"
        Me.ucSSTs.Redraw = True
        Me.ucSSTs.ReturnUnit = "° F"
        Me.ucSSTs.ReturnValue = -7.459852E-06!
        Me.ucSSTs.ScrollBarLargeChange = 170
        Me.ucSSTs.ScrollBarMax = 10099
        Me.ucSSTs.ScrollBarMin = 0
        Me.ucSSTs.ScrollBarSmallChange = 17
        Me.ucSSTs.ShowOnlyUnits = False
        Me.ucSSTs.Size = New System.Drawing.Size(157, 22)
        Me.ucSSTs.SpecificGravity = 0.585!
        Me.ucSSTs.SuppressMsgs = True
        Me.ucSSTs.TabIndex = 129
        Me.ucSSTs.TextBackColor = System.Drawing.Color.White
        Me.ucSSTs.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucSSTs.TextBoxWidth = CType(68, Long)
        Me.ucSSTs.TextForeColor = System.Drawing.Color.Black
        Me.ucSSTs.TurnsPerInch = 8.0!
        Me.ucSSTs.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucSSTs.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(722, 576)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(169, 20)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "Suction Gas Temperature:"
        '
        'ucTs
        '
        Me.ucTs.ActualText = "0.0"
        Me.ucTs.AtmPressure = 14.696!
        Me.ucTs.AutoAdjustMinMax = False
        Me.ucTs.BackColor = System.Drawing.Color.Transparent
        Me.ucTs.BasePressurePSIA = 14.696!
        Me.ucTs.BaseTemperatureR = 519.67!
        Me.ucTs.BaseZ = 0.9971!
        Me.ucTs.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTs.Density_g_cm3 = 1.0!
        Me.ucTs.DisplayUnit = "° F"
        Me.ucTs.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs.DisplayValue = -7.459852E-06!
        Me.ucTs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucTs.FormatNumber = "######0.0"
        Me.ucTs.HideRightSide = False
        Me.ucTs.HideSlider = False
        Me.ucTs.HideTooltipOnTextbox = False
        Me.ucTs.Location = New System.Drawing.Point(889, 574)
        Me.ucTs.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucTs.LockText = False
        Me.ucTs.LockUnits = True
        Me.ucTs.Margin = New System.Windows.Forms.Padding(0)
        Me.ucTs.Max = 1000.0!
        Me.ucTs.Min = -250.0!
        Me.ucTs.MoleWeight = 16.94745!
        Me.ucTs.Name = "ucTs"
        Me.ucTs.Redraw = True
        Me.ucTs.ReturnUnit = "° F"
        Me.ucTs.ReturnValue = -7.459852E-06!
        Me.ucTs.ScrollBarLargeChange = 170
        Me.ucTs.ScrollBarMax = 10099
        Me.ucTs.ScrollBarMin = 0
        Me.ucTs.ScrollBarSmallChange = 17
        Me.ucTs.ShowOnlyUnits = False
        Me.ucTs.Size = New System.Drawing.Size(157, 22)
        Me.ucTs.SpecificGravity = 0.585!
        Me.ucTs.SuppressMsgs = True
        Me.ucTs.TabIndex = 127
        Me.ucTs.TextBackColor = System.Drawing.Color.White
        Me.ucTs.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucTs.TextBoxWidth = CType(68, Long)
        Me.ucTs.TextForeColor = System.Drawing.Color.Black
        Me.ucTs.TurnsPerInch = 8.0!
        Me.ucTs.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucTs.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(722, 526)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 20)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "Discharge Pressure:"
        '
        'ucPd
        '
        Me.ucPd.ActualText = "300.0"
        Me.ucPd.AtmPressure = 14.696!
        Me.ucPd.AutoAdjustMinMax = True
        Me.ucPd.BackColor = System.Drawing.Color.Transparent
        Me.ucPd.BasePressurePSIA = 14.696!
        Me.ucPd.BaseTemperatureR = 519.67!
        Me.ucPd.BaseZ = 0.9971!
        Me.ucPd.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPd.Density_g_cm3 = 1.0!
        Me.ucPd.DisplayUnit = "psiG"
        Me.ucPd.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPd.DisplayValue = 300.0!
        Me.ucPd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucPd.FormatNumber = "######0.0"
        Me.ucPd.HideRightSide = False
        Me.ucPd.HideSlider = False
        Me.ucPd.HideTooltipOnTextbox = False
        Me.ucPd.Location = New System.Drawing.Point(889, 524)
        Me.ucPd.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucPd.LockText = False
        Me.ucPd.LockUnits = True
        Me.ucPd.Margin = New System.Windows.Forms.Padding(0)
        Me.ucPd.Max = 600.0!
        Me.ucPd.Min = 100.0!
        Me.ucPd.MoleWeight = 16.94745!
        Me.ucPd.Name = "ucPd"
        Me.ucPd.Redraw = True
        Me.ucPd.ReturnUnit = "psiG"
        Me.ucPd.ReturnValue = 300.0!
        Me.ucPd.ScrollBarLargeChange = 100
        Me.ucPd.ScrollBarMax = 10099
        Me.ucPd.ScrollBarMin = 0
        Me.ucPd.ScrollBarSmallChange = 10
        Me.ucPd.ShowOnlyUnits = False
        Me.ucPd.Size = New System.Drawing.Size(157, 22)
        Me.ucPd.SpecificGravity = 0.585!
        Me.ucPd.SuppressMsgs = False
        Me.ucPd.TabIndex = 126
        Me.ucPd.TextBackColor = System.Drawing.Color.White
        Me.ucPd.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucPd.TextBoxWidth = CType(68, Long)
        Me.ucPd.TextForeColor = System.Drawing.Color.Black
        Me.ucPd.TurnsPerInch = 8.0!
        Me.ucPd.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucPd.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(722, 501)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 20)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "Suction Pressure:"
        '
        'ucPs
        '
        Me.ucPs.ActualText = "100.0"
        Me.ucPs.AtmPressure = 14.696!
        Me.ucPs.AutoAdjustMinMax = True
        Me.ucPs.BackColor = System.Drawing.Color.Transparent
        Me.ucPs.BasePressurePSIA = 14.696!
        Me.ucPs.BaseTemperatureR = 519.67!
        Me.ucPs.BaseZ = 0.9971!
        Me.ucPs.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPs.Density_g_cm3 = 1.0!
        Me.ucPs.DisplayUnit = "psiG"
        Me.ucPs.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPs.DisplayValue = 100.0!
        Me.ucPs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucPs.FormatNumber = "######0.0"
        Me.ucPs.HideRightSide = False
        Me.ucPs.HideSlider = False
        Me.ucPs.HideTooltipOnTextbox = False
        Me.ucPs.Location = New System.Drawing.Point(889, 499)
        Me.ucPs.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucPs.LockText = False
        Me.ucPs.LockUnits = True
        Me.ucPs.Margin = New System.Windows.Forms.Padding(0)
        Me.ucPs.Max = 300.0!
        Me.ucPs.Min = 50.0!
        Me.ucPs.MoleWeight = 16.94745!
        Me.ucPs.Name = "ucPs"
        Me.ucPs.Redraw = True
        Me.ucPs.ReturnUnit = "psiG"
        Me.ucPs.ReturnValue = 100.0!
        Me.ucPs.ScrollBarLargeChange = 100
        Me.ucPs.ScrollBarMax = 10099
        Me.ucPs.ScrollBarMin = 0
        Me.ucPs.ScrollBarSmallChange = 10
        Me.ucPs.ShowOnlyUnits = False
        Me.ucPs.Size = New System.Drawing.Size(157, 22)
        Me.ucPs.SpecificGravity = 0.585!
        Me.ucPs.SuppressMsgs = False
        Me.ucPs.TabIndex = 125
        Me.ucPs.TextBackColor = System.Drawing.Color.White
        Me.ucPs.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucPs.TextBoxWidth = CType(68, Long)
        Me.ucPs.TextForeColor = System.Drawing.Color.Black
        Me.ucPs.TurnsPerInch = 8.0!
        Me.ucPs.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucPs.UnitsForeColor = System.Drawing.Color.Black
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(722, 476)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 20)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "Atmospheric Pressure:"
        '
        'ucATMPress
        '
        Me.ucATMPress.ActualText = "0.1"
        Me.ucATMPress.AtmPressure = 14.696!
        Me.ucATMPress.AutoAdjustMinMax = False
        Me.ucATMPress.BackColor = System.Drawing.Color.Transparent
        Me.ucATMPress.BasePressurePSIA = 14.696!
        Me.ucATMPress.BaseTemperatureR = 519.67!
        Me.ucATMPress.BaseZ = 0.9971!
        Me.ucATMPress.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucATMPress.Density_g_cm3 = 1.0!
        Me.ucATMPress.DisplayUnit = "psiA"
        Me.ucATMPress.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeAbsPressure
        Me.ucATMPress.DisplayValue = 0.1!
        Me.ucATMPress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucATMPress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucATMPress.FormatNumber = "######0.0"
        Me.ucATMPress.HideRightSide = False
        Me.ucATMPress.HideSlider = False
        Me.ucATMPress.HideTooltipOnTextbox = False
        Me.ucATMPress.Location = New System.Drawing.Point(889, 474)
        Me.ucATMPress.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucATMPress.LockText = False
        Me.ucATMPress.LockUnits = True
        Me.ucATMPress.Margin = New System.Windows.Forms.Padding(0)
        Me.ucATMPress.Max = 25.0!
        Me.ucATMPress.Min = 0.1!
        Me.ucATMPress.MoleWeight = 16.94745!
        Me.ucATMPress.Name = "ucATMPress"
        Me.ucATMPress.Redraw = True
        Me.ucATMPress.ReturnUnit = "psiA"
        Me.ucATMPress.ReturnValue = 0.1!
        Me.ucATMPress.ScrollBarLargeChange = 100
        Me.ucATMPress.ScrollBarMax = 10099
        Me.ucATMPress.ScrollBarMin = 0
        Me.ucATMPress.ScrollBarSmallChange = 10
        Me.ucATMPress.ShowOnlyUnits = False
        Me.ucATMPress.Size = New System.Drawing.Size(157, 22)
        Me.ucATMPress.SpecificGravity = 0.585!
        Me.ucATMPress.SuppressMsgs = True
        Me.ucATMPress.TabIndex = 124
        Me.ucATMPress.TextBackColor = System.Drawing.Color.White
        Me.ucATMPress.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucATMPress.TextBoxWidth = CType(68, Long)
        Me.ucATMPress.TextForeColor = System.Drawing.Color.Black
        Me.ucATMPress.TurnsPerInch = 8.0!
        Me.ucATMPress.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucATMPress.UnitsForeColor = System.Drawing.Color.Black
        '
        'gridFlowDropout
        '
        Me.gridFlowDropout.AllowUserToAddRows = False
        Me.gridFlowDropout.AllowUserToDeleteRows = False
        Me.gridFlowDropout.AllowUserToResizeRows = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridFlowDropout.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.gridFlowDropout.ColumnHeadersHeight = 33
        Me.gridFlowDropout.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridFlowDropout.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column13, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Column10, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn6, Me.Column12, Me.Column17})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridFlowDropout.DefaultCellStyle = DataGridViewCellStyle22
        Me.gridFlowDropout.EnableHeadersVisualStyles = False
        Me.gridFlowDropout.Location = New System.Drawing.Point(4, 562)
        Me.gridFlowDropout.Name = "gridFlowDropout"
        Me.gridFlowDropout.RowHeadersVisible = False
        Me.gridFlowDropout.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.gridFlowDropout.Size = New System.Drawing.Size(713, 107)
        Me.gridFlowDropout.TabIndex = 138
        Me.gridFlowDropout.TabStop = False
        '
        'Column13
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column13.HeaderText = ""
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn5.HeaderText = "Initial Flow (m³/sec)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn7.HeaderText = "Liq. Dropout (kg/sec)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn8.HeaderText = "Suct. Flow (m³/sec)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle27
        Me.Column10.HeaderText = "SS IN Flow (m³/sec)"
        Me.Column10.Name = "Column10"
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn9.HeaderText = "Liq. Dropout (kg/sec)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn6.HeaderText = "Inlet Flow (m³/sec)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.HeaderText = ""
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        '
        'Column17
        '
        Me.Column17.HeaderText = ""
        Me.Column17.Name = "Column17"
        Me.Column17.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "eRCM Thermo (*.aptm)|*.aptm"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "eRCM Thermo (*.aptm)|*.aptm"
        '
        'mnuGasTableStuff
        '
        Me.mnuGasTableStuff.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator21, Me.mnuNormalize, Me.ToolStripSeparator7, Me.mnuFlashSSInput_TableMenu, Me.ToolStripSeparator16, Me.mnuClear, Me.ToolStripSeparator10, Me.mnuGasColorLegend, Me.ToolStripSeparator11, Me.mnuOnlyShowGasesWithData, Me.ToolStripSeparator12, Me.mnuCopyCol, Me.mnuPasteCol, Me.ToolStripSeparator13, Me.mnuColsWidths})
        Me.mnuGasTableStuff.Name = "mnuGasTableStuff"
        Me.mnuGasTableStuff.Size = New System.Drawing.Size(218, 244)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQuickNatGas, Me.mnuQuickBioGas, Me.mnuQuickCO2Injection, Me.mnuQuickDryCO2, Me.mnuQuickDryH2, Me.mnuQuickAir})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.ToolStripMenuItem1.Text = "Predefined Gas Sets:"
        '
        'mnuQuickNatGas
        '
        Me.mnuQuickNatGas.Name = "mnuQuickNatGas"
        Me.mnuQuickNatGas.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickNatGas.Text = "Typical Natural Gas"
        '
        'mnuQuickBioGas
        '
        Me.mnuQuickBioGas.Name = "mnuQuickBioGas"
        Me.mnuQuickBioGas.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickBioGas.Text = "Typical Biogas"
        '
        'mnuQuickCO2Injection
        '
        Me.mnuQuickCO2Injection.Name = "mnuQuickCO2Injection"
        Me.mnuQuickCO2Injection.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickCO2Injection.Text = "Typical CO2 Injection/Oil Recovery"
        '
        'mnuQuickDryCO2
        '
        Me.mnuQuickDryCO2.Name = "mnuQuickDryCO2"
        Me.mnuQuickDryCO2.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickDryCO2.Text = "Dry CO2"
        '
        'mnuQuickDryH2
        '
        Me.mnuQuickDryH2.Name = "mnuQuickDryH2"
        Me.mnuQuickDryH2.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickDryH2.Text = "Dry H2"
        '
        'mnuQuickAir
        '
        Me.mnuQuickAir.Name = "mnuQuickAir"
        Me.mnuQuickAir.Size = New System.Drawing.Size(256, 22)
        Me.mnuQuickAir.Text = "Air"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(214, 6)
        '
        'mnuNormalize
        '
        Me.mnuNormalize.Name = "mnuNormalize"
        Me.mnuNormalize.Size = New System.Drawing.Size(217, 22)
        Me.mnuNormalize.Text = "Normalize"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(214, 6)
        '
        'mnuFlashSSInput_TableMenu
        '
        Me.mnuFlashSSInput_TableMenu.Name = "mnuFlashSSInput_TableMenu"
        Me.mnuFlashSSInput_TableMenu.Size = New System.Drawing.Size(217, 22)
        Me.mnuFlashSSInput_TableMenu.Text = "Flash Side Stream Input"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(214, 6)
        '
        'mnuClear
        '
        Me.mnuClear.Name = "mnuClear"
        Me.mnuClear.Size = New System.Drawing.Size(217, 22)
        Me.mnuClear.Text = "Clear Gas Amounts"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(214, 6)
        '
        'mnuGasColorLegend
        '
        Me.mnuGasColorLegend.Name = "mnuGasColorLegend"
        Me.mnuGasColorLegend.Size = New System.Drawing.Size(217, 22)
        Me.mnuGasColorLegend.Text = "Gas Color Legend"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(214, 6)
        '
        'mnuOnlyShowGasesWithData
        '
        Me.mnuOnlyShowGasesWithData.CheckOnClick = True
        Me.mnuOnlyShowGasesWithData.Name = "mnuOnlyShowGasesWithData"
        Me.mnuOnlyShowGasesWithData.Size = New System.Drawing.Size(217, 22)
        Me.mnuOnlyShowGasesWithData.Text = "Only Show Gases with Data"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(214, 6)
        '
        'mnuCopyCol
        '
        Me.mnuCopyCol.Name = "mnuCopyCol"
        Me.mnuCopyCol.Size = New System.Drawing.Size(217, 22)
        Me.mnuCopyCol.Text = "Copy Selected Column"
        '
        'mnuPasteCol
        '
        Me.mnuPasteCol.Name = "mnuPasteCol"
        Me.mnuPasteCol.Size = New System.Drawing.Size(217, 22)
        Me.mnuPasteCol.Text = "Paste to Selected Column"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(214, 6)
        '
        'mnuColsWidths
        '
        Me.mnuColsWidths.Name = "mnuColsWidths"
        Me.mnuColsWidths.Size = New System.Drawing.Size(217, 22)
        Me.mnuColsWidths.Text = "Reset Column Widths"
        '
        'lblDemoMode
        '
        Me.lblDemoMode.BackColor = System.Drawing.Color.Yellow
        Me.lblDemoMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemoMode.ForeColor = System.Drawing.Color.Red
        Me.lblDemoMode.Location = New System.Drawing.Point(401, 29)
        Me.lblDemoMode.Name = "lblDemoMode"
        Me.lblDemoMode.Size = New System.Drawing.Size(262, 17)
        Me.lblDemoMode.TabIndex = 145
        Me.lblDemoMode.Text = "Not Registered, Operating in Demo Mode"
        Me.lblDemoMode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lblDemoMode, "Limits applied: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 gas components (including water from" & _
        " relative humidity)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Process, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No abi" & _
        "lity to save files.")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImage = ThermoResources.ACI_logo_average_size
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(725, 413)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(155, 54)
        Me.PictureBox2.TabIndex = 143
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Double-click to visit NORLETEC's website.")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = ThermoResources.GalbeRia_small
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(910, 413)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 54)
        Me.PictureBox1.TabIndex = 142
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Click for more information.")
        '
        'cmdLiteVsDetailed
        '
        Me.cmdLiteVsDetailed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdLiteVsDetailed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdLiteVsDetailed.FlatAppearance.BorderSize = 0
        Me.cmdLiteVsDetailed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLiteVsDetailed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdLiteVsDetailed.Location = New System.Drawing.Point(978, 449)
        Me.cmdLiteVsDetailed.Name = "cmdLiteVsDetailed"
        Me.cmdLiteVsDetailed.Size = New System.Drawing.Size(66, 21)
        Me.cmdLiteVsDetailed.TabIndex = 148
        Me.cmdLiteVsDetailed.TabStop = False
        Me.cmdLiteVsDetailed.Text = "Help"
        Me.cmdLiteVsDetailed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.cmdLiteVsDetailed, "Click to evaluate Lite vs Detailed approach...")
        Me.cmdLiteVsDetailed.UseVisualStyleBackColor = False
        '
        'chkLinkProcesses
        '
        Me.chkLinkProcesses.AutoSize = True
        Me.chkLinkProcesses.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLinkProcesses.Location = New System.Drawing.Point(996, 29)
        Me.chkLinkProcesses.Name = "chkLinkProcesses"
        Me.chkLinkProcesses.Size = New System.Drawing.Size(47, 18)
        Me.chkLinkProcesses.TabIndex = 150
        Me.chkLinkProcesses.Text = "Link"
        Me.ToolTip1.SetToolTip(Me.chkLinkProcesses, "Link final vapor composition of previous gas process to input of this gas process" & _
        ".")
        Me.chkLinkProcesses.UseVisualStyleBackColor = True
        '
        'cmdPrevProcess
        '
        Me.cmdPrevProcess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdPrevProcess.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdPrevProcess.FlatAppearance.BorderSize = 0
        Me.cmdPrevProcess.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrevProcess.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPrevProcess.Location = New System.Drawing.Point(731, 26)
        Me.cmdPrevProcess.Name = "cmdPrevProcess"
        Me.cmdPrevProcess.Size = New System.Drawing.Size(44, 24)
        Me.cmdPrevProcess.TabIndex = 151
        Me.cmdPrevProcess.TabStop = False
        Me.cmdPrevProcess.Text = "<<"
        Me.cmdPrevProcess.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrevProcess, "Previous Process")
        Me.cmdPrevProcess.UseVisualStyleBackColor = False
        '
        'cmdNextProcess
        '
        Me.cmdNextProcess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdNextProcess.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdNextProcess.FlatAppearance.BorderSize = 0
        Me.cmdNextProcess.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNextProcess.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNextProcess.Location = New System.Drawing.Point(933, 26)
        Me.cmdNextProcess.Name = "cmdNextProcess"
        Me.cmdNextProcess.Size = New System.Drawing.Size(44, 24)
        Me.cmdNextProcess.TabIndex = 152
        Me.cmdNextProcess.TabStop = False
        Me.cmdNextProcess.Text = ">>"
        Me.cmdNextProcess.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.cmdNextProcess, "Next Process")
        Me.cmdNextProcess.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(722, 652)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(155, 20)
        Me.Label12.TabIndex = 153
        Me.Label12.Text = "Est. Compression Power:"
        Me.ToolTip1.SetToolTip(Me.Label12, "Estimated power based from enthalpy. Does not include power for friction or valve" & _
        " losses.")
        '
        'AdPictureOne
        '
        Me.AdPictureOne.BackColor = System.Drawing.Color.White
        Me.AdPictureOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AdPictureOne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AdPictureOne.Location = New System.Drawing.Point(1051, 30)
        Me.AdPictureOne.Name = "pbAd1"
        Me.AdPictureOne.Size = New System.Drawing.Size(275, 320)
        Me.AdPictureOne.TabIndex = 156
        Me.AdPictureOne.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AdPictureOne, "Double-click to visit website.")
        '
        'AdPictureTwo
        '
        Me.AdPictureTwo.BackColor = System.Drawing.Color.White
        Me.AdPictureTwo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AdPictureTwo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AdPictureTwo.Location = New System.Drawing.Point(1051, 353)
        Me.AdPictureTwo.Name = "pbAd2"
        Me.AdPictureTwo.Size = New System.Drawing.Size(275, 320)
        Me.AdPictureTwo.TabIndex = 157
        Me.AdPictureTwo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AdPictureTwo, "Double-click to visit website.")
        '
        'optDetailed
        '
        Me.optDetailed.AutoSize = True
        Me.optDetailed.BackColor = System.Drawing.Color.Silver
        Me.optDetailed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDetailed.Location = New System.Drawing.Point(980, 430)
        Me.optDetailed.Name = "optDetailed"
        Me.optDetailed.Size = New System.Drawing.Size(64, 17)
        Me.optDetailed.TabIndex = 146
        Me.optDetailed.Text = "Detailed"
        Me.optDetailed.UseVisualStyleBackColor = False
        '
        'optLite
        '
        Me.optLite.AutoSize = True
        Me.optLite.BackColor = System.Drawing.Color.Silver
        Me.optLite.Checked = True
        Me.optLite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLite.Location = New System.Drawing.Point(980, 409)
        Me.optLite.Name = "optLite"
        Me.optLite.Size = New System.Drawing.Size(42, 17)
        Me.optLite.TabIndex = 147
        Me.optLite.TabStop = True
        Me.optLite.Text = "Lite"
        Me.optLite.UseVisualStyleBackColor = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'AutomaticUpdater1
        '
        Me.AutomaticUpdater1.BackColor = System.Drawing.Color.White
        Me.AutomaticUpdater1.ContainerForm = Me
        Me.AutomaticUpdater1.DaysBetweenChecks = 7
        Me.AutomaticUpdater1.GUID = "0bf8a4c6-84af-44b4-9415-0f4d9fd46a22"
        Me.AutomaticUpdater1.Location = New System.Drawing.Point(470, 4)
        Me.AutomaticUpdater1.Name = "AutomaticUpdater1"
        Me.AutomaticUpdater1.Size = New System.Drawing.Size(16, 16)
        Me.AutomaticUpdater1.TabIndex = 139
        Me.AutomaticUpdater1.ToolStripItem = Me.mnuUpdates
        Me.AutomaticUpdater1.UpdateType = wyDay.Controls.UpdateType.DoNothing
        Me.AutomaticUpdater1.WaitBeforeCheckSecs = 300
        Me.AutomaticUpdater1.wyUpdateCommandline = Nothing
        '
        'cmbProcessNum
        '
        Me.cmbProcessNum.BackColor = System.Drawing.Color.White
        Me.cmbProcessNum.DropDownWidth = 60
        Me.cmbProcessNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProcessNum.FormattingEnabled = True
        Me.cmbProcessNum.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmbProcessNum.Location = New System.Drawing.Point(781, 27)
        Me.cmbProcessNum.Name = "cmbProcessNum"
        Me.cmbProcessNum.Size = New System.Drawing.Size(146, 22)
        Me.cmbProcessNum.TabIndex = 140
        Me.cmbProcessNum.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(668, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Process:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(720, 409)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(252, 63)
        Me.Label9.TabIndex = 144
        '
        'cmdFindNext
        '
        Me.cmdFindNext.BackgroundImage = CType(resources.GetObject("cmdFindNext.BackgroundImage"), System.Drawing.Image)
        Me.cmdFindNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdFindNext.FlatAppearance.BorderSize = 0
        Me.cmdFindNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFindNext.Location = New System.Drawing.Point(135, 29)
        Me.cmdFindNext.Name = "cmdFindNext"
        Me.cmdFindNext.Size = New System.Drawing.Size(20, 21)
        Me.cmdFindNext.TabIndex = 119
        Me.cmdFindNext.TabStop = False
        Me.cmdFindNext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFindNext.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(975, 408)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 64)
        Me.Label10.TabIndex = 149
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Filter = "PDF Report (*.pdf)|*.pdf"
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.Filter = "eRCM Pro Gas Set (*.epgs)|*.epgs"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "eRCM Pro Gas Set (*.epgs)|*.epgs"
        '
        'ucEstHP
        '
        Me.ucEstHP.ActualText = "0.0"
        Me.ucEstHP.AtmPressure = 14.696!
        Me.ucEstHP.AutoAdjustMinMax = False
        Me.ucEstHP.BackColor = System.Drawing.Color.Transparent
        Me.ucEstHP.BasePressurePSIA = 14.696!
        Me.ucEstHP.BaseTemperatureR = 519.67!
        Me.ucEstHP.BaseZ = 0.9971!
        Me.ucEstHP.ControlFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucEstHP.Density_g_cm3 = 1.0!
        Me.ucEstHP.DisplayUnit = "HP"
        Me.ucEstHP.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucEstHP.DisplayValue = -7.459852E-06!
        Me.ucEstHP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucEstHP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ucEstHP.FormatNumber = "######0.0"
        Me.ucEstHP.HideRightSide = False
        Me.ucEstHP.HideSlider = False
        Me.ucEstHP.HideTooltipOnTextbox = False
        Me.ucEstHP.Location = New System.Drawing.Point(889, 650)
        Me.ucEstHP.LockedUnitBackColor = System.Drawing.Color.Empty
        Me.ucEstHP.LockText = True
        Me.ucEstHP.LockUnits = True
        Me.ucEstHP.Margin = New System.Windows.Forms.Padding(0)
        Me.ucEstHP.Max = 999999.0!
        Me.ucEstHP.Min = -999999.0!
        Me.ucEstHP.MoleWeight = 16.94745!
        Me.ucEstHP.Name = "ucEstHP"
        Me.ucEstHP.Redraw = True
        Me.ucEstHP.ReturnUnit = "HP"
        Me.ucEstHP.ReturnValue = -7.459852E-06!
        Me.ucEstHP.ScrollBarLargeChange = 170
        Me.ucEstHP.ScrollBarMax = 10099
        Me.ucEstHP.ScrollBarMin = 0
        Me.ucEstHP.ScrollBarSmallChange = 10
        Me.ucEstHP.ShowOnlyUnits = False
        Me.ucEstHP.Size = New System.Drawing.Size(157, 22)
        Me.ucEstHP.SpecificGravity = 0.585!
        Me.ucEstHP.SuppressMsgs = True
        Me.ucEstHP.TabIndex = 154
        Me.ucEstHP.TextBackColor = System.Drawing.Color.LightGray
        Me.ucEstHP.TextBoxBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ucEstHP.TextBoxWidth = CType(68, Long)
        Me.ucEstHP.TextForeColor = System.Drawing.Color.Black
        Me.ucEstHP.TurnsPerInch = 8.0!
        Me.ucEstHP.UnitsBackColor = System.Drawing.Color.Empty
        Me.ucEstHP.UnitsForeColor = System.Drawing.Color.Black
        '
        'lblCR
        '
        Me.lblCR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCR.ForeColor = System.Drawing.Color.DimGray
        Me.lblCR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCR.Location = New System.Drawing.Point(862, 510)
        Me.lblCR.Name = "lblCR"
        Me.lblCR.Size = New System.Drawing.Size(23, 20)
        Me.lblCR.TabIndex = 155
        Me.lblCR.Text = "CR"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1333, 676)
        Me.Controls.Add(Me.AdPictureTwo)
        Me.Controls.Add(Me.AdPictureOne)
        Me.Controls.Add(Me.lblCR)
        Me.Controls.Add(Me.ucEstHP)
        Me.Controls.Add(Me.cmdNextProcess)
        Me.Controls.Add(Me.cmdPrevProcess)
        Me.Controls.Add(Me.chkLinkProcesses)
        Me.Controls.Add(Me.cmdLiteVsDetailed)
        Me.Controls.Add(Me.optLite)
        Me.Controls.Add(Me.optDetailed)
        Me.Controls.Add(Me.ucSSTs)
        Me.Controls.Add(Me.ucEstTd)
        Me.Controls.Add(Me.ucCooler)
        Me.Controls.Add(Me.ucTs)
        Me.Controls.Add(Me.ucPd)
        Me.Controls.Add(Me.ucPs)
        Me.Controls.Add(Me.ucATMPress)
        Me.Controls.Add(Me.lblDemoMode)
        Me.Controls.Add(Me.txtErrors)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbProcessNum)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.AutomaticUpdater1)
        Me.Controls.Add(Me.gridFlowDropout)
        Me.Controls.Add(Me.gridResultsUnits)
        Me.Controls.Add(Me.gridGases)
        Me.Controls.Add(Me.gridResults)
        Me.Controls.Add(Me.cmdFindNext)
        Me.Controls.Add(Me.TextBoxSearch)
        Me.Controls.Add(Me.cmbRelHumidity)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eRCM Thermodynamics for Compression"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.gridResultsUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridGases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFlowDropout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuGasTableStuff.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdPictureOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdPictureTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrintReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmailFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefineUnits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPlots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcDiagram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPsvsPdTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuFlashSSInput_TableMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuColsWidths As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdFindNext As System.Windows.Forms.Button
End Class
