' Lets the user edit temperature, pressure and grid-size inputs for up to three stages, and keeps
' the values that depend on them current. Leaving any input recomputes that stage's derived values
' and the overall file-size estimate. For stages 2 and 3, leaving an input also copies the
' previous stage's discharge maximum into the suction maximum. Controls are found by names built
' from the stage number, such as "ucStg2Cols", so the handlers rely on that naming scheme.
' Pressing Enter moves focus onward, and double-clicking certain labels either suggests a column
' count or loads stage 1 defaults.
Imports UnitConversion

Partial Public Class ConversionSettingsForm
    Inherits System.Windows.Forms.Form

    Private Sub RecalculateColumns(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStg1TInc.DoubleClick, lblStg2TInc.DoubleClick, lblStg3TInc.DoubleClick
        ' The stage digit is read from character 6 of the label's name, so "lblStg2TInc" gives 2;
        ' renaming the labels would break this.
        Dim stage As Integer = CType(CType(sender, Label).Name.Substring(6, 1), Integer)
        Dim stagePanel As Panel = CType(AppUtilities.FindControlByName(Me, "pnlStg" & stage), Panel)

        Dim minTemp As UnitConvert = CType(AppUtilities.FindControlByName(stagePanel, "ucStg" & stage & "TsMin"), UnitConvert)
        Dim maxTemp As UnitConvert = CType(AppUtilities.FindControlByName(stagePanel, "ucStg" & stage & "TdMax"), UnitConvert)
        Dim colsControl As UnitConvert = CType(AppUtilities.FindControlByName(stagePanel, "ucStg" & stage & "Cols"), UnitConvert)

        ' The count is a quarter of the suction-min to discharge-max span, or 1/99 of it if that
        ' exceeds 100. For example, 50 to 350 gives 75, and 50 to 850 gives 200, so it becomes
        ' about 8.08.
        Dim columnCount As Single = (maxTemp.ReturnValue - minTemp.ReturnValue) / 4
        If columnCount > 100 Then columnCount = (maxTemp.ReturnValue - minTemp.ReturnValue) / 99
        ' A column count is a whole number, as the grid and DeltaT both take it.
        colsControl.ReturnValue = CInt(columnCount)
        ' This runs after the column count is written, so it works with the new value.
        UpdateStageDerivedValues(stage)
    End Sub

    Private Sub UpdateEstimatedFileSize()
        'Estimate file size.  Note this is based on the size estimated from 9/1/2016 and will
        'probably need to be updated if the file structure changes.
        Dim stage As Integer = 1
        Dim rowsControl As UnitConvert
        Dim colsControl As UnitConvert
        Dim stagePanel As Panel
        Dim fileSize As Single
        ' Sums over stages 1 to 3 and skips any stage whose panel is hidden; fileSize starts at
        ' zero.
        Do
            stagePanel = CType(AppUtilities.FindControlByName(Me, "pnlStg" & stage), Panel)
            If stagePanel.Visible = True Then
                rowsControl = CType(AppUtilities.FindControlByName(stagePanel, "ucStg" & stage & "Rows"), UnitConvert)
                colsControl = CType(AppUtilities.FindControlByName(stagePanel, "ucStg" & stage & "Cols"), UnitConvert)
                ' Each stage adds cols × rows × 8 bytes, converted to kilobytes and multiplied by
                ' 9; the 70 × 70 defaults give 4900 × 8 / 1024 × 9 ≈ 344.5.
                fileSize += colsControl.ReturnValue * rowsControl.ReturnValue * 8 / 1024 * 9
            End If
            stage += 1
        Loop Until stage > 3
        ' The format shows a whole number without separators, so 344.5 appears as "345 Kb".
        lblEstimatedFileSize.Text = "Estimated File Size: " & Format(fileSize, "#############0") & " Kb"
    End Sub

    Private Sub HandleStage1Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    ucStg1TsMin.Leave, ucStg1PsMin.Leave, ucStg1TsMax.Leave, ucStg1PsMax.Leave, ucStg1PdMax.Leave, ucStg1Cols.Leave, ucStg1Rows.Leave, ucStg1TdMax.Leave

        UpdateStageDerivedValues(1)
        UpdateEstimatedFileSize()
    End Sub

    Private Sub HandleStage2Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    ucStg2TsMax.Leave, ucStg2TsMin.Leave, ucStg2TdMax.Leave, ucStg2Cols.Leave, ucStg2PsMin.Leave, ucStg2Rows.Leave, ucStg2PdMax.Leave, ucStg2PsMax.Leave

        UpdateStageDerivedValues(2)
        UpdateEstimatedFileSize()
        ' Stage 2's suction maximum is set to stage 1's discharge maximum, overwriting whatever
        ' was typed there.
        ucStg2PsMax.ReturnValue = ucStg1PdMax.ReturnValue
    End Sub

    Private Sub HandleStage3Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    ucStg3TdMax.Leave, ucStg3TsMax.Leave, ucStg3TsMin.Leave, ucStg3Cols.Leave, ucStg3PsMin.Leave, ucStg3Rows.Leave, ucStg3PdMax.Leave, ucStg3PsMax.Leave

        UpdateStageDerivedValues(3)
        UpdateEstimatedFileSize()
        ' Likewise, stage 3's suction maximum follows stage 2's discharge maximum.
        ucStg3PsMax.ReturnValue = ucStg2PdMax.ReturnValue
    End Sub

    Private Sub FocusNextControl(ByVal sender As System.Object) Handles _
    ucStg1TsMin.EnterKeyPressed, ucStg1PsMin.EnterKeyPressed, ucStg1TsMax.EnterKeyPressed, ucStg1PsMax.EnterKeyPressed, ucStg1PdMax.EnterKeyPressed, ucStg2TsMax.EnterKeyPressed, ucStg2TsMin.EnterKeyPressed, ucStg1Cols.EnterKeyPressed, ucStg1Rows.EnterKeyPressed, ucStg2TdMax.EnterKeyPressed, ucStg2Cols.EnterKeyPressed, ucStg2PsMin.EnterKeyPressed, ucStg2Rows.EnterKeyPressed, ucStg2PdMax.EnterKeyPressed, ucStg2PsMax.EnterKeyPressed, ucStg1TdMax.EnterKeyPressed, ucStg3TdMax.EnterKeyPressed, ucStg3TsMax.EnterKeyPressed, ucStg3TsMin.EnterKeyPressed, ucStg3Cols.EnterKeyPressed, ucStg3PsMin.EnterKeyPressed, _
    ucStg3Rows.EnterKeyPressed, ucStg3PdMax.EnterKeyPressed, ucStg3PsMax.EnterKeyPressed

        ' Moves forward to the next tab-stop control, including nested ones, and wraps back to the
        ' first control after the last.
        Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    Private Sub LoadDefaults(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick
        'Set default
        ucStg1TsMin.ReturnValue = 50
        ucStg1TsMax.ReturnValue = 90
        ucStg1PsMin.ReturnValue = 50
        ucStg1PsMax.ReturnValue = 150
        ucStg1PdMax.ReturnValue = 500
        ucStg1TdMax.ReturnValue = 350
        ucStg1Rows.ReturnValue = 70
        ucStg1Cols.ReturnValue = 70

        UpdateStageDerivedValues(1)
        UpdateEstimatedFileSize()
    End Sub

    Private Sub cmbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClose.Click
        Me.Close()
    End Sub

    Private Sub CancelOnEscape(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' This only sets the flag and does not close the form. The form gets KeyDown for keys
        ' pressed in its child controls only when KeyPreview is enabled.
        If e.KeyCode = Keys.Escape Then _cancelRequested = True
    End Sub

End Class
