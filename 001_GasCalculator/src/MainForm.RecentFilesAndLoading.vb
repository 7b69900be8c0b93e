Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Dim _isFormReady As Boolean
    Dim _selectedProcessIndex As Integer
    Dim _gasColumnWidths() As Integer
    Dim _resultColumnWidths() As Integer

    Friend WithEvents cmbRelHumidity As System.Windows.Forms.ComboBox
    Friend WithEvents gridResultsUnits As System.Windows.Forms.DataGridView
    Friend WithEvents gridGases As System.Windows.Forms.DataGridView
    Friend WithEvents gridResults As System.Windows.Forms.DataGridView
    Friend WithEvents txtErrors As System.Windows.Forms.TextBox
    Friend WithEvents ucEstTd As UnitConversion.UnitConvert
    Friend WithEvents ucCooler As UnitConversion.UnitConvert
    Friend WithEvents ucSSTs As UnitConversion.UnitConvert
    Friend WithEvents ucTs As UnitConversion.UnitConvert
    Friend WithEvents ucPd As UnitConversion.UnitConvert
    Friend WithEvents ucPs As UnitConversion.UnitConvert
    Friend WithEvents ucATMPress As UnitConversion.UnitConvert
    Friend WithEvents gridFlowDropout As System.Windows.Forms.DataGridView
    Friend WithEvents mnuVolFlowMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMassFlowMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnlyShowGasesWithData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbProcessNum As System.Windows.Forms.ComboBox
    Friend WithEvents mnuTempPressBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentFile9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optLite As System.Windows.Forms.RadioButton
    Friend WithEvents optDetailed As System.Windows.Forms.RadioButton
    Friend WithEvents chkLinkProcesses As System.Windows.Forms.CheckBox

