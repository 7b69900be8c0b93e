' Flashes the side-stream gas mixture and writes the vapor composition back into the input grid,
' saves and restores the inputs of several numbered processes, and handles small menu and picture
' commands. The gas grid links the two paths: column 9 holds each row's CAS number, column 3 the
' main gas amounts, column 6 the side-stream amounts and column 8 the final gas. FlashSideStream
' reads column 6, sends a normalized mixture to the stream calculator at side-stream temperature
' and discharge pressure, and overwrites column 6 with the flashed vapor amounts. Switching
' processes first saves the grids and controls into AppUtilities.Processes at the old index, then
' restores the new index, with _isFormReady cleared while this happens.
Imports ACI_Message_Box
Imports UnitConversion


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Local Variables"

    ''' <summary>
    ''' Set to True only while RestoreProcessState rewrites the grids and controls.
    ''' </summary>
    Dim _isRestoringState As Boolean
    ''' <summary>
    ''' Follows cmbProcessNum on every change, even when the license check later resets the
    ''' selection or the form is not ready, unlike _selectedProcessIndex.
    ''' </summary>
    Dim _currentProcessIndex As Integer

#End Region

#Region "Controls"

#End Region


#Region "Flash Side Stream Inputs"

    ''' <summary>
    ''' Menu path to the flash, always with prompts.
    ''' </summary>
    Private Sub OnFlashSideStreamClick(sender As Object, e As EventArgs) Handles mnuFlashSideStreamInput.Click

        FlashSideStream()

    End Sub

    ''' <summary>
    ''' When silent is True, every prompt and message is suppressed and failures simply return. In
    ''' silent mode a mole% total outside 98 to 101 does not stop the flash either.
    ''' </summary>
    Private Sub FlashSideStream(Optional silent As Boolean = False)
        Dim Count As Integer
        Dim sideStreamTotal As Single
        Dim gasCount As Integer

        ' One message box reference is reused and replaced before each later message.
        Dim NORLETECMsgBox1 As New ACIMsgBox

        Dim INComp(30) As String
        Dim INAmt(30) As Double

        ' Returns before any prompt when the side stream is not valid.
        If Not AppUtilities.IsSideStreamValid Then
            Exit Sub
        End If


        If Not silent Then
            If NORLETECMsgBox1.Display("Flash Side Stream gas input and replace input with flashed vapor amounts?",
                            vbYesNo, "eRCM Thermo", "Yes", "No") = vbNo Then
                Exit Sub
            End If
        End If


        'Initialize stream calculator
        Dim SFAStreamDll As New SFAStreamCalculator.SFAStreamCalculator

        SFAStreamDll.FlashIsLLV = True

        'Check that total mole% from input cell is 100%
        ' sideStreamTotal, which is the sum of all input mole%'s, must not exceed limits
        For Count = 0 To gridGases.RowCount - 1
            ' Blank or unparsable cells count as 0, so empty rows do not change the sum.
            sideStreamTotal = sideStreamTotal + AppUtilities.ParseFloatOrZero(gridGases.Item(6, Count).Value)
        Next

        ' For example, a total of 97.5 or 101.2 is rejected when prompts are shown, while 99.0 is
        ' accepted and later normalized.
        If (sideStreamTotal > 101 Or sideStreamTotal < 98) And Not silent Then
            NORLETECMsgBox1 = New ACIMsgBox
            NORLETECMsgBox1.Display("Side Stream input not close enough to 100%.", vbOKOnly, "eRCM Thermo", "", "Ok")
            Exit Sub
        End If


        'Build component array of existing input gases
        For Count = 0 To gridGases.RowCount - 1
            ' Only rows with a positive side-stream amount are packed. Packing keeps grid order,
            ' so the array order follows the rows.
            If AppUtilities.ParseFloatOrZero(gridGases.Item(6, Count).Value) > 0 Then


                ' The arrays hold 31 gases; in silent mode the flash stops without a message.
                If gasCount > 30 And silent Then Exit Sub
                If gasCount > 30 And Not silent Then
                    NORLETECMsgBox1 = New ACIMsgBox
                    NORLETECMsgBox1.Display("Maximum number of allowed gases (" & 30 & ") exceeded for Side Stream gas! Cannot flash.", vbOKOnly, "eRCM Thermo", "", "Ok")
                    Exit Sub
                End If


                ' Component IDs come from the CAS column and amounts from the side-stream column
                ' of the same row, so INComp and INAmt stay index-aligned.
                INComp(gasCount) = CStr(gridGases.Item(9, Count).Value)
                INAmt(gasCount) = AppUtilities.ParseFloatOrZero(gridGases.Item(6, Count).Value)

                gasCount = gasCount + 1

            End If
        Next

        'Redimension input variables to proper sizes
        ReDim Preserve INComp(gasCount - 1)
        ' The arrays are trimmed to the packed count. With 3 positive rows, both arrays end up
        ' with indices 0 to 2.
        ReDim Preserve INAmt(gasCount - 1)


        'Water (CAS 7732-18-5) listed first means the amounts are wet concentrations
        Dim hasWater As Boolean = False
        ' Water counts only when it is the first packed component, which depends on its row
        ' position in the grid.
        If INComp(0) = WaterCAS Then

            hasWater = True

            'Move all compounds
            For Count = 1 To INComp.Count - 1
                INComp(Count - 1) = INComp(Count)
            Next Count

            ' After the shift the ID array is one shorter. The amounts array keeps its length,
            ' with the water amount still first.
            ReDim Preserve INComp(INComp.Length - 2)

        End If


        'Adjust component amounts all components together equal 100%


        'If not 100, then assume the possible flow sum has been added up, thus
        'normalize each value
        If sideStreamTotal <> 100 Then
            ' Normalizes to 100%, water amount included. For example, with a sum of 99.0, an
            ' amount of 49.5 becomes 50.0. sideStreamTotal is a Single, so a sum near 100 may still pass
            ' through here with a factor of about 1.
            For Count = 0 To INAmt.Length - 1
                ' Zero amounts are left at zero rather than scaled.
                If INAmt(Count) > 0 Then
                    INAmt(Count) = INAmt(Count) / sideStreamTotal * 100
                End If
            Next Count
        End If

        'Use correct input (wet or dry concentrations)
        If Not hasWater Then
            ' Both branches pass the IDs as dry IDs. Only the amount setter differs, wet or dry.
            SFAStreamDll.SetDryCompoundIDs(INComp)
            SFAStreamDll.SetDryCompoundAmounts(INAmt)
        Else
            SFAStreamDll.SetDryCompoundIDs(INComp)
            SFAStreamDll.SetWetCompoundAmounts(INAmt)
        End If

        'Set property inputs (units are assumed according to default unit selection from SFA Interface)
        SFAStreamDll.CalculationTemperature = ucPs.Convert(ucSSTs.ReturnValue, UnitTypeEnum.TypeTemperature, "deg F", "K")
        ' The pressure sent to the calculator is never below 0.1 atm, so a converted value of 0 or
        ' less becomes 0.1.
        SFAStreamDll.CalculationPressure = Math.Max(CDbl(ucPs.Convert(ucPd.ReturnValue, UnitTypeEnum.TypePressure, "psiG", "atm")), 0.1)

        'Set relative humidity if selected
        If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 AndAlso Val(cmbRelHumidity.Text) > 0 Then
            ' Humidity is applied only when the last list entry is not selected and the numeric
            ' text is positive. The detailed option passes the value as a percent. Otherwise it is
            ' divided by 100, so 60 becomes 0.6.
            If optDetailed.Checked Then
                If Not TrySetRelativeHumidity(SFAStreamDll, ucSSTs.ReturnValue, ucPd.ReturnValue, Val(cmbRelHumidity.Text)) Then
                    ShowError("[WARN] Failed to set relative humidity @ side stream conditions; input gas may already contain liquid. ")
                End If
            Else
                ' A failed humidity step only warns through ShowError; the flash still runs.
                If Not TrySetHumidityAmounts(SFAStreamDll, Val(cmbRelHumidity.Text) * 0.01, ucSSTs.ReturnValue, ucPd.ReturnValue) Then
                    ShowError("[WARN] Failed to set relative humidity @ side stream conditions; input gas may already contain liquid. ")
                End If
            End If
        End If

        'Flash SFA
        Try
            ' Any exception from the flash ends the method before the grid is touched.
            SFAStreamDll.TPFlash()
        Catch ex As Exception
            If Not silent Then
                NORLETECMsgBox1 = New ACIMsgBox
                NORLETECMsgBox1.Display("Failed to flash side stream input!", vbOKOnly, "eRCM Thermo", "", "Ok")
            End If
            ' The cursor is reset on each early exit after the flash starts.
            Cursor = Cursors.Default

            Exit Sub
        End Try

        'If vapor amount is 0, then stop control
        If SFAStreamDll.VaporRatio <= 0 Then
            If Not silent Then
                NORLETECMsgBox1 = New ACIMsgBox
                NORLETECMsgBox1.Display("100% Liquid Dropout at side stream conditions!", vbOKOnly, "eRCM Thermo", "", "Ok")
            End If
            ' With no vapor there is nothing to write back, so column 6 keeps the user's input.
            Cursor = Cursors.Default
            Exit Sub
        End If

        Dim OutAmounts() As Double
        Dim OutCompIDs() As String

        'Retrieve flashed amounts
        Dim ErrNum As Integer
        Try
            ' Amounts and compound IDs are read together, so that index i of OutAmounts belongs to
            ' OutCompIDs(i). If any read throws, ErrNum stays 1 and no grid value changes.
            OutAmounts = SFAStreamDll.GasAmounts
            ReDim OutCompIDs(SFAStreamDll.Compounds.Count - 1)
            For Count = 0 To SFAStreamDll.Compounds.Count - 1
                OutCompIDs(Count) = SFAStreamDll.Compounds(Count).CASRegistryNumber
            Next
        Catch ex As Exception
            ' The exception itself is discarded; ErrNum alone controls the write-back below.
            ErrNum = 1
        End Try

        'Assign flashed vapor amounts to Input grid.  Only update amounts which match
        'the input CAS Registry numbers
        If ErrNum = 0 Then
            ' Each output compound updates only the first grid row with the same CAS. Rows with no
            ' matching output compound keep their old side-stream amount.
            For compIndex As Integer = 0 To OutCompIDs.Count - 1
                For Count = 0 To gridGases.RowCount - 1

                    If gridGases.Item(9, Count).Value = OutCompIDs(compIndex) Then

                        ' The value is written as text with three decimals, so 12.3456 becomes
                        ' "12.346".
                        gridGases.Item(6, Count).Value = _
                            Format(OutAmounts(compIndex), "####0.000")

                        Exit For
                    End If
                Next
            Next
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs on every selection change, including the change the license check below makes itself.
    ''' </summary>
    Private Sub OnProcessNumChanged(sender As Object, e As EventArgs) Handles cmbProcessNum.SelectedIndexChanged

        _currentProcessIndex = cmbProcessNum.SelectedIndex

        ' The link checkbox appears only for processes after the first.
        chkLinkProcesses.Visible = cmbProcessNum.SelectedIndex > 0

        If _isFormReady Then
            ' Resetting to 0 raises this event again. That second pass sees index 0, passes the
            ' check, and saves and restores as usual.
            If Not AppUtilities.CheckLicense() And cmbProcessNum.SelectedIndex > 0 Then
                Dim NORLETECMsgBox1 As New ACIMsgBox
                NORLETECMsgBox1.Display("Multiple processes are disabled for non-licensed users. Please contact NORLETEC to enable this feature.", vbOKOnly, "NORLETEC", "", "Ok")
                cmbProcessNum.SelectedIndex = 0
                Exit Sub
            End If

            ' Cleared during the swap so that this handler ignores the selection events its own
            ' writes cause. It is set back to True before Recalculate.
            _isFormReady = False

            ' The save must come before _selectedProcessIndex changes, because SaveProcessState
            ' writes into the process at the index it receives.
            SaveProcessState(_selectedProcessIndex)
            _selectedProcessIndex = cmbProcessNum.SelectedIndex
            RestoreProcessState(_selectedProcessIndex)
            _isFormReady = True

            Recalculate()
        End If

    End Sub

    ''' <summary>
    ''' The final gas (column 8) is kept by the row ID in the last column. Each list is packed from
    ''' slot 0 with positive rows only, and .MainGasCAS.Count caps all three.
    ''' </summary>
    Private Sub SaveProcessState(processIndex As Integer)
        Dim count, slot As Integer
        ' Every slot is cleared first, so entries from an earlier, longer save do not survive a
        ' shorter one.
        With AppUtilities.Processes(processIndex)
            For count = 0 To .MainGasCAS.Count - 1
                .MainGasCAS(count) = ""
                .MainGasAmounts(count) = 0
                .SideStreamCAS(count) = ""
                .SideStreamAmounts(count) = 0
                .FinalGasAmounts(count) = 0
                .FinalGasIDs(count) = ""
            Next

            slot = 0
            For count = 0 To gridGases.RowCount - 1
                ' Rows pack from slot 0. With column 3 values 0, 5, 0 and 95, slot 0 gets row 1
                ' and slot 1 gets row 3.
                If AppUtilities.ParseFloatOrZero(gridGases(3, count).Value) > 0 Then
                    .MainGasCAS(slot) = gridGases(9, count).Value
                    .MainGasAmounts(slot) = AppUtilities.ParseFloatOrZero(gridGases(3, count).Value)
                    slot = slot + 1
                    ' Rows after the last slot is filled are dropped without notice.
                    If slot > .MainGasCAS.Count - 1 Then Exit For
                End If
            Next

            slot = 0
            For count = 0 To gridGases.RowCount - 1
                If AppUtilities.ParseFloatOrZero(gridGases(6, count).Value) > 0 Then
                    .SideStreamCAS(slot) = gridGases(9, count).Value
                    .SideStreamAmounts(slot) = AppUtilities.ParseFloatOrZero(gridGases(6, count).Value)
                    slot = slot + 1
                    If slot > .MainGasCAS.Count - 1 Then Exit For
                End If
            Next

            slot = 0
            For count = 0 To gridGases.RowCount - 1
                If AppUtilities.ParseFloatOrZero(gridGases(8, count).Value) > 0 Then
                    ' Final gas rows are keyed by the grid's last column, not by CAS, so restoring
                    ' them needs that same column layout.
                    AppUtilities.Processes(processIndex).FinalGasAmounts(slot) = AppUtilities.ParseFloatOrZero(gridGases(8, count).Value)
                    AppUtilities.Processes(processIndex).FinalGasIDs(slot) = gridGases(gridGases.ColumnCount - 1, count).Value
                    slot = slot + 1
                    If slot > .MainGasCAS.Count - 1 Then Exit For
                End If
            Next

            .HumidityIndex = cmbRelHumidity.SelectedIndex

            ' Flows are converted from the current display units to lb/hr and MMscfd, so saved
            ' values do not depend on the display units. RestoreProcessState converts them back.
            .CompressorMassFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(3, 0).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
            .CompressorVolumeFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(3, 1).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, "MMscfd")
            .FinalMassFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(6, 0).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
            .FinalVolumeFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(6, 1).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, "MMscfd")
            .SideStreamMassFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(4, 0).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
            .SideStreamVolumeFlow = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout(4, 1).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, "MMscfd")

            ' Pressures and temperatures are stored exactly as the controls return them, in their
            ' own units.
            .AtmPressure = ucATMPress.ReturnValue
            .SuctionPressure = ucPs.ReturnValue
            .DischargePressure = ucPd.ReturnValue
            .SuctionTemperature = ucTs.ReturnValue
            .CoolerTemperature = ucCooler.ReturnValue
            .SideStreamTemperature = ucSSTs.ReturnValue
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the grid and controls from the saved process. Amounts are matched back to rows by
    ''' CAS in column 9, and a saved CAS with no matching row is dropped. Column 8 and the final
    ''' flows are not written here.
    ''' </summary>
    Private Sub RestoreProcessState(processIndex As Integer)
        Dim count, row As Integer
        With AppUtilities.Processes(processIndex)
            _isRestoringState = True
            ' Columns 3 and 6 are blanked first, so rows absent from the saved lists end up empty
            ' instead of keeping the previous process's values.
            For count = 0 To gridGases.RowCount - 1
                gridGases.Item(3, count).Value = ""
                gridGases.Item(6, count).Value = ""
            Next
            For count = 0 To .MainGasCAS.Count - 1
                If .MainGasCAS(count) <> "" Then
                    For row = 0 To gridGases.RowCount - 1
                        ' Only the first row with a matching CAS receives the amount.
                        If .MainGasCAS(count) = gridGases.Item(9, row).Value Then
                            gridGases.Item(3, row).Value = .MainGasAmounts(count)
                            Exit For
                        End If
                    Next
                End If
            Next
            For count = 0 To .SideStreamCAS.Count - 1
                If .SideStreamCAS(count) <> "" Then
                    For row = 0 To gridGases.RowCount - 1
                        If .SideStreamCAS(count) = gridGases.Item(9, row).Value Then
                            gridGases.Item(6, row).Value = .SideStreamAmounts(count)
                            Exit For
                        End If
                    Next
                End If
            Next

            ' HumidityIndex must be a valid index for the humidity list.
            cmbRelHumidity.SelectedIndex = .HumidityIndex

            chkLinkProcesses.Checked = .IsLinked
            ' A linked process other than 0 gets column 3 from LoadFromPreviousProcess rather than from its
            ' own saved values.
            If .IsLinked And processIndex <> 0 Then
                For count = 0 To gridGases.RowCount - 1
                    gridGases.Item(3, count).Value = ""
                Next
                LoadFromPreviousProcess(processIndex)
            Else
                ' Unlinked processes, and process 0 in any case, get suction inputs and column 3
                ' unlocked and white.
                ucPs.LockText = False
                ucPs.TextBackColor = Color.White
                ucTs.LockText = False
                ucTs.TextBackColor = Color.White
                gridGases.Columns(3).ReadOnly = False
                For count = 0 To gridGases.Rows.Count - 1
                    gridGases(3, count).Style.BackColor = Color.White
                Next

                ' The compressor mass flow cell is editable only in mass flow mode and the volume
                ' flow cell only in volume flow mode. A read-only cell is shown in silver.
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
            ' Linked processes keep the column 3 flows set by LoadFromPreviousProcess.
            If Not .IsLinked Then
                gridFlowDropout(3, 0).Value = Format(ucPs.Convert(.CompressorMassFlow, UnitTypeEnum.TypeFlowRate, "lb/hr", AppUtilities.MassFlowDisplayUnit), "###########0.00")
                gridFlowDropout(3, 1).Value = Format(ucPs.Convert(.CompressorVolumeFlow, UnitTypeEnum.TypeFlowRate, "MMscfd", AppUtilities.VolumeFlowDisplayUnit), "###########0.00")
            End If
            gridFlowDropout(4, 0).Value = Format(ucPs.Convert(.SideStreamMassFlow, UnitTypeEnum.TypeFlowRate, "lb/hr", AppUtilities.MassFlowDisplayUnit), "###########0.00")
            gridFlowDropout(4, 1).Value = Format(ucPs.Convert(.SideStreamVolumeFlow, UnitTypeEnum.TypeFlowRate, "MMscfd", AppUtilities.VolumeFlowDisplayUnit), "###########0.00")

            ' Min and Max are widened first, so the stored value lies inside the control's range
            ' before it is assigned.
            If .SuctionPressure < ucPs.Min Then ucPs.Min = .SuctionPressure
            If .SuctionPressure > ucPs.Max Then ucPs.Max = .SuctionPressure
            ucPs.ReturnValue = .SuctionPressure

            If .DischargePressure < ucPd.Min Then ucPd.Min = .DischargePressure
            If .DischargePressure > ucPd.Max Then ucPd.Max = .DischargePressure
            ucPd.ReturnValue = .DischargePressure

            ucTs.ReturnValue = .SuctionTemperature
            ucCooler.ReturnValue = .CoolerTemperature

            ucSSTs.ReturnValue = .SideStreamTemperature

            ' Cleared only at the end of a restore that finishes; an exception before this line
            ' would leave it True.
            _isRestoringState = False

        End With
    End Sub
    ''' <summary>
    ''' Clears the current column only when it is the main gas column (3) or the side-stream column
    ''' (6); any other column does nothing.
    ''' </summary>
    Private Sub OnClearColumnClick(sender As Object, e As EventArgs) Handles mnuClear.Click
        ' This negated AND is the same as "column is 3 or column is 6".
        If Not (gridGases.CurrentCell.ColumnIndex <> 3 And _
                gridGases.CurrentCell.ColumnIndex <> 6) Then
            Dim count As Integer
            For count = 0 To gridGases.Rows.Count - 1
                gridGases.Item(gridGases.CurrentCell.ColumnIndex, count).Value = ""
            Next
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the logo opens a web address with the system's default handler.
    ''' </summary>
    Private Sub OpenCompanyWebsite(sender As Object, e As EventArgs) Handles PictureBox2.DoubleClick
        Process.Start("https://www.compressor-services.example/")
    End Sub

    ''' <summary>
    ''' The first button reports vbYes and just closes. The second button, "Website", reports vbNo
    ''' and opens the server's web page.
    ''' </summary>
    Private Sub ShowThermoServerInfo(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim NORLETECMsgBox1 As New ACIMsgBox
        Dim sMsg As String = "Simulis Thermodynamics is a calculation server for" & ControlChars.NewLine
        sMsg = sMsg & "thermophysical properties and phase equilibria" & ControlChars.NewLine
        sMsg = sMsg & "calculations on pure components and mixtures." & ControlChars.NewLine & ControlChars.NewLine
        sMsg = sMsg & "Learn more at: http://www.prosim.net/en/"
        If NORLETECMsgBox1.Display(sMsg, vbYesNo, "eRCM Thermo", "Ok", "Website") = vbNo Then
            Process.Start("http://www.prosim.net/en/")
        End If
    End Sub

    Private Sub OnFlashSideStreamTableMenuClick(sender As Object, e As EventArgs) Handles mnuFlashSSInput_TableMenu.Click
        FlashSideStream()
    End Sub

    Private Sub OnPsVsPdTableClick(sender As Object, e As EventArgs) Handles mnuPsvsPdTable.Click
        'Opens pressure table menu

        Dim PsvsPdTable_i As New ConversionSettingsForm

        ' The dialog is modal, so Recalculate runs only after it closes, whatever the user did in
        ' it.
        PsvsPdTable_i.ShowDialog(Me)

        Recalculate()
    End Sub

    ''' <summary>
    ''' Each width array needs at least as many entries as its grid has columns, or the indexing
    ''' fails.
    ''' </summary>
    Private Sub RestoreColumnWidths(sender As Object, e As EventArgs) Handles mnuResetColWidths.Click
        Dim Count As Integer

        For Count = 0 To gridGases.Columns.Count - 1
            gridGases.Columns(Count).Width = _gasColumnWidths(Count)
        Next
        For Count = 0 To gridResults.Columns.Count - 1
            gridResults.Columns(Count).Width = _resultColumnWidths(Count)
        Next
    End Sub


End Class
