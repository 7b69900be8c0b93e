' Works out how much liquid drops out of a gas as it passes through compressor stages and an air
' cooler, using the primary, secondary and tertiary stream calculators and the flow cells of
' gridFlowDropout. The suction gas is flashed at suction conditions, and its vapor becomes the
' compressor gas. That gas is flashed again at the discharge pressure and at a polytropic
' discharge temperature. When a side stream is valid, it is flashed and mixed in. The primary
' calculator then takes the cooler temperature for a final flash, and that result decides the
' return value.
Imports SFAStreamCalculator

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "BOTH STAGE KO DROPOUT with AIR COOLER FUNCTION"

    ''' <summary>
    ''' Takes suction and discharge pressures in psig and returns a Boolean through an untyped
    ''' Function. It returns False when the form isn't ready, when any flash throws or when a flash
    ''' leaves no vapor, and True only when the final cooled stream still holds vapor.
    ''' </summary>
    Public Function CalculateFlowDropout(suctionPressure As Double, dischargePressure As Double)
        If Not _isFormReady Then Return False

        Dim isBothStage As Boolean

        ' isBothStage stays False unless the side stream is valid, so all side-stream and mixing
        ' steps below are skipped for a single stage.
        If AppUtilities.IsSideStreamValid Then isBothStage = True
        ' Dry amounts are loaded when the gas holds no water, and wet amounts otherwise.
        If Not AppUtilities.IsWetGas Then
            AppUtilities.PrimaryStreamCalculator.SetDryCompoundAmounts(AppUtilities.MainGasAmounts)
        Else
            AppUtilities.PrimaryStreamCalculator.SetWetCompoundAmounts(AppUtilities.MainGasAmounts)
        End If

        AppUtilities.PrimaryStreamCalculator.CalculationTemperature = ucPs.Convert(ucTs.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")
        ' The pressure is clamped to at least 0.1 atm, so the flash never receives zero or
        ' negative pressure.
        AppUtilities.PrimaryStreamCalculator.CalculationPressure = Math.Max(ucPs.Convert(suctionPressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm"), 0.1)
        ' Sets a fixed basis of 100 for the suction flash; the real rate is set from the grid once
        ' the vapor molecular weight is known.
        AppUtilities.PrimaryStreamCalculator.CalculationFlowrate = 100

        ucPs.MoleWeight = AppUtilities.PrimaryStreamCalculator.GlobalMolecularWeight
        ' The last humidity item means no humidity is added. Detailed mode passes the percent as
        ' typed, and the other mode passes a fraction, so 60 becomes 0.6.
        If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then 'wet gas
            If Val(cmbRelHumidity.Text) > 0 Then
                If optDetailed.Checked Then
                    If Not TrySetRelativeHumidity(AppUtilities.PrimaryStreamCalculator, ucTs.ReturnValue, ucPs.ReturnValue, Val(cmbRelHumidity.Text)) Then
                    End If
                Else
                    TrySetHumidityAmounts(AppUtilities.PrimaryStreamCalculator, Val(cmbRelHumidity.Text) * 0.01, ucTs.ReturnValue, ucPs.ReturnValue)
                End If
            End If
        End If
        Try
            ' A throwing flash or a flash with no vapor ends the calculation with False, because
            ' there is then no gas to compress.
            AppUtilities.PrimaryStreamCalculator.TPFlash()
        Catch ex As Exception
            Return False
        End Try
        If AppUtilities.PrimaryStreamCalculator.VaporRatio <= 0 Then
            Return False
        End If
        ucPs.MoleWeight = AppUtilities.PrimaryStreamCalculator.GasMolecularWeight

        If AppUtilities.PrimaryStreamCalculator.VaporRatio > 0 Then
            ucPs.MoleWeight = AppUtilities.PrimaryStreamCalculator.GasMolecularWeight
            Dim errorCount As Integer
            Dim compoundCasNumbers() As String
            Dim gasAmounts() As Double
            Try
                ' Takes the vapor amounts and the CAS numbers in the same compound order, so index
                ' i in each array names the same compound.
                gasAmounts = AppUtilities.PrimaryStreamCalculator.GasAmounts
                ReDim compoundCasNumbers(AppUtilities.PrimaryStreamCalculator.Compounds.Count - 1)
                For index As Integer = 0 To AppUtilities.PrimaryStreamCalculator.Compounds.Count - 1
                    compoundCasNumbers(index) = AppUtilities.PrimaryStreamCalculator.Compounds(index).CASRegistryNumber
                Next
            Catch ex As Exception
                Return False
            End Try

            If errorCount = 0 Then
                ' The values are copied into new arrays, so changes the calculator makes to its
                ' own arrays later don't alter the compressor gas.
                AppUtilities.CompressorGasAmounts = New Double(gasAmounts.Length - 1) {}
                AppUtilities.CompressorGasCAS = New String(compoundCasNumbers.Length - 1) {}
                Array.Copy(gasAmounts, AppUtilities.CompressorGasAmounts, gasAmounts.Length)
                Array.Copy(compoundCasNumbers, AppUtilities.CompressorGasCAS, compoundCasNumbers.Length)

                ' When water is the first compound, its entry is removed by shifting the later CAS
                ' numbers down one place and trimming the last slot, so [water, A, B] becomes [A,
                ' B].
                If AppUtilities.CompressorGasCAS(0) = WaterCAS Then 'remove water
                    For index As Integer = 1 To AppUtilities.CompressorGasCAS.Count - 1
                        AppUtilities.CompressorGasCAS(index - 1) = AppUtilities.CompressorGasCAS(index)
                    Next
                    ReDim Preserve AppUtilities.CompressorGasCAS(AppUtilities.CompressorGasCAS.Length - 2)
                End If
            End If
            ucPs.BaseZ = 1

            ' Keeps the two rows of column 3 consistent. In mass mode, row 1 (volume) is
            ' recalculated from row 0 (mass); otherwise row 0 is recalculated from row 1, using
            ' the gas molecular weight set above and BaseZ of 1.
            If mnuMassFlowMode.Checked Then
                gridFlowDropout.Item(3, 1).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(3, 0).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, AppUtilities.VolumeFlowDisplayUnit), "###########0.00")
            Else
                gridFlowDropout.Item(3, 0).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(3, 1).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, AppUtilities.MassFlowDisplayUnit), "###########0.00")
            End If
            Dim flowRate As Double
            flowRate = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(3, 0).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
            ' Converts a mass rate to a molar rate; for example, 1000 lb/hr at molecular weight 20
            ' gives 50 lbmol/hr, and dividing by 2.20462 gives about 22.68 kgmol/hr.
            flowRate = flowRate / ucPs.MoleWeight / 2.20462 'kgmol/hr
            Dim liquidDropOut As Double = AppUtilities.PrimaryStreamCalculator.LiquidDropOut
            AppUtilities.PrimaryStreamCalculator.CalculationFlowrate = flowRate

            Dim pressureRatio As Double
            Dim suctionTempR, dischargeTempF As Double
            ' Both pressures are made absolute by adding atmospheric pressure. For example, 50 and
            ' 150 psig with 14.7 give 164.7 / 64.7, about 2.546.
            pressureRatio = (dischargePressure + ucATMPress.ReturnValue) / (suctionPressure + ucATMPress.ReturnValue)
            suctionTempR = ucPs.Convert(ucTs.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "R")
            ' Uses the polytropic relation T2 = T1 · r^(1 − 1/n), with n taken from GasN at the
            ' discharge pressure. For example, 100 °F (559.67 R) with r = 2.546 and n = 1.25 gives
            ' about 674.7 R, or 215 °F.
            dischargeTempF = suctionTempR * pressureRatio ^ (1 - 1 / AppUtilities.PrimaryStreamCalculator.GasN(ucPs.Convert(dischargePressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm"))) - 459.67

            AppUtilities.PrimaryStreamCalculator.CalculationTemperature = ucPs.Convert(dischargeTempF, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")
            AppUtilities.PrimaryStreamCalculator.CalculationPressure = Math.Max(ucPs.Convert(dischargePressure, UnitConversion.UnitTypeEnum.TypePressure, "psiG", "atm"), 0.1)

            Try
                ' The discharge flash uses the vapor taken from the suction flash as its feed, so
                ' any liquid knocked out at suction is left out.
                AppUtilities.PrimaryStreamCalculator.SetWetCompoundAmounts(AppUtilities.CompressorGasAmounts)
                AppUtilities.PrimaryStreamCalculator.TPFlash()
            Catch ex As Exception
                Return False
            End Try

            If AppUtilities.PrimaryStreamCalculator.VaporRatio <= 0 Then
                Return False
            End If
            ucPs.MoleWeight = AppUtilities.PrimaryStreamCalculator.GasMolecularWeight
            ' isBothStage comes from IsSideStreamValid, so both tests follow the same flag.
            If (isBothStage) And AppUtilities.IsSideStreamValid Then

                'CASE Both Stage Dropout
                AppUtilities.SecondaryStreamCalculator.SetWetCompoundAmounts(AppUtilities.SideStreamAmounts)
                ' The side stream is flashed at the same discharge pressure as the primary stream,
                ' but at its own temperature from ucSSTs.
                AppUtilities.SecondaryStreamCalculator.CalculationPressure = Math.Max(AppUtilities.PrimaryStreamCalculator.CalculationPressure, 0.1)
                AppUtilities.SecondaryStreamCalculator.CalculationTemperature = ucPs.Convert(ucSSTs.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")

                ' Humidity is added to the side stream only when a humid option is chosen and no
                ' calculation is marked as running in IsCalculating.
                If Not (cmbRelHumidity.SelectedIndex = cmbRelHumidity.Items.Count - 1) And Not AppUtilities.IsCalculating Then 'wet gas
                    If Val(cmbRelHumidity.Text) > 0 Then
                        If optDetailed.Checked Then
                            If Not TrySetRelativeHumidity(AppUtilities.SecondaryStreamCalculator, ucSSTs.ReturnValue, ucPd.ReturnValue, Val(cmbRelHumidity.Text)) Then
                            End If
                        Else
                            TrySetHumidityAmounts(AppUtilities.SecondaryStreamCalculator, Val(cmbRelHumidity.Text) * 0.01, ucSSTs.ReturnValue, ucPd.ReturnValue)
                        End If
                    End If
                End If

                Try
                    AppUtilities.SecondaryStreamCalculator.TPFlash()
                Catch ex As Exception
                    Return False
                End Try

                If AppUtilities.SecondaryStreamCalculator.VaporRatio <= 0 Then
                    Return False
                End If
                AppUtilities.SecondaryStreamCalculator.SetWetCompoundAmounts(AppUtilities.SideStreamAmounts)

                ' The side-stream rate conversion uses the overall molecular weight of the side
                ' stream, not its vapor molecular weight.
                ucPs.MoleWeight = AppUtilities.SecondaryStreamCalculator.GlobalMolecularWeight
                ucPs.BaseZ = 1
                If mnuMassFlowMode.Checked Then
                    gridFlowDropout.Item(4, 1).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(4, 0).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, AppUtilities.VolumeFlowDisplayUnit), "###########0.00")
                Else
                    gridFlowDropout.Item(4, 0).Value = Format(ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(4, 1).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, AppUtilities.MassFlowDisplayUnit), "###########0.00")
                End If

                Dim secondStageFlowRate As Double
                ' Converts column 4 the same way as column 3, giving a side-stream rate in
                ' kgmol/hr.
                secondStageFlowRate = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(4, 0).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
                secondStageFlowRate = secondStageFlowRate / ucPs.MoleWeight / 2.20462 'kgmol/hr
                AppUtilities.SecondaryStreamCalculator.CalculationFlowrate = secondStageFlowRate

                flowRate = flowRate + secondStageFlowRate
            End If

            ' The final flash runs at the air-cooler outlet temperature, at the pressure already
            ' set for discharge or for the mixture.
            AppUtilities.PrimaryStreamCalculator.CalculationTemperature = ucPs.Convert(ucCooler.ReturnValue, UnitConversion.UnitTypeEnum.TypeTemperature, "deg F", "K")

            'Only re-evaluate if there is a liquid dropout
            If (isBothStage) AndAlso Not ((AppUtilities.PrimaryStreamCalculator.CalculationFlowrate <= 0) Or (AppUtilities.SecondaryStreamCalculator.CalculationFlowrate <= 0)) Then
                If optLite.Checked Then

                    ' Lite mode mixes by discharge pressure and the two standard volume rates
                    ' converted to MMscfd; if that fails, the whole calculation returns False.
                    If Not TryMixStreams(ucPd.ReturnValue, ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(3, 1).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, "MMscfd"), ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(4, 1).Value), UnitConversion.UnitTypeEnum.TypeFlowRate, AppUtilities.VolumeFlowDisplayUnit, "MMscfd")) Then
                        Return False
                    End If
                Else
                    Try
                        ' Detailed mode mixes the two calculators at the primary pressure into the
                        ' tertiary calculator. A clone of that mixture then replaces the primary
                        ' calculator, so the final flash works on the combined stream with a
                        ' normalization threshold of 1.
                        AppUtilities.TertiaryStreamCalculator = AppUtilities.PrimaryStreamCalculator.MixedWith(AppUtilities.SecondaryStreamCalculator, AppUtilities.PrimaryStreamCalculator.CalculationPressure)
                        AppUtilities.TertiaryStreamCalculator.NumericalParameters.NormalizationThreshold = 1
                        AppUtilities.PrimaryStreamCalculator = AppUtilities.TertiaryStreamCalculator.Clone
                        AppUtilities.PrimaryStreamCalculator.NumericalParameters.NormalizationThreshold = 1
                    Catch ex As Exception
                        Return False
                    End Try

                End If
            End If

            Try
                ' This last flash gives the cooled result; any vapor fraction above zero yields
                ' True.
                AppUtilities.PrimaryStreamCalculator.TPFlash()
            Catch ex As Exception
                Return False
            End Try

            If AppUtilities.PrimaryStreamCalculator.VaporRatio <= 0 Then
                Return False
            Else
                If AppUtilities.PrimaryStreamCalculator.VaporRatio > 0 Then Return True
                Return False
            End If
        Else
            Return False
        End If

    End Function

#End Region

End Class
