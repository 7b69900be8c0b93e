' Handles user input on the main form: grid edits, key presses, clipboard paste, focus leaving the
' unit controls, menu choices, and opening and saving files. Most handlers tidy or clear cells,
' then call Recalculate and set AppUtilities.HasUnsavedChanges, which Open checks before it
' discards the form's data. Only the last item of the relative-humidity combo makes the water
' row's columns 3 and 6 editable. For every other item those cells stay blank, and the edit,
' delete and paste handlers blank them again. AppUtilities.CurrentFilePath connects Open, Save and
' Save As.
Imports ACI_Message_Box
Imports System.IO

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Focus leaving a unit control triggers a recalculation only while this is True, and
    ''' HandleUnitConvertLeave clears it once that run is done.
    ''' </summary>
    Private _dataChanged As Boolean
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents mnuGasTableStuff As ContextMenuStrip

#Region "Functions and Subs"
    ''' <summary>
    ''' Adds 0.01 × the percentage in the given column × the column 1 value for each row. For
    ''' example, 79 with 28.01 gives 22.13, and 21 with 32.00 gives 6.72, for a total of 28.85.
    ''' </summary>
    Private Function CalculateMixtureMolarMass(ByVal columnIndex As Integer) As Single
        Dim row As Integer
        Dim total As Single
        For row = 0 To gridGases.RowCount - 1
            ' Only positive entries count, so blank or zero rows add nothing. If no row is
            ' positive, the result is 0.
            If AppUtilities.ParseFloatOrZero(gridGases.Item(columnIndex, row).Value) > 0 Then
                total += 0.01 * AppUtilities.ParseFloatOrZero(gridGases.Item(columnIndex, row).Value) * AppUtilities.ParseFloatOrZero(gridGases.Item(1, row).Value)
            End If
        Next
        Return total
    End Function

    ''' <summary>
    ''' Nothing is written when the stream has no vapour, so these rows keep whatever they showed
    ''' before. Each value is converted from the base unit named here into the unit the user saved.
    ''' </summary>
    Private Sub DisplayStreamProperties(ByVal column As Integer, ByVal stream As SFAStreamCalculator.SFAStreamCalculator)
        Dim calc As SFAStreamCalculator.SFAStreamCalculator
        calc = stream
        ' Rows 3 and 4 of the results column are never written by this method.
        If stream.VaporRatio > 0# Then
            ' The compressibility factor, specific gravity and Cp/Cv ratio are shown as
            ' calculated, with four decimals and no unit conversion.
            gridResults.Item(column, 0).Value = Format(calc.GasCompressibilityFactor(), "########0.0000")
            gridResults.Item(column, 1).Value = Format(calc.GasSpecificGravity(), "########0.0000")
            gridResults.Item(column, 2).Value = Format(calc.GasCpCvRatio(), "########0.0000")
            ' Every converted value goes through ucPs.Convert, even for unit types other than
            ' pressure. The unit type and source unit are passed for each call.
            gridResults.Item(column, 5).Value = Format(ucPs.Convert(calc.GasIsobaricSpecificHeat(), UnitConversion.UnitTypeEnum.TypeEntropy, "CAL/G-K", AppUtilities.EntropyDisplayUnit), "########0.0000")
            gridResults.Item(column, 6).Value = Format(ucPs.Convert(calc.GasIsochoricSpecificHeat(), UnitConversion.UnitTypeEnum.TypeEntropy, "CAL/G-K", AppUtilities.EntropyDisplayUnit), "########0.0000")
            gridResults.Item(column, 7).Value = Format(ucPs.Convert(calc.GasDensity(), UnitConversion.UnitTypeEnum.TypeDensity, "g/cm³", AppUtilities.DensityDisplayUnit), "########0.0000")
            ' Sound speed is shown with one decimal, while the other fixed-format rows use four.
            gridResults.Item(column, 8).Value = Format(ucPs.Convert(calc.GasSoundSpeed(), UnitConversion.UnitTypeEnum.TypeSpeedOfSound, "M/S", AppUtilities.SoundSpeedDisplayUnit), "########0.0")
            gridResults.Item(column, 9).Value = Format(ucPs.Convert(calc.GasMassEnthalpy(), UnitConversion.UnitTypeEnum.TypeEnthalpy, "CAL/G", AppUtilities.EnthalpyDisplayUnit), "########0.0000")
            gridResults.Item(column, 10).Value = Format(ucPs.Convert(calc.GasMassEntropy(), UnitConversion.UnitTypeEnum.TypeEntropy, "CAL/G-K", AppUtilities.EntropyDisplayUnit), "########0.0000")
            ' Viscosity and thermal conductivity use the "Scientific" named format instead of the
            ' fixed pattern used above.
            gridResults.Item(column, 11).Value = Format(ucPs.Convert(calc.GasDynamicViscosity(), UnitConversion.UnitTypeEnum.TypeViscosity, "PA-S", AppUtilities.ViscosityDisplayUnit), "Scientific")
            gridResults.Item(column, 12).Value = Format(ucPs.Convert(calc.GasThermalConductivity(), UnitConversion.UnitTypeEnum.TypeThermalConductivity, "W/m-K", AppUtilities.ConductivityDisplayUnit), "Scientific")
        End If
        calc = Nothing
    End Sub

    ''' <summary>
    ''' Appends the message with no separator, so callers must supply any line breaks. Nothing here
    ''' hides the box or clears its text.
    ''' </summary>
    Private Sub ShowError(ByVal message As String)
        txtErrors.Text &= message
        txtErrors.BackColor = Color.Firebrick
        txtErrors.ForeColor = Color.White
        txtErrors.Visible = True
    End Sub