#Region "GUI Controls"
    Private Sub AddRecentFile(fileName As String)
        'Reorder list of 9 most recently opened files based on newly opened or saved file

        'Only if the file is not in the recent list
        If fileName <> mnuRecentFile1.Text AndAlso
            fileName <> mnuRecentFile2.Text AndAlso
            fileName <> mnuRecentFile3.Text AndAlso
            fileName <> mnuRecentFile4.Text AndAlso
            fileName <> mnuRecentFile5.Text AndAlso
            fileName <> mnuRecentFile6.Text AndAlso
            fileName <> mnuRecentFile7.Text AndAlso
            fileName <> mnuRecentFile8.Text AndAlso
            fileName <> mnuRecentFile9.Text Then

            'Rewrite list of most recent files and put this file on the top
            mnuRecentFile9.Text = mnuRecentFile8.Text
            mnuRecentFile8.Text = mnuRecentFile7.Text
            mnuRecentFile7.Text = mnuRecentFile6.Text
            mnuRecentFile6.Text = mnuRecentFile5.Text
            mnuRecentFile5.Text = mnuRecentFile4.Text
            mnuRecentFile4.Text = mnuRecentFile3.Text
            mnuRecentFile3.Text = mnuRecentFile2.Text
            mnuRecentFile2.Text = mnuRecentFile1.Text
            mnuRecentFile1.Text = fileName

            'Make the menu items to appear if they have any contents
            For i = 0 To 8
                If mnuRecentFiles.DropDownItems.Item(i).Text.Length >= 1 Then
                    mnuRecentFiles.DropDownItems.Item(i).Visible = True
                Else
                    mnuRecentFiles.DropDownItems.Item(i).Visible = False
                End If
            Next

            'Write the list of most recent files to the registry
            SaveRecentFiles()
        End If

    End Sub

    Private Sub SaveRecentFiles()
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppUtilities.RegistryKeyPath)
            For i = 0 To 8
                key.SetValue("RecentFile" & (i + 1), mnuRecentFiles.DropDownItems.Item(i).Text)
            Next
        End Using
    End Sub

    Private Sub SetLastFolder(folder As String)
        'Reorder list of 9 most recent places the same way as the recent files, and keep it in the registry
        Dim items As ToolStripItemCollection = mnuRecentPlaces.DropDownItems
        Dim i As Integer
        For i = 0 To 8
            If items.Item(i).Text = folder Then Exit For
        Next
        ' A folder already listed keeps its place; a new one goes on top.
        If i > 8 Then
            For i = 8 To 1 Step -1
                items.Item(i).Text = items.Item(i - 1).Text
            Next
            items.Item(0).Text = folder
        End If
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppUtilities.RegistryKeyPath)
            For i = 0 To 8
                items.Item(i).Visible = items.Item(i).Text.Length >= 1
                key.SetValue("RecentPlace" & (i + 1), items.Item(i).Text)
            Next
        End Using
    End Sub

    Private Sub OpenRecentFile(sender As Object, e As EventArgs) Handles mnuRecentFile1.Click, mnuRecentFile2.Click, mnuRecentFile3.Click, mnuRecentFile4.Click, mnuRecentFile5.Click, mnuRecentFile6.Click, mnuRecentFile7.Click, mnuRecentFile8.Click, mnuRecentFile9.Click
        If AppUtilities.HasUnsavedChanges Then
            Dim aciBox As New ACI_Message_Box.ACIMsgBox
            If aciBox.Display("Unsaved progress will be lost. Continue?", MsgBoxStyle.YesNo, "eRCM Thermo", "Yes", "No", "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
        End If
        AppUtilities.HasUnsavedChanges = False
        AppUtilities.CurrentFilePath = CType(sender, ToolStripMenuItem).Text
        LoadDataFile()
    End Sub

    Private Sub OpenRecentPlace(sender As Object, e As EventArgs) Handles mnuRecentPlace1.Click, mnuRecentPlace2.Click, mnuRecentPlace3.Click, mnuRecentPlace4.Click, mnuRecentPlace5.Click, mnuRecentPlace6.Click, mnuRecentPlace7.Click, mnuRecentPlace8.Click, mnuRecentPlace9.Click
        ' The open dialog starts in the chosen folder. A file name with a folder, left from an
        ' earlier open, would take the dialog to its own folder instead, so it is cleared.
        OpenFileDialog1.InitialDirectory = CType(sender, ToolStripMenuItem).Text
        OpenFileDialog1.FileName = ""
        mnuOpen.PerformClick()
    End Sub

    Private Function TryOpenCommandLineFile(extension As String, fileTypeName As String) As Boolean
        'Windows is supposed to pass the name of the file it is trying to open as an argument to the program when a file is opened while
        'the program was closed from a windows context menu. This code checks for that argument, and if an appropriate file is passed,
        'it will open this file and return. Otherwise nothing is done and this is expected to return false.

        If Environment.GetCommandLineArgs.Count > 1 Then 'Windows is supposed to pass the file as argument
            'Check to make sure the argument passed to this program was a file
            Dim myNewFile As String = Environment.GetCommandLineArgs()(1)
            Try
                'Attempt to open the file in its absolute path
                myNewFile = System.IO.Path.GetFullPath(myNewFile)
                If System.IO.File.Exists(myNewFile) Then

                    ' The comparison ignores case. The extension argument must include the leading
                    ' dot, because GetExtension returns it, for example ".dat".
                    If String.Equals(System.IO.Path.GetExtension(myNewFile).ToLower, extension.ToLower) Then
                        'Windows passed the file from a windows context menu
                        AppUtilities.CurrentFilePath = myNewFile 'Windows passed file name to this application's code
                        LoadDataFile() 'Open the file and return True
                        ' This returns True even if loading fails, because LoadDataFile handles
                        ' its own errors.
                        Return True
                    Else
                        'Open this application by opening a file with an extension for a different app
                        MsgBox("File is not an " + fileTypeName + " file.", MsgBoxStyle.OkOnly, "eRCM Thermo") 'This just functions as an error message
                    End If
                Else
                    MsgBox("File " + myNewFile + " not found.", MsgBoxStyle.OkOnly, "eRCM Thermo") 'This just functions as an error message
                End If
            Catch ex As Exception
                MsgBox("An error occurred trying to open the file. The message was: " + ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo")
            End Try
        End If
        'Did not open a file or return, so return False and do not try to open a file or try later to open a file
        Return False
    End Function

    Private Sub ResetForm()
        'Clear all grids and set all values without a default to the empty string

        Dim acir As New ACI_Message_Box.ACIMsgBox
        Dim i, i2 As Integer

        ' When HasUnsavedChanges is set, the user is asked first. Answering No leaves the form unchanged.
        If AppUtilities.HasUnsavedChanges Then
            If acir.Display("Unsaved progress will be lost. Continue?", vbYesNo, "eRCM Thermo", "Yes", "No", "", Nothing, Nothing) = vbNo Then
                Exit Sub
            End If
        End If
        AppUtilities.HasUnsavedChanges = False

        'gases
        With gridGases
            For i = 0 To .RowCount - 1
                ' Columns 0 to 2 (name, short name, formula) and the last two columns are kept.
                ' The last column holds the database row number.
                For i2 = 3 To .ColumnCount - 3
                    .Item(i2, i).Value = ""
                Next
            Next
        End With

        With gridFlowDropout
            ' Column 0 holds the row labels and is not cleared.
            For i = 1 To .ColumnCount - 1
                .Item(i, 0).Value = ""
                .Item(i, 1).Value = ""
                .Item(i, 2).Value = ""
            Next
        End With

        'results
        With gridResults
            For i = 0 To .RowCount - 1
                .Item(1, i).Value = ""
                .Item(2, i).Value = ""
                .Item(3, i).Value = ""
            Next
        End With

        txtErrors.Text = ""
        txtErrors.BackColor = Color.Gainsboro
        txtErrors.Visible = False 'error log

        ucATMPress.ReturnValue = 14.7  'UCs
        ucPs.ReturnValue = 100
        ucPd.ReturnValue = 300
        ucTs.ReturnValue = 80
        ucSSTs.ReturnValue = 120
        ucCooler.ReturnValue = 120

        For i = 0 To AppUtilities.Processes.Count - 1
            SaveProcessState(i)
            AppUtilities.Processes(i).IsLinked = False
        Next

        ' Process numbers go back to 1..n, since a loaded file can replace them with saved text.
        For i = 0 To cmbProcessNum.Items.Count - 1
            cmbProcessNum.Items(i) = i + 1
        Next
        cmbProcessNum.SelectedIndex = 0
        chkLinkProcesses.Checked = False
        mnuOnlyShowGasesWithData.Checked = False

        cmbRelHumidity.SelectedIndex = 0

        ucEstHP.ReturnValue = 0
        ucEstTd.ReturnValue = 0

        gridGases.ClearSelection()

        Me.Text = "eRCM Thermodynamics for Compression"

        If AppUtilities.CheckLicense() Then
            Me.Text = Me.Text & "    [Licensed to " & AppUtilities.License.UserData & "]"
        End If

    End Sub

    Private Sub LoadDataFile()
        'Read information from a file

        Dim i As Integer
        Dim boOldVersion As Boolean


        Try

            _isFormReady = False

            ' Fields are read strictly in sequence, so this order must match the writer exactly.
            ' One extra or missing read shifts every later field. Any read failure, including
            ' reading past the end, drops into the Catch below and resets the form.
            Using br As New BinaryReader(File.Open(AppUtilities.CurrentFilePath, FileMode.Open, FileAccess.Read))
                With br
                    Dim fileVersionText As String = .ReadString
                    Dim fileVersion As Version = Nothing
                    If Version.TryParse(fileVersionText, fileVersion) Then
                        ' Parsed versions compare field by field. A file from a newer build is not
                        ' flagged, and only an older one triggers the re-save prompt at the end.
                        boOldVersion = fileVersion < My.Application.Info.Version
                    ElseIf fileVersionText < My.Application.Info.Version.ToString Then
                        boOldVersion = True
                    End If 'Else same version and assume this upgrade is appropriate for this file version

                    With gridGases 'Gases and molecular weights
                        ' Gas rows 0 to 395 each hold two strings: column 3 (mole %) and column 6
                        ' (SS mole %). Row 396 is stored separately near the end of the file.
                        For i = 0 To 395
                            .Item(3, i).Value = br.ReadString
                            .Item(6, i).Value = br.ReadString
                        Next
                    End With

                    With gridFlowDropout 'Flowrates and dropouts
                        .Item(3, 0).Value = br.ReadString
                        .Item(4, 0).Value = br.ReadString
                        .Item(3, 1).Value = br.ReadString
                        .Item(4, 1).Value = br.ReadString
                    End With

                    cmbRelHumidity.SelectedIndex = .ReadInt32

                    ucATMPress.ReturnValue = .ReadSingle 'locate pressure
                    ' These five values are read only to keep the stream aligned. They are
                    ' discarded.
                    .ReadSingle()
                    .ReadSingle()
                    .ReadSingle()
                    .ReadSingle()
                    .ReadSingle()
                    AppUtilities.BaseTemperatureF = .ReadSingle 'basis temp
                    AppUtilities.BasePressurePSIA = .ReadSingle 'basis pres
                    ' The base temperature is stored in deg F and converted to R here, for example
                    ' 60 F to 519.67 R. The base pressure is used as read.
                    ucPs.BaseTemperatureR = ucPs.Convert(AppUtilities.BaseTemperatureF, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "R")
                    ucPs.BasePressurePSIA = AppUtilities.BasePressurePSIA

                    AppUtilities.VolumeFlowDisplayUnit = .ReadString 'labels
                    AppUtilities.MassFlowDisplayUnit = .ReadString
                    AppUtilities.GaugePressureDisplayUnit = .ReadString
                    AppUtilities.AbsPressureDisplayUnit = .ReadString
                    AppUtilities.TemperatureDisplayUnit = .ReadString
                    AppUtilities.DensityDisplayUnit = .ReadString
                    AppUtilities.SoundSpeedDisplayUnit = .ReadString
                    AppUtilities.EnthalpyDisplayUnit = .ReadString
                    AppUtilities.EntropyDisplayUnit = .ReadString
                    AppUtilities.ViscosityDisplayUnit = .ReadString
                    AppUtilities.ConductivityDisplayUnit = .ReadString
                    ' The flow grid now holds the file's flows, in the file's units.
                    AppUtilities.FlowGridVolumeUnit = AppUtilities.VolumeFlowDisplayUnit
                    AppUtilities.FlowGridMassUnit = AppUtilities.MassFlowDisplayUnit

                    For i = 0 To 13
                        DirectCast(mnuTempPressBase.DropDownItems.Item(i), ToolStripMenuItem).Checked = False
                    Next
                    ' The saved index must lie within the drop-down items. An out-of-range value
                    ' throws and resets the form through the Catch. All 14 items are unchecked
                    ' first, so exactly one ends up checked.
                    i = .ReadInt32
                    DirectCast(mnuTempPressBase.DropDownItems.Item(i), ToolStripMenuItem).Checked = True

                    ' 0 selects volumetric flow. Any other value selects mass flow.
                    i = .ReadInt32
                    If i = 0 Then
                        mnuVolFlowMode.Checked = True
                        mnuMassFlowMode.Checked = False
                    Else
                        mnuMassFlowMode.Checked = True
                        mnuVolFlowMode.Checked = False
                    End If

                    ' Each block from here on is optional and is read only if bytes remain. Files
                    ' that end early still load, with the remaining settings left as they were.
                    ' The blocks must keep this order.
                    If .BaseStream.Position < .BaseStream.Length Then
                        'Process information
                        For i = 0 To AppUtilities.Processes.Count - 1
                            With AppUtilities.Processes(i)
                                .AtmPressure = br.ReadSingle
                                .CompressorMassFlow = br.ReadSingle
                                .CompressorVolumeFlow = br.ReadSingle
                                .CoolerTemperature = br.ReadSingle
                                For j As Integer = 0 To .MainGasCAS.Count - 1 'Stream component information
                                    .MainGasCAS(j) = br.ReadString
                                    .MainGasAmounts(j) = br.ReadSingle
                                    .SideStreamCAS(j) = br.ReadString
                                    .SideStreamAmounts(j) = br.ReadSingle
                                Next
                                .DischargePressure = br.ReadSingle
                                .SuctionPressure = br.ReadSingle
                                .HumidityIndex = br.ReadInt32()
                                .SideStreamMassFlow = br.ReadSingle
                                .SideStreamVolumeFlow = br.ReadSingle
                                .SideStreamTemperature = br.ReadSingle
                                .SuctionTemperature = br.ReadSingle
                            End With
                        Next
                        ' _isFormReady stays False from the start of the read until it
                        ' succeeds, or until the form has been reset after a failure.
                        cmbProcessNum.SelectedIndex = 0
                        _selectedProcessIndex = 0
                        RestoreProcessState(0)

                    End If

                    ' The loop covers only row 396, which must exist in the grid. Files without it
                    ' keep whatever that row held.
                    If .BaseStream.Position < .BaseStream.Length Then 'Molecular weight backup
                        With gridGases 'Gases and molecular weights
                            For i = 396 To 396
                                .Item(3, i).Value = br.ReadString
                                .Item(6, i).Value = br.ReadString
                            Next
                        End With
                    End If

                    If .BaseStream.Position < .BaseStream.Length Then
                        optLite.Checked = .ReadBoolean
                        optDetailed.Checked = Not optLite.Checked
                    End If

                    If .BaseStream.Position < .BaseStream.Length Then
                        ' This boolean is read and discarded.
                        .ReadBoolean()

                        For i = 0 To AppUtilities.Processes.Count - 1
                            With AppUtilities.Processes(i)
                                For j As Integer = 0 To .FinalGasIDs.Count - 1
                                    .FinalGasIDs(j) = br.ReadString
                                    .FinalGasAmounts(j) = br.ReadSingle
                                Next
                            End With
                        Next
                    End If

                    If .BaseStream.Position < .BaseStream.Length Then 'process link flags
                        For i = 0 To AppUtilities.Processes.Count - 1
                            AppUtilities.Processes(i).IsLinked = .ReadBoolean
                        Next
                    End If

                    ' Saved process numbers replace the combo items as strings. ResetForm puts
                    ' them back to 1..n.
                    If .BaseStream.Position < .BaseStream.Length Then 'process nums
                        For i = 0 To cmbProcessNum.Items.Count - 1
                            cmbProcessNum.Items(i) = .ReadString
                        Next
                    End If

                    If .BaseStream.Position < .BaseStream.Length Then
                        AppUtilities.PowerDisplayUnit = .ReadString
                    End If
                End With 'br
            End Using

        Catch ex As Exception
            ' HasUnsavedChanges is cleared before ResetForm so the reset skips its unsaved-progress
            ' question. The reset also wipes any values read before the failure.
            MsgBox("Failed to load file. It is either corrupt or in a location that is not accessible.", MsgBoxStyle.OkOnly, "eRCM Thermo")
            AppUtilities.HasUnsavedChanges = False

            ResetForm()
            _isFormReady = True
            Exit Sub
        End Try

        ' The title shows the file path only after a successful load.
        Me.Text = "eRCM Thermodynamics for Compression     " & AppUtilities.CurrentFilePath

        If AppUtilities.CheckLicense() Then
            Me.Text = Me.Text & "    [Licensed to " & AppUtilities.License.UserData & "]"
        End If

        _isFormReady = True

        ApplyDisplayUnits()

        Try
            ' An exception here is shown but does not undo the load. The recent-file update below
            ' still runs.
            Recalculate()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        SetLastFolder(System.IO.Path.GetDirectoryName(AppUtilities.CurrentFilePath))
        AddRecentFile(AppUtilities.CurrentFilePath)

        ' The re-save offer comes only after the file is fully loaded and added to the recent
        ' list.
        If boOldVersion Then
            Dim acir As New ACI_Message_Box.ACIMsgBox
            If acir.Display("This file was saved in an older format. Do you want to save to the newer format now?", vbYesNo, "eRCM Thermo", "Yes", "No", "", Nothing, Nothing) = vbYes Then PromptSaveFilePath()
        End If

    End Sub

    Private Sub InitializeGrids()
        'Initialize objects with certain properties

        'gases
        Dim i As Integer

        With gridGases
            .Columns(1).Width = CInt(.Width * 0.1)

            For i = 3 To .ColumnCount - 1
                .Columns(i).Width = CInt(.Width * 0.095)
            Next

            ' ReDim takes an upper bound, so the array has one element more than there are
            ' columns. Only indices 0 to ColumnCount-1 are filled.
            ReDim _gasColumnWidths(.ColumnCount)
            For i = 0 To .ColumnCount - 1
                _gasColumnWidths(i) = .Columns(i).Width
            Next

            Try
                Dim myReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                    My.Application.Info.DirectoryPath & "\" & "ProSim_Gases.dat")
                myReader.TextFieldType = FileIO.FieldType.Delimited
                myReader.SetDelimiters(vbTab)
                Dim currentRow As String()

                'Loop through all fields in the file. 
                Dim databaseRow As Integer
                ' The first row is a header and is discarded.
                currentRow = myReader.ReadFields() 'First row

                Do While Not myReader.EndOfData
                    'the "Replace" function switches decimal points to the appropriate localized format
                    .Rows.Add(1)
                    currentRow = myReader.ReadFields()
                    ' Decimal points become the current culture's separator, for example "16.043"
                    ' becomes "16,043" under a comma culture. Fields 3, 5 and 6 are converted.
                    currentRow(3) = currentRow(3).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    currentRow(5) = currentRow(5).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    currentRow(6) = currentRow(6).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    ' A non-numeric row number throws. This lands in the Catch below.
                    databaseRow = CInt(currentRow(0)) 'row number in database

                    'gridGases[0,i] is Name
                    'gridGases[1,i] is Short name
                    'gridGases[2,i] is formula
                    'gridGases[9,i] is CAS Number
                    'gridGases[gridGases.ColumnCount-1,i] is the row number in the database
                    .Item(0, .RowCount - 1).Value = currentRow(2)
                    .Item(1, .RowCount - 1).Value = currentRow(3)
                    .Item(2, gridGases.RowCount - 1).Value = currentRow(4)
                    .Item(9, gridGases.RowCount - 1).Value = currentRow(1)
                    .Item(.ColumnCount - 1, .RowCount - 1).Value = currentRow(0)

                    ' Coloring follows the database row number, not the grid position. Rows 1 to
                    ' 37 keep the default color, 38 to 49 are light steel blue, and all others are
                    ' thistle.
                    If Not (databaseRow >= 1 And databaseRow <= 37) Then
                        If databaseRow >= 38 And databaseRow <= 49 Then
                            .Item(0, .RowCount - 1).Style.BackColor = Color.LightSteelBlue
                            .Item(1, .RowCount - 1).Style.BackColor = Color.LightSteelBlue
                            .Item(2, .RowCount - 1).Style.BackColor = Color.LightSteelBlue
                        Else
                            .Item(0, .RowCount - 1).Style.BackColor = Color.Thistle
                            .Item(1, .RowCount - 1).Style.BackColor = Color.Thistle
                            .Item(2, .RowCount - 1).Style.BackColor = Color.Thistle
                        End If
                    End If

                Loop
                ' Closed once read; an error ends the program, which releases the file.
                myReader.Close()
            Catch ex As Exception
                ' Any error while reading the gas table ends the application immediately.
                MsgBox("An error occurred trying to populate the gas table: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo")
                End
            End Try

            'Set all column headers to the alignment of their cells
            For i = 1 To .Columns.Count - 1
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
            Next
            'Change text for headers

            .Columns(3).HeaderText = "Mole" & vbNewLine & "%"
            .Columns(4).HeaderText = "Scrubber" & vbNewLine & "Liquid"
            .Columns(5).HeaderText = "Compress." & vbNewLine & "Gas"
            .Columns(6).HeaderText = "SS Mole" & vbNewLine & "%"
            .Columns(7).HeaderText = "Scrubber" & vbNewLine & "Liquid"
            .Columns(8).HeaderText = "Final" & vbNewLine & "Gas"
        End With
        'results
        With gridResults
            ' Thirteen result rows (0 to 12). gridResultsUnits later gets the same count.
            .Rows.Add(13)
            .Item(0, 0).Value = "Z (Compress.):"
            .Item(0, 1).Value = "Specific Gravity:"
            .Item(0, 2).Value = "Gas K (Cp/Cv):"
            .Item(0, 3).Value = "Gas Nt (Entropy):"
            .Item(0, 4).Value = "Gas Nv (Entropy):"
            .Item(0, 5).Value = "Cp:"
            .Item(0, 6).Value = "Cv:"
            .Item(0, 7).Value = "Actual Density:"
            .Item(0, 8).Value = "Sound Velocity:"
            .Item(0, 9).Value = "Enthalpy:"
            .Item(0, 10).Value = "Entropy:"
            .Item(0, 11).Value = "Viscosity:"
            .Item(0, 12).Value = "Thermal Cond.:"
            For i = 1 To .Columns.Count - 1
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
            Next

            .Columns(0).Width = CInt(.Width * 0.42)
            .Columns(1).Width = CInt(.Width * 0.27)
            .Columns(2).Width = CInt(.Width * 0.27)
            .Columns(3).Width = CInt(.Width * 0.27)

            ReDim _resultColumnWidths(.ColumnCount)
            For i = 0 To .ColumnCount - 1
                _resultColumnWidths(i) = .Columns(i).Width
            Next
        End With
        With gridFlowDropout
            .Rows.Add(3)
            ' Column 0 spans gas columns 0 to 2, and column i matches the width of gas column i+2.
            ' Flow column 1 therefore lines up under the mole % column.
            .Columns(0).Width = gridGases.Columns(0).Width + gridGases.Columns(1).Width + gridGases.Columns(2).Width
            For i = 1 To .ColumnCount - 1
                .Columns(i).Width = gridGases.Columns(i + 2).Width
                .Item(i, 0).Style.BackColor = Color.Silver
                .Item(i, 1).Style.BackColor = Color.Silver
                .Item(i, 2).Style.BackColor = Color.Silver
            Next
            .Item(0, 0).Value = "Mass Flow (" & AppUtilities.MassFlowDisplayUnit & "):"
            .Item(0, 1).Value = "Volumetric Flow (" & AppUtilities.VolumeFlowDisplayUnit & ")"
            ' A mass unit label containing "lb" selects GPM for dropout. Any other label selects
            ' LPM.
            If AppUtilities.MassFlowDisplayUnit.Contains("lb") Then
                .Item(0, 1).Value &= ", Dropout (GPM):"
            Else
                .Item(0, 1).Value &= ", Dropout (LPM):"
            End If
            .Item(0, 2).Value = "Mole Weight:"
            .Rows(2).ReadOnly = True
            For i = 1 To .Columns.Count - 1
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
            Next
            .ClearSelection()
        End With

        With gridResultsUnits
            .Rows.Add(gridResults.Rows.Count)
            .Columns(0).Width = .Width
        End With

    End Sub

#End Region


End Class
