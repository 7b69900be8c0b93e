Imports UnitConversion

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Const WaterCAS As String = "7732-18-5"

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i, j As Integer

        ' User settings live in the documents folder that SaveSettings creates. The report
        ' templates and the gas table sit beside the program.
        AppUtilities.SettingsFilePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ACI ProSim Thermo\UserSettings.dat"
        AppUtilities.ProgramFolder = My.Application.Info.DirectoryPath & "\"

        ' Default US units and the default base (60 °F, 14.696 psiA), replaced by the settings
        ' file when there is one.
        AppUtilities.VolumeFlowDisplayUnit = "MMscfd"
        AppUtilities.MassFlowDisplayUnit = "lb/hr"
        AppUtilities.GaugePressureDisplayUnit = "psiG"
        AppUtilities.AbsPressureDisplayUnit = "psiA"
        AppUtilities.TemperatureDisplayUnit = "° F"
        AppUtilities.DensityDisplayUnit = "lb/ft³"
        AppUtilities.SoundSpeedDisplayUnit = "ft/s"
        AppUtilities.EnthalpyDisplayUnit = "BTU/lb"
        AppUtilities.EntropyDisplayUnit = "BTU/lb-°F"
        AppUtilities.ViscosityDisplayUnit = "cP"
        AppUtilities.ConductivityDisplayUnit = "BTU/hr-ft-°F"
        AppUtilities.PowerDisplayUnit = "HP"
        AppUtilities.BaseTemperatureF = 60
        AppUtilities.BasePressurePSIA = 14.696
        AppUtilities.LoadSettings()
        ' FlowGridVolumeUnit and FlowGridMassUnit are the volume and mass units the flow grid holds, which
        ' ApplyDisplayUnits converts from.
        AppUtilities.FlowGridVolumeUnit = AppUtilities.VolumeFlowDisplayUnit
        AppUtilities.FlowGridMassUnit = AppUtilities.MassFlowDisplayUnit
        ucPs.BaseTemperatureR = ucPs.Convert(AppUtilities.BaseTemperatureF, UnitTypeEnum.TypeTemperature, "deg F", "R")
        ucPs.BasePressurePSIA = AppUtilities.BasePressurePSIA
        If AppUtilities.BaseTemperatureF = 60 And AppUtilities.BasePressurePSIA = 14.696F Then
            mnuBase0.Checked = True
        Else
            mnuBaseCustom.Checked = True
        End If

        ' Process storage: one entry per process number, 31 slots in each list.
        ReDim AppUtilities.Processes(cmbProcessNum.Items.Count - 1)
        For i = 0 To AppUtilities.Processes.Count - 1
            With AppUtilities.Processes(i)
                ReDim .MainGasCAS(30), .MainGasAmounts(30), .SideStreamCAS(30), .SideStreamAmounts(30), .FinalGasIDs(30), .FinalGasAmounts(30)
                For j = 0 To 30
                    .MainGasCAS(j) = ""
                    .SideStreamCAS(j) = ""
                    .FinalGasIDs(j) = ""
                Next
            End With
        Next

        AppUtilities.PrimaryStreamCalculator = New SFAStreamCalculator.SFAStreamCalculator
        AppUtilities.SecondaryStreamCalculator = New SFAStreamCalculator.SFAStreamCalculator
        AppUtilities.TertiaryStreamCalculator = New SFAStreamCalculator.SFAStreamCalculator
        AppUtilities.QuaternaryStreamCalculator = New SFAStreamCalculator.SFAStreamCalculator
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.PrimaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.SecondaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.TertiaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.QuaternaryStreamCalculator)

        InitializeGrids()
        mnuVolFlowMode.Checked = True
        ' Default conditions and empty processes; there is nothing unsaved to ask about yet.
        AppUtilities.HasUnsavedChanges = False
        ResetForm()

        ' The license agreement is shown until it has been accepted once; Reject ends the program.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppUtilities.RegistryKeyPath)
            If CStr(key.GetValue("LicenseAccept", "")) <> "1" Then
                Dim dlgLicense As New LicenseForm
                dlgLicense.TopMost = True
                dlgLicense.ShowDialog(Me)
            End If
            For i = 0 To 8
                mnuRecentFiles.DropDownItems(i).Text = CStr(key.GetValue("RecentFile" & (i + 1), ""))
                mnuRecentFiles.DropDownItems(i).Visible = mnuRecentFiles.DropDownItems(i).Text <> ""
                mnuRecentPlaces.DropDownItems(i).Text = CStr(key.GetValue("RecentPlace" & (i + 1), ""))
                mnuRecentPlaces.DropDownItems(i).Visible = mnuRecentPlaces.DropDownItems(i).Text <> ""
            Next
        End Using

        lblDemoMode.Visible = Not AppUtilities.CheckLicense()
        RotateAds()

        TryOpenCommandLineFile(".aptm", "eRCM Thermo")

        _isFormReady = True
        ApplyDisplayUnits()
    End Sub

    ''' <summary>
    ''' Reads the gas compositions (column 3 main gas, column 6 side stream) and the conditions,
    ''' runs the calculation and shows the results: gas properties, the scrubber liquids and gases,
    ''' the flows and dropouts, the estimated discharge temperature and compression power. Input
    ''' or calculation errors are explained in the error box.
    ''' </summary>
    Private Sub Recalculate()
        If Not _isFormReady Then Exit Sub

        Dim row, i As Integer
        Dim labels As New List(Of String)
        Dim mainAmounts As New List(Of Double)
        Dim sideAmounts As New List(Of Double)
        Dim mainWater, sideWater, mainTotal, sideTotal As Double
        Dim mainCount, sideCount As Integer

        ClearGrids()
        AppUtilities.IsMainGasValid = False
        AppUtilities.IsCompressorGasValid = False
        AppUtilities.IsSideStreamValid = False
        AppUtilities.IsFinalGasValid = False

        ' One compound list serves both streams, so that the side stream mixes slot by slot with
        ' the main gas. Water is not listed: its amount goes first in the wet amounts.
        For row = 0 To gridGases.RowCount - 1
            Dim mainAmount As Double = AppUtilities.ParseFloatOrZero(gridGases.Item(3, row).Value)
            Dim sideAmount As Double = AppUtilities.ParseFloatOrZero(gridGases.Item(6, row).Value)
            If mainAmount > 0 Then mainCount += 1 : mainTotal += mainAmount
            If sideAmount > 0 Then sideCount += 1 : sideTotal += sideAmount
            If mainAmount > 0 Or sideAmount > 0 Then
                If CStr(gridGases.Item(9, row).Value) = WaterCAS Then
                    mainWater = mainAmount
                    sideWater = sideAmount
                Else
                    labels.Add(CStr(gridGases.Item(9, row).Value))
                    mainAmounts.Add(mainAmount)
                    sideAmounts.Add(sideAmount)
                End If
            End If
        Next

        If mainCount = 0 Then
            ShowError("[ERROR] No inlet gas composition entered." & vbCrLf)
        ElseIf mainTotal < 98 Or mainTotal > 101 Then
            ShowError("[ERROR] Inlet gas composition totals " & Format(mainTotal, "##0.000") & "%; it must be within 98% and 101%." & vbCrLf)
        ElseIf labels.Count + If(mainWater > 0 Or sideWater > 0, 1, 0) > 31 Then
            ShowError("[ERROR] More than 31 gases entered; the calculation takes 31 at most." & vbCrLf)
        Else
            AppUtilities.IsMainGasValid = True
        End If
        If sideCount > 0 And AppUtilities.IsMainGasValid Then
            If sideTotal < 98 Or sideTotal > 101 Then
                ShowError("[ERROR] Side stream composition totals " & Format(sideTotal, "##0.000") & "%; it must be within 98% and 101%." & vbCrLf)
            Else
                AppUtilities.IsSideStreamValid = True
            End If
        End If
        If Not AppUtilities.IsMainGasValid Then Exit Sub

        AppUtilities.MainGasCAS = labels.ToArray()
        AppUtilities.SideStreamCAS = labels.ToArray()
        AppUtilities.IsWetGas = mainWater > 0
        If AppUtilities.IsWetGas Then mainAmounts.Insert(0, mainWater)
        AppUtilities.MainGasAmounts = mainAmounts.ToArray()
        sideAmounts.Insert(0, sideWater)
        AppUtilities.SideStreamAmounts = sideAmounts.ToArray()

        ' The calculators take psiG through the main screen's atmospheric pressure.
        ucPs.AtmPressure = ucATMPress.ReturnValue
        ucPd.AtmPressure = ucATMPress.ReturnValue
        Dim suctionAtm As Double = Math.Max(CDbl(ucPs.Convert(ucPs.ReturnValue, UnitTypeEnum.TypePressure, "psiG", "atm")), 0.1)
        Dim dischargeAtm As Double = Math.Max(CDbl(ucPs.Convert(ucPd.ReturnValue, UnitTypeEnum.TypePressure, "psiG", "atm")), 0.1)

        Try
            ' Suction scrubber: the inlet gas, humidified as chosen, flashed at suction conditions.
            Dim suction As SFAStreamCalculator.SFAStreamCalculator = AppUtilities.QuaternaryStreamCalculator
            suction.SetDryCompoundIDs(AppUtilities.MainGasCAS)
            If AppUtilities.IsWetGas Then
                suction.SetWetCompoundAmounts(AppUtilities.MainGasAmounts)
            Else
                suction.SetDryCompoundAmounts(AppUtilities.MainGasAmounts)
            End If
            suction.CalculationTemperature = ucPs.Convert(ucTs.ReturnValue, UnitTypeEnum.TypeTemperature, "deg F", "K")
            suction.CalculationPressure = suctionAtm
            If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 AndAlso Val(cmbRelHumidity.Text) > 0 Then
                If optDetailed.Checked Then
                    If Not TrySetRelativeHumidity(suction, ucTs.ReturnValue, ucPs.ReturnValue, Val(cmbRelHumidity.Text)) Then
                        ShowError("[WARN] Failed to set relative humidity @ suction conditions; input gas may already contain liquid. " & vbCrLf)
                    End If
                ElseIf Not TrySetHumidityAmounts(suction, Val(cmbRelHumidity.Text) * 0.01, ucTs.ReturnValue, ucPs.ReturnValue) Then
                    ShowError("[WARN] Failed to set relative humidity @ suction conditions; input gas may already contain liquid. " & vbCrLf)
                End If
            End If
            suction.TPFlash()
            If suction.VaporRatio <= 0 Then
                ShowError("[ERROR] 100% liquid dropout at suction conditions." & vbCrLf)
                Exit Sub
            End If
            AppUtilities.IsCompressorGasValid = True
            Dim feedMW As Double = suction.GlobalMolecularWeight
            Dim suctionGasMW As Double = suction.GasMolecularWeight
            Dim suctionVaporRatio As Double = suction.VaporRatio
            ShowPhaseAmounts(suction, 4, 5)
            DisplayStreamProperties(1, suction)
            ShowEntropyExponents(1, suction, dischargeAtm)

            ' Estimated discharge temperature T2 = T1 · ratio^(1 - 1/n) and the power to compress
            ' the compressor gas along that path, unless the user has unlocked the temperature to
            ' enter his own.
            Dim n As Double = suction.GasN(dischargeAtm)
            Dim ratio As Double = (ucPd.ReturnValue + ucATMPress.ReturnValue) / (ucPs.ReturnValue + ucATMPress.ReturnValue)
            Dim suctionK As Double = suction.CalculationTemperature
            If ucEstTd.LockText Then
                ucEstTd.ReturnValue = ucPs.Convert(suctionK * ratio ^ (1 - 1 / n), UnitTypeEnum.TypeTemperature, "K", "deg F")
            End If

            ' Flows, side stream mixing and the final scrubber.
            AppUtilities.PrimaryStreamCalculator.SetDryCompoundIDs(AppUtilities.MainGasCAS)
            AppUtilities.SecondaryStreamCalculator.SetDryCompoundIDs(AppUtilities.SideStreamCAS)
            Dim finalOK As Boolean = CalculateFlowDropout(ucPs.ReturnValue, ucPd.ReturnValue)

            Dim compressorLbHr As Double = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(3, 0).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr")
            Dim compressorKmol As Double = compressorLbHr / suctionGasMW / 2.20462
            ucEstHP.ReturnValue = compressorKmol / 3600 * suction.GasCompressibilityFactor * 8.31446 * suctionK * n / (n - 1) * (ratio ^ ((n - 1) / n) - 1) / 0.7457
            ShowFlow(1, compressorKmol / suctionVaporRatio, feedMW)
            ShowFlow(3, compressorKmol, suctionGasMW)
            ShowDropout(2, compressorKmol / suctionVaporRatio * feedMW - compressorKmol * suctionGasMW, compressorKmol / suctionVaporRatio - compressorKmol)

            ' Discharge: the compressor gas at the estimated discharge temperature and pressure.
            suction.SetDryCompoundIDs(AppUtilities.MainGasCAS)
            suction.SetWetCompoundAmounts(AppUtilities.CompressorGasAmounts)
            suction.CalculationTemperature = ucPs.Convert(ucEstTd.ReturnValue, UnitTypeEnum.TypeTemperature, "deg F", "K")
            suction.CalculationPressure = dischargeAtm
            suction.TPFlash()
            DisplayStreamProperties(2, suction)
            ShowEntropyExponents(2, suction, dischargeAtm)

            If Not finalOK Then
                ShowError("[ERROR] No gas left at final (cooler) conditions." & vbCrLf)
                Exit Sub
            End If
            AppUtilities.IsFinalGasValid = True
            Dim final As SFAStreamCalculator.SFAStreamCalculator = AppUtilities.PrimaryStreamCalculator
            Dim sideKmol As Double
            If AppUtilities.IsSideStreamValid Then
                sideKmol = ucPs.Convert(AppUtilities.ParseFloatOrZero(gridFlowDropout.Item(4, 0).Value), UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, "lb/hr") / AppUtilities.SecondaryStreamCalculator.GlobalMolecularWeight / 2.20462
                ShowFlow(4, sideKmol, AppUtilities.SecondaryStreamCalculator.GlobalMolecularWeight)
            End If
            Dim totalKmol As Double = compressorKmol + sideKmol
            ShowFlow(6, totalKmol * final.VaporRatio, final.GasMolecularWeight)
            ShowDropout(5, totalKmol * final.GlobalMolecularWeight - totalKmol * final.VaporRatio * final.GasMolecularWeight, totalKmol * (1 - final.VaporRatio))
            ShowPhaseAmounts(final, 7, 8)
            DisplayStreamProperties(3, final)
            ShowEntropyExponents(3, final, dischargeAtm)

            ' The final gas, labelled as the compressor gas is.
            AppUtilities.FinalGasAmounts = final.GasAmounts
            AppUtilities.FinalGasCAS = New String(final.Compounds.Count - 2) {}
            For i = 1 To final.Compounds.Count - 1
                AppUtilities.FinalGasCAS(i - 1) = final.Compounds(i).CASRegistryNumber
            Next
        Catch ex As Exception
            ShowError("[ERROR] " & ex.Message & vbCrLf)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a flashed stream's liquid and gas amounts (mole %) into two gas grid columns, on
    ''' the rows whose CAS matches. The liquid is what the feed holds beyond the gas share.
    ''' </summary>
    Private Sub ShowPhaseAmounts(stream As SFAStreamCalculator.SFAStreamCalculator, liquidColumn As Integer, gasColumn As Integer)
        Dim feed() As Double = stream.WetCompoundAmounts
        Dim gas() As Double = stream.GasAmounts
        Dim vapor As Double = stream.VaporRatio
        For i As Integer = 0 To stream.Compounds.Count - 1
            For row As Integer = 0 To gridGases.RowCount - 1
                If CStr(gridGases.Item(9, row).Value) = stream.Compounds(i).CASRegistryNumber Then
                    If gas(i) > 0 Then gridGases.Item(gasColumn, row).Value = Format(gas(i), "####0.000")
                    If vapor < 1 AndAlso feed(i) - vapor * gas(i) > 0.0005 * (1 - vapor) Then
                        gridGases.Item(liquidColumn, row).Value = Format((feed(i) - vapor * gas(i)) / (1 - vapor), "####0.000")
                    End If
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rows 3 and 4 of the results: Nt, the temperature exponent of isentropic compression to
    ''' discharge pressure, and Nv, the volume exponent ρ·c²/P of the gas.
    ''' </summary>
    Private Sub ShowEntropyExponents(column As Integer, stream As SFAStreamCalculator.SFAStreamCalculator, dischargeAtm As Double)
        gridResults.Item(column, 3).Value = Format(stream.GasN(dischargeAtm), "########0.0000")
        gridResults.Item(column, 4).Value = Format(stream.GasDensity * 1000 * stream.GasSoundSpeed ^ 2 / (stream.CalculationPressure * 101325), "########0.0000")
    End Sub

    ''' <summary>
    ''' A gas flow of the flow grid from kgmol/hr: mass (row 0), standard volume (row 1) and mole
    ''' weight (row 2).
    ''' </summary>
    Private Sub ShowFlow(column As Integer, kmolPerHour As Double, moleWeight As Double)
        ucPs.MoleWeight = moleWeight
        Dim mass As Single = ucPs.Convert(kmolPerHour * moleWeight * 2.20462, UnitTypeEnum.TypeFlowRate, "lb/hr", AppUtilities.MassFlowDisplayUnit)
        gridFlowDropout.Item(column, 0).Value = Format(mass, "###########0.00")
        gridFlowDropout.Item(column, 1).Value = Format(ucPs.Convert(mass, UnitTypeEnum.TypeFlowRate, AppUtilities.MassFlowDisplayUnit, AppUtilities.VolumeFlowDisplayUnit), "###########0.00")
        gridFlowDropout.Item(column, 2).Value = Format(moleWeight, "###0.000")
    End Sub

    ''' <summary>
    ''' A liquid dropout from kg/hr and kgmol/hr: mass (row 0), liquid volume as GPM or LPM at
    ''' the converter's liquid density (row 1) and mole weight (row 2).
    ''' </summary>
    Private Sub ShowDropout(column As Integer, kgPerHour As Double, kmolPerHour As Double)
        If kgPerHour <= 0 Then kgPerHour = 0
        gridFlowDropout.Item(column, 0).Value = Format(ucPs.Convert(kgPerHour * 2.20462, UnitTypeEnum.TypeFlowRate, "lb/hr", AppUtilities.MassFlowDisplayUnit), "###########0.00")
        If AppUtilities.MassFlowDisplayUnit.Contains("lb") Then
            gridFlowDropout.Item(column, 1).Value = Format(kgPerHour * 2.20462 / 60 / (8.345404 * ucPs.Density_g_cm3), "###########0.00")
        Else
            gridFlowDropout.Item(column, 1).Value = Format(kgPerHour / 60 / ucPs.Density_g_cm3, "###########0.00")
        End If
        If kmolPerHour > 0 Then gridFlowDropout.Item(column, 2).Value = Format(kgPerHour / kmolPerHour, "###0.000")
    End Sub

End Class
