' Handles menu, button and grid events for the main form, and holds helpers for the stream
' calculators. Menu and button handlers open dialogs, check the licence and gas validity before
' some features, and step through processes by changing cmbProcessNum's selection. Text edits only
' flag data as changed, while slider moves and the Lite option call Recalculate straight away. Two
' grids are kept aligned in scroll offset and column widths, and static flags stop each handler
' from reacting to its own changes. The humidity helpers turn a relative humidity into a water
' fraction inside an SFAStreamCalculator, linking copies the previous process's final gas, flows
' and conditions into the current process and locks those inputs, and side stream mixing blends
' the secondary calculator into the primary one.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region ".............. MainApplication Form Private Variale Declarations ........"

    ''' <summary>
    ''' ResetColumnWidthsClick clicks this item from code, so whatever handles its Click does the
    ''' actual width reset.
    ''' </summary>
    Friend WithEvents mnuResetColWidths As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Shown whenever AppUtilities.CheckLicense fails after the registration dialog closes.
    ''' </summary>
    Friend WithEvents lblDemoMode As System.Windows.Forms.Label

#End Region

#Region ".................. Assign Pressure Range Constraints to Unit Conversion Boxes ......."

    ''' <summary>
    ''' Sets the suction and discharge ranges back to fixed limits and picks a start value inside
    ''' each range, such as 100 within 50 to 300, before recalculating with those values.
    ''' </summary>
    Private Sub ApplyDefaultLimits(sender As Object, e As EventArgs) Handles mnuResetPressureRanges.Click
        ucPs.Min = 50
        ucPs.Max = 300
        ucPs.ReturnValue = 100
        ucPd.Min = 100
        ucPd.Max = 600
        ucPd.ReturnValue = 300
        ' Recalculate runs after all six values are set, so it sees the new ranges and values
        ' together.
        Recalculate()
    End Sub

#End Region

#Region ".................... Other Procedures ......"

    Private Sub OpenRegisterSoftwareDialog(sender As Object, e As EventArgs) Handles mnuRegisterSoftware.Click
        Dim frm As New RegisterSoftwareForm
        frm.ShowDialog(Me)
        ' Checks the licence again after the dialog closes, so a registration made in the dialog
        ' hides the demo label at once.
        lblDemoMode.Visible = Not AppUtilities.CheckLicense()
        RotateAds()
    End Sub

    Private Sub ShowLiteVsDetailed(sender As Object, e As EventArgs) Handles cmdLiteVsDetailed.Click
        ' Shows a fixed text comparing the two calculation methods that optLite chooses between.
        Dim msg As New ACI_Message_Box.ACIMsgBox
        Dim info As String
        info = "ProSim-Lite:" & vbCrLf
        info &= "* Water content from relative humidity is calculated using an approximation based on current inlet conditions." & vbCrLf
        info &= "* Gases with amounts 0.03% or less are ignored." & vbCrLf
        info &= "* Side Stream Mixing done via weighting based on volume/mole weight." & vbCrLf
        info &= "* Computationally faster than Detailed method at a slight cost to thermodynamic accuracy." & vbCrLf & vbCrLf
        info &= "ProSim-Detailed:" & vbCrLf
        info &= "* Water content from relative humidity is calculated using flashing rules." & vbCrLf
        info &= "* Gases with amounts greater than 0% are considered." & vbCrLf
        info &= "* Side Stream Mixing done via detailed mixing rules per gas." & vbCrLf
        info &= "* Computationally slower than Lite method but with more accurate thermodynamics." & vbCrLf
        msg.Display(info, MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "")
    End Sub

    Private Sub OpenPsVsPdTable(sender As Object, e As EventArgs)
        Dim frm As New ConversionSettingsForm
        Dim msg As New ACI_Message_Box.ACIMsgBox
        ' Here the licence is checked before input validity. OpenThermoPropertyTable checks them
        ' in the reverse order.
        If Not AppUtilities.CheckLicense() Then
            msg.Display("This feature is only available to licensed users.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "")
            Exit Sub
        End If
        If Not AppUtilities.IsMainGasValid Then
            msg.Display("Invalid inlet gas composition. Please fix and try again.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "")
            Exit Sub
        End If
        ' Shown as a modal dialog owned by this form, only after both the licence check and the
        ' gas check pass.
        frm.ShowDialog(Me)
    End Sub

    Private Sub OpenThermoPropertyTable(sender As Object, e As EventArgs) Handles mnuThermoPropTable.Click
        Dim msg As New ACI_Message_Box.ACIMsgBox
        Dim frm As New ThermoTableForm
        If Not AppUtilities.IsMainGasValid Then
            msg.Display("A valid gas stream input is required to use this feature.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "")
            Exit Sub
        End If
        If Not AppUtilities.CheckLicense() Then
            msg.Display("This feature is only available to licensed users.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "")
            Exit Sub
        End If
        ' Unlike the Ps vs Pd table, this dialog is shown without an owner form.
        frm.ShowDialog()
    End Sub

    Private Sub SelectPreviousProcess(sender As Object, e As EventArgs) Handles cmdPrevProcess.Click
        Dim index As Integer = _currentProcessIndex - 1
        If index >= 0 Then
            ' OnProcessNumChanged, raised by this change, updates _currentProcessIndex.
            cmbProcessNum.SelectedIndex = index
        End If
    End Sub

    Private Sub SelectNextProcess(sender As Object, e As EventArgs) Handles cmdNextProcess.Click
        Dim index As Integer = _currentProcessIndex + 1
        ' The last valid index is Items.Count - 1, so clicking Next on the last process does
        ' nothing.
        If index <= cmbProcessNum.Items.Count - 1 Then
            cmbProcessNum.SelectedIndex = index
        End If
    End Sub

#End Region

#Region "................ DataGridView Size and Position Linking ..................."
    ' Link both grids together so that both have the same sliding scroll bar
    Private Sub SyncHorizontalScroll(sender As Object, e As ScrollEventArgs) Handles gridGases.Scroll, gridFlowDropout.Scroll
        ' Static keeps this flag between calls. Setting one grid's offset can raise Scroll on the
        ' other grid, and the flag makes that second call return at once instead of copying back
        ' and forth.
        Static _scrollSyncing As Boolean = False
        If Not _scrollSyncing Then
            _scrollSyncing = True
            If sender Is gridGases Then
                gridFlowDropout.HorizontalScrollingOffset = gridGases.HorizontalScrollingOffset
            Else
                gridGases.HorizontalScrollingOffset = gridFlowDropout.HorizontalScrollingOffset
            End If
            _scrollSyncing = False
        End If
    End Sub

    ' Link grids together so that both have the same column widths
    Private Sub SyncColumnWidths(sender As Object, e As DataGridViewColumnEventArgs) Handles gridGases.ColumnWidthChanged, gridFlowDropout.ColumnWidthChanged
        ' Works like the scroll flag: each width assigned below raises ColumnWidthChanged again,
        ' and this flag ignores those inner calls.
        Static _columnSyncing As Boolean = False
        Dim i As Integer
        If Not _columnSyncing Then
            _columnSyncing = True
            If sender Is gridGases Then
                With gridFlowDropout
                    ' gridFlowDropout's first column spans gridGases' first three columns, and
                    ' each later column i matches gridGases column i + 2. So gridGases must have
                    ' exactly two more columns than gridFlowDropout, or an index goes out of
                    ' range.
                    .Columns(0).Width = gridGases.Columns(0).Width + gridGases.Columns(1).Width + gridGases.Columns(2).Width
                    For i = 1 To .ColumnCount - 1
                        .Columns(i).Width = gridGases.Columns(i + 2).Width
                    Next
                End With
            Else
                With gridGases
                    ' The first flow column's width is split into thirds for the three leading gas
                    ' columns, e.g. 300 gives CInt(99.99) = 100 for each.
                    .Columns(0).Width = CInt(gridFlowDropout.Columns(0).Width * 0.3333)
                    .Columns(1).Width = .Columns(0).Width
                    .Columns(2).Width = .Columns(0).Width
                    For i = 3 To .ColumnCount - 1
                        .Columns(i).Width = gridFlowDropout.Columns(i - 2).Width
                    Next
                End With
            End If
            _columnSyncing = False
        End If
    End Sub

    Private Sub ResetColumnWidthsClick(sender As Object, e As EventArgs) Handles mnuColsWidths.Click
        ' PerformClick raises mnuResetColWidths' Click event, so this menu entry runs the same
        ' reset code.
        mnuResetColWidths.PerformClick()
    End Sub

#End Region

#Region ".............. Frequently Asked Questions - Customer Service .............."

    Private Sub OpenCustomerFeedback(sender As Object, e As EventArgs) Handles mnuCustomerFeedback.Click
        Dim frm As New CustomerFeedbackForm
        frm.ShowDialog()
    End Sub

#End Region

#Region "........ Patch Note Procedures .............."

    Private Sub OpenPatchNotes(sender As Object, e As EventArgs) Handles mnuPatchNotes.Click
        Dim frm As New PatchNotesForm
        frm.ShowDialog(Me)
    End Sub

#End Region

#Region "................ Closing out Form and Related Things ........................"

    ''' <summary>
    ''' Asks whether to save unsaved work before the form closes. Choosing Cancel, or a save that
    ''' does not finish, cancels the close. Otherwise the other open forms are closed too.
    ''' </summary>
    Private Sub ConfirmSaveOnClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer
        ' MarkDirtyAndRefresh sets AppUtilities.HasUnsavedChanges.
        If AppUtilities.HasUnsavedChanges Then
            Dim msg As New ACI_Message_Box.ACIMsgBox
            _saveAborted = False
            Select Case msg.Display("Latest changes are not saved!" & vbCrLf & vbCrLf & "Do you want to save your file now?", MsgBoxStyle.YesNoCancel, "eRCM Thermo", "Yes", "No", "Cancel")
                ' Choosing No skips saving and goes on to close the other forms.
                Case MsgBoxResult.No
                Case MsgBoxResult.Yes
                    ' With no file path yet, the user is asked where to save. Otherwise the file
                    ' is saved to its current path.
                    If AppUtilities.CurrentFilePath = "" Then
                        PromptSaveFilePath()
                    Else
                        Save()
                    End If
                    ' An empty CurrentFilePath after the save prompt, or _saveAborted set during
                    ' saving, keeps the form open.
                    If AppUtilities.CurrentFilePath = "" Or _saveAborted Then
                        e.Cancel = True
                        Exit Sub
                    End If
                Case MsgBoxResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        ' Counts down because each Close removes a form from OpenForms and moves later indices
        ' down. Index 0 is never closed by this loop.
        For i = Application.OpenForms.Count - 1 To 1 Step -1
            Application.OpenForms(i).Close()
        Next
    End Sub

#End Region

#Region "................... Call to Recalculate Procedure .................."

    Private Sub OnConditionTextAltered(sender As Object) Handles ucCooler.TextAltered, ucSSTs.TextAltered, ucTs.TextAltered, ucPd.TextAltered, ucPs.TextAltered, ucATMPress.TextAltered
        ' Text edits only set _dataChanged. Slider moves recalculate at once through
        ' OnSliderbarAdjusted.
        _dataChanged = True
    End Sub

    ''' <summary>
    ''' ucEstTd only appears in this list, so editing its text does not set _dataChanged, but moving
    ''' its slider recalculates.
    ''' </summary>
    Private Sub OnSliderbarAdjusted(sender As Object) Handles ucEstTd.SliderbarAdjusted, ucCooler.SliderbarAdjusted, ucSSTs.SliderbarAdjusted, ucTs.SliderbarAdjusted, ucPd.SliderbarAdjusted, ucPs.SliderbarAdjusted, ucATMPress.SliderbarAdjusted
        Recalculate()
    End Sub

    Private Sub MarkDirtyAndRefresh(sender As Object, e As EventArgs) Handles optLite.CheckedChanged
        ' While the form is still loading, changing optLite neither marks the file dirty nor
        ' recalculates.
        If _isFormReady Then
            AppUtilities.HasUnsavedChanges = True
            Recalculate()
        End If
    End Sub

#End Region

#Region "................. Relative Humidity Functions .............."

    ''' <summary>
    ''' Re-applies the calculator's current wet amounts, then sets humidity from the temperature in
    ''' °F and the pressure in psig, converted to K and atm. Returns a Boolean inside an Object. A
    ''' relative humidity of 0 or less counts as success and changes nothing. Any exception from the
    ''' calculator gives False.
    ''' </summary>
    Public Function TrySetRelativeHumidity(calculator As SFAStreamCalculator.SFAStreamCalculator, temperature As Single, pressure As Single, relHumidity As Single) As Object
        Dim result As Object
        If relHumidity <= 0 Then
            result = True
        Else
            Dim pressureAtm As Double = ucPs.Convert(pressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm")
            Dim temperatureK As Double = ucPs.Convert(temperature, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")
            Dim amounts() As Double = calculator.WetCompoundAmounts
            Try
                calculator.SetWetCompoundAmounts(amounts)
                calculator.SetRelativeHumidity(temperatureK, pressureAtm, relHumidity)
                result = True
            Catch ex As Exception
                result = False
            End Try
        End If
        Return result
    End Function

    ''' <summary>
    ''' Sets the water fraction directly from vapour pressure, then rescales the dry gases so
    ''' everything still adds up to 100. If no water fraction can be computed, or the flash fails,
    ''' it falls back to SetRelativeHumidity with the original amounts. relHumidity is a fraction
    ''' here, as the * 100 passed to SetRelativeHumidity shows.
    ''' </summary>
    Public Function TrySetHumidityAmounts(calculator As SFAStreamCalculator.SFAStreamCalculator, relHumidity As Single, temperature As Single, pressure As Single) As Boolean
        Dim result As Boolean
        If relHumidity <= 0 Then
            ' Unlike TrySetRelativeHumidity, zero or negative humidity returns False here.
            result = False
        Else
            Dim waterPct, dryTotal, oldPressure, oldTemperature, scaleFactor, pressureAtm, temperatureK As Double
            Dim originalAmounts() As Double = calculator.WetCompoundAmounts
            Dim newAmounts() As Double = calculator.WetCompoundAmounts
            ' Mole percent of water is vapour pressure times humidity over absolute pressure
            ' (gauge plus atmospheric). For example, 1 psi × 0.5 / (85.3 + 14.7) × 100 = 0.5%.
            waterPct = CalcWaterVaporPressure(temperature) * relHumidity / (pressure + ucATMPress.ReturnValue)
            waterPct *= 100
            newAmounts(0) = waterPct
            dryTotal = 0
            For i As Integer = 1 To newAmounts.Length - 1
                dryTotal += newAmounts(i)
            Next
            ' CalcWaterVaporPressure gives 0 below 32 °F, which makes the water fraction 0. That
            ' case uses the calculator's own humidity routine instead.
            If waterPct = 0 Then
                Try
                    calculator.SetWetCompoundAmounts(originalAmounts)
                    pressureAtm = ucPs.Convert(pressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm")
                    temperatureK = ucPs.Convert(temperature, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")
                    calculator.SetRelativeHumidity(temperatureK, pressureAtm, relHumidity * 100)
                    result = True
                Catch ex As Exception
                    result = False
                End Try
            Else
                ' Shrinks the dry gases so that they share the remaining 100 - waterPct. For
                ' example, if the dry gases total 100 and water is 0.5, the factor is 100/99.5, so
                ' they end up totalling 99.5.
                scaleFactor = dryTotal / (100 - waterPct)
                For i As Integer = 1 To newAmounts.Length - 1
                    newAmounts(i) = newAmounts(i) / scaleFactor
                Next
                Try
                    calculator.SetWetCompoundAmounts(newAmounts)
                Catch ex As Exception
                    result = False
                    Return result
                End Try
                ' The calculation conditions are changed only for the flash and then restored
                ' below, so the caller's pressure and temperature stay the same after a successful
                ' call.
                oldPressure = calculator.CalculationPressure
                oldTemperature = calculator.CalculationTemperature
                pressureAtm = ucPs.Convert(pressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm")
                temperatureK = ucPs.Convert(temperature, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")
                calculator.CalculationPressure = pressureAtm
                calculator.CalculationTemperature = temperatureK
                Try
                    calculator.TPFlash()
                Catch ex As Exception
                    ' If the flash fails, the original composition is restored and the
                    ' calculator's humidity routine is used instead. False is returned only if
                    ' that also fails.
                    Try
                        calculator.SetWetCompoundAmounts(originalAmounts)
                        calculator.SetRelativeHumidity(temperatureK, pressureAtm, relHumidity * 100)
                    Catch ex2 As Exception
                        result = False
                        Return result
                    End Try
                End Try
                calculator.CalculationPressure = oldPressure
                calculator.CalculationTemperature = oldTemperature
                result = True
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Takes a temperature in °F and returns the saturation vapour pressure of water in psi. It
    ''' builds log10 of the pressure in hPa relative to the steam point at 373.16 K, adds
    ''' log10(1013.246), then divides by 68.94757 hPa per psi. At 212 °F, tempK is about 373.15, the
    ''' correction terms are almost 0, and the result is about 1013 / 68.95 ≈ 14.7 psi.
    ''' </summary>
    Private Function CalcWaterVaporPressure(temperature As Double) As Double
        Dim result As Double
        ' At or below freezing the result is set to 0, and callers read that as "no water to add".
        If temperature < 32 Then
            result = 0
        Else
            ' Converts °F to K using the Rankine offset: (°F + 459.67) × 5/9.
            Dim tempK As Double = (temperature + 459.67) * (5 / 9)
            Dim logP As Double = -7.90298 * (373.16 / tempK - 1) + 5.02808 * Math.Log(373.16 / tempK) / Math.Log(10)
            logP -= 0.00000013816 * (Math.Pow(10, 11.344 * (1 - tempK / 373.16)) - 1)
            logP = logP + 0.0081328 * (Math.Pow(10, -3.49149 * (373.16 / tempK - 1)) - 1) + Math.Log(1013.246) / Math.Log(10)
            logP = Math.Pow(10, logP) / 68.94757
            result = logP
        End If
        Return result
    End Function

#End Region

#Region ".................. Process Link Feature ........................"

    Private Sub OnLinkProcessesChanged(sender As Object, e As EventArgs) Handles chkLinkProcesses.CheckedChanged
        ' Guarded so that changes made while initialising or restoring state do not rewrite
        ' IsLinked or reload values.
        If _isFormReady AndAlso Not _isRestoringState Then
            ' The link flag is stored on the current process before the inputs are loaded or
            ' unlocked.
            AppUtilities.Processes(_currentProcessIndex).IsLinked = chkLinkProcesses.Checked
            If chkLinkProcesses.Checked Then
                LoadFromPreviousProcess(_currentProcessIndex)
                Recalculate()
            Else
                ' Unlinking makes suction pressure, suction temperature and the gas amount column
                ' editable again, with white backgrounds.
                ucPs.LockText = False
                ucPs.TextBackColor = Color.White
                ucTs.LockText = False
                ucTs.TextBackColor = Color.White
                gridGases.Columns(3).ReadOnly = False
                For i As Integer = 0 To gridGases.Rows.Count - 1
                    gridGases(3, i).Style.BackColor = Color.White
                Next
                ' Only the flow cell that matches the active flow mode is editable: row 0 in mass
                ' flow mode, row 1 in volume flow mode. The read-only cell is shown in silver.
                gridFlowDropout(3, 0).ReadOnly = Not mnuMassFlowMode.Checked
                If gridFlowDropout(3, 0).ReadOnly Then
                    gridFlowDropout(3, 0).Style.BackColor = Color.Silver
                Else
                    gridFlowDropout(3, 0).Style.BackColor = Color.White
                End If
                gridFlowDropout(3, 1).ReadOnly = Not mnuVolFlowMode.Checked
                If gridFlowDropout(3, 1).ReadOnly Then
                    gridFlowDropout(3, 1).Style.BackColor = Color.Silver
                Else
                    gridFlowDropout(3, 1).Style.BackColor = Color.White
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the previous process's final gas amounts, flows, discharge pressure, cooler
    ''' temperature and humidity choice as this process's inputs, then locks those inputs. Process 0
    ''' has no earlier process, so nothing changes for it.
    ''' </summary>
    Private Sub LoadFromPreviousProcess(processIndex As Integer)
        If processIndex - 1 >= 0 Then
            Dim i, j As Integer
            With AppUtilities.Processes(processIndex - 1)
                For i = 0 To .FinalGasIDs.Count - 1
                    ' Empty IDs are skipped, so unused slots in FinalGasIDs never match a row.
                    If .FinalGasIDs(i) <> "" Then
                        For j = 0 To gridGases.RowCount - 1
                            ' Gas rows are matched by the ID in the last column.
                            ' IDs not found in the grid are skipped.
                            If gridGases(gridGases.ColumnCount - 1, j).Value = .FinalGasIDs(i) Then
                                gridGases(3, j).Value = .FinalGasAmounts(i)
                                Exit For
                            End If
                        Next
                    End If
                Next
                ' The suction range is widened to the discharge range before the previous
                ' discharge pressure is assigned, so that value fits within ucPs' limits.
                ucPs.Min = ucPd.Min
                ucPs.Max = ucPd.Max
                ' Row 0 takes the previous process's final mass flow from lb/hr and row 1 its
                ' final volume flow from MMscfd, each converted into the saved display units.
                gridFlowDropout(3, 0).Value = ucPs.Convert(.FinalMassFlow, UnitConversion.UnitTypeEnum.TypeFlowRate, "lb/hr", AppUtilities.MassFlowDisplayUnit)
                gridFlowDropout(3, 0).ReadOnly = True
                gridFlowDropout(3, 0).Style.BackColor = Color.Silver
                gridFlowDropout(3, 1).Value = ucPs.Convert(.FinalVolumeFlow, UnitConversion.UnitTypeEnum.TypeFlowRate, "MMscfd", AppUtilities.VolumeFlowDisplayUnit)
                gridFlowDropout(3, 1).ReadOnly = True
                gridFlowDropout(3, 1).Style.BackColor = Color.Silver
                ' Values are stored into this process's settings first and then shown and
                ' locked, so the settings and the controls agree.
                AppUtilities.Processes(processIndex).SuctionPressure = .DischargePressure
                ucPs.ReturnValue = AppUtilities.Processes(processIndex).SuctionPressure
                ucPs.LockText = True
                ucPs.TextBackColor = Color.LightGray
                ' The previous process's cooler outlet temperature becomes this process's suction
                ' temperature.
                AppUtilities.Processes(processIndex).SuctionTemperature = .CoolerTemperature
                ucTs.ReturnValue = AppUtilities.Processes(processIndex).SuctionTemperature
                ucTs.LockText = True
                ucTs.TextBackColor = Color.LightGray
                ' The whole gas amount column is made read-only and silver, because its values now
                ' come from the previous process.
                gridGases.Columns(3).ReadOnly = True
                For i = 0 To gridGases.Rows.Count - 1
                    gridGases(3, i).Style.BackColor = Color.Silver
                Next
                AppUtilities.Processes(processIndex).HumidityIndex = .HumidityIndex
                ' HumidityIndex is used directly as the list index, so it must lie within
                ' cmbRelHumidity's items.
                cmbRelHumidity.SelectedIndex = AppUtilities.Processes(processIndex).HumidityIndex
            End With
        End If
    End Sub

