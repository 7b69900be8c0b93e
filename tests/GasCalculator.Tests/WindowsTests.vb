Imports System.Reflection
Imports Nevron.Chart
Imports Nevron.GraphicsCore

''' <summary>
''' Opens the plot, table and copy windows from the main window's menus or builds them directly,
''' then checks what they compute, draw, write to file or put on the clipboard.
''' </summary>
Public Class WindowsTests

    <Fact>
    Public Sub PhaseEnvelopeOfNaturalGasDrawsDewCurveAtHigherTemperaturesThanBubbleCurve()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            Dim plot As Drawing.Image = Nothing
            ' The plot image is taken inside the callback, before OpenedBy closes the window. The
            ' returned window still holds the computed pressure and temperature arrays.
            Dim envelope As PhaseEnvelopeForm = OpenedBy(Of PhaseEnvelopeForm)(Sub() frm.mnuPlots.PerformClick(), Sub(shown) plot = shown.picEnvelope.Image)

            Assert.Equal("", envelope.lblStatus.Text)
            Assert.NotNull(plot)
            ' Both curves start at 1 atm, shown in the default psiA.
            Assert.Equal(14.696, envelope.BubblePressures(0), 2)
            Assert.Equal(14.696, envelope.DewPressures(0), 2)
            Dim pairs As Integer
            For i As Integer = 0 To envelope.BubblePressures.Length - 1
                ' A bubble pressure is matched to a dew pressure within 0.01 psi. Pressures with
                ' no match are skipped.
                Dim j As Integer = Array.FindIndex(envelope.DewPressures, Function(p) Math.Abs(p - envelope.BubblePressures(i)) < 0.01)
                If j < 0 Then Continue For
                Assert.True(envelope.DewTemperatures(j) > envelope.BubbleTemperatures(i), "at " & envelope.BubblePressures(i) & " psiA")
                pairs += 1
            Next
            ' Requiring at least ten matched pressures ensures the loop actually compared points
            ' instead of passing on none.
            Assert.True(pairs >= 10)
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PhaseEnvelopeIsRefusedWithoutAValidGas()
        Dim frm As MainForm = StartMainForm()
        Try
            ' Typing 50 into row 1, column 3 of the gas table leaves a composition that these
            ' features refuse, as the messages below show.
            TypeInto(frm.gridGases, 3, 1, "50")
            Using answers As New DialogAnswerer("Ok")
                frm.mnuPlots.PerformClick()
                ' Comparing against a one-item array checks that exactly one box appeared, with
                ' that title and message.
                Assert.Equal({"eRCM Thermo: You need to have at least a valid input gas composition to view Phase Envelope curves."}, answers.Seen)
            End Using
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PropertyTableIsRefusedWithoutAValidGasAndToUnlicensedUsers()
        Dim frm As MainForm = StartMainForm()
        Try
            TypeInto(frm.gridGases, 3, 1, "50")
            Using answers As New DialogAnswerer("Ok")
                frm.mnuThermoPropTable.PerformClick()
                Assert.Equal({"eRCM Thermo: A valid gas stream input is required to use this feature."}, answers.Seen)
            End Using

            NaturalGas(frm)
            Using answers As New DialogAnswerer("Ok")
                frm.mnuThermoPropTable.PerformClick()
                ' With a valid gas the refusal becomes the licence message, which shows the gas
                ' check is made before the licence check.
                Assert.Equal({"eRCM Thermo: This feature is only available to licensed users."}, answers.Seen)
            End Using
        Finally
            CloseDiscarding(frm)
        End Try
    End Sub

    <Fact>
    Public Sub StageTablesDeriveStepsAndWriteCentrePointsAndGridsOfTheMainGas()
        Dim frm As MainForm = StartMainForm()
        ' The file is deleted up front so that the absence check after the cancelled run proves
        ' nothing was written.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "WindowsTests.vft")
        If IO.File.Exists(path) Then IO.File.Delete(path)
        Dim tables As New ConversionSettingsForm
        Try
            NaturalGas(frm)
            tables.Show()
            ' Double-clicking "Stage 1" loads the defaults: Ts 50-90 °F, Td 350 °F, Ps 50-150
            ' psiG, Pd 500 psiG, 70 rows and columns.
            Raise(tables.Label2, "DoubleClick")
            ' Each step is the span divided by rows minus one: Pd 500 − Ps 50 = 450 psi over 69,
            ' and Td 350 − Ts 50 = 300 °F over 69.
            Assert.Equal(450 / 69, tables.ucStg1DeltaP.ReturnValue, 4)
            Assert.Equal(300 / 69, tables.ucStg1DeltaT.ReturnValue, 4)
            Assert.Equal("Estimated File Size: 345 Kb", tables.lblEstimatedFileSize.Text)
            tables.ucStg1Rows.ReturnValue = 5
            tables.ucStg1Cols.ReturnValue = 5
            ' Leaving the rows box recomputes the steps for 5 rows: 450 / 4 = 112.5 and 300 / 4 =
            ' 75.
            Raise(tables.ucStg1Rows, "Leave")
            Assert.Equal(112.5, tables.ucStg1DeltaP.ReturnValue, 4)
            Assert.Equal(75, tables.ucStg1DeltaT.ReturnValue, 4)
            Assert.Equal("Estimated File Size: 2 Kb", tables.lblEstimatedFileSize.Text)

            ' The dialog shows the temporary folder, as a user browses there first (under Mono a
            ' dialog showing a folder that is gone accepts no file name).
            tables.SaveFileDialog1.InitialDirectory = IO.Path.GetTempPath()
            ' Esc pressed once generation has started stops it before the save.
            Using escape As New Timer With {.Interval = 1}, saveAnswer As New DialogAnswerer(path)
                ' This tick runs inside cmdPlot's handler once generation is under way. OnKeyDown
                ' is invoked by reflection, as a real Esc key press would reach the form, while
                ' the answerer stands ready to type the path into any save dialog.
                AddHandler escape.Tick, Sub()
                                            escape.Stop()
                                            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tables, {New KeyEventArgs(Keys.Escape)})
                                        End Sub
                escape.Start()
                tables.cmdPlot.PerformClick()
            End Using
            Assert.False(IO.File.Exists(path))
            ' An enabled Plot button and no file show that the run stopped and the form was
            ' restored.
            Assert.True(tables.cmdPlot.Enabled)

            ' A discharge maximum whose box focus has not left yet is taken with its step.
            tables.ucStg1PdMax.ReturnValue = 600
            Using New DialogAnswerer(path)
                tables.cmdPlot.PerformClick()
            End Using

            Using reader As New IO.BinaryReader(IO.File.OpenRead(path))
                Assert.Equal(1, reader.ReadInt32())
                ' Header after the leading int: Ts min and max, Ps min and max, Pd maximum and Td,
                ' as singles. Then come rows and columns as ints, then the pressure and
                ' temperature steps.
                Assert.Equal({50.0F, 90, 50, 150, 600, 350}, Enumerable.Range(0, 6).Select(Function(i) reader.ReadSingle()).ToArray())
                Assert.Equal({5, 5}, {reader.ReadInt32(), reader.ReadInt32()})
                Assert.Equal({137.5F, 75}, {reader.ReadSingle(), reader.ReadSingle()})
                ' Centre points: dropout %, gas mole weight, pressure and temperature; tables 1-3
                ' at 5/6 of the suction pressures, temperature rising within each three.
                Dim centres()() As Single = Enumerable.Range(0, 9).Select(Function(i) Enumerable.Range(0, 4).Select(Function(k) reader.ReadSingle()).ToArray()).ToArray()
                Assert.Equal(0, centres(0)(0))
                Assert.Equal(16.9, centres(0)(1), 1)
                Assert.Equal(133.333, centres(0)(2), 2)
                Assert.Equal(56.667, centres(0)(3), 2)
                Assert.Equal(66.667, centres(8)(2), 2)
                Assert.Equal(83.333, centres(8)(3), 2)
                ' Table 1: entropy and encoded Z and dropout for each temperature (50 to 350 °F),
                ' pressure (50 to 600 psiG) varying fastest.
                Dim entropy(24) As Single, code(24) As UInteger
                For i As Integer = 0 To 24
                    entropy(i) = reader.ReadSingle()
                    code(i) = reader.ReadUInt32()
                Next
                ' The last three digits hold the dropout, and they are zero in every entry of
                ' table 1.
                Assert.All(code, Sub(c) Assert.Equal(0UI, c Mod 1000UI))
                ' Z is recovered by integer division by 1000, then division by 10000. For example,
                ' 8523025 gives 8523, which is 0.8523.
                Assert.All(code, Sub(c) Assert.InRange((c \ 1000UI) / 10000.0, 0.8, 1.01))
                ' code(4) is the highest pressure at the lowest temperature, and code(20) is the
                ' lowest pressure at the highest temperature.
                Assert.True(code(4) < code(0), "Z falls with pressure")
                Assert.True(code(20) > code(0), "Z rises with temperature")
                Assert.True(entropy(20) > entropy(0))
                ' The file length is 1988 bytes: a 44-byte header, plus 9 × 16 = 144 bytes of
                ' centre points, plus 1800 bytes, which is nine tables of 25 entries at 8 bytes
                ' each.
                Assert.Equal(1988, reader.BaseStream.Length)
            End Using
        Finally
            tables.Close()
            CloseDiscarding(frm)
            ' The form's Load read the atmospheric pressure from the program's own main window
            ' (My.Forms.MainForm), which this test made without showing it.
            Global.GasCalculator.My.MyProject.Forms.MainForm = Nothing
            If IO.File.Exists(path) Then IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub StageTablesPackCompressibilityAndDropoutIntoOneNumber()
        ' The encoder is not public, so it is reached by reflection and invoked on a form
        ' instance.
        Dim encode As MethodInfo = GetType(ConversionSettingsForm).GetMethod("EncodeCompressibilityAndLiquid", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using tables As New ConversionSettingsForm
            Dim packed = Function(z As Single, dropout As Single) CUInt(encode.Invoke(tables, {z, dropout}))
            ' Z 0.8523 becomes 8523 × 1000, and dropout 2.5 % adds 25 in the last three digits,
            ' giving 8523025.
            Assert.Equal(8523025UI, packed(0.8523, 2.5))
            ' Fractions below .55 round down.
            Assert.Equal(8523025UI, packed(0.8523, 2.55))
            Assert.Equal(8523026UI, packed(0.8523, 2.56))
            ' Z is kept within 0..9.9999 and dropout within 0..99.9 %, each in its own digits.
            Assert.Equal(0UI, packed(-0.5, -3))
            ' Z 12 is held at 9.9999, giving 99999, and dropout 150 is held at 99.9, giving 999.
            ' That makes 99999 × 1000 + 999.
            Assert.Equal(99999999UI, packed(12, 150))
            ' Z 2 gives 20000 × 1000, plus 25 for the dropout.
            Assert.Equal(20000025UI, packed(2, 2.5))
        End Using
    End Sub

    <Fact>
    Public Sub SurfacePlotPlotsGridValuesWithTheChosenPalette()
        Dim plot As New SurfacePlotForm With {.TitleText = "Z Table", .SubtitleText = "Natural gas", .FooterText = "Stage 1", .AxisCaptionText = "Z", .SelectedPaletteIndex = 4}
        For row As Integer = 0 To 40
            For column As Integer = 0 To 40
                ' Every cell holds row + column, so (3,4) holds 7 and (40,40) holds 80.
                plot.GridValues(row, column) = row + column
            Next
        Next
        plot.GridValues(0, 0) = -1
        Try
            plot.Show()
            Pump(100)
            Dim chart As NChart = plot.NChartControl1.Charts(0)
            Dim surface As NGridSurfaceSeries = CType(chart.Series(0), NGridSurfaceSeries)
            Assert.Equal(7.0, surface.Data.GetValue(3, 4))
            Assert.Equal(80.0, surface.Data.GetValue(40, 40))
            ' A negative value is left out of the surface and of its range.
            Assert.Same(DBNull.Value, surface.Data.GetValue(0, 0))
            Dim range As NRange1DD = CType(chart.Axis(StandardAxis.PrimaryY).View, NRangeAxisView).Range
            ' With (0,0) left out, the smallest value is 1, at (0,1) and (1,0), and the largest is
            ' 80.
            Assert.Equal({1.0, 80.0}, {range.Begin, range.End})
            Assert.Equal({"Z Table", "Natural gas", "Stage 1"}, Enumerable.Range(0, 3).Select(Function(i) plot.NChartControl1.Labels(i).Text))
            Assert.Equal("Z", chart.Axis(StandardAxis.PrimaryY).ScaleConfigurator.Title.Text)
            ' Green-Blue-Red from the top of the range down.
            Assert.Equal({80.0, 40.5, 1.0}, Enumerable.Range(0, 3).Select(Function(i) surface.Palette(i).Value))
            Assert.Equal({Drawing.Color.FromArgb(0, 255, 0), Drawing.Color.FromArgb(0, 0, 255), Drawing.Color.FromArgb(255, 0, 0)}, Enumerable.Range(0, 3).Select(Function(i) surface.Palette(i).Color))

            ' Palette 13 has two stops only, red at the top of the range and yellow at the bottom.
            plot.cmbPaletteColor.SelectedIndex = 13
            Assert.Equal({80.0, 1.0}, Enumerable.Range(0, surface.Palette.Count).Select(Function(i) surface.Palette(i).Value))
            Assert.Equal({Drawing.Color.FromArgb(255, 0, 0), Drawing.Color.FromArgb(255, 255, 0)}, Enumerable.Range(0, 2).Select(Function(i) surface.Palette(i).Color))
        Finally
            plot.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CopyDataCopiesTheResultsGridAsIsAndTransposed()
        ' The bottom row holds the column headings, column 0 the row headings.
        Dim grid As New DataGridView With {.AllowUserToAddRows = False, .ColumnCount = 3}
        grid.Rows.Add("100", "0.98", "N/A")
        grid.Rows.Add("200", "0.95", "0.91")
        grid.Rows.Add("P / T", "50", "100")
        ' The grid is handed straight to the form's field instead of coming from the main window.
        Dim copy As New CopyDataForm With {._tableGrid = grid}
        Try
            copy.Show()
            Using answers As New DialogAnswerer("Ok")
                copy.cmdTableAsIs.PerformClick()
                Assert.Equal({"eRCM Thermo: Table data has been copied to the Windows Clipboard."}, answers.Seen)
            End Using
            ' The as-is copy lists rows bottom up: the heading row first, with an empty corner,
            ' then the data rows in reverse. "N/A" is written as -1.
            Assert.Equal(vbTab & "50" & vbTab & "100" & vbCrLf &
                         "200" & vbTab & "0.95" & vbTab & "0.91" & vbCrLf &
                         "100" & vbTab & "0.98" & vbTab & "-1" & vbCrLf, Clipboard.GetText())

            ' The N/A cell is replaced with 0.93 before the transposed copy.
            grid(2, 0).Value = "0.93"
            Using New DialogAnswerer("Ok")
                copy.cmdTransposed.PerformClick()
            End Using
            ' In the transposed copy, the row headings 200 and 100 form the top line, and each
            ' column heading starts a row of its own.
            Assert.Equal(vbTab & "200" & vbTab & "100" & vbCrLf &
                         "50" & vbTab & "0.95" & vbTab & "0.98" & vbCrLf &
                         "100" & vbTab & "0.91" & vbTab & "0.93" & vbCrLf, Clipboard.GetText())
        Finally
            copy.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs an action that opens a modal window of type T, looks at that window once it shows,
    ''' closes it and returns it (Nothing when none opened).
    ''' </summary>
    Private Function OpenedBy(Of T As Form)(open As Action, look As Action(Of T)) As T
        ' found stays Nothing when no visible window of type T appears.
        Dim found As T = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each shown As T In Application.OpenForms.OfType(Of T)().ToList()
                                           If shown.Visible Then
                                               found = shown
                                               look(shown)
                                               shown.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' open blocks on the modal window. The timer's ticks run inside its loop and close the
            ' window, which lets open return before the timer is disposed.
            open()
        End Using
        Return found
    End Function

    ''' <summary>Raises a control's event as the user's action does ("DoubleClick", "Leave").</summary>
    Private Sub Raise(target As Control, eventName As String)
        ' The On method taking a single EventArgs is chosen by its signature, and then invoked
        ' with an empty argument.
        target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
    End Sub

End Class