#End Region

#Region "Form Events"
    Private Sub HandleRelHumidityChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRelHumidity.SelectedIndexChanged
        UpdateHumidityRow()
    End Sub

    ''' <summary>
    ''' Sets the water row's columns 3 and 6 to locked or editable to match the humidity choice,
    ''' then recalculates.
    ''' </summary>
    Private Sub UpdateHumidityRow()
        ' For any item except the last, the water cells are cleared, locked, and given column 0's
        ' default back colour so they look like a fixed column.
        If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then
            gridGases.Item(3, _waterRowIndex).Value = ""
            gridGases.Item(3, _waterRowIndex).ReadOnly = True
            gridGases.Item(3, _waterRowIndex).Style.BackColor = gridGases.Columns(0).DefaultCellStyle.BackColor

            gridGases.Item(6, _waterRowIndex).Value = ""
            gridGases.Item(6, _waterRowIndex).ReadOnly = True
            gridGases.Item(6, _waterRowIndex).Style.BackColor = gridGases.Columns(0).DefaultCellStyle.BackColor
        Else
            ' Unlocking does not restore any earlier value, so these cells stay blank until the
            ' user types in them.
            gridGases.Item(3, _waterRowIndex).ReadOnly = False
            gridGases.Item(3, _waterRowIndex).Style.BackColor = Color.White
            gridGases.Item(6, _waterRowIndex).ReadOnly = False
            gridGases.Item(6, _waterRowIndex).Style.BackColor = Color.White
        End If
        ' The unsaved flag is only set once _isFormReady is True, so setting the combo during
        ' start-up does not mark the file as changed.
        Recalculate()
        If _isFormReady Then
            AppUtilities.HasUnsavedChanges = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control, as Tab would. The call goes forward, uses tab stops
    ''' only, includes nested controls and wraps past the last control.
    ''' </summary>
    Private Sub HandleEnterKeyPress(ByVal sender As Object) Handles ucCooler.EnterKeyPressed, ucSSTs.EnterKeyPressed, ucTs.EnterKeyPressed, ucPd.EnterKeyPressed, ucPs.EnterKeyPressed, ucATMPress.EnterKeyPressed
        Me.SelectNextControl(sender, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Each limit applies to the entry plus atmospheric pressure. When a limit is crossed, the
    ''' entry is set so that it plus atmospheric pressure is the limit, and the control's Max or Min
    ''' moves to that value, so the bound stays in place on later edits.
    ''' </summary>
    Private Sub ClampPressureLimits()
        ' Example: with a maximum sum of 100 and atmospheric pressure 14.7, an entry of 90 gives
        ' 104.7. The entry becomes 85.3, and Max becomes 85.3.
        If ucPs.ReturnValue + ucATMPress.ReturnValue > _maxSumPs Then
            ucPs.ReturnValue = _maxSumPs - ucATMPress.ReturnValue
            ucPs.Max = ucPs.ReturnValue
        End If
        If ucPs.ReturnValue + ucATMPress.ReturnValue < _minSumPs Then
            ucPs.ReturnValue = _minSumPs - ucATMPress.ReturnValue
            ucPs.Min = ucPs.ReturnValue
        End If
        If ucPd.ReturnValue + ucATMPress.ReturnValue > _maxSumPd Then
            ucPd.ReturnValue = _maxSumPd - ucATMPress.ReturnValue
            ucPd.Max = ucPd.ReturnValue
        End If
        If ucPd.ReturnValue + ucATMPress.ReturnValue < _minSumPd Then
            ucPd.ReturnValue = _minSumPd - ucATMPress.ReturnValue
            ucPd.Min = ucPd.ReturnValue
        End If
    End Sub

    ''' <summary>
    ''' Clamping runs on every Leave, even when nothing was typed, and it runs before Recalculate so
    ''' the calculation sees the bounded pressures.
    ''' </summary>
    Private Sub HandleUnitConvertLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ucCooler.Leave, ucSSTs.Leave, ucTs.Leave, ucPd.Leave, ucPs.Leave, ucATMPress.Leave
        ClampPressureLimits()
        If _dataChanged Then
            Recalculate()
            _dataChanged = False
        End If
    End Sub

    Private Sub HandleGridCellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles gridGases.CellEndEdit, gridFlowDropout.CellEndEdit
        ' With a fixed humidity choice, ending an edit in any column-6 cell of gridGases blanks
        ' the water row's column 6 again. The cell being edited can be in a different row.
        If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then
            If sender Is gridGases Then
                If e.ColumnIndex = 6 Then
                    gridGases.Item(6, _waterRowIndex).Value = ""
                End If
            End If
        End If
        Dim grid As DataGridView = CType(sender, DataGridView)
        ' Reformats the entry to three decimals. For example, "12.3456" becomes "12.346".
        grid.Item(e.ColumnIndex, e.RowIndex).Value = Format(AppUtilities.ParseFloatOrZero(grid.Item(e.ColumnIndex, e.RowIndex).Value), "#######0.000")
        ' A zero or unparsable entry is shown as an empty cell instead of "0.000".
        If AppUtilities.ParseFloatOrZero(grid.Item(e.ColumnIndex, e.RowIndex).Value) = 0 Then
            grid.Item(e.ColumnIndex, e.RowIndex).Value = ""
        End If
        ' Recalculation and the unsaved flag happen on every end of edit, even when the value did
        ' not change.
        Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    Private Sub HandleEditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles gridGases.EditingControlShowing, gridFlowDropout.EditingControlShowing
        ' DataGridView reuses its editing control, so the old handlers are removed before new ones
        ' are added. Without this, each edit would subscribe again and the handlers would run
        ' several times per key.
        RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf HandleNumericKeyPress
        RemoveHandler CType(e.Control, TextBox).KeyDown, AddressOf HandleEscapeKeyDown
        If TypeOf (e.Control) Is TextBox Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf HandleNumericKeyPress
            AddHandler CType(e.Control, TextBox).KeyDown, AddressOf HandleEscapeKeyDown
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace, Escape and at most one decimal point, and blocks every other
    ''' character. Minus signs and exponents cannot be typed.
    ''' </summary>
    Private Sub HandleNumericKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim editBox As DataGridViewTextBoxEditingControl
        editBox = CType(sender, DataGridViewTextBoxEditingControl)
        If e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ChrW(Keys.Escape) Then
            Select Case e.KeyChar
                Case "."
                    ' A second point is blocked unless the whole text is selected and will be
                    ' replaced. For example, in "1.5" with nothing selected, "." is rejected; with
                    ' all three characters selected, SelectionLength 3 is not less than 3, so it
                    ' is allowed.
                    If editBox.SelectionLength < Len(editBox.Text) Then
                        If InStr(editBox.Text, ".") Then
                            e.KeyChar = "" : Exit Sub
                        End If
                    End If
                Case "0" To "9"
                Case Else : e.KeyChar = "" : Exit Sub
            End Select
        End If
    End Sub

    Private Sub HandleEscapeKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            ' Setting SuppressKeyPress keeps Escape from reaching the edit box as a key press.
            e.SuppressKeyPress = True
        End If
    End Sub


    Private Sub HandleDeleteAndPasteKeys(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gridGases.KeyDown, gridFlowDropout.KeyDown
        Dim grid As DataGridView
        grid = CType(sender, DataGridView)
        Dim idx As Integer
        Dim pos As Integer
        Dim changed As Boolean
        ' Delete and Backspace act only on selected cells in visible rows and in certain columns.
        ' Cells in other columns are left as they are.
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            If grid Is gridGases Then
                changed = True
                For idx = 0 To grid.SelectedCells.Count - 1
                    If grid.Rows(grid.SelectedCells(idx).RowIndex).Visible Then
                        ' In gridGases, clearing column 3 also clears columns 4 and 5 of the same
                        ' row.
                        If grid.SelectedCells(idx).ColumnIndex = 3 Then
                            For pos = 4 To 5
                                grid(pos, grid.SelectedCells(idx).RowIndex).Value = ""
                            Next
                            grid(3, grid.SelectedCells(idx).RowIndex).Value = ""
                        ElseIf grid.SelectedCells(idx).ColumnIndex = 6 Then
                            grid(6, grid.SelectedCells(idx).RowIndex).Value = ""
                            ' Clearing column 6 also re-blanks the water row's column 6 when the
                            ' humidity choice is fixed.
                            If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then
                                gridGases.Item(6, _waterRowIndex).Value = ""
                            End If
                        End If
                    End If
                Next
            Else
                ' Any Delete or Backspace sets the flag even if no cell was cleared, so a
                ' recalculation and the unsaved flag follow anyway.
                changed = True
                For idx = 0 To grid.SelectedCells.Count - 1
                    If grid.Rows(grid.SelectedCells(idx).RowIndex).Visible Then
                        ' In gridFlowDropout, clearing column 3 also clears columns 1, 2, 5 and 6.
                        ' Column 4 is cleared alone.
                        If grid.SelectedCells(idx).ColumnIndex = 3 Then
                            grid(1, grid.SelectedCells(idx).RowIndex).Value = ""
                            grid(2, grid.SelectedCells(idx).RowIndex).Value = ""
                            grid(3, grid.SelectedCells(idx).RowIndex).Value = ""
                            grid(5, grid.SelectedCells(idx).RowIndex).Value = ""
                            grid(6, grid.SelectedCells(idx).RowIndex).Value = ""
                        ElseIf grid.SelectedCells(idx).ColumnIndex = 4 Then
                            grid(4, grid.SelectedCells(idx).RowIndex).Value = ""
                        End If
                    End If
                Next
            End If
        End If
        If e.KeyCode = Keys.V Then
            If grid Is gridGases Then
                If grid.CurrentCell IsNot Nothing Then
                    Dim lines As String()
                    ' The flag is set for any V key while gridGases has a current cell, even
                    ' without Ctrl, so the recalculation below still runs.
                    changed = True
                    If e.Modifiers = Keys.Control And (grid.CurrentCell.ColumnIndex = 3 Or grid.CurrentCell.ColumnIndex = 6) Then
                        ' Each clipboard line goes into the current column, starting at the
                        ' current row and moving down.
                        lines = Clipboard.GetText().Trim().Split(Environment.NewLine)
                        pos = grid.CurrentCell.RowIndex
                        For idx = 0 To lines.Count - 1
                            ' Hidden rows are skipped. For example, pasting three lines from row 2
                            ' when rows 3 and 4 are hidden fills rows 2, 5 and 6.
                            If pos <= grid.RowCount - 1 AndAlso Not grid.Rows(pos).Visible Then
                                For rr = pos + 1 To grid.Rows.Count - 1
                                    If grid.Rows(rr).Visible Then pos = rr : Exit For
                                Next
                                ' No visible row below: pasting stops.
                                If Not grid.Rows(pos).Visible Then pos = grid.RowCount
                            End If
                            ' Lines beyond the last row are dropped.
                            If pos > grid.RowCount - 1 Then Exit For
                            If AppUtilities.ParseFloatOrZero(lines(idx)) = 0 Then
                                grid.Item(grid.CurrentCell.ColumnIndex, pos).Value = ""
                            Else
                                ' Unlike a typed edit, a pasted value is stored as the parsed
                                ' number, not as a three-decimal string.
                                grid.Item(grid.CurrentCell.ColumnIndex, pos).Value = AppUtilities.ParseFloatOrZero(lines(idx))
                            End If
                            pos += 1
                        Next
                        ' After pasting, a positive water value is blanked again when the humidity
                        ' choice is fixed.
                        If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then
                            If AppUtilities.ParseFloatOrZero(gridGases.Item(3, _waterRowIndex).Value) > 0 Then gridGases.Item(3, _waterRowIndex).Value = ""
                            If AppUtilities.ParseFloatOrZero(gridGases.Item(6, _waterRowIndex).Value) > 0 Then gridGases.Item(6, _waterRowIndex).Value = ""
                        End If
                    End If
                End If
            End If
        End If
        If changed Then
            AppUtilities.HasUnsavedChanges = True
            Recalculate()
        End If
    End Sub

    Private Sub HandleVolFlowModeCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuVolFlowMode.CheckedChanged
        ' Unchecking the mass mode raises its own CheckedChanged handler, but that handler does
        ' nothing while unchecked. Unchecking this item does not recheck the other one and does
        ' not recalculate.
        If mnuVolFlowMode.Checked Then
            mnuMassFlowMode.Checked = False
            ' While processes are unlinked, row 0's columns 3 and 4 are locked in silver, and row
            ' 1's columns 3 and 4 become editable.
            If Not chkLinkProcesses.Checked Then
                gridFlowDropout(3, 0).Style.BackColor = Color.Silver
                gridFlowDropout(3, 0).ReadOnly = True
                gridFlowDropout(4, 0).Style.BackColor = Color.Silver
                gridFlowDropout(4, 0).ReadOnly = True
                gridFlowDropout(3, 1).Style.BackColor = Color.White
                gridFlowDropout(3, 1).ReadOnly = False
                gridFlowDropout(4, 1).Style.BackColor = Color.White
                gridFlowDropout(4, 1).ReadOnly = False
            End If
            Recalculate()
        End If
    End Sub

    Private Sub HandleMassFlowModeCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMassFlowMode.CheckedChanged
        If mnuMassFlowMode.Checked Then
            mnuVolFlowMode.Checked = False
            ' This is the reverse of the volume-flow layout: row 0 becomes editable and row 1 is
            ' locked.
            If Not chkLinkProcesses.Checked Then
                gridFlowDropout(3, 0).Style.BackColor = Color.White
                gridFlowDropout(3, 0).ReadOnly = False
                gridFlowDropout(4, 0).Style.BackColor = Color.White
                gridFlowDropout(4, 0).ReadOnly = False
                gridFlowDropout(3, 1).Style.BackColor = Color.Silver
                gridFlowDropout(3, 1).ReadOnly = True
                gridFlowDropout(4, 1).Style.BackColor = Color.Silver
                gridFlowDropout(4, 1).ReadOnly = True
            End If
            Recalculate()
        End If
    End Sub

    Private Sub HandleGasGridRightClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles gridGases.CellMouseClick
        ' Header clicks have a row or column index of -1 and are ignored. Selecting the clicked
        ' cell first lets the context menu act on it.
        If e.Button = Windows.Forms.MouseButtons.Right And
            e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            gridGases.CurrentCell = gridGases(e.ColumnIndex, e.RowIndex)
            mnuGasTableStuff.Show(Cursor.Position)
        End If
    End Sub

    Private Sub ToggleEstTdLock(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.DoubleClick
        ' The text is grey while locked and white while editable.
        ucEstTd.LockText = Not ucEstTd.LockText
        If Not ucEstTd.LockText Then
            ucEstTd.TextBackColor = Color.White
        Else
            ucEstTd.TextBackColor = Color.LightGray
        End If
    End Sub

    Private Sub ShowProcessDiagram(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProcDiagram.Click
        ' Shown modally and disposed as soon as it closes.
        Dim diagramForm As New ProcessDiagramForm
        diagramForm.ShowDialog()
        diagramForm.Dispose()
    End Sub

    Private Sub ShowPhaseEnvelope(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPlots.Click
        Dim envelopeForm As New PhaseEnvelopeForm
        ' The envelope form opens only when AppUtilities.IsMainGasValid is True; otherwise the user
        ' sees the message.
        If AppUtilities.IsMainGasValid = False Then
            Dim aciBox As New ACI_Message_Box.ACIMsgBox
            aciBox.Display("You need to have at least a valid input gas composition to view Phase Envelope curves.", _
            MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
            ' The form was created before the check, so it is also disposed when this early exit
            ' is taken.
            envelopeForm.Dispose()
            Exit Sub
        End If
        envelopeForm.ShowDialog()
        envelopeForm.Dispose()
    End Sub

    Private Sub HandleNewClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNew.Click
        ResetForm()
    End Sub

    Private Sub HandleOpenClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpen.Click
        ' Answering No returns without changing anything.
        If AppUtilities.HasUnsavedChanges Then
            Dim aciBox As New ACI_Message_Box.ACIMsgBox
            Dim answer As Integer = aciBox.Display("Unsaved progress will be lost. Continue?", _
                                          MsgBoxStyle.YesNo, "eRCM Thermo", "Yes", "No", "", Nothing, Nothing)
            If answer = MsgBoxResult.No Then Exit Sub

        End If
        ' The flag is cleared before the file dialog opens, so it stays cleared even if the dialog
        ' is cancelled.
        AppUtilities.HasUnsavedChanges = False
        If OpenFileDialog1.ShowDialog <> DialogResult.Cancel Then
            ' CurrentFilePath holds the path of the open file. Save uses this path, and an empty value
            ' makes Save ask for a file name.
            AppUtilities.CurrentFilePath = OpenFileDialog1.FileName
            LoadDataFile()
        End If
    End Sub

    Private Sub HandleSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSave.Click
        ' Without a current path, Save behaves like Save As.
        If AppUtilities.CurrentFilePath = "" Then
            PromptSaveFilePath()
            Exit Sub
        End If
        Save()
    End Sub

    Private Sub HandleSaveAsClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSaveAs.Click
        PromptSaveFilePath()
    End Sub

    Private Sub PromptSaveFilePath()
        ' The dialog starts with the current file name. CurrentFilePath changes only when the user
        ' confirms.
        SaveFileDialog1.FileName = Path.GetFileName(AppUtilities.CurrentFilePath)
        ' Cancelling leaves the current path unchanged and saves nothing.
        If SaveFileDialog1.ShowDialog <> DialogResult.Cancel Then
            AppUtilities.CurrentFilePath = SaveFileDialog1.FileName
            Save()
        End If
    End Sub

#End Region

End Class