#End Region

#Region "................ Side Stream Mixing .............."

    ''' <summary>
    ''' Mixes the secondary stream into the primary calculator and flashes the result. It returns
    ''' False if any step throws an exception.
    ''' </summary>
    Private Function TryMixStreams(dischargePressure As Single, primaryFlow As Single, secondaryFlow As Single) As Boolean
        Dim result As Boolean
        Try
            Dim mixTemperature As Double
            Dim totalMass As Double = primaryFlow * AppUtilities.PrimaryStreamCalculator.GlobalMolecularWeight() + secondaryFlow * AppUtilities.SecondaryStreamCalculator.GlobalMolecularWeight()
            Dim totalFlow As Double = primaryFlow + secondaryFlow
            ' Temperature is weighted by mass (flow × molecular weight). For example, flow 3 at MW
            ' 20 and 300 K mixed with flow 1 at MW 40 and 400 K gives (300×60 + 400×40) / 100 =
            ' 340 K.
            mixTemperature = AppUtilities.PrimaryStreamCalculator.CalculationTemperature * primaryFlow * AppUtilities.PrimaryStreamCalculator.GlobalMolecularWeight() + AppUtilities.SecondaryStreamCalculator.CalculationTemperature * secondaryFlow * AppUtilities.SecondaryStreamCalculator.GlobalMolecularWeight()
            mixTemperature /= totalMass
            AppUtilities.PrimaryStreamCalculator.CalculationTemperature = mixTemperature
            Dim primaryAmounts() As Double = AppUtilities.PrimaryStreamCalculator.WetCompoundAmounts
            Dim secondaryAmounts() As Double = AppUtilities.SecondaryStreamCalculator.WetCompoundAmounts
            ' The mixed array is sized from the primary stream, so the secondary stream must have
            ' at least as many compounds, in the same order.
            Dim mixedAmounts(primaryAmounts.Length - 1) As Double
            For i As Integer = 0 To mixedAmounts.Count - 1
                ' Compositions are weighted by flow alone, not by mass. With flows 3 and 1, the
                ' result is (3a + b) / 4.
                mixedAmounts(i) = (primaryAmounts(i) * primaryFlow + secondaryAmounts(i) * secondaryFlow) / totalFlow
            Next
            AppUtilities.PrimaryStreamCalculator.SetWetCompoundAmounts(mixedAmounts)
            ' The flash runs at the mixed temperature just set and with the new blended amounts.
            AppUtilities.PrimaryStreamCalculator.TPFlash()
            result = True
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

#End Region

End Class
