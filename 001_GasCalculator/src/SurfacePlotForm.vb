' Shows a 41-by-41 grid of values as a 3D grid surface on a Nevron chart, using the titles, axis
' captions, Z range and palette choice that the calling form sets through the public fields. The
' user can then change the palette, bands, translucency, walls, projection, Z range and view
' angles. Load builds the chart once in InitializeSurfaceChart, which adds the one surface series
' that the handlers later reach as Charts(0).Series.Item(0), so that series must exist before any
' control event runs. FillSurfaceData copies GridValues into the series and sets ZRangeMin and
' ZRangeMax; ApplyZScale uses them for the vertical axis and ApplyPalette for its color stops, so
' the data is filled before the palette is built. A timer keeps the angle and zoom scroll bars in
' step with the projection and spins the view when animation is on, and the scroll handlers pause
' it while the user drags.
Imports Nevron.Chart
Imports Nevron.Chart.WinForm
Imports Nevron.GraphicsCore
Imports C = Nevron.GraphicsCore
Imports S = Nevron.Chart

Public Class SurfacePlotForm
    'Declare variables that are set in other forms
    Public TitleText As String
    Public SubtitleText As String
    Public FooterText As String
    ''' <summary>
    ''' ZRangeMax and ZRangeMin come in from the caller, but FillSurfaceData overwrites them on
    ''' every fill. With the Z scale box checked they take the text box limits; otherwise they take
    ''' the largest and smallest plotted cell. ApplyPalette places its color stops between them.
    ''' </summary>
    Public ZRangeMax As Double
    Public ZRangeMin As Double
    Public AxisCaptionText As String
    ''' <summary>
    ''' These unit numbers are joined as text on either side of the display unit in the temperature
    ''' and pressure axis captions that cmbAxis0 and cmbAxis1 build.
    ''' </summary>
    Public PressureUnitPrefix As Single
    Public PressureUnitSuffix As Single
    Public TemperatureUnitSuffix As Single
    Public TemperatureUnitPrefix As Single
    ''' <summary>
    ''' Read at load to pick the starting palette, and written back whenever the user picks another
    ''' one, so the caller can read the last choice after the form closes.
    ''' </summary>
    Public SelectedPaletteIndex As Integer
    ''' <summary>
    ''' Upper bounds of 40 give 41 by 41 cells, indexes 0 to 40, which is the range FillSurfaceData
    ''' walks. The first index becomes the surface row and the second the column.
    ''' </summary>
    Public GridValues(40, 40) As Single

    Private NumberFormat As String

    ''' <summary>
    ''' The handlers wired with Handles cast Charts(0).Series.Item(0) to the surface, so the chart
    ''' must be built before any control value is set below.
    ''' </summary>
    Private Sub SurfacePlotForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        NumberFormat = "###0.00"

        InitializeSurfaceChart()

        'Initialize values for the default plot.
        cmbNumBands.SelectedIndex = 2   '10 bands
        ' cmbPaletteColor has no Handles clause and its handler is attached only further down, so
        ' choosing the caller's palette here does not run ApplyPalette again. The band and axis
        ' combo boxes use Handles, so setting their indices applies the band count and axis
        ' captions at once.
        cmbPaletteColor.SelectedIndex = SelectedPaletteIndex
        cmbAxis0.SelectedIndex = 1    'display axis label/series
        cmbAxis1.SelectedIndex = 1    'display axis label/series
        cmbAxis2.SelectedIndex = 1    'display axis label/series

        ' These handlers are attached only after the start values are set, so the assignments
        ' above neither rebuild the palette nor stop the timer.
        AddHandler chkSmoothPalette.CheckedChanged, AddressOf chkSmoothPalette_CheckedChanged
        AddHandler cmbPaletteColor.SelectedIndexChanged, AddressOf cmbPaletteColor_SelectedIndexChanged
        AddHandler scrollViewingAngleX.Scroll, AddressOf scrollViewingAngleX_Scroll
        AddHandler scrollViewingAngleY.Scroll, AddressOf scrollViewingAngleY_Scroll
        AddHandler scrollZoom.Scroll, AddressOf scrollZoom_Scroll
    End Sub

    ''' <summary>
    ''' Gives chart 0 the grid surface as series 0 and the caller's titles, then brings the chart
    ''' in line with what the controls show (projection, zoom, walls, grid lines, legend, smooth
    ''' palette) by running their handlers once, plots GridValues and applies the palette.
    ''' </summary>
    Private Sub InitializeSurfaceChart()
        Dim chart As NChart = NChartControl1.Charts(0)
        Dim surface As New NGridSurfaceSeries
        chart.Series.Add(surface)

        ' The labels go in as title, subtitle and then footer; the Footer flag moves the third one
        ' to the bottom of the control.
        NChartControl1.Labels.Add(New NLabel With {.Text = TitleText})
        NChartControl1.Labels.Add(New NLabel With {.Text = SubtitleText})
        NChartControl1.Labels.Add(New NLabel With {.Text = FooterText, .Footer = True})
        ' PrimaryY is the vertical axis that carries the grid values, and its caption comes from
        ' the caller.
        chart.Axis(S.StandardAxis.PrimaryY).ScaleConfigurator.Title.Text = AxisCaptionText

        ' The projection starts from the designer positions of the scroll bars, so the view and
        ' the scroll bars agree before the first timer tick.
        chart.Projection.Zoom = scrollZoom.Value
        chart.Projection.Rotation = scrollViewingAngleX.Value
        chart.Projection.Elevation = scrollViewingAngleY.Value
        surface.SmoothPalette = chkSmoothPalette.Checked
        ' Each checkbox handler is called once directly, so that perspective, walls, mesh and
        ' legend match the designer states of the checkboxes. Their CheckedChanged events fire
        ' only when a state changes.
        chkPerspective_CheckedChanged(Me, EventArgs.Empty)
        chkWallsLeft_CheckedChanged(Me, EventArgs.Empty)
        chkWallsRight_CheckedChanged(Me, EventArgs.Empty)
        chkWallsFront_CheckedChanged(Me, EventArgs.Empty)
        chkWallsBack_CheckedChanged(Me, EventArgs.Empty)
        chkWallsFloor_CheckedChanged(Me, EventArgs.Empty)
        chkGridLines_CheckedChanged(Me, EventArgs.Empty)
        chkLegend_CheckedChanged(Me, EventArgs.Empty)

        ' Fills the surface and sets the vertical axis to the data range, which the palette's
        ' stops follow.
        ApplyZScale()
        ApplyPalette()
    End Sub

    ''' <summary>
    ''' Attached in Load, not through Handles. In smooth mode the palette follows the axis scale and
    ''' the legend shows one value per entry. In banded mode an automatic palette is split into the
    ''' number of bands in cmbNumBands, and the legend shows the start and end of each band; for
    ''' example, the text "10" gives ten bands.
    ''' </summary>
    Private Sub chkSmoothPalette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggle Smooth Palette
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)

        surface.SmoothPalette = chkSmoothPalette.Checked

        If surface.SmoothPalette = False Then
            surface.AutomaticPalette = True

            surface.PaletteSteps = CInt(cmbNumBands.Text)
            surface.SyncPaletteWithAxisScale = False
            surface.Legend.Format = "<zone_begin> - <zone_end>"
        Else
            ' Sync with axis 4, the colored coding axis
            surface.AutomaticPalette = False
            surface.SyncPaletteWithAxisScale = True
            surface.Legend.Format = "<zone_value>"
        End If

        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Mesh draws grid lines across the surface and None removes them.
    ''' </summary>
    Private Sub chkGridLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGridLines.CheckedChanged
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)

        If chkGridLines.Checked Then
            surface.FrameMode = SurfaceFrameMode.Mesh
        Else
            surface.FrameMode = SurfaceFrameMode.None
        End If

        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Attached in Load after the initial index is set. The choice is stored in
    ''' SelectedPaletteIndex, which is the field ApplyPalette reads.
    ''' </summary>
    Private Sub cmbPaletteColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectedPaletteIndex = cmbPaletteColor.SelectedIndex
        ApplyPalette()
    End Sub

    ''' <summary>
    ''' Clears the stops and adds two to five of them, from ZRangeMax down to ZRangeMin and evenly
    ''' spaced. With ZRangeMin 12.5 and ZRangeMax 87, case 4 puts blue at 49.75; case 6 puts cyan at
    ''' 62.17 and blue at 37.33; case 8 puts cyan at 68.375, blue at 49.75 and yellow at 31.125.
    ''' </summary>
    Private Sub ApplyPalette()
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)

        surface.Palette.Clear()

        ' An index outside 0 to 15 matches no case and leaves the palette with no stops.
        Select Case SelectedPaletteIndex
            Case 0  '"Green: Dark Green-Light Green"               '0
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(92, 128, 92))
            Case 1  '"Red: Maroon-Pink Red",                          '1
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(128, 92, 92))
            Case 2  '"Green-Red: Green-Red",                          '2
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, 0, 0))
            Case 3 '"Red-Green: Red-Green",                         '3
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
            Case 4 '"Green-Blue-Red: Green-Blue-Red",             '4
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add((ZRangeMin + ZRangeMax) / 2, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, 0, 0))
            Case 5 '"Red-Blue-Green: Red-Blue-Green",          '5
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add((ZRangeMin + ZRangeMax) / 2, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
            Case 6 '"Green-Cyan-Blue-Red: Green-Cyan-Blue-Red",    '6
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add((ZRangeMin + 2 * ZRangeMax) / 3, System.Drawing.Color.FromArgb(0, &HFF, &HFF))
                surface.Palette.Add((2 * ZRangeMin + ZRangeMax) / 3, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, 0, 0))
            Case 7 '"Red-Blue-Cyan-Green: Red-Blue-Cyan-Green",  '7
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add((ZRangeMin + 2 * ZRangeMax) / 3, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add((2 * ZRangeMin + ZRangeMax) / 3, System.Drawing.Color.FromArgb(0, &HFF, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
            Case 8 '"Green-Cyan-Blue-Yellow-Red",   '8
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add((ZRangeMin + 3 * ZRangeMax) / 4, System.Drawing.Color.FromArgb(0, &HFF, &HFF))
                surface.Palette.Add((2 * ZRangeMin + 2 * ZRangeMax) / 4, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add((3 * ZRangeMin + ZRangeMax) / 4, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, 0, 0))
            Case 9 '"Red-Yellow-Blue-Cyan-Green",                 '9
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add((ZRangeMin + 3 * ZRangeMax) / 4, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
                surface.Palette.Add((2 * ZRangeMin + 2 * ZRangeMax) / 4, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add((3 * ZRangeMin + ZRangeMax) / 4, System.Drawing.Color.FromArgb(0, &HFF, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
            Case 10 '"Yellow-Green",                               '10
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
            Case 11 '"Green-Yellow",                             '11
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
            Case 12 '"Yellow-Red",                                '12
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, 0, 0))
            Case 13 '"Red-Yellow",                               '13
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(&HFF, 0, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(&HFF, &HFF, 0))
            Case 14 '"Green-Blue",                                '14
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, &HFF, 0))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, 0, &HFF))
            Case 15 '"Blue-Green"                                  '15
                surface.Palette.Add(ZRangeMax, System.Drawing.Color.FromArgb(0, 0, &HFF))
                surface.Palette.Add(ZRangeMin, System.Drawing.Color.FromArgb(0, &HFF, 0))
        End Select
        ' Checking smooth palette runs chkSmoothPalette_CheckedChanged when the box was off and
        ' the handler is attached, so the stops above are shown in sync with the axis. Unchecking
        ' translucency runs its handler, which sets transparency back to 0.
        chkSmoothPalette.Checked = True
        chkTranslucency.Checked = False
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Uses the same mode switch as the smooth palette handler but leaves the legend format
    ''' unchanged. In smooth mode the band count is not used.
    ''' </summary>
    Private Sub cmbNumBands_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNumBands.SelectedIndexChanged
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)

        If surface.SmoothPalette = False Then
            surface.AutomaticPalette = True
            surface.PaletteSteps = CInt(cmbNumBands.Text)
            surface.SyncPaletteWithAxisScale = False
        Else
            ' Sync with axis 4, the colored coding axis
            surface.AutomaticPalette = False
            surface.SyncPaletteWithAxisScale = True
        End If

        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a new fill style on each change. When checked, the scrollTranslucency position is
    ''' used as the transparency percent; when unchecked, the percent is 0.
    ''' </summary>
    Private Sub chkTranslucency_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTranslucency.CheckedChanged
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)
        Dim fillStyle As NColorFillStyle = New C.NColorFillStyle()

        If chkTranslucency.Checked = True Then
            fillStyle.SetTransparencyPercent(scrollTranslucency.Value)
        Else
            fillStyle.SetTransparencyPercent(0)
        End If

        surface.FillStyle = fillStyle
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' e.NewValue is the position the thumb is moving to. While the box is unchecked nothing is
    ''' applied, and the current position is picked up when the box is next checked.
    ''' </summary>
    Private Sub scrollTranslucency_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrollTranslucency.Scroll
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)
        Dim fillStyle As NColorFillStyle = New C.NColorFillStyle()

        If chkTranslucency.Checked = True Then
            fillStyle.SetTransparencyPercent(e.NewValue)
            surface.FillStyle = fillStyle
            NChartControl1.Refresh()
        End If
    End Sub

    ' Apply Z-Scale
    Private Sub chkZScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZScale.CheckedChanged
        ApplyZScale()

    End Sub

    ''' <summary>
    ''' Fills the data first because FillSurfaceData is what sets ZRangeMin and ZRangeMax, and the
    ''' axis view is taken from them or from the text boxes. The palette is not rebuilt here, so its
    ''' stops keep the range from the last ApplyPalette call.
    ''' </summary>
    Private Sub ApplyZScale()
        Dim chart As NChart = NChartControl1.Charts(0)
        Dim surface As NGridSurfaceSeries = CType(chart.Series.Item(0), NGridSurfaceSeries)
        Dim yAxis As NAxis = chart.Axis(StandardAxis.PrimaryY)
        FillSurfaceData()

        If chkZScale.Checked = True Then
            ' Both text boxes are read the same way as in FillSurfaceData, so the axis range
            ' matches the range used to filter the cells.
            yAxis.View = New NRangeAxisView(New NRange1DD(CDbl(AppUtilities.ParseFloatOrZero(txtZScaleMin.Text)), CDbl(AppUtilities.ParseFloatOrZero(txtZScaleMax.Text))))
        Else
            yAxis.View = New NRangeAxisView(New NRange1DD(ZRangeMin, ZRangeMax))
        End If
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Cells outside minRange to maxRange are set to DBNull, so the surface leaves a gap there.
    ''' Only plotted cells take part in the minimum and maximum.
    ''' </summary>
    Private Sub FillSurfaceData()
        'Computes the NChart Surface Series Data from the grid values

        Dim rowIndex, columnIndex, halfLastIndex As Integer
        Dim minRange As Single
        Dim maxRange As Single
        Dim minimum As Single
        Dim maximum As Single
        Dim surface As NGridSurfaceSeries = CType(NChartControl1.Charts(0).Series.Item(0), NGridSurfaceSeries)
        'Z-Scale Ranges
        If chkZScale.Checked = True Then
            minRange = AppUtilities.ParseFloatOrZero(txtZScaleMin.Text)
            maxRange = AppUtilities.ParseFloatOrZero(txtZScaleMax.Text)
            ZRangeMax = maxRange
            ZRangeMin = minRange
        Else
            ' With the Z scale box unchecked, the window is 0 to 1e9, so negative cells are left
            ' out. maximum starts at -1e9 and minimum at 1e9 so that the first plotted cell
            ' replaces both. If no cell is in range they keep those values, which gives ZRangeMax
            ' -1e9 and ZRangeMin 1e9.
            minRange = 0
            maxRange = 1000000000
            maximum = -maxRange
            minimum = 1000000000
        End If

        ' 2 * 20 = 40, the last index of GridValues in each dimension.
        halfLastIndex = 20

        For rowIndex = 0 To 2 * halfLastIndex 'Surface height/ Vertex Elevation
            For columnIndex = 0 To 2 * halfLastIndex 'Surface width/ Vertex Position
                ' Example with the box unchecked: a cell of -3.2 fails the lower bound and becomes
                ' DBNull, while a cell of 45.0 is plotted and can become the new maximum.
                If GridValues(rowIndex, columnIndex) >= minRange And GridValues(rowIndex, columnIndex) <= maxRange Then
                    surface.Data.SetValue(rowIndex, columnIndex, CDbl(GridValues(rowIndex, columnIndex)))
                    If GridValues(rowIndex, columnIndex) > maximum Then maximum = GridValues(rowIndex, columnIndex)
                    If GridValues(rowIndex, columnIndex) < minimum Then minimum = GridValues(rowIndex, columnIndex)
                Else
                    surface.Data.SetValue(rowIndex, columnIndex, DBNull.Value)
                End If
            Next columnIndex
        Next rowIndex
        ' With the box checked, ZRangeMin and ZRangeMax were already set from the text boxes at
        ' the top.
        If chkZScale.Checked = False Then
            ZRangeMax = maximum
            ZRangeMin = minimum
        End If
    End Sub

    ''' <summary>
    ''' Attached in Load and detached by Timer1_Tick during its sync. Stopping the timer keeps a
    ''' tick from overwriting the angle while the user drags. EndScroll turns the timer on again
    ''' whether or not it was running before.
    ''' </summary>
    Private Sub scrollViewingAngleX_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Timer1.Enabled = False 'stop the Timer rotation
        Dim chart As NChart = NChartControl1.Charts(0)
        chart.Projection.Rotation = e.NewValue
        lblViewingAngleX.Text = Format(chart.Projection.Rotation, "###0")
        NChartControl1.Refresh()

        If e.Type = ScrollEventType.EndScroll Then
            Timer1.Enabled = True 'start the Timer rotation
        End If
    End Sub

    ''' <summary>
    ''' Same pause and restart as the rotation handler, applied to elevation.
    ''' </summary>
    Private Sub scrollViewingAngleY_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim chart As NChart = NChartControl1.Charts(0)
        Timer1.Enabled = False
        chart.Projection.Elevation = e.NewValue
        lblViewingAngleY.Text = Format(chart.Projection.Elevation, "###0")
        NChartControl1.Refresh()

        If e.Type = ScrollEventType.EndScroll Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pause and restart, applied to zoom; Timer1_Tick later clamps the zoom to the range 1 to
    ''' 200.
    ''' </summary>
    Private Sub scrollZoom_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim chart As NChart = NChartControl1.Charts(0)

        Timer1.Enabled = False
        chart.Projection.Zoom = e.NewValue
        lblZoom.Text = Format(chart.Projection.Zoom, "###0")
        NChartControl1.Refresh()

        If e.Type = ScrollEventType.EndScroll Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer turns itself off at the start and back on at the end, so a slow refresh cannot
    ''' overlap the next tick. Each tick then writes the projection back into the labels and scroll
    ''' bars.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim iVA As Integer
        'Control the x rotation
        Dim chart As NChart = NChartControl1.Charts(0)

        Timer1.Enabled = False 'stop the Timer rotation

        If chkAnimate.Checked = True Then
            ' The three scroll bars act as step sizes per tick. For example, rotation 350 plus
            ' scrollLR 15 gives 365 Mod 360 = 5.
            chart.Projection.Rotation = (chart.Projection.Rotation + scrollLR.Value) Mod 360
            chart.Projection.Elevation = (chart.Projection.Elevation + scrollTB.Value) Mod 360
            chart.Projection.ViewerRotation = (chart.Projection.ViewerRotation + scrollCC.Value) Mod 360
            NChartControl1.Refresh()
        End If

        ' The Scroll handlers are detached while the scroll bars and labels are written, and
        ' reattached before the timer restarts.
        RemoveHandler scrollViewingAngleX.Scroll, AddressOf scrollViewingAngleX_Scroll
        RemoveHandler scrollViewingAngleY.Scroll, AddressOf scrollViewingAngleY_Scroll
        RemoveHandler scrollZoom.Scroll, AddressOf scrollZoom_Scroll

        ' VB Mod keeps the sign of the left operand, so -30 Mod 360 is -30. The negative branch
        ' then gives (-30 + 360) Mod 360 = 330.
        iVA = CInt(chart.Projection.Rotation Mod 360)


        If iVA < 0 Then
            iVA = CInt((chart.Projection.Rotation + 360) Mod 360)
        ElseIf iVA > 360 Then
            iVA = CInt((chart.Projection.Rotation - 360) Mod 360)
        Else
            iVA = CInt(chart.Projection.Rotation Mod 360)
        End If

        lblViewingAngleX.Text = Format(iVA, "###0")
        scrollViewingAngleX.Value = iVA
        chart.Projection.Rotation = CSng(iVA)

        'Control the y rotation
        iVA = CInt(chart.Projection.Elevation)

        ' Elevation is rounded without Mod first, so 400 takes the upper branch: (400 - 360) Mod
        ' 360 = 40. A value of -30 becomes 330.
        If iVA < 0 Then
            iVA = CInt((chart.Projection.Elevation + 360) Mod 360)
        ElseIf iVA > 360 Then
            iVA = CInt((chart.Projection.Elevation - 360) Mod 360)
        Else
            iVA = CInt(chart.Projection.Elevation Mod 360)
        End If

        lblViewingAngleY.Text = Format(iVA, "###0")
        scrollViewingAngleY.Value = iVA
        chart.Projection.Elevation = CSng(iVA)

        'Control the Zoom
        iVA = CInt(chart.Projection.Zoom)

        ' The zoom is clamped to the range 1 to 200 before it is shown. The projection is written
        ' back only when clamping changed the value.
        If iVA < 1 Then
            iVA = 1
            chart.Projection.Zoom = CSng(iVA)
        End If

        If iVA > 200 Then
            iVA = 200
            chart.Projection.Zoom = CSng(iVA)
        End If

        lblZoom.Text = Format(iVA, "###0")
        scrollZoom.Value = iVA

        AddHandler scrollViewingAngleX.Scroll, AddressOf scrollViewingAngleX_Scroll
        AddHandler scrollViewingAngleY.Scroll, AddressOf scrollViewingAngleY_Scroll
        AddHandler scrollZoom.Scroll, AddressOf scrollZoom_Scroll

        ' The timer stays on whether or not animation is checked, so the scroll bars keep
        ' following views set from other code.
        Timer1.Enabled = True 'start the Timer rotation
    End Sub

    ''' <summary>
    ''' Legends(0) is the legend that lists the palette zones.
    ''' </summary>
    Private Sub chkLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLegend.CheckedChanged
        If chkLegend.Checked = True Then
            NChartControl1.Legends(0).VisibilityMode = VisibilityMode.Enable
        Else
            NChartControl1.Legends(0).VisibilityMode = VisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub chkPerspective_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerspective.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)

        If chkPerspective.Checked = True Then
            chart.Projection.Type = ProjectionType.Perspective
        Else
            chart.Projection.Type = ProjectionType.Orthogonal
        End If
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Flat view looks straight down with an orthogonal projection, hides the side walls and the
    ''' vertical axis, and draws the surface flat. Setting the checkboxes and cmbAxis2 runs their
    ''' Handles handlers, which apply the walls and axis visibility. Leaving flat view does not
    ''' change the front wall.
    ''' </summary>
    Private Sub chkFlatContour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlatContour.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        Dim surface As NGridSurfaceSeries = CType(chart.Series.Item(0), NGridSurfaceSeries)

        If chkFlatContour.Checked = True Then 'Flat View
            chart.Projection.Type = ProjectionType.Orthogonal
            chart.Projection.Zoom = 80
            chart.Projection.Rotation = 270
            chart.Projection.Elevation = 90
            chkWallsBack.Checked = False
            chkWallsFront.Checked = False
            chkWallsLeft.Checked = False
            chkWallsRight.Checked = False
            chkWallsFloor.Checked = True
            cmbAxis2.SelectedIndex = 0
            ' Unchecking perspective runs its handler, which sets Orthogonal again, so the
            ' checkbox and the projection agree.
            If chkPerspective.Checked = True Then
                chkPerspective.Checked = False
            End If
            surface.DrawFlat = True
        Else
            chart.Projection.Type = ProjectionType.Perspective
            surface.DrawFlat = False
            chkWallsBack.Checked = True
            chkWallsLeft.Checked = True
            chkWallsRight.Checked = False
            chkWallsFloor.Checked = True
            cmbAxis2.SelectedIndex = 1
            ' Restores perspective through chkPerspective, along with zoom 80 and zero angles.
            ResetViewingAngles()
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetViewingAngles()
    End Sub

    ''' <summary>
    ''' Unchecks animation and zeros the three step scroll bars so that ticks no longer move the
    ''' view. Checking perspective runs its handler. The angle and zoom scroll bars and labels catch
    ''' up on the next timer tick.
    ''' </summary>
    Private Sub ResetViewingAngles()

        'Resets to default viewing angles.
        Dim chart As NChart = NChartControl1.Charts(0)

        chkAnimate.Checked = False
        chkPerspective.Checked = True
        chart.Projection.Zoom = 80
        chart.Projection.Rotation = 0
        chart.Projection.Elevation = 0

        scrollLR.Value = 0
        scrollTB.Value = 0
        scrollCC.Value = 0
        chart.Projection.ViewerRotation = 0
        NChartControl1.Refresh()
    End Sub

    Private Sub chkWallsLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWallsLeft.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        If chkWallsLeft.Checked = True Then
            chart.Wall(ChartWallType.Left).VisibilityMode = WallVisibilityMode.Enable
        Else
            chart.Wall(ChartWallType.Left).VisibilityMode = WallVisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub chkWallsRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWallsRight.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        If chkWallsRight.Checked = True Then
            chart.Wall(ChartWallType.Right).VisibilityMode = WallVisibilityMode.Enable
        Else
            chart.Wall(ChartWallType.Right).VisibilityMode = WallVisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub chkWallsFront_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWallsFront.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        If chkWallsFront.Checked = True Then
            chart.Wall(ChartWallType.Front).VisibilityMode = WallVisibilityMode.Enable
        Else
            chart.Wall(ChartWallType.Front).VisibilityMode = WallVisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub chkWallsBack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWallsBack.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        If chkWallsBack.Checked = True Then
            chart.Wall(ChartWallType.Back).VisibilityMode = WallVisibilityMode.Enable
        Else
            chart.Wall(ChartWallType.Back).VisibilityMode = WallVisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    Private Sub chkWallsFloor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWallsFloor.CheckedChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        If chkWallsFloor.Checked = True Then
            chart.Wall(ChartWallType.Floor).VisibilityMode = WallVisibilityMode.Enable
        Else
            chart.Wall(ChartWallType.Floor).VisibilityMode = WallVisibilityMode.Disable
        End If
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' The depth axis carries temperature. Index 0 clears its caption and index 1 builds it from
    ''' the prefix, the temperature display unit and the suffix. The cast expects that axis to use
    ''' an ordinal scale configurator.
    ''' </summary>
    Private Sub cmbAxis0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis0.SelectedIndexChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        Dim scaleConfigurator As NOrdinalScaleConfigurator = CType(chart.Axis(S.StandardAxis.Depth).ScaleConfigurator, NOrdinalScaleConfigurator)

        Select Case cmbAxis0.SelectedIndex
            Case 0
                scaleConfigurator.Title.Text = ""
            Case 1
                scaleConfigurator.Title.Text = TemperatureUnitPrefix & " (Temperature " & AppUtilities.TemperatureDisplayUnit & ") " & TemperatureUnitSuffix
        End Select

        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' The PrimaryX axis carries pressure. It uses the same caption rule, with the gauge pressure
    ''' display unit.
    ''' </summary>
    Private Sub cmbAxis1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis1.SelectedIndexChanged
        Dim chart As NChart = NChartControl1.Charts(0)
        Dim scaleConfigurator As NOrdinalScaleConfigurator = CType(chart.Axis(S.StandardAxis.PrimaryX).ScaleConfigurator, NOrdinalScaleConfigurator)

        Select Case cmbAxis1.SelectedIndex
            Case 0
                scaleConfigurator.Title.Text = ""
            Case 1
                scaleConfigurator.Title.Text = PressureUnitPrefix & " (Pressure " & AppUtilities.GaugePressureDisplayUnit & ") " & PressureUnitSuffix
        End Select

        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Shows or hides the vertical value axis. Flat view sets index 0 to hide it.
    ''' </summary>
    Private Sub cmbAxis2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxis2.SelectedIndexChanged
        Dim chart As NChart = NChartControl1.Charts(0)

        Select Case cmbAxis2.SelectedIndex
            Case 0
                chart.Axis(S.StandardAxis.PrimaryY).Visible = False
            Case 1
                chart.Axis(S.StandardAxis.PrimaryY).Visible = True
        End Select
        NChartControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Captures the chart control as an image, puts it on the clipboard and then shows a
    ''' confirmation.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim infoBox As New ACI_Message_Box.ACIMsgBox

        Clipboard.SetImage(AppUtilities.CaptureControlImage(NChartControl1))
        infoBox.Display("Image copied to Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Draws the captured chart at offset 10, 10 and disposes the bitmap afterward. One page is
    ''' printed because HasMorePages stays False.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim b As System.Drawing.Bitmap = AppUtilities.CaptureControlImage(NChartControl1)
        e.Graphics.DrawImage(b, 10, 10)
        b.Dispose()

    End Sub

    ''' <summary>
    ''' Both Z scale text boxes share this handler. While the box is checked, each keystroke refills
    ''' the data and resets the axis range; edits made while it is unchecked take effect when it is
    ''' checked.
    ''' </summary>
    Private Sub txtZScale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZScaleMin.TextChanged, txtZScaleMax.TextChanged
        If chkZScale.Checked = True Then
            ApplyZScale()
        End If
    End Sub


End Class
