Imports UnitConversion

''' <summary>
''' Draws the bubble and dew point curves of the main gas (AppUtilities.MainGasCAS and
''' MainGasAmounts, as the main calculation left them) in the saved temperature and absolute
''' pressure units. The menu opens it only when the main gas is valid (AppUtilities.IsMainGasValid).
''' </summary>
Public Class PhaseEnvelopeForm

    ' The curves as drawn: temperatures in AppUtilities.TemperatureDisplayUnit, pressures in
    ' AbsPressureDisplayUnit (absolute), one pressure per temperature.
    Friend BubbleTemperatures() As Single = {}
    Friend BubblePressures() As Single = {}
    Friend DewTemperatures() As Single = {}
    Friend DewPressures() As Single = {}

    Private Sub PhaseEnvelopeForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblTemperatureAxis.Text = "Temperature (" & AppUtilities.TemperatureDisplayUnit & ")"
        lblPressureAxis.Text = "Pressure (" & AppUtilities.AbsPressureDisplayUnit & ")"
        Cursor = Cursors.WaitCursor
        Try
            CalculateCurves()
        Catch ex As Exception
            lblStatus.Text = "The phase envelope could not be calculated: " & ex.Message
        Finally
            Cursor = Cursors.Default
        End Try
        If BubbleTemperatures.Length + DewTemperatures.Length = 0 Then
            If lblStatus.Text = "" Then lblStatus.Text = "No bubble or dew point was found for this gas."
            Exit Sub
        End If
        DrawEnvelope()
    End Sub

    ''' <summary>
    ''' Traces the curves with a calculator of its own, so the main calculation's streams keep
    ''' their state. Water, when present, is the first of the wet amounts (IsWetGas).
    ''' </summary>
    Private Sub CalculateCurves()
        Dim calculator As New SFAStreamCalculator.SFAStreamCalculator
        Dim bubbleK() As Double = Nothing, bubbleAtm() As Double = Nothing, dewK() As Double = Nothing, dewAtm() As Double = Nothing
        calculator.SetDryCompoundIDs(AppUtilities.MainGasCAS)
        If AppUtilities.IsWetGas Then
            calculator.SetWetCompoundAmounts(AppUtilities.MainGasAmounts)
        Else
            calculator.SetDryCompoundAmounts(AppUtilities.MainGasAmounts)
        End If
        calculator.PhaseEnvelope(bubbleK, bubbleAtm, dewK, dewAtm)

        Using converter As New UnitConvert
            BubbleTemperatures = ConvertAll(converter, bubbleK, UnitTypeEnum.TypeTemperature, "K", AppUtilities.TemperatureDisplayUnit)
            BubblePressures = ConvertAll(converter, bubbleAtm, UnitTypeEnum.TypeAbsPressure, "atm", AppUtilities.AbsPressureDisplayUnit)
            DewTemperatures = ConvertAll(converter, dewK, UnitTypeEnum.TypeTemperature, "K", AppUtilities.TemperatureDisplayUnit)
            DewPressures = ConvertAll(converter, dewAtm, UnitTypeEnum.TypeAbsPressure, "atm", AppUtilities.AbsPressureDisplayUnit)
        End Using
    End Sub

    Private Function ConvertAll(ByVal converter As UnitConvert, ByVal values() As Double, ByVal unitType As UnitTypeEnum, ByVal fromUnit As String, ByVal toUnit As String) As Single()
        Dim result(values.Length - 1) As Single
        For i As Integer = 0 To values.Length - 1
            result(i) = converter.Convert(CSng(values(i)), unitType, fromUnit, toUnit)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Draws the grid and both curves into the picture's image, scaled so the curves fill the
    ''' plot with a 5% margin (the pressure axis stops at 0); higher pressures are drawn higher up.
    ''' </summary>
    Private Sub DrawEnvelope()
        Dim allT() As Single = BubbleTemperatures.Concat(DewTemperatures).ToArray()
        Dim allP() As Single = BubblePressures.Concat(DewPressures).ToArray()
        Dim minT As Single = allT.Min(), maxT As Single = allT.Max()
        Dim minP As Single = allP.Min(), maxP As Single = allP.Max()
        ' A single point would give an empty range, which the transform cannot divide by.
        Dim marginT As Single = Math.Max((maxT - minT) * 0.05F, 1)
        Dim marginP As Single = Math.Max((maxP - minP) * 0.05F, 1)
        minT -= marginT : maxT += marginT
        minP = Math.Max(minP - marginP, 0) : maxP += marginP

        lblTMin.Text = Format(minT, "###0.0")
        lblTMax.Text = Format(maxT, "###0.0")
        lblPMin.Text = Format(minP, "#####0.0")
        lblPMax.Text = Format(maxP, "#####0.0")

        Dim plot As New Bitmap(picEnvelope.ClientSize.Width, picEnvelope.ClientSize.Height)
        Using gfx As Graphics = Graphics.FromImage(plot), gridPen As New Pen(Color.LightGray), curvePen As New Pen(Color.Blue, 2)
            gfx.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            AppUtilities.DrawGrid(picEnvelope, gfx, gridPen, 5, 5)
            ' The Y range is given top (maxP) to bottom (minP), so pressure rises upward.
            AppUtilities.SetPlotTransforms(plot.Width, plot.Height, minT, maxT, maxP, minP, gfx, curvePen)
            DrawCurve(gfx, curvePen, BubbleTemperatures, BubblePressures)
            curvePen.Color = Color.Red
            DrawCurve(gfx, curvePen, DewTemperatures, DewPressures)
        End Using
        picEnvelope.Image = plot
    End Sub

    Private Sub DrawCurve(ByVal gfx As Graphics, ByVal curvePen As Pen, ByVal temperatures() As Single, ByVal pressures() As Single)
        If temperatures.Length < 2 Then Exit Sub
        Dim points(temperatures.Length - 1) As PointF
        For i As Integer = 0 To temperatures.Length - 1
            points(i) = New PointF(temperatures(i), pressures(i))
        Next
        gfx.DrawLines(curvePen, points)
    End Sub

End Class
