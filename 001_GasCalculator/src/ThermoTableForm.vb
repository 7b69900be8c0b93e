''' <summary>
''' Builds a temperature by pressure grid for one of four gas streams. At each grid point it runs an
''' SFAStreamCalculator TP flash to get compressibility, entropy and liquid dropout, and writes the
''' three results as tab-separated tables to a file the user picks. On load the inputs are filled
''' from AppUtilities.CurrentMatrix, and leaving an input refreshes the suggested counts, the step
''' sizes and the size estimate. cmdPlot_Click validates the inputs, stores them back into
''' CurrentMatrix, fills its three arrays cell by cell and then calls WriteTable once per table. The
''' selected stream lives in AppUtilities.ThermoTableStream, and the Esc key stops a run through the
''' shared cancelRequested flag.
''' </summary>
Public Class ThermoTableForm
    ''' <summary>
    ''' Set by the Esc key handler and polled after every cell in cmdPlot_Click, which clears it
    ''' before each run.
    ''' </summary>
    Private cancelRequested As Boolean
    Private Sub ThermoTableForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Setting the index raises GasComboBox_SelectedIndexChanged, so the form opens on stream 1
        ' with AppUtilities.ThermoTableStream already set to match.
        GasComboBox.SelectedIndex = 1
        ' Both pressure inputs take the atmospheric pressure currently entered on the main form.
        Me.ucPMin.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        Me.ucPMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue

        Me.ucPMin.DisplayUnit = AppUtilities.GaugePressureDisplayUnit
        Me.ucPMax.DisplayUnit = AppUtilities.GaugePressureDisplayUnit

        Me.ucTMin.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        Me.ucTMax.DisplayUnit = AppUtilities.TemperatureDisplayUnit

        Me.ucDeltaT.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        ' The pressure step uses the absolute unit, because a difference of two gauge pressures
        ' carries no atmospheric offset.
        Me.ucDeltaP.DisplayUnit = AppUtilities.AbsPressureDisplayUnit
        If AppUtilities.GaugePressureDisplayUnit.ToUpper = "PSIG" Then
            Me.lblIdealDeltaPress.Text = "(Ideally from 1 to 20 psi)"
        Else
            Me.lblIdealDeltaPress.Text = "(Ideally from 5 to 150 kPa)"
        End If
        ' These are the values cmdPlot_Click stored on its last run, so reopening the form shows
        ' the previous grid.
        With AppUtilities.CurrentMatrix
            Me.ucPMin.ReturnValue = .PressureMin
            Me.ucPMax.ReturnValue = .PressureMax

            Me.ucTMin.ReturnValue = .TemperatureMin
            Me.ucTMax.ReturnValue = .TemperatureMax

            Me.ucNumCols.ReturnValue = .ColumnCount
            Me.ucNumRows.ReturnValue = .RowCount
        End With
        Me.ucPMin.Select()

        ' Runs the same three refreshes as UnitControl_Leave, so the hints are correct before any
        ' field is edited.
        Me.UpdateSuggestedCounts()
        Me.UpdateDeltas()
        Me.UpdateEstimatedFileSize()
    End Sub
    Private Sub GasComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GasComboBox.SelectedIndexChanged
        ' The chosen stream (0 main, 1 compressor, 2 side stream, 3 final) selects the table's gas.
        AppUtilities.ThermoTableStream = GasComboBox.SelectedIndex
    End Sub
    Private Sub cmbClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmbClose.Click
        Me.Close()
    End Sub
    Private Sub ThermoTableForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            cancelRequested = True
        End If
    End Sub
    Private Sub UnitControl_EnterKeyPressed(ByVal sender As Object) Handles ucPMin.EnterKeyPressed, ucPMax.EnterKeyPressed, ucTMin.EnterKeyPressed, ucTMax.EnterKeyPressed, ucNumCols.EnterKeyPressed, ucNumRows.EnterKeyPressed
        ' Moving focus raises Leave on the sender, which refreshes the suggested counts, the steps
        ' and the size estimate.
        Me.SelectNextControl(sender, True, True, True, True)
    End Sub
    Private Sub UnitControl_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ucTMin.Leave, ucPMin.Leave, ucTMax.Leave, ucPMax.Leave, ucNumCols.Leave, ucNumRows.Leave, ucDeltaP.Leave, ucDeltaT.Leave
        Me.UpdateSuggestedCounts()
        Me.UpdateDeltas()
        Me.UpdateEstimatedFileSize()
    End Sub
    ''' <summary>
    ''' Suggests one grid point per 2 units of range plus one for the end point. For example,
    ''' pressures from 0 to 100 give 100 / 2 + 1 = 51 rows. Row suggestions are clamped to 5..2001
    ''' and column suggestions to 5..601.
    ''' </summary>
    Private Sub UpdateSuggestedCounts()
        Dim suggested As Integer
        suggested = CInt((Me.ucPMax.ReturnValue - Me.ucPMin.ReturnValue) / 2 + 1)
        If suggested < 5 Then
            suggested = 5
        End If
        If suggested > 2001 Then
            suggested = 2001
        End If
        Me.lblSuggestedRows.Text = "Suggested: " & suggested
        suggested = CInt((Me.ucTMax.ReturnValue - Me.ucTMin.ReturnValue) / 2 + 1)
        If suggested < 5 Then
            suggested = 5
        End If
        If suggested > 601 Then
            suggested = 601
        End If
        Me.lblSuggestedCols.Text = "Suggested: " & suggested
    End Sub
    Private Sub UpdateDeltas()
        ' Spacing between neighbouring grid points, with the range split into count - 1 intervals.
        ' For example, 40 to 140 over 51 columns gives 100 / 50 = 2.
        Me.ucDeltaT.ReturnValue = (Me.ucTMax.ReturnValue - Me.ucTMin.ReturnValue) / (Me.ucNumCols.ReturnValue - 1)
        Me.ucDeltaP.ReturnValue = (Me.ucPMax.ReturnValue - Me.ucPMin.ReturnValue) / (Me.ucNumRows.ReturnValue - 1)
    End Sub
    Private Sub UpdateEstimatedFileSize()
        ' Assumes 8 bytes per cell. For example, 51 × 51 = 2601 cells × 8 / 1024 ≈ 20.3, which the
        ' format shows as 20 Kb.
        Me.lblEstimatedFileSize.Text = "Estimated File Size: " & Format(Me.ucNumCols.ReturnValue * Me.ucNumRows.ReturnValue * 8 / 1024, "#############0") & " Kb"
    End Sub
    Private Sub cmdPlot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPlot.Click
        Dim total As Integer = CInt(Me.ucNumRows.ReturnValue * Me.ucNumCols.ReturnValue)
        Dim SFAThermoCalcTPEP1 As New SFAStreamCalculator.SFAStreamCalculator
        Dim msgDialog As New ACI_Message_Box.ACIMsgBox
        ' A grid with zero or negative rows or columns gives a non-positive product, and nothing
        ' is computed.
        If total <= 0 Then
            msgDialog.Display("Total number of cells must be greater than 0!", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok")
            Exit Sub
        End If
        ' Each stream needs a valid composition before the save dialog opens.
        Select Case AppUtilities.ThermoTableStream
            Case 0
                If Not AppUtilities.IsMainGasValid Then
                    MsgBox("Unable to create table for main gas input. Verify you have a valid gas composition.", MsgBoxStyle.OkOnly, "eRCM Thermo")
                    Exit Sub
                End If
            Case 1
                If Not AppUtilities.IsCompressorGasValid Then
                    MsgBox("Unable to create table for main gas compressor. Verify you have a valid gas composition.", MsgBoxStyle.OkOnly, "eRCM Thermo")
                    Exit Sub
                End If
            Case 2
                If Not AppUtilities.IsSideStreamValid Then
                    MsgBox("Unable to create table for main side stream gas input. Verify you have a valid side stream gas composition.", MsgBoxStyle.OkOnly, "eRCM Thermo")
                    Exit Sub
                End If
            Case 3
                If Not AppUtilities.IsFinalGasValid Then
                    MsgBox("Unable to create table for main gas final. Verify you have a valid gas composition.", MsgBoxStyle.OkOnly, "eRCM Thermo")
                    Exit Sub
                End If
        End Select
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        ' The inputs are written into CurrentMatrix before the range check, so they are stored
        ' even when the check rejects them.
        With AppUtilities.CurrentMatrix
            .ColumnCount = CInt(Me.ucNumCols.ReturnValue)
            .RowCount = CInt(Me.ucNumRows.ReturnValue)
            .PressureMax = Me.ucPMax.ReturnValue
            .PressureMin = Me.ucPMin.ReturnValue
            .TemperatureMax = Me.ucTMax.ReturnValue
            .TemperatureMin = Me.ucTMin.ReturnValue
            If .PressureMax < .PressureMin Or .TemperatureMax < .TemperatureMin Then
                msgDialog.Display("Invalid ranges! Maximum must be greater than minimum.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok")
                Exit Sub
            End If
            ' Arrays are indexed (column, row), which is (temperature index, pressure index), and
            ' ReDim clears every cell to zero.
            ReDim .Compressibility(CInt(Me.ucNumCols.ReturnValue - 1), CInt(Me.ucNumRows.ReturnValue - 1))
            ReDim .DropoutFraction(CInt(Me.ucNumCols.ReturnValue - 1), CInt(Me.ucNumRows.ReturnValue - 1))
            ReDim .Entropy(CInt(Me.ucNumCols.ReturnValue - 1), CInt(Me.ucNumRows.ReturnValue - 1))
            ' The steps use the same formula as UpdateDeltas.
            .TemperatureStep = (.TemperatureMax - .TemperatureMin) / (.ColumnCount - 1)
            .PressureStep = (.PressureMax - .PressureMin) / (.RowCount - 1)
            ' The bar has 10 steps, advanced about once every tenth of the cells.
            Me.ProgressBar1.Minimum = 0
            Me.ProgressBar1.Maximum = 10
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Visible = True
            Me.lblEstimatedFileSize.Visible = False
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()


            Dim x, y As Integer
            Dim TIter, PIter As Single
            SFAThermoCalcTPEP1.FlashIsLLV = True
            SFAThermoCalcTPEP1.NumericalParameters.NormalizationThreshold = 1

            Dim count As Integer

            count = 0
            Select Case AppUtilities.ThermoTableStream
                ' Compound IDs are set once per run. The amounts are then reloaded inside the
                ' loop, so every flash starts from the stream's stored composition.
                Case 0 : SFAThermoCalcTPEP1.SetDryCompoundIDs(AppUtilities.MainGasCAS)
                Case 1 : SFAThermoCalcTPEP1.SetDryCompoundIDs(AppUtilities.CompressorGasCAS)
                Case 2 : SFAThermoCalcTPEP1.SetDryCompoundIDs(AppUtilities.SideStreamCAS)
                Case 3 : SFAThermoCalcTPEP1.SetDryCompoundIDs(AppUtilities.FinalGasCAS)
            End Select
            cancelRequested = False
            For x = 0 To CInt(Me.ucNumCols.ReturnValue - 1)
                TIter = .TemperatureMin + .TemperatureStep * x
                For y = 0 To CInt(Me.ucNumRows.ReturnValue - 1)
                    Select Case AppUtilities.ThermoTableStream
                        Case 0
                            ' Only the main gas switches between wet and dry amounts; the other
                            ' streams always load wet amounts.
                            If AppUtilities.IsWetGas Then
                                SFAThermoCalcTPEP1.SetWetCompoundAmounts(AppUtilities.MainGasAmounts)
                            Else
                                SFAThermoCalcTPEP1.SetDryCompoundAmounts(AppUtilities.MainGasAmounts)
                            End If
                        Case 1 : SFAThermoCalcTPEP1.SetWetCompoundAmounts(AppUtilities.CompressorGasAmounts)
                        Case 2 : SFAThermoCalcTPEP1.SetWetCompoundAmounts(AppUtilities.SideStreamAmounts)
                        Case 3
                            ' The final gas also resets its compound IDs before every cell.
                            SFAThermoCalcTPEP1.SetDryCompoundIDs(AppUtilities.FinalGasCAS)
                            SFAThermoCalcTPEP1.SetWetCompoundAmounts(AppUtilities.FinalGasAmounts)
                    End Select
                    PIter = .PressureMin + .PressureStep * y
                    ' Grid values are treated as deg F and psiG and converted to K and atm. ucPMin
                    ' is used here only as a unit converter.
                    SFAThermoCalcTPEP1.CalculationTemperature = Me.ucPMin.Convert(TIter, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K") 'K
                    ' Pressure is floored at 0.1 atm, so a gauge value near full vacuum, which
                    ' converts to about 0 atm, is flashed at 0.1 atm.
                    SFAThermoCalcTPEP1.CalculationPressure = Math.Max(CDbl(Me.ucPMin.Convert(PIter, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm")), 0.1) 'atm
                    SFAThermoCalcTPEP1.CalculationFlowrate = 100
                    Try
                        SFAThermoCalcTPEP1.TPFlash()
                        ' The stored value is one hundredth of LiquidDropOut; it is written under
                        ' the Dropout Fraction heading.
                        .DropoutFraction(x, y) = SFAThermoCalcTPEP1.LiquidDropOut * 0.01
                        .Compressibility(x, y) = SFAThermoCalcTPEP1.GasCompressibilityFactor
                        .Entropy(x, y) = SFAThermoCalcTPEP1.GasMassEntropy
                        ' With 2601 cells the threshold is 260.1, so the bar moves once every 262
                        ' cells. DoEvents runs only then, so the Esc key is seen only at those
                        ' points and at the end of each column.
                        If (count > total / 10) Then
                            count = 0
                            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                            Application.DoEvents()
                        Else
                            count += 1
                        End If
                        ' Exits only the pressure loop; the check after the loop then leaves the
                        ' temperature loop.
                        If cancelRequested Then Exit For
                    Catch ex As Exception
                        ' A failed flash leaves zeros in its cell, and the cell still counts
                        ' toward the progress bar.
                        .DropoutFraction(x, y) = 0
                        .Compressibility(x, y) = 0
                        .Entropy(x, y) = 0
                        If (count > total / 10) Then
                            count = 0
                            Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                            Application.DoEvents()
                        Else
                            count += 1
                        End If
                        If cancelRequested Then Exit For
                    End Try
                Next
                Application.DoEvents()
                If cancelRequested Then Exit For
            Next
            ' After a cancel the cells not yet reached keep the zeros from ReDim, and the file is
            ' still written.
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Application.DoEvents()

            ' An existing file is deleted first, and FileMode.Create truncates one that could not
            ' be, so a shorter table never leaves old text at the end.
            If System.IO.File.Exists(Me.SaveFileDialog1.FileName) Then
                Try
                    System.IO.File.Delete(Me.SaveFileDialog1.FileName)
                Catch ex As Exception
                    ' A failed delete only reports the error; the write below still runs.
                    MsgBox("Failed to delete existing file: " & ex.Message)
                End Try
            End If

            ' A write that fails still closes the file and puts the cursor and progress bar back.
            Try
                ' The three tables are written back to back in a fixed order: Z, entropy, then
                ' dropout fraction.
                Using writer As New System.IO.StreamWriter(System.IO.File.Open(Me.SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write))
                    Call Me.WriteTable(writer, 0)
                    Call Me.WriteTable(writer, 1)
                    Call Me.WriteTable(writer, 2)
                End Using
            Finally
                Me.Cursor = Cursors.Default
                Me.ProgressBar1.Visible = False
                Me.lblEstimatedFileSize.Visible = True
            End Try
            Application.DoEvents()
            ' Enabled once the tables are written, also after Esc stops a run. TextAltered disables
            ' it again when any input changes.
            Me.Panel1.Enabled = True
            msgDialog.Display("Tables generated:" & vbCrLf & vbCrLf & Me.SaveFileDialog1.FileName, MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok")
        End With
    End Sub
    ''' <summary>
    ''' Writes one table for tableIndex 0 (compressibility), 1 (entropy) or 2 (dropout fraction).
    ''' The table has a header of units, ranges and counts, then a row of temperatures headed "P /
    ''' T", then one line per pressure starting with that pressure. Axis and range values are
    ''' converted from deg F and psiG to the display units. Cell values are written unconverted.
    ''' </summary>
    Private Sub WriteTable(ByVal writer As System.IO.StreamWriter, ByVal tableIndex As Integer)
        Dim output As String
        Dim x, y As Integer
        Dim axisValue As Single
        With AppUtilities.CurrentMatrix
            ' cmdPlot_Click passes only the indices 0, 1 and 2.
            If tableIndex = 0 Then output = "Z Table" & vbCrLf
            If tableIndex = 1 Then output = "Entropy Table" & vbCrLf
            If tableIndex = 2 Then output = "Dropout Fraction Table" & vbCrLf

            output &= "Pressure Units:" & vbTab & AppUtilities.GaugePressureDisplayUnit & vbCrLf
            output &= "Temperature Units:" & vbTab & AppUtilities.TemperatureDisplayUnit & vbCrLf

            output &= "T Min:" & vbTab & Format(Me.ucPMin.Convert(.TemperatureMin, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", AppUtilities.TemperatureDisplayUnit), "#####0.0") & vbCrLf
            output &= "T Max:" & vbTab & Format(Me.ucPMin.Convert(.TemperatureMax, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", AppUtilities.TemperatureDisplayUnit), "#####0.0") & vbCrLf
            output &= "P Min:" & vbTab & Format(Me.ucPMin.Convert(.PressureMin, UnitConversion.UnitTypeEnum.TypePressure, "psiG", AppUtilities.GaugePressureDisplayUnit), "########0.0000") & vbCrLf
            output &= "P Max:" & vbTab & Format(Me.ucPMin.Convert(.PressureMax, UnitConversion.UnitTypeEnum.TypePressure, "psiG", AppUtilities.GaugePressureDisplayUnit), "########0.0000") & vbCrLf
            output &= "Rows:" & vbTab & .RowCount & vbCrLf
            output &= "Cols:" & vbTab & .ColumnCount & vbCrLf & vbCrLf
            ' Index -1 is the corner cell, so the header line holds one more field than there are
            ' columns; every field, the last included, ends with a tab.
            For x = -1 To .ColumnCount - 1
                If x = -1 Then
                    output &= "P / T" & vbTab
                Else
                    axisValue = .TemperatureMin + .TemperatureStep * x
                    ' axisValue is a Single, so the formatted text is parsed back to a number and
                    ' written without the format's trailing zeros. For example, 50.0 is written as
                    ' 50.
                    axisValue = Format(Me.ucPMin.Convert(axisValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", AppUtilities.TemperatureDisplayUnit), "#####0.0")
                    output &= axisValue & vbTab
                End If
            Next
            writer.WriteLine(output)
            output = ""
            For y = 0 To .RowCount - 1
                For x = -1 To .ColumnCount - 1
                    If x = -1 Then
                        ' The row's pressure is rebuilt from PressureMin and PressureStep, the
                        ' same way cmdPlot_Click computed it for the flash.
                        axisValue = .PressureMin + .PressureStep * y
                        axisValue = Format(Me.ucPMin.Convert(axisValue, UnitConversion.UnitTypeEnum.TypePressure, "psiG", AppUtilities.GaugePressureDisplayUnit), "########0.0000")
                        output &= axisValue & vbTab
                    Else
                        ' x walks the temperature columns within one pressure row, matching the
                        ' (column, row) order of the arrays.
                        If tableIndex = 0 Then output &= .Compressibility(x, y) & vbTab
                        If tableIndex = 1 Then output &= .Entropy(x, y) & vbTab
                        If tableIndex = 2 Then output &= .DropoutFraction(x, y) & vbTab
                    End If
                Next
                writer.WriteLine(output)
                output = ""
            Next
            ' Two extra line breaks after the grid leave blank lines before the next table.
            output &= vbCrLf & vbCrLf
            Call writer.WriteLine(output)
        End With
    End Sub
    ''' <summary>
    ''' Each edit recomputes only the steps; the suggested counts and the size estimate wait for
    ''' Leave.
    ''' </summary>
    Private Sub UnitControl_TextAltered(ByVal sender As Object) Handles ucPMin.TextAltered, ucPMax.TextAltered, ucTMin.TextAltered, ucTMax.TextAltered, ucNumRows.TextAltered, ucNumCols.TextAltered
        Me.Panel1.Enabled = False
        Me.UpdateDeltas()
    End Sub
    Private Sub cmdSaveTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveTable.Click
    End Sub
End Class
