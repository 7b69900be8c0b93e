' Keeps the main form's unit labels, flow values, base conditions and search in line with the
' user's settings. ApplyDisplayUnits assigns the saved display units to the input controls and
' result grids, converts the flow grid from the units it was last written in, records the new
' units, and then recalculates. The base-condition menu sets the base temperature and pressure
' from a preset or a custom dialog, passes them to ucPs, saves the settings and recalculates. The
' search box finds gases in gridGases by case-insensitive substring, and ClearGrids blanks the
' calculated cells and the error box.
Imports UnitConversion

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxSearch As System.Windows.Forms.TextBox
    Friend WithEvents mnuBaseCustom As ToolStripMenuItem
    Friend WithEvents mnuBase0 As ToolStripMenuItem
    Friend WithEvents mnuBase1 As ToolStripMenuItem
    Friend WithEvents mnuBase2 As ToolStripMenuItem
    Friend WithEvents mnuBase3 As ToolStripMenuItem
    Friend WithEvents mnuBase4 As ToolStripMenuItem
    Friend WithEvents mnuBase5 As ToolStripMenuItem
    Friend WithEvents mnuBase6 As ToolStripMenuItem
    Friend WithEvents mnuBase7 As ToolStripMenuItem
    Friend WithEvents mnuBase8 As ToolStripMenuItem
    Friend WithEvents mnuBase9 As ToolStripMenuItem
    Friend WithEvents mnuBase10 As ToolStripMenuItem
    Friend WithEvents mnuBase11 As ToolStripMenuItem
    Friend WithEvents mnuBase12 As ToolStripMenuItem

    ''' <summary>
    ''' Reapplies the saved display units to the unit-convert inputs and result grids, then
    ''' recalculates. Code that checks _isFormReady sees it False while the units are assigned.
    ''' </summary>
    Private Sub ApplyDisplayUnits()
        ' The previous flag is saved and restored rather than set to True, so a form that was not
        ' ready before this call stays not ready afterwards.
        Dim wasFormReady As Boolean = _isFormReady
        _isFormReady = False

        ucPs.DisplayUnit = AppUtilities.GaugePressureDisplayUnit
        ucPd.DisplayUnit = AppUtilities.GaugePressureDisplayUnit
        ucTs.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        ucSSTs.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        ucCooler.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        ucEstTd.DisplayUnit = AppUtilities.TemperatureDisplayUnit
        ucATMPress.DisplayUnit = AppUtilities.AbsPressureDisplayUnit
        ucEstHP.DisplayUnit = AppUtilities.PowerDisplayUnit


        ' Column 0 of gridResultsUnits holds the unit label for each result row; rows 2 to 4 get
        ' fixed text, and rows 0 and 1 are left unchanged.
        With gridResultsUnits
            .Item(0, 2).Value = "(Est.)"
            .Item(0, 3).Value = "(Thermo)"
            .Item(0, 4).Value = "(Thermo)"
            .Item(0, 5).Value = AppUtilities.EntropyDisplayUnit
            .Item(0, 6).Value = AppUtilities.EntropyDisplayUnit
            .Item(0, 7).Value = AppUtilities.DensityDisplayUnit
            .Item(0, 8).Value = AppUtilities.SoundSpeedDisplayUnit
            .Item(0, 9).Value = AppUtilities.EnthalpyDisplayUnit
            .Item(0, 10).Value = AppUtilities.EntropyDisplayUnit
            .Item(0, 11).Value = AppUtilities.ViscosityDisplayUnit
            .Item(0, 12).Value = AppUtilities.ConductivityDisplayUnit

        End With

        With gridFlowDropout
            .Columns(1).HeaderText = "Initial" & vbCrLf & "Flow"
            .Columns(2).HeaderText = "Dropout"
            .Columns(3).HeaderText = "Compressor Flow"
            .Columns(4).HeaderText = "SS IN" & vbCrLf & "Flow"
            .Columns(5).HeaderText = "Dropout"
            .Columns(6).HeaderText = "Final" & vbCrLf & "Flow"
            ' Columns 3 and 4 of rows 0 (mass) and 1 (volume) hold values in the units recorded in
            ' FlowGridMassUnit and FlowGridVolumeUnit, so these are the source units; blank or
            ' non-numeric cells parse as zero and become "0.0000", and with unchanged units "12.5"
            ' is only reformatted to "12.5000".
            .Item(3, 0).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(CStr(.Item(3, 0).Value)), UnitTypeEnum.TypeFlowRate, AppUtilities.FlowGridMassUnit, AppUtilities.MassFlowDisplayUnit), "#######0.0000")
            .Item(4, 0).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(CStr(.Item(4, 0).Value)), UnitTypeEnum.TypeFlowRate, AppUtilities.FlowGridMassUnit, AppUtilities.MassFlowDisplayUnit), "#######0.0000")
            .Item(3, 1).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(CStr(.Item(3, 1).Value)), UnitTypeEnum.TypeFlowRate, AppUtilities.FlowGridVolumeUnit, AppUtilities.VolumeFlowDisplayUnit), "#######0.0000")
            .Item(4, 1).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(CStr(.Item(4, 1).Value)), UnitTypeEnum.TypeFlowRate, AppUtilities.FlowGridVolumeUnit, AppUtilities.VolumeFlowDisplayUnit), "#######0.0000")
            .Item(0, 0).Value = "Mass Flow (" & AppUtilities.MassFlowDisplayUnit & "):"
            .Item(0, 1).Value = "Flow (Vapor " & AppUtilities.VolumeFlowDisplayUnit & ", Liquid "
            ' The liquid unit is chosen from the mass display unit rather than the volume unit: a
            ' mass unit containing "lb" gives GPM, and any other gives LPM.
            If AppUtilities.MassFlowDisplayUnit.Contains("lb") Then
                .Item(0, 1).Value = .Item(0, 1).Value & "GPM):"
            Else
                .Item(0, 1).Value = .Item(0, 1).Value & "LPM):"
            End If
        End With

        ' This must follow the conversions above, because the next call uses these values as its
        ' source units; recording them first would make that call convert from the new unit to
        ' itself and leave the numbers in the old units.
        AppUtilities.FlowGridVolumeUnit = AppUtilities.VolumeFlowDisplayUnit
        AppUtilities.FlowGridMassUnit = AppUtilities.MassFlowDisplayUnit
        _isFormReady = wasFormReady

        ' An error during recalculation is shown in a message box, so it does not reach the
        ' caller.
        Try
            Me.Recalculate()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the box holds the gray "Search..." placeholder, entering the box clears it so the user
    ''' can type; any other text is kept.
    ''' </summary>
    Private Sub SearchBoxGotFocus(sender As Object, e As EventArgs) Handles TextBoxSearch.Enter
        If TextBoxSearch.Text = "Search..." Then
            TextBoxSearch.Text = ""
            TextBoxSearch.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' The placeholder comes back only when the user leaves the box empty.
    ''' </summary>
    Private Sub SearchBoxLostFocus(sender As Object, e As EventArgs) Handles TextBoxSearch.Leave
        If TextBoxSearch.Text = "" Then
            TextBoxSearch.ForeColor = Color.Gray
            TextBoxSearch.Text = "Search..."
        End If
    End Sub
    ''' <summary>
    ''' Each key release searches again from the first row, so the selection follows the text as it
    ''' is typed.
    ''' </summary>
    Private Sub SearchBoxKeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxSearch.KeyUp
        FindGas()
    End Sub
    ''' <summary>
    ''' The search starts at row i, and a negative i means row 0. It skips rows whose column-0 cell
    ''' is hidden and tests column 0 and then column 2 as uppercase. The first match becomes the
    ''' current cell and returns True. Empty text matches the first visible row, because InStr with
    ''' an empty search string returns its start position.
    ''' </summary>
    Private Function FindGas(Optional i As Integer = -1) As Boolean
        Dim sCmp As String = TextBoxSearch.Text.ToUpper()


        'start searching from the given row
        If i < 0 Then i = 0
        For j As Integer = i To gridGases.RowCount - 1
            If gridGases.Rows(j).Cells(0).Visible = False Then Continue For
            ' InStr returns a 1-based position, or 0 when the text is not found, so any nonzero
            ' result counts as True.
            If InStr(gridGases.Rows(j).Cells(0).Value.ToString().ToUpper(), sCmp) Then
                gridGases.CurrentCell = gridGases.Rows(j).Cells(0)
                Return True
            End If
            If InStr(gridGases.Rows(j).Cells(2).Value.ToString().ToUpper(), sCmp) Then
                gridGases.CurrentCell = gridGases.Rows(j).Cells(2)
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub FindNextGasFromCurrentRow(sender As Object, e As EventArgs) Handles cmdFindNext.Click
        ' The search continues below the current row and wraps to the top if nothing matches
        ' there. For example, with ten rows, the current row at 7 and a match only in row 2,
        ' FindGas(8) checks rows 8 and 9 and fails, and then FindGas(0) selects row 2.
        If Not FindGas(gridGases.CurrentRow.Index + 1) Then FindGas(0)
    End Sub
    Private Sub BaseMenuItemClick(sender As System.Object, e As System.EventArgs) _
        Handles mnuBaseCustom.Click, mnuBase0.Click, mnuBase1.Click, mnuBase2.Click, mnuBase3.Click, _
                mnuBase4.Click, mnuBase5.Click, mnuBase6.Click, mnuBase7.Click, mnuBase8.Click, _
                mnuBase9.Click, mnuBase10.Click, mnuBase11.Click, mnuBase12.Click
        Dim menuSelected As ToolStripMenuItem
        Dim iChecked As Integer

        menuSelected = CType(sender, ToolStripMenuItem)

        'Uncheck all of the menus
        For i As Integer = 0 To 13
            ' All 14 drop-down entries are unchecked, and the index of the one that was checked
            ' before the click is kept in iChecked.
            With mnuTempPressBase.DropDownItems(i)
                ' iChecked is the item checked before the click, which a cancelled custom base
                ' checks again.
                If CType(mnuTempPressBase.DropDownItems(i), ToolStripMenuItem).Checked Then iChecked = i
                CType(mnuTempPressBase.DropDownItems(i), ToolStripMenuItem).Checked = False
            End With
        Next

        'Check the menu that was clicked and set the base temp and press accordingly
        mnuTempPressBase.DropDownItems(0).Text = "Custom"
        ' The custom entry (index 0) was reset to plain "Custom" just above, so it keeps that text
        ' unless a custom base is accepted below.
        menuSelected.Checked = True
        ' Each preset sets the base temperature in deg F (BaseTemperatureF) and the base pressure in
        ' psiA (BasePressurePSIA).
        Select Case menuSelected.Name
            ' The presets below only differ in which temperature and pressure pair they assign.
            Case "mnuBase0"
                AppUtilities.BaseTemperatureF = 60
                AppUtilities.BasePressurePSIA = 14.696
            Case "mnuBase1"
                AppUtilities.BaseTemperatureF = 60
                AppUtilities.BasePressurePSIA = 14.73
            Case "mnuBase2"
                AppUtilities.BaseTemperatureF = 59
                AppUtilities.BasePressurePSIA = 14.503
            Case "mnuBase3"
                AppUtilities.BaseTemperatureF = 59
                AppUtilities.BasePressurePSIA = 14.696
            Case "mnuBase4"
                AppUtilities.BaseTemperatureF = 70
                AppUtilities.BasePressurePSIA = 14.696
            Case "mnuBase5"
                AppUtilities.BaseTemperatureF = 32
                AppUtilities.BasePressurePSIA = 14.503774
            Case "mnuBase6"
                AppUtilities.BaseTemperatureF = 32
                AppUtilities.BasePressurePSIA = 14.695949
            Case "mnuBase7"
                AppUtilities.BaseTemperatureF = 59
                AppUtilities.BasePressurePSIA = 14.695949
            Case "mnuBase8"
                AppUtilities.BaseTemperatureF = 68
                AppUtilities.BasePressurePSIA = 14.695949
            Case "mnuBase9"
                AppUtilities.BaseTemperatureF = 77
                AppUtilities.BasePressurePSIA = 14.695949
            Case "mnuBase10"
                AppUtilities.BaseTemperatureF = 77
                AppUtilities.BasePressurePSIA = 14.503774
            Case "mnuBase11"
                AppUtilities.BaseTemperatureF = 68
                AppUtilities.BasePressurePSIA = 14.503774
            Case "mnuBase12"
                AppUtilities.BaseTemperatureF = 59
                AppUtilities.BasePressurePSIA = 14.503774
            Case "mnuBaseCustom"
                Dim frmBaseCustom As New CustomBaseForm
                ' The dialog is modal, so the code below reads CustomBaseCancelled and the base
                ' values only after the dialog has closed.
                frmBaseCustom.ShowDialog(Me)

                ' The label is rebuilt when the dialog was not cancelled, or when custom was
                ' already the selection before the click. It shows the base values in the current
                ' display units with two decimals. Otherwise the previous check mark is restored
                ' and the custom entry is unchecked again.
                If Not AppUtilities.CustomBaseCancelled Or iChecked = 0 Then
                    menuSelected.Text = "Custom: Base Temperature: " & Format(ucPs.Convert(AppUtilities.BaseTemperatureF, UnitTypeEnum.TypeTemperature, "deg F", AppUtilities.TemperatureDisplayUnit), "########0.00") & " " & AppUtilities.TemperatureDisplayUnit & ", Base Pressure: " & Format(ucPs.Convert(AppUtilities.BasePressurePSIA, UnitTypeEnum.TypeAbsPressure, "psiA", AppUtilities.AbsPressureDisplayUnit), "########0.00") & " " & AppUtilities.AbsPressureDisplayUnit
                Else
                    CType(mnuTempPressBase.DropDownItems(iChecked), ToolStripMenuItem).Checked = True
                    CType(mnuTempPressBase.DropDownItems(0), ToolStripMenuItem).Checked = False
                End If
        End Select

        ' ucPs takes the base temperature in Rankine; for example, 60 deg F becomes 519.67 R.
        ucPs.BaseTemperatureR = ucPs.Convert(AppUtilities.BaseTemperatureF, UnitTypeEnum.TypeTemperature, "deg F", "R")
        ' BasePressurePSIA is already in psiA, so this conversion keeps the value as it is.
        ucPs.BasePressurePSIA = ucPs.Convert(AppUtilities.BasePressurePSIA, UnitTypeEnum.TypeAbsPressure, "psiA", "psiA")

        ' Settings are saved and results recalculated for every choice, including a cancelled
        ' custom base.
        AppUtilities.SaveSettings()
        Recalculate()
    End Sub
    ''' <summary>
    ''' Blanks the calculated cells so stale results are not shown: columns 4, 5, 7 and 8 of every
    ''' gas row, the calculated flow cells, and row 2 of the flow grid from column 1 onwards.
    ''' </summary>
    Private Sub ClearGrids()
        Dim row As Integer, col As Integer

        For row = 0 To gridGases.RowCount - 1
            For col = 4 To 5
                gridGases.Item(col, row).Value = ""
            Next col
            For col = 7 To 8
                gridGases.Item(col, row).Value = ""
            Next col
        Next row

        gridFlowDropout.Item(1, 0).Value = ""
        gridFlowDropout.Item(1, 1).Value = ""
        gridFlowDropout.Item(2, 0).Value = ""
        gridFlowDropout.Item(2, 1).Value = ""
        gridFlowDropout.Item(5, 0).Value = ""
        gridFlowDropout.Item(5, 1).Value = ""
        gridFlowDropout.Item(6, 0).Value = ""
        gridFlowDropout.Item(6, 1).Value = ""
        For col = 1 To gridFlowDropout.ColumnCount - 1
            gridFlowDropout.Item(col, 2).Value = ""
        Next col

        ' Columns 1 to 3 of each results row are cleared, and the unit labels in column 0 are
        ' kept.
        For row = 0 To gridResults.RowCount - 1
            gridResults.Item(1, row).Value = ""
            gridResults.Item(2, row).Value = ""
            gridResults.Item(3, row).Value = ""
        Next row

        ' Which input-flow row is blanked depends on the flow mode: row 0 (mass) when volume flow
        ' mode is checked, and row 1 (volume) otherwise.
        If mnuVolFlowMode.Checked Then
            gridFlowDropout.Item(3, 0).Value = ""
            gridFlowDropout.Item(4, 0).Value = ""
        Else
            gridFlowDropout.Item(3, 1).Value = ""
            gridFlowDropout.Item(4, 1).Value = ""
        End If
        ' The error box is emptied, reset to its neutral colour and hidden until an error is
        ' reported again.
        txtErrors.Text = ""
        txtErrors.BackColor = Color.Gainsboro
        txtErrors.Visible = False
    End Sub
End Class
