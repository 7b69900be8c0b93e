''' <summary>
''' Drives the main calculator window as a user would, by typing into grid cells, clicking menu
''' items, moving sliders and raising key events, then checks the compositions, results and error
''' text that follow. Each test opens its window through StartMainForm and closes it in Finally
''' through CloseDiscarding, so a failing assertion still closes the window. Results are read back
''' as numbers through Cell and checked against ranges or rounded values; exact strings are compared
''' only where the grid's formatting is under test. Some checks read AppUtilities directly, such as
''' validity flags, main gas amounts and the calculator's convergence criterion.
''' </summary>
Public Class CalculationTests

    Private Shared Function Cell(grid As DataGridView, column As Integer, row As Integer) As Double
        Return AppUtilities.ParseFloatOrZero(CStr(grid(column, row).Value))
    End Function

    ''' <summary>Moves a unit control's slider as a user drags it.</summary>
    Private Shared Sub Slide(control As UnitConversion.UnitConvert, position As Integer)
        ' Controls.Find searches nested children by name; indexing the first match throws if the
        ' slider is absent. Setting Value raises the scroll bar's own events, and the tests then
        ' expect the unit control's ReturnValue to follow.
        CType(control.Controls.Find("hsbSlider", True)(0), ScrollBar).Value = position
    End Sub

    <Fact>
    Public Sub NaturalGasGivesSuctionDischargeFinalFlowsAndDischargeTemperature()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            TypeInto(frm.gridFlowDropout, 3, 1, "10")
            ' The preset's methane share reads back as the two-decimal text "94.89" once a flow
            ' has been entered.
            Assert.Equal("94.89", CStr(frm.gridGases(3, 1).Value))
            Assert.False(frm.txtErrors.Visible, frm.txtErrors.Text)
            For column As Integer = 1 To 3
                Assert.InRange(Cell(frm.gridResults, column, 0), 0.9, 1.0)
                Assert.InRange(Cell(frm.gridResults, column, 2), 1.2, 1.4)
            Next
            ' 10 MMscfd of a gas of mole weight 16.9 is about 18,500 lb/hr.
            Assert.InRange(Cell(frm.gridFlowDropout, 3, 0), 18000, 19000)
            ' Precision 0 rounds both to whole numbers: with no side stream flow in column 4 yet,
            ' column 6 must equal the column 3 mass flow.
            Assert.Equal(Cell(frm.gridFlowDropout, 3, 0), Cell(frm.gridFlowDropout, 6, 0), 0)
            Assert.InRange(frm.ucEstTd.ReturnValue, 200, 230)
            Assert.InRange(frm.ucEstHP.ReturnValue, 400, 650)

            Dim dischargeTemperature As Single = frm.ucEstTd.ReturnValue
            ' Moving the discharge slider to 8000 must lift the discharge pressure above 300, and
            ' the estimated discharge temperature above the value captured before, so a slider
            ' change alone recalculates.
            Slide(frm.ucPd, 8000)
            Assert.True(frm.ucPd.ReturnValue > 300)
            Assert.True(frm.ucEstTd.ReturnValue > dischargeTemperature)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub EveryPresetIsAFullCompositionTheCalculationTakes()
        Dim frm As MainForm = StartMainForm()
        Try
            For Each preset As ToolStripMenuItem In {frm.mnuQuickNatGas, frm.mnuQuickBioGas, frm.mnuQuickCO2Injection, frm.mnuQuickDryCO2, frm.mnuQuickDryH2, frm.mnuQuickAir}
                ' The preset fills the column of the current cell, as the side stream test shows
                ' with column 6; each pass puts it back on column 3.
                frm.gridGases.CurrentCell = frm.gridGases(3, 1)
                preset.PerformClick()
                Dim total As Double = 0
                For row As Integer = 0 To frm.gridGases.RowCount - 1
                    total += Cell(frm.gridGases, 3, row)
                Next
                ' Precision 2: the column 3 shares of every row must add to 100 after rounding to
                ' two decimals.
                Assert.Equal(100, total, 2)
                Assert.False(frm.txtErrors.Visible, preset.Text & ": " & frm.txtErrors.Text)
                Assert.True(Cell(frm.gridResults, 3, 0) > 0, preset.Text)
            Next
            ' The dry presets select 0 % relative humidity.
            Assert.Equal("0%", frm.cmbRelHumidity.Text)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub TypedPastedAndDeletedAmountsRecalculate()
        Dim frm As MainForm = StartMainForm()
        Try
            TypeInto(frm.gridGases, 3, 1, "90")
            TypeInto(frm.gridGases, 3, 2, "10")
            ' Typed amounts are shown with three decimals, so "90" becomes "90.000".
            Assert.Equal("90.000", frm.gridGases(3, 1).Value)
            Assert.True(Cell(frm.gridGases, 5, 1) > 0)

            ' Two lines on the clipboard fill two rows down from the current cell: 80 in row 1 and
            ' 20 in row 2.
            Clipboard.SetText("80" & Environment.NewLine & "20")
            frm.gridGases.CurrentCell = frm.gridGases(3, 1)
            RaiseKey(frm.gridGases, Keys.V Or Keys.Control)
            Assert.Equal(80, Cell(frm.gridGases, 3, 1))
            Assert.Equal(20, Cell(frm.gridGases, 3, 2))

            frm.gridGases.CurrentCell = frm.gridGases(3, 2)
            ' Deleting the 20 leaves a total of 80, which the error text quotes as "80.000%".
            RaiseKey(frm.gridGases, Keys.Delete)
            Assert.Equal("", frm.gridGases(3, 2).Value)
            Assert.Contains("80.000%", frm.txtErrors.Text)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    Private Shared Sub RaiseKey(grid As DataGridView, key As Keys)
        ' OnKeyDown is protected, so it is invoked by reflection; the grid's KeyDown handlers then
        ' run as for a real key press.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub GasTableToolsNormalizeClearCopyPasteFilterAndSearch()
        Dim frm As MainForm = StartMainForm()
        Try
            TypeInto(frm.gridGases, 3, 1, "30")
            TypeInto(frm.gridGases, 3, 2, "30")
            TypeInto(frm.gridGases, 3, 3, "20")
            frm.gridGases.CurrentCell = frm.gridGases(3, 1)
            ' Worked example: 30 + 30 + 20 = 80, so Normalize scales each share by 100 / 80,
            ' giving 37.5, 37.5 and 25.
            frm.mnuNormalize.PerformClick()
            Assert.Equal("37.500", frm.gridGases(3, 1).Value)
            Assert.Equal("25.000", frm.gridGases(3, 3).Value)
            Assert.False(frm.txtErrors.Visible)

            frm.mnuCopyCol.PerformClick()
            frm.gridGases.CurrentCell = frm.gridGases(6, 1)
            ' Copying column 3 into column 6 gives the side stream a full 100 % composition, which
            ' makes it valid.
            frm.mnuPasteCol.PerformClick()
            Assert.Equal(37.5, Cell(frm.gridGases, 6, 1))
            Assert.True(AppUtilities.IsSideStreamValid)

            frm.mnuOnlyShowGasesWithData.Checked = True
            ' Row 4 has no amount and is hidden, while row 3 holds 20 and stays visible;
            ' unchecking brings row 4 back.
            Assert.False(frm.gridGases.Rows(4).Visible)
            Assert.True(frm.gridGases.Rows(3).Visible)
            frm.mnuOnlyShowGasesWithData.Checked = False
            Assert.True(frm.gridGases.Rows(4).Visible)

            frm.gridGases.CurrentCell = frm.gridGases(6, 1)
            frm.mnuClear.PerformClick()
            Assert.Equal("", frm.gridGases(6, 1).Value)
            Assert.False(AppUtilities.IsSideStreamValid)

            frm.TextBoxSearch.Text = "butane"
            ' The search runs on key-up; the first match lands on row 4 and Find Next moves on to
            ' row 5.
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm.TextBoxSearch, {New KeyEventArgs(Keys.E)})
            Assert.Equal(4, frm.gridGases.CurrentCell.RowIndex)
            frm.cmdFindNext.PerformClick()
            Assert.Equal(5, frm.gridGases.CurrentCell.RowIndex)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CompositionOutsideTheAcceptedRangeOrOver31GasesIsExplained()
        Dim frm As MainForm = StartMainForm()
        Try
            TypeInto(frm.gridGases, 3, 1, "95")
            Assert.True(frm.txtErrors.Visible)
            Assert.Contains("95.000%", frm.txtErrors.Text)
            ' Outside the accepted range the results grid is left blank and the main gas flag is
            ' cleared.
            Assert.Equal("", frm.gridResults(1, 0).Value)
            Assert.False(AppUtilities.IsMainGasValid)

            For row As Integer = 1 To 32
                ' Writing Value directly sets 32 rows of 3.125, which add to exactly 100 %, so
                ' only the gas count is out of range; the empty entry typed into row 33 then runs
                ' the check once.
                frm.gridGases(3, row).Value = "3.125"
            Next
            TypeInto(frm.gridGases, 3, 33, "")
            Assert.Contains("More than 31 gases", frm.txtErrors.Text)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub HumidGasCarriesWaterAndDryGasNone()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            Assert.Equal("100%", frm.cmbRelHumidity.Text)
            Assert.True(Cell(frm.gridGases, 5, 0) > 0.3)
            frm.cmbRelHumidity.SelectedIndex = 20
            ' Humidity index 20 leaves the water cell in column 5 of row 0 empty.
            Assert.Equal("", frm.gridGases(5, 0).Value)

            ' User-entered water goes in as wet amounts.
            frm.cmbRelHumidity.SelectedIndex = frm.cmbRelHumidity.Items.Count - 1
            ' Methane drops from 94.89 to 93.89 so that the 1 % of water typed next keeps the
            ' total at 100.
            TypeInto(frm.gridGases, 3, 1, "93.89")
            TypeInto(frm.gridGases, 3, 0, "1")
            Assert.True(AppUtilities.IsWetGas)
            Assert.Equal(1, AppUtilities.MainGasAmounts(0), 3)
            Assert.True(Cell(frm.gridGases, 5, 0) > 0)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AllLiquidAtSuctionIsReported()
        Dim frm As MainForm = StartMainForm()
        Try
            TypeInto(frm.gridGases, 3, 8, "100")
            ' A gas that is all liquid at suction makes the compressor gas invalid and leaves the
            ' results blank.
            Assert.Contains("100% liquid dropout at suction", frm.txtErrors.Text)
            Assert.False(AppUtilities.IsCompressorGasValid)
            Assert.Equal("", frm.gridResults(1, 0).Value)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SideStreamMixesIntoTheFinalGasAndFlashesOnRequest()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            TypeInto(frm.gridFlowDropout, 3, 1, "10")
            Dim finalWithout As Double = Cell(frm.gridFlowDropout, 6, 0)
            Assert.True(Cell(frm.gridGases, 8, 14) < 1)

            frm.gridGases.CurrentCell = frm.gridGases(6, 14)
            frm.mnuQuickDryCO2.PerformClick()
            frm.cmbRelHumidity.SelectedIndex = 0
            TypeInto(frm.gridFlowDropout, 4, 1, "5")
            Assert.True(AppUtilities.IsSideStreamValid)
            ' The side stream's mass flow is read from column 4 of row 0; the final flow must rise
            ' by at least 90 % of it over the flow without a side stream.
            Assert.True(Cell(frm.gridFlowDropout, 6, 0) > finalWithout + Cell(frm.gridFlowDropout, 4, 0) * 0.9)
            Assert.True(Cell(frm.gridGases, 8, 14) > 20)

            Using answers As New DialogAnswerer("Yes")
                ' The answerer replies Yes to the box whose text names the side stream flash.
                frm.mnuFlashSideStreamInput.PerformClick()
                Assert.Contains(answers.Seen, Function(s) s.Contains("Flash Side Stream"))
            End Using
            Assert.True(Cell(frm.gridGases, 6, 0) > 0)
            Assert.True(Cell(frm.gridGases, 6, 14) < 100)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub MassFlowModeDerivesTheVolumetricFlow()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            frm.mnuMassFlowMode.PerformClick()
            Assert.False(frm.gridFlowDropout(3, 0).ReadOnly)
            Assert.True(frm.gridFlowDropout(3, 1).ReadOnly)
            TypeInto(frm.gridFlowDropout, 3, 0, "18543.58")
            ' The reverse of the first calculation test: about 18,544 lb/hr of the natural gas
            ' gives back 10 MMscfd to one decimal.
            Assert.Equal(10, Cell(frm.gridFlowDropout, 3, 1), 1)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SecondProcessIsRefusedWhileUnlicensed()
        Dim frm As MainForm = StartMainForm()
        Try
            Using answers As New DialogAnswerer()
                frm.cmdNextProcess.PerformClick()
                Assert.Contains(answers.Seen, Function(s) s.Contains("Multiple processes are disabled"))
            End Using
            ' The refusal leaves process 1 selected and keeps the link box hidden.
            Assert.Equal(0, frm.cmbProcessNum.SelectedIndex)
            Assert.False(frm.chkLinkProcesses.Visible)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AccuracyPressureRangesAndLiteDetailedHelp()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            frm.mnuLowAccuracy.PerformClick()
            ' Low accuracy sets a convergence criterion of 0.0001 and clears the maximum accuracy
            ' check, while results are still produced.
            Assert.Equal(0.0001, AppUtilities.PrimaryStreamCalculator.NumericalParameters.ConvergenceCriterion)
            Assert.False(frm.mnuMaxAccuracy.Checked)
            Assert.True(Cell(frm.gridResults, 3, 0) > 0)

            Slide(frm.ucPs, 9000)
            ' After the slider has been moved to 9000, the reset puts suction back at 100 and the
            ' discharge range's maximum at 600.
            frm.mnuResetPressureRanges.PerformClick()
            Assert.Equal(100, frm.ucPs.ReturnValue)
            Assert.Equal(600, frm.ucPd.Max)

            frm.optDetailed.Checked = True
            Assert.True(Cell(frm.gridResults, 3, 0) > 0)
            Using answers As New DialogAnswerer()
                ' The help box must describe both the Lite and Detailed modes in one message.
                frm.cmdLiteVsDetailed.PerformClick()
                Assert.Contains(answers.Seen, Function(s) s.Contains("ProSim-Lite:") And s.Contains("ProSim-Detailed:"))
            End Using
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

End Class
