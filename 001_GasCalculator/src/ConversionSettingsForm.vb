' Collects the pressure and temperature limits and grid sizes for up to three stages, derives the
' pressure and temperature step sizes, and on Plot builds nine tables of flash results for stage
' 1, which it then writes to a binary file. UpdateStageDerivedValues must run before
' LoadStageInputs, so that the steps copied into _stageData match the current limits and counts.
' OnPlotClicked then fills _stageData. For each table it flashes one center point, then walks a
' pressure-temperature grid, feeding each point the gas left by the point before. SaveStageData
' writes the finished _stageData only when the run was not cancelled.
Imports UnitConversion
Imports System.IO


Partial Public Class ConversionSettingsForm


    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    Friend WithEvents ucStg3PsMax As UnitConvert
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
#End Region


    ''' <summary>
    ''' Holds the stage 1 limits, grid sizes, steps, the nine center points and the nine result
    ''' tables. LoadStageInputs and the plot loop fill it, and SaveStageData writes it exactly as
    ''' they left it.
    ''' </summary>
    Private _stageData As AppUtilities.ProfileConfig
    ''' <summary>
    ''' Cleared at the start of each plot run and read inside the grid loops. Once it is true, the
    ''' run stops and the save is skipped.
    ''' </summary>
    Private _cancelRequested As Boolean

    ''' <summary>
    ''' Picks the ideal-step hint to match the gauge display unit and gives every pressure control
    ''' the main form's atmospheric pressure. It also sizes Tables to indices 0 to 9, so tables 1 to
    ''' 9 can be addressed by their own numbers; index 0 is sized later but never filled or saved.
    ''' </summary>
    Private Sub OnFormLoad(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If AppUtilities.GaugePressureDisplayUnit.ToUpper() = "PSIG" Then
            lblStg1IdealDeltaPress.Text = "(Ideally from 1 to 20 psi)"
        Else
            lblStg1IdealDeltaPress.Text = "(Ideally from 5 to 150 kPa)"
        End If
        lblStg2IdealDeltaPress.Text = lblStg1IdealDeltaPress.Text
        lblStg3IdealDeltaPress.Text = lblStg1IdealDeltaPress.Text
        ucStg1PsMin.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg1PsMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg1PdMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg2PsMin.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg2PsMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg2PdMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg3PsMin.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg3PsMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ucStg3PdMax.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue
        ReDim _stageData.Tables(9)
        ' Index 0 means one stage, so OnStageCountChanged shows only the stage 1 panel when this
        ' changes the index. The stage 1 steps are then derived before the size estimate runs.
        cmbNumStages.SelectedIndex = 0
        UpdateStageDerivedValues(1)
        UpdateEstimatedFileSize()
    End Sub

    ''' <summary>
    ''' Each panel is shown once the chosen count reaches it, so index 2 shows all three.
    ''' </summary>
    Private Sub OnStageCountChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNumStages.SelectedIndexChanged
        pnlStg1.Visible = (cmbNumStages.SelectedIndex >= 0)
        pnlStg2.Visible = (cmbNumStages.SelectedIndex >= 1)
        pnlStg3.Visible = (cmbNumStages.SelectedIndex >= 2)
    End Sub

    ''' <summary>
    ''' Only the stage 1 panel is read.
    ''' </summary>
    Private Sub LoadStageInputs()
        Dim iCurStage As Integer
        Dim pnl As Panel
        Dim utTemp As UnitConvert

        ' The loop runs once per chosen stage, but only its first pass copies anything.
        For iCurStage = 1 To cmbNumStages.SelectedIndex + 1
            pnl = CType(AppUtilities.FindControlByName(Me, "pnlStg" & iCurStage), Panel)
            If iCurStage = 1 Then
                With _stageData
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "Cols"), UnitConvert)
                    .ColumnCount = CInt(utTemp.ReturnValue)
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "Rows"), UnitConvert)
                    .RowCount = CInt(utTemp.ReturnValue)
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "PdMax"), UnitConvert)
                    .DischargePressureMax = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "PsMax"), UnitConvert)
                    .SuctionPressureMax = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "PsMin"), UnitConvert)
                    .SuctionPressureMin = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "TdMax"), UnitConvert)
                    .DischargeTemperatureMax = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "TsMax"), UnitConvert)
                    .SuctionTemperatureMax = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "TsMin"), UnitConvert)
                    .SuctionTemperatureMin = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "DeltaT"), UnitConvert)
                    .TemperatureStep = utTemp.ReturnValue
                    utTemp = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "DeltaP"), UnitConvert)
                    .PressureStep = utTemp.ReturnValue
                End With
            End If

        Next iCurStage

    End Sub


    ''' <summary>
    ''' Locks the inputs, refreshes the stage 1 steps and loads them, then sizes the result arrays.
    ''' Each of the nine tables is flashed at its center point and then across the whole grid, with
    ''' the progress bar advanced per table. The data is saved unless the run was cancelled, and the
    ''' inputs are unlocked at the end.
    ''' </summary>
    Private Sub OnPlotClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPlot.Click
        Dim iCurStage, iCurPres As Integer
        Dim iCurTemp, iCurTable As Integer
        Dim iCurGrid As Integer
        Dim sCenterPres, sCenterTemp As Double
        Dim sCurPres, sCurTemp As Double
        Dim cnCalc As New SFAStreamCalculator.SFAStreamCalculator
        Dim MoleFraction() As Double
        Dim nCurPoint As UInt32



        cnCalc.FlashIsLLV = True
        cnCalc.NumericalParameters.NormalizationThreshold = 1

        _cancelRequested = False

        lblStatus.Text = ""
        lblStatus.Visible = True
        pnlStg1.Enabled = False
        pnlStg2.Enabled = False
        pnlStg3.Enabled = False
        cmdPlot.Enabled = False
        cmbNumStages.Enabled = False
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        ' All the work sits in the pass for stage 1; passes for later stages do nothing.
        For iCurStage = 1 To cmbNumStages.SelectedIndex + 1
            If iCurStage = 1 Then

                ' Recomputing the steps here keeps the saved PressureStep and TemperatureStep in
                ' line with the limits the user last typed.
                Call UpdateStageDerivedValues(iCurStage)
                'Populate the stage data structure with data from the stage controls, steps included
                LoadStageInputs()
        With _stageData
        For iCurGrid = 0 To .Tables.Count() - 1
            ' ReDim takes upper bounds, so each array runs from 0 to ColumnCount by 0 to RowCount
            ' and the 1-based grid indices fit. The first index is the temperature column, the
            ' second the pressure row.
            ReDim .Tables(iCurGrid).Entropies(.ColumnCount, .RowCount)
            ReDim .Tables(iCurGrid).CompressibilityAndDropout(.ColumnCount, .RowCount)
        Next iCurGrid

        ReDim .CenterMolecularWeights(9)
        ReDim .CenterDropouts(9)
        ReDim .CenterPressures(9)
        ReDim .CenterTemperatures(9)

        ' The tables are the centers of a 3×3 split of the suction range. Pressure fractions are
        ' 5/6, 3/6 and 1/6 for tables 1–3, 4–6 and 7–9; temperature fractions are 1/6, 3/6 and 5/6
        ' within each group. With suction pressure 100 to 400 and temperature 40 to 100, table 1
        ' is (350, 50), table 5 is (250, 70) and table 9 is (150, 90).
        For iCurTable = 1 To 9
            .CenterPressures(iCurTable) = CType(.SuctionPressureMin + ((5 - (2 * ((iCurTable - 1) \ 3))) / 6) * (.SuctionPressureMax - .SuctionPressureMin), Single)
            .CenterTemperatures(iCurTable) = CType(.SuctionTemperatureMin + ((1 + (2 * ((iCurTable - 1) Mod 3))) / 6) * (.SuctionTemperatureMax - .SuctionTemperatureMin), Single)
        Next iCurTable

        ' Max 9 with net steps of one per table fills the bar at table 8: the value reaches 7
        ' after table 7, then 7 + 2 = 9 is not below 9, so the bar is set to full.
        ProgressBar1.Maximum = 9

        For iCurTable = 1 To 9
                    ' The feed is reset to the main gas for every table, because the grid walk
                    ' below replaces the composition point by point.
                    Call cnCalc.SetDryCompoundIDs(AppUtilities.MainGasCAS)
                    If AppUtilities.IsWetGas Then
                        Call cnCalc.SetWetCompoundAmounts(AppUtilities.MainGasAmounts)
                    Else
                        Call cnCalc.SetDryCompoundAmounts(AppUtilities.MainGasAmounts)
                    End If
                    ' The stored values are treated as psiG and deg F and converted to atm and
                    ' kelvin before flashing.
                    sCenterPres = CDbl(ucStg1PsMax.Convert(.CenterPressures(iCurTable), UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm"))
        sCenterTemp = CDbl(ucStg1PsMax.Convert(.CenterTemperatures(iCurTable), UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K"))
        Try

          With cnCalc
            .CalculationPressure = sCenterPres
            .CalculationTemperature = sCenterTemp
            .CalculationFlowrate = 100 ' nominal value
            .TPFlash()
            MoleFraction = .GasAmounts
          End With

        Catch ex As Exception
          ' A center point that fails aborts the whole run without saving, and the inputs are
          ' unlocked again.
          MsgBox("Failed to flash Stage 1 Table " & iCurTable & " center point!")
                    lblStatus.Visible = False
                    pnlStg1.Enabled = True
                    pnlStg2.Enabled = True
                    pnlStg3.Enabled = True
                    cmdPlot.Enabled = True
                    cmbNumStages.Enabled = True
                    Exit Sub
                End Try

        ' A center point with no vapor also aborts. Otherwise its dropout and gas molecular weight
        ' become that table's center values.
        If cnCalc.VaporRatio <= 0 Then
          MsgBox("Stage 1 Table " & iCurTable & " center point is all liquids!")
           lblStatus.Visible = False
                    pnlStg1.Enabled = True
                    pnlStg2.Enabled = True
                    pnlStg3.Enabled = True
                    cmdPlot.Enabled = True
                    cmbNumStages.Enabled = True
            Exit Sub
        Else
          .CenterDropouts(iCurTable) = CType(cnCalc.LiquidDropOut, Single)
                    .CenterMolecularWeights(iCurTable) = CType(cnCalc.GasMolecularWeight(), Single)
        End If


            nCurPoint = 0UL
            ' Rows step the pressure and columns step the temperature, starting at the suction
            ' minimums. With PsMin 50, step 10 and 21 rows, the last row lands on 250, the
            ' discharge maximum that set the step.
            For iCurPres = 1 To .RowCount
                        For iCurTemp = 1 To .ColumnCount

                            nCurPoint += 1UL

                            sCurPres = _stageData.SuctionPressureMin + _stageData.PressureStep * (iCurPres - 1)
                            sCurTemp = _stageData.SuctionTemperatureMin + _stageData.TemperatureStep * (iCurTemp - 1)

                            sCurPres = CDbl(ucStg1PsMax.Convert(CSng(sCurPres), UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm"))
                            sCurTemp = CDbl(ucStg1PsMax.Convert(CSng(sCurTemp), UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K"))
                            Try
                                With cnCalc
                                    .CalculationPressure = sCurPres
                                    .CalculationTemperature = sCurTemp
                                    .CalculationFlowrate = 100 ' nominal value
                                    ' Each point is flashed with the gas from the last point that
                                    ' succeeded, starting from the table's center gas.
                                    .SetWetCompoundAmounts(MoleFraction)
                                    .TPFlash()
                                    MoleFraction = .GasAmounts
                                End With
                            Catch ex As Exception
                                ' 99999 marks a point whose flash threw. MoleFraction is not
                                ' updated here, so the next point still starts from the last good
                                ' gas.
                                _stageData.Tables(iCurTable).Entropies(iCurTemp, iCurPres) = 99999
                                _stageData.Tables(iCurTable).CompressibilityAndDropout(iCurTemp, iCurPres) = 99999
                                Continue For
                            End Try

                            ' Points with no vapor get the same 99999 marker in both arrays.
                            If cnCalc.VaporRatio <= 0 Then
                                _stageData.Tables(iCurTable).Entropies(iCurTemp, iCurPres) = 99999
                                _stageData.Tables(iCurTable).CompressibilityAndDropout(iCurTemp, iCurPres) = 99999
                            Else
                                _stageData.Tables(iCurTable).Entropies(iCurTemp, iCurPres) = CType(cnCalc.GasMassEntropy(), Single)

                                Dim dCompFact As Single = CType(cnCalc.GasCompressibilityFactor(), Single)
                                Dim fLLVVal As Single = CType(cnCalc.LiquidDropOut, Single)
                                _stageData.Tables(iCurTable).CompressibilityAndDropout(iCurTemp, iCurPres) = EncodeCompressibilityAndLiquid(dCompFact, fLLVVal)
                                ' Cancel is checked only after a point that has gas. Stopping
                                ' skips the save, so a partial set of tables is never written.
                                ' Pending messages are handled first, so Esc can set the flag.
                                Application.DoEvents()
                                If _cancelRequested Then Exit For
                            End If
                        Next iCurTemp
                        If _cancelRequested Then Exit For
                    Next iCurPres

        If _cancelRequested Then Exit For
            ' Setting the value one step too far and then back leaves it exactly one higher than
            ' before.
            Dim ProgVal As Double = ProgressBar1.Value + 2
            If ProgVal < ProgressBar1.Maximum Then
                ProgressBar1.Value = CInt(ProgVal)
                ProgressBar1.Value = CInt(ProgVal - 1)
            Else
                ProgressBar1.Value = ProgressBar1.Maximum
            End If
        Next iCurTable
        ' A cancelled run falls through to the unlock below and writes nothing.
        If Not _cancelRequested Then
            Call SaveStageData()
        End If

      End With
        End If
        Next iCurStage

        ' Reached both after a full run and after a cancel.
        lblStatus.Visible = False
        pnlStg1.Enabled = True
        pnlStg2.Enabled = True
        pnlStg3.Enabled = True
        cmdPlot.Enabled = True
        cmbNumStages.Enabled = True
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, nothing is written.
    ''' </summary>
    Private Sub SaveStageData()
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' The file is deleted first because FileMode.OpenOrCreate does not truncate, so a
            ' shorter new file would keep old trailing bytes.
            If IO.File.Exists(SaveFileDialog1.FileName) Then IO.File.Delete(SaveFileDialog1.FileName)
            Dim iCurTable As Integer
            Dim iCurTemp, iCurPres As UInt32
            Using bw As New BinaryWriter(File.Open(SaveFileDialog1.FileName, FileMode.OpenOrCreate, FileAccess.Write))
                ' The layout is the stage count, then ten scalar fields, then four center values
                ' per table, then the grids. A reader must read them in exactly this order.
                bw.Write(cmbNumStages.SelectedIndex + 1)
                With _stageData
                    bw.Write(.SuctionTemperatureMin)
                    bw.Write(.SuctionTemperatureMax)
                    bw.Write(.SuctionPressureMin)
                    bw.Write(.SuctionPressureMax)
                    bw.Write(.DischargePressureMax)
                    bw.Write(.DischargeTemperatureMax)
                    bw.Write(.RowCount)
                    bw.Write(.ColumnCount)
                    bw.Write(.PressureStep)
                    bw.Write(.TemperatureStep)
                    For iCurTable = 1 To 9
                        bw.Write(.CenterDropouts(iCurTable))
                        bw.Write(.CenterMolecularWeights(iCurTable))
                        bw.Write(.CenterPressures(iCurTable))
                        bw.Write(.CenterTemperatures(iCurTable))
                    Next iCurTable

                    ' Temperature is the outer loop here, while the compute loop has pressure
                    ' outer. Entropy and the packed value alternate for each point.
                    For iCurTable = 1 To 9
                        For iCurTemp = 1 To CUInt(.ColumnCount)
                            For iCurPres = 1 To CUInt(.RowCount)
                                bw.Write(.Tables(iCurTable).Entropies(CInt(iCurTemp), CInt(iCurPres)))
                                bw.Write(.Tables(iCurTable).CompressibilityAndDropout(CInt(iCurTemp), CInt(iCurPres)))
                            Next iCurPres
                        Next iCurTemp
                    Next iCurTable
                End With
            End Using
        Catch ex As Exception
            MsgBox("Failed to save data: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets DeltaP to (PdMax − PsMin)/(Rows − 1) and DeltaT to (TdMax − TsMin)/(Cols − 1), so the
    ''' last grid row and column land on the discharge maximums. For example, PsMin 50, PdMax 250
    ''' and 21 rows give DeltaP 10.
    ''' </summary>
    Private Sub UpdateStageDerivedValues(ByVal iCurStage As Integer)
        Dim pnl As Panel = CType(AppUtilities.FindControlByName(Me, "pnlStg" & iCurStage), Panel)
        Dim ucMax As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "PdMax"), UnitConvert)
        Dim ucMin As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "PsMin"), UnitConvert)
        Dim ucCount As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "Rows"), UnitConvert)

        CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "DeltaP"), UnitConvert).ReturnValue = (ucMax.ReturnValue - ucMin.ReturnValue) / (ucCount.ReturnValue - 1)
        ucMax = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "TdMax"), UnitConvert)
        ucMin = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "TsMin"), UnitConvert)
        ucCount = CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "Cols"), UnitConvert)
        CType(AppUtilities.FindControlByName(pnl, "ucStg" & iCurStage & "DeltaT"), UnitConvert).ReturnValue = (ucMax.ReturnValue - ucMin.ReturnValue) / (ucCount.ReturnValue - 1)
        UpdateEstimatedFileSize()
    End Sub

    ''' <summary>
    ''' Packs compressibility and liquid dropout into one integer: Z is clamped to 0..9.9999 and
    ''' dropout to 0..99.9, then the result is Z×10000×1000 plus dropout×10. For example, Z 0.8523
    ''' and dropout 2.5 give 8523×1000 + 25 = 8523025.
    ''' </summary>
    Private Function EncodeCompressibilityAndLiquid(ByVal cc As Single, ByVal llv As Single) As UInt32
        cc = Math.Max(0, cc)
        cc = CSng(Math.Min(9.9999, cc))
        llv = Math.Max(0, llv)
        ' 99.9 at most: 99.99 would round to 1000, which spills into the Z digits.
        llv = CSng(Math.Min(99.9, llv))

        ' Adding 0.45 rather than 0.5 rounds up only from a fraction of 0.55: 25.5 stays 25, while
        ' 25.6 becomes 26. The packed value splits back as value \ 1000 = Z×10000 and value Mod
        ' 1000 = dropout×10; its top is 99999×1000 + 999.
        cc = CSng(Int(cc * 10000 + 0.45))
        llv = CSng(Int(llv * 10 + 0.45))
        ' Summed as a Double: a Single holds whole numbers exactly only up to 16777216 (Z 1.6777).
        EncodeCompressibilityAndLiquid = CUInt(CDbl(cc) * 1000 + llv)

    End Function

    ''' <summary>
    ''' Double-clicking a stage's pressure-increment label sets that stage's row count from its
    ''' pressure span, then refreshes the steps.
    ''' </summary>
    Private Sub RecalculateRows(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblStg1PInc.DoubleClick, lblStg2PInc.DoubleClick, lblStg3PInc.DoubleClick
        Dim lbl As Label = CType(eventSender, Label)
        ' Character 6 of names such as lblStg2PInc is the stage digit.
        Dim stg As Integer = CInt(lbl.Name.Substring(6, 1))
        Dim pnl As Panel = CType(AppUtilities.FindControlByName(Me, "pnlStg" & stg), Panel)
        Dim ucPsMin As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & stg & "PsMin"), UnitConvert)
        Dim ucPdMax As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & stg & "PdMax"), UnitConvert)
        Dim ucRows As UnitConvert = CType(AppUtilities.FindControlByName(pnl, "ucStg" & stg & "Rows"), UnitConvert)
        Dim rowCount As Single

        ' The span is divided by 19, and by 299 if that gives more than 300. A span of 200 gives
        ' 10.53, stored as 11. A span of 6000 gives 315.8, which is above 300, so 6000/299 = 20.07
        ' is used and stored as 20.
        rowCount = (ucPdMax.ReturnValue - ucPsMin.ReturnValue) / 19
        If rowCount > 300 Then
            rowCount = (ucPdMax.ReturnValue - ucPsMin.ReturnValue) / 299
        End If
        ' A row count is a whole number, as the grid and DeltaP both take it.
        ucRows.ReturnValue = CInt(rowCount)
        UpdateStageDerivedValues(stg)
    End Sub

End Class
