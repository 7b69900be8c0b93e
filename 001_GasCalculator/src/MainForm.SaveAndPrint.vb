' Saves the current project as a binary file, builds a PDF report from RTF templates, prints plain
' report text page by page, and opens the compressor resources, license and about windows. Save
' collects values from the grids, unit settings, menus and every entry in AppUtilities.Processes,
' and writes them in one fixed sequence with BinaryWriter. That sequence of writes is the file
' layout, so a reader must take the fields back in the same order and with the same types. The
' report path puts the logo RTF and the text from BuildReport into template placeholders, converts
' the result, and opens the output file. Printing consumes PrintReportString across repeated
' PrintPage events until nothing is left.
Imports System.IO
Imports SubSystems.RP
Imports Nevron.Chart
Imports UnitConversion
Imports SubSystems
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the report text still waiting to be printed. Each PrintPage call cuts off the part it
    ''' drew, and printing stops once the string is empty.
    ''' </summary>
    Private PrintReportString As String
    ''' <summary>
    ''' Save sets this to True when it catches an exception and never sets it back to False.
    ''' </summary>
    Private _saveAborted As Boolean

    ''' <summary>
    ''' Supplies the output path for the PDF report.
    ''' </summary>
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog

    '''''''''''''''''''''''''''''''''''''
    '   Save Project to file path
    '''''''''''''''''''''''''''''''''''''
    Private Sub Save()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '   open binary file and write all input data for this project
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try
            Dim i As Integer
            Dim j As Integer

            ' Without a license the method returns before any file is opened, so the disk, the
            ' title bar and the unsaved-changes flag all stay as they were.
            If AppUtilities.CheckLicense() = False Then
                Dim myMsgBox As New ACI_Message_Box.ACIMsgBox

                Call myMsgBox.Display("File saving is disabled for non-licensed users. Please contact Fabrikam to enable this feature.")
                Exit Sub
            End If

            ' This call runs before the file is opened, so whatever it stores for the selected
            ' process is already in place when the process list is written below.
            Call SaveProcessState(_selectedProcessIndex)

            ' The project is written to a new file beside it first; the old file is replaced only
            ' once the new one is complete, so a failed save leaves it as it was.
            Dim newFile As String = AppUtilities.CurrentFilePath & ".tmp"

            ' FileMode.Create empties any .tmp file left by an earlier attempt. The Using block
            ' closes the stream before the move below, and the move could not take a file that is
            ' still open.
            Using writer As BinaryWriter = New BinaryWriter(File.Open(newFile, FileMode.Create, FileAccess.Write))
                'REVISION HISTORY
                writer.Write(My.Application.Info.Version.ToString)

                'GAS STREAM INFORMATION
                With gridGases
                    ' Rows 0 to 395 are written as a fixed block of two strings each, from columns
                    ' 3 and 6. An empty cell is written as an empty string, so every row takes the
                    ' same two slots.
                    For i = 0 To 395
                        If .Item(3, i).Value = Nothing Then
                            writer.Write("")
                        Else
                            writer.Write(.Item(3, i).Value.ToString)
                        End If

                        If .Item(6, i).Value = Nothing Then
                            writer.Write("")
                        Else
                            writer.Write(.Item(6, i).Value.ToString)
                        End If
                    Next
                End With

                ' Writes four strings from the first two rows, columns 3 and 4, in row order.
                With gridFlowDropout
                    If .Item(3, 0).Value = Nothing Then
                        writer.Write("")
                    Else
                        writer.Write(.Item(3, 0).Value.ToString)
                    End If

                    If .Item(4, 0).Value = Nothing Then
                        writer.Write("")
                    Else
                        writer.Write(.Item(4, 0).Value.ToString)
                    End If

                    If .Item(3, 1).Value = Nothing Then
                        writer.Write("")
                    Else
                        writer.Write(.Item(3, 1).Value.ToString)
                    End If

                    If .Item(4, 1).Value = Nothing Then
                        writer.Write("")
                    Else
                        writer.Write(.Item(4, 1).Value.ToString)
                    End If

                End With
                ' SelectedIndex is an Integer and is -1 when nothing is selected, so that value
                ' can also be saved.
                writer.Write(cmbRelHumidity.SelectedIndex)

                writer.Write(ucATMPress.ReturnValue)
                writer.Write(ucPs.ReturnValue)
                writer.Write(ucPd.ReturnValue)
                writer.Write(ucTs.ReturnValue)
                writer.Write(ucSSTs.ReturnValue)
                writer.Write(ucCooler.ReturnValue)
                writer.Write(AppUtilities.BaseTemperatureF)
                writer.Write(AppUtilities.BasePressurePSIA)
                writer.Write(AppUtilities.VolumeFlowDisplayUnit)
                writer.Write(AppUtilities.MassFlowDisplayUnit)
                writer.Write(AppUtilities.GaugePressureDisplayUnit)
                writer.Write(AppUtilities.AbsPressureDisplayUnit)
                writer.Write(AppUtilities.TemperatureDisplayUnit)
                writer.Write(AppUtilities.DensityDisplayUnit)
                writer.Write(AppUtilities.SoundSpeedDisplayUnit)
                writer.Write(AppUtilities.EnthalpyDisplayUnit)
                writer.Write(AppUtilities.EntropyDisplayUnit)
                writer.Write(AppUtilities.ViscosityDisplayUnit)
                writer.Write(AppUtilities.ConductivityDisplayUnit)

                ' Only the index of the first checked item is written. If no item is checked,
                ' nothing is written here and every later field moves forward.
                For i = 0 To mnuTempPressBase.DropDownItems.Count - 1
                    If CType(mnuTempPressBase.DropDownItems.Item(i), ToolStripMenuItem).Checked Then
                        writer.Write(i)
                        Exit For
                    End If
                Next

                ' The literals are Integers, so this field always takes four bytes: 0 for
                ' volume-flow mode and 1 otherwise.
                If mnuVolFlowMode.Checked Then
                    writer.Write(0)
                Else
                    writer.Write(1)
                End If
                'Write each Process row information
                For i = 0 To AppUtilities.Processes.Count - 1
                    With AppUtilities.Processes(i)
                        writer.Write(.AtmPressure)
                        writer.Write(.CompressorMassFlow)
                        writer.Write(.CompressorVolumeFlow)
                        writer.Write(.CoolerTemperature)
                        For j = 0 To .MainGasCAS.Count - 1
                            writer.Write(.MainGasCAS(j))
                            writer.Write(.MainGasAmounts(j))
                            writer.Write(.SideStreamCAS(j))
                            writer.Write(.SideStreamAmounts(j))
                        Next
                        'Flow Leak information
                        writer.Write(.DischargePressure)
                        writer.Write(.SuctionPressure)
                        writer.Write(.HumidityIndex)
                        writer.Write(.SideStreamMassFlow)
                        writer.Write(.SideStreamVolumeFlow)
                        writer.Write(.SideStreamTemperature)
                        writer.Write(.SuctionTemperature)
                    End With
                Next

                'LIQUID STREAM INFORMATION 
                With gridGases
                    ' Row 396 is written apart from the gas rows, after all the process blocks, in
                    ' the same two-string form.
                    For i = 396 To 396
                        If .Item(3, i).Value = Nothing Then
                            writer.Write("")
                        Else
                            writer.Write(.Item(3, i).Value.ToString)
                        End If
                        If .Item(6, i).Value = Nothing Then
                            writer.Write("")
                        Else
                            writer.Write(.Item(6, i).Value.ToString)
                        End If
                    Next
                End With
                ' Writes two one-byte Boolean fields: the optLite state, then a constant False.
                writer.Write(optLite.Checked)
                writer.Write(False)

                'Bank Stream
                For i = 0 To AppUtilities.Processes.Count - 1
                    With AppUtilities.Processes(i)
                        For j = 0 To .FinalGasIDs.Count - 1
                            writer.Write(.FinalGasIDs(j))
                            writer.Write(.FinalGasAmounts(j))
                        Next
                    End With
                Next

                'Process link flags
                For i = 0 To AppUtilities.Processes.Count - 1
                    With AppUtilities.Processes(i)
                        writer.Write(.IsLinked)
                    End With
                Next

                ' Writes the text of each process combo item. The item count is not stored.
                For i = 0 To cmbProcessNum.Items.Count - 1
                    writer.Write(cmbProcessNum.Items.Item(i).ToString())
                Next
                ' The power unit is the last field, after every earlier one.
                writer.Write(AppUtilities.PowerDisplayUnit)
            End Using
            ' File.Move throws if the target exists, so the old project is deleted first and the
            ' finished .tmp file then takes its name.
            If System.IO.File.Exists(AppUtilities.CurrentFilePath) Then
                File.Delete(AppUtilities.CurrentFilePath)
            End If
            File.Move(newFile, AppUtilities.CurrentFilePath)

            ' Rebuilds the window title from the saved path and adds the license holder when the
            ' license check passes.
            Me.Text = "eRCM Thermodynamics for Compression     " & AppUtilities.CurrentFilePath

            If AppUtilities.CheckLicense() = True Then
                Me.Text = Me.Text & "    " & "[" & "Licensed to " & AppUtilities.License.UserData & "]"
            End If

            ' Records the folder for the next file dialog and adds the path to the recent-files
            ' list.
            SetLastFolder(System.IO.Path.GetDirectoryName(AppUtilities.CurrentFilePath))
            Call AddRecentFile(AppUtilities.CurrentFilePath)

            ' Reached only after the file has been written and moved, so a failed save leaves the
            ' unsaved-changes flag set.
            AppUtilities.HasUnsavedChanges = False
        Catch ex As Exception
            ' Any failure from opening the file to the move ends here. The .tmp file can be left
            ' on disk.
            MsgBox("Failed to save file: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo")
            _saveAborted = True
        End Try

    End Sub

    ''' <summary>
    ''' If the window is already showing, setting TopMost on and then off brings it to the front
    ''' without creating another one. Otherwise a new window is centered over the main form.
    ''' </summary>
    Private Sub mnuCompRes_Click(sender As System.Object, e As System.EventArgs) Handles mnuCompRes.Click

        If _compressorMain.Visible = True Then
            _compressorMain.TopMost = True
            _compressorMain.TopMost = False
            Exit Sub
        End If

        _compressorMain = New Compressor_Resources.frmCompressorResourcesMain
        ' For example, a main form at X=100 that is 800 wide, with a 400-wide child, gives X = 100
        ' + (800 - 400) / 2 = 300.
        _compressorMain.Location = New System.Drawing.Point(Me.Location.X + (Me.Width - _compressorMain.Width) / 2, Me.Location.Y + (Me.Height - _compressorMain.Height) / 2)
        _compressorMain.Show()

    End Sub

    ''' <summary>
    ''' Shows the license form for viewing only: the text box and the reject button are hidden, and
    ''' the accept button reads Ok.
    ''' </summary>
    Private Sub mnuLicense_Click(sender As System.Object, e As System.EventArgs) Handles mnuLicense.Click

        Dim dlgLicense As New LicenseForm
        dlgLicense.TextBox1.Visible = False
        dlgLicense.cmdAccept.Text = "Ok"
        dlgLicense.cmdReject.Visible = False

        dlgLicense.ShowDialog(Me)

    End Sub

    Private Sub mnuAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuAbout.Click

        Dim Dlgabout As New AboutForm

        Dlgabout.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Returns the text of the logo RTF from the first "{\pict" group to the end, with every
    ''' "\par}" removed.
    ''' </summary>
    Private Function ReadLogoPicture() As String
        Dim pictStart As Integer
        Dim rtf As String
        Dim subRTF As String

        Try

            ' A missing file, or text without "{\pict" (IndexOf gives -1 and Substring throws),
            ' makes the function return an empty string, so the report goes out without a logo.
            Using sr = New StreamReader(File.Open(AppUtilities.ProgramFolder & "ACIRptLogo.rtf", FileMode.Open, FileAccess.Read, FileShare.Read))
                rtf = sr.ReadToEnd
            End Using

            pictStart = rtf.IndexOf("{\pict")
            subRTF = rtf.Substring(pictStart)
            subRTF = subRTF.Replace("\par}", "")

        Catch e As Exception
            subRTF = ""
        End Try

        Return subRTF

    End Function

    ''' <summary>
    ''' Builds the report by asking for an output path, filling the placeholders in the report
    ''' template, converting the RTF in memory, writing the file and opening it. Cancelling the
    ''' dialog ends the method before any file is read.
    ''' </summary>
    Private Sub mnuPrintReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuPrintReport.Click

        Dim placeholder As String
        Dim ACIRptLogoTemplate As String
        Dim ReportTemplate As String
        Dim RTFString As String
        Dim convertedReport As String
        Dim placeholderIndex As Integer
        Dim ReportString As String


        Rpn.RpsSetLicenseInfo("YOUR-LICENSE-KEY", "YOUR-LICENSE-ID", "Fabrikam Ltd.")

        Dim rtfToPdf As New Rpn
        Dim ReportFileSavePath As String

        Try

            If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ReportFileSavePath = SaveFileDialog2.FileName

            Using sr = New StreamReader(File.Open(AppUtilities.ProgramFolder & "ReportTemplate.rtf", FileMode.Open, FileAccess.Read, FileShare.Read))
                ReportTemplate = sr.ReadToEnd
            End Using


            Using sr1 = New StreamReader(File.Open(AppUtilities.ProgramFolder & "ACIRptLogo.rtf", FileMode.Open, FileAccess.Read, FileShare.Read))
                ACIRptLogoTemplate = sr1.ReadToEnd
            End Using


            RTFString = ReadLogoPicture()


            'Insert Logo
            placeholder = "[ACILOGO]"
            ReportString = ReportTemplate

            placeholderIndex = ReportString.IndexOf(placeholder, 0)
            ' Only the first occurrence of the placeholder is replaced. A result of -1 means the
            ' placeholder is absent, and the template is kept unchanged. A well-formed RTF
            ' template begins with "{", so a match cannot be at position 0.
            If placeholderIndex > 0 Then
                ReportString = ReportString.Remove(placeholderIndex, placeholder.Length)
                ReportString = ReportString.Insert(placeholderIndex, RTFString)
            End If

            RTFString = BuildReport("  ")
            ' Turns the plain-text line breaks from BuildReport into RTF \line control words. The
            ' spaces on both sides keep each control word apart from the text around it.
            RTFString = RTFString.Replace(vbCrLf, " \line ")

            'Insert Report
            placeholder = "[REPORT]"
            placeholderIndex = ReportString.IndexOf(placeholder, 0)
            If placeholderIndex > 0 Then
                ReportString = ReportString.Remove(placeholderIndex, placeholder.Length)
                ReportString = ReportString.Insert(placeholderIndex, RTFString)
            End If

            ' The whole report is converted in memory before the file is written, so a conversion
            ' error leaves no output file.
            convertedReport = rtfToPdf.RpsConvertBuffer(ReportString)

            'Write the PDF file
            rtfToPdf.RpsWriteToFile(ReportFileSavePath, convertedReport)

            'View the PDF file
            System.Diagnostics.Process.Start(ReportFileSavePath)

        Catch ex As Exception
            ' An error from any step, including a missing template file, ends here and shows its
            ' message instead of the report.
            Dim dlgACIMsgBox As New ACI_Message_Box.ACIMsgBox
            dlgACIMsgBox.Display("Failed to create report: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo")
        End Try

    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Example: if 5000 characters remain and the measure finds that 3200 fit inside the
        ' margins, this page draws them and the next page starts with the other 1800.
        Dim printFont As New Font("Courier New", 9)
        Dim charactersOnPage As Integer = 0
        Dim linesPerPage As Integer = 0

        ' * Calculate the number of characters and lines
        ' that fit within the MarginBounds object.
        e.Graphics.MeasureString(PrintReportString, printFont,
            e.MarginBounds.Size, StringFormat.GenericTypographic, charactersOnPage, linesPerPage)

        ' Print the lines of text that
        ' fit on the current page.
        e.Graphics.DrawString(PrintReportString, printFont,
            Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        ' A new font is created and disposed on each page, so none is kept between PrintPage
        ' events.
        printFont.Dispose()

        ' * Update the string variable so that the next
        ' time around, the subset string that has already been
        ' printed is removed.
        PrintReportString = PrintReportString.Substring(charactersOnPage)

        ' Print another page if there is any
        ' remaining text to display.
        e.HasMorePages = (PrintReportString.Length > 0)

    End Sub
End Class
