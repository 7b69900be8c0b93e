''' <summary>
''' Checks the main window's units and base-condition menus by playing the user in their modal
''' dialogs. Each test starts an unlicensed main window, loads the Typical Natural Gas preset where
''' values are compared, and clicks a menu item while a DialogUser waits to fill in the dialog and
''' press Ok or Cancel. Readings taken before the dialog are compared with those after it through
''' the conversion factors. Tests that save settings start a second window with keepSettings to see
''' the choices come back, then delete the settings file so later starts begin from defaults.
''' </summary>
Public Class UnitsTests

    <Fact>
    Public Sub SIUnitsChosenInTheDialogConvertTheScreenAndComeBackAtTheNextStart()
        Dim frm As MainForm = StartMainForm()
        Try
            LoadNaturalGas(frm)
            ' Readings in US units are taken first so they can be converted by hand below.
            Dim suctionPsiG As Single = frm.ucPs.DisplayValue
            Dim densityLbFt3 As Double = CDbl(frm.gridResults(1, 7).Value)
            Dim entropyBtuLbF As Double = CDbl(frm.gridResults(1, 10).Value)
            Dim massLbHr As Double = CDbl(frm.gridFlowDropout(3, 0).Value)

            ' The DialogUser has to exist before the click, because the click blocks while the
            ' modal units dialog is open.
            Using New DialogUser(Of UnitsOfMeasureForm)(AddressOf ChooseSIUnits, "Ok")
                frm.mnuDefineUnits.PerformClick()
            End Using

            Assert.Equal("kPaG", frm.ucPs.DisplayUnit)
            ' There are 6.894757 kPa to the psi, so 100 psiG would be about 689.5 kPaG, within
            ' 0.05.
            Assert.Equal(suctionPsiG * 6.894757, frm.ucPs.DisplayValue, 0.05)
            Assert.Equal("kg/m³", frm.gridResultsUnits(0, 7).Value)
            ' There are 16.018463 kg/m³ to the lb/ft³, and 4.1868 kJ/kg-K to the BTU/lb-°F.
            Assert.Equal(densityLbFt3 * 16.018463, CDbl(frm.gridResults(1, 7).Value), 0.002)
            Assert.Equal(entropyBtuLbF * 4.1868, CDbl(frm.gridResults(1, 10).Value), 0.001)
            ' The typed 10 MMscfd is about 11,800 Sm³/hr, and the flow it gives stays the same mass.
            Assert.InRange(CDbl(frm.gridFlowDropout(3, 1).Value), 11000, 12500)
            ' The mass flow converts at 0.45359237 kg per lb, within half a kg/hr.
            Assert.Equal(massLbHr * 0.45359237, CDbl(frm.gridFlowDropout(3, 0).Value), 0.5)
        Finally
            ' Answers No when the window asks about unsaved changes on closing.
            CloseDiscarding(frm)
        End Try

        ' The settings file written when Ok was pressed is kept, so this start reads the SI
        ' choices back.
        Dim again As MainForm = StartMainForm(keepSettings:=True)
        Try
            Assert.Equal("kPaG", again.ucPs.DisplayUnit)
            Assert.Equal("kg/m³", again.gridResultsUnits(0, 7).Value)
        Finally
            CloseDiscarding(again)
            IO.File.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub CancelInTheUnitsDialogChangesNothing()
        Dim frm As MainForm = StartMainForm()
        Try
            LoadNaturalGas(frm)
            ' The displayed text is compared exactly, so even a change in rounding after Cancel
            ' would show.
            Dim suction As String = frm.ucPs.ActualText
            Dim density As String = CStr(frm.gridResults(1, 7).Value)

            Using New DialogUser(Of UnitsOfMeasureForm)(AddressOf ChooseSIUnits, "Cancel")
                frm.mnuDefineUnits.PerformClick()
            End Using

            Assert.Equal("psiG", frm.ucPs.DisplayUnit)
            Assert.Equal(suction, frm.ucPs.ActualText)
            Assert.Equal("lb/ft³", frm.gridResultsUnits(0, 7).Value)
            Assert.Equal(density, CStr(frm.gridResults(1, 7).Value))
        Finally
            CloseDiscarding(frm)
            IO.File.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub BasePresetChangesTheVolumetricFlowOfAFixedMassFlow()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            frm.mnuMassFlowMode.PerformClick()
            ' In mass flow mode the typed mass in row 0 is held, and the volume in row 1 is worked
            ' out from it.
            TypeInto(frm.gridFlowDropout, 3, 0, "200000")
            Dim at60F As Double = CDbl(frm.gridFlowDropout(3, 1).Value)

            ' 0 °C and 100 kPaA: a standard cubic foot holds more gas than at 60 °F and 14.696 psiA.
            frm.mnuBase5.PerformClick()

            Assert.True(frm.mnuBase5.Checked)
            Assert.False(frm.mnuBase0.Checked)
            ' The volume scales with base temperature over base pressure. Here 491.67 °R (0 °C)
            ' over 100 kPaA (14.503774 psiA) is about 33.899, against 519.67 °R over 14.696 psiA,
            ' about 35.361. The ratio is about 0.9587, so 1000 becomes about 958.7.
            Assert.Equal(at60F * (491.67 / 14.503774) / (519.67 / 14.696), CDbl(frm.gridFlowDropout(3, 1).Value), 0.02)
        Finally
            CloseDiscarding(frm)
            IO.File.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub CustomBaseOkSetsTheBaseForTheNextStartAndCancelKeepsTheEarlierChoice()
        Dim frm As MainForm = StartMainForm()
        Try
            frm.mnuBase3.PerformClick()

            ' Cancel is tried first: the earlier preset and its 59 °F base must stay.
            Using New DialogUser(Of CustomBaseForm)(AddressOf TypeCustomBase, "Cancel")
                frm.mnuBaseCustom.PerformClick()
            End Using
            Assert.True(frm.mnuBase3.Checked)
            Assert.False(frm.mnuBaseCustom.Checked)
            Assert.Equal(59.0F, AppUtilities.BaseTemperatureF)

            Using New DialogUser(Of CustomBaseForm)(AddressOf TypeCustomBase, "Ok")
                frm.mnuBaseCustom.PerformClick()
            End Using
            Assert.True(frm.mnuBaseCustom.Checked)
            Assert.False(frm.mnuBase3.Checked)
            Assert.Equal("Custom: Base Temperature: 50.00 ° F, Base Pressure: 14.50 psiA", frm.mnuBaseCustom.Text)
            ' 509.67 °R is 50 °F plus 459.67.
            Assert.Equal(509.67, frm.ucPs.BaseTemperatureR, 0.01)
        Finally
            CloseDiscarding(frm)
        End Try

        Dim again As MainForm = StartMainForm(keepSettings:=True)
        Try
            Assert.True(again.mnuBaseCustom.Checked)
            Assert.Equal(509.67, again.ucPs.BaseTemperatureR, 0.01)
            Assert.Equal(14.5, again.ucPs.BasePressurePSIA, 0.001)
        Finally
            CloseDiscarding(again)
            IO.File.Delete(SettingsFile)
        End Try
    End Sub

    ''' <summary>The Typical Natural Gas preset at 10 MMscfd.</summary>
    Private Shared Sub LoadNaturalGas(frm As MainForm)
        NaturalGas(frm)
        TypeInto(frm.gridFlowDropout, 3, 1, "10")
    End Sub

    Private Shared Sub ChooseSIUnits(dlg As UnitsOfMeasureForm)
        dlg.cmbVolumetricFlow.SelectedItem = "Sm³/hr"
        dlg.cmbMassFlow.SelectedItem = "kg/hr"
        dlg.cmbGaugePressure.SelectedItem = "kPaG"
        dlg.cmbAbsolutePressure.SelectedItem = "kPaA"
        dlg.cmbTemperature.SelectedItem = "° C"
        dlg.cmbDensity.SelectedItem = "kg/m³"
        dlg.cmbSoundSpeed.SelectedItem = "M/S"
        dlg.cmbEnthalpy.SelectedItem = "kJ/kg"
        dlg.cmbEntropy.SelectedItem = "kJ/kg-K"
        dlg.cmbViscosity.SelectedItem = "PA-S"
        dlg.cmbThermalConductivity.SelectedItem = "W/m-K"
        dlg.cmbPower.SelectedItem = "kW"
    End Sub

    ''' <summary>50 °F and 14.5 psiA typed into the custom base dialog (US units).</summary>
    Private Shared Sub TypeCustomBase(dlg As CustomBaseForm)
        dlg.ucBaseTemp.ActualText = "50"
        dlg.ucBasePressure.ActualText = "14.5"
    End Sub

    ''' <summary>
    ''' Plays the user in the next modal dialog of type T: once it shows, does what the test
    ''' gives (choices in its lists, values in its fields) and clicks the button with that text.
    ''' </summary>
    Private Class DialogUser(Of T As Form)
        Implements IDisposable

        Private WithEvents _timer As New Timer With {.Interval = 50}
        Private ReadOnly _fill As Action(Of T)
        Private ReadOnly _button As String

        Public Sub New(fill As Action(Of T), button As String)
            _fill = fill
            _button = button
            _timer.Start()
        End Sub

        Private Sub Act(sender As Object, e As EventArgs) Handles _timer.Tick
            ' OpenForms is copied with ToList because clicking the button can close the dialog and
            ' change the collection during the loop.
            For Each dlg As T In Application.OpenForms.OfType(Of T)().ToList()
                If Not dlg.Modal OrElse Not dlg.Visible Then Continue For
                ' Stopping first means the dialog is acted on only once, even if the click opens
                ' further modal windows whose loops would keep this timer ticking.
                _timer.Stop()
                _fill(dlg)
                ' First throws if no button with that text sits directly on the form; buttons
                ' nested in containers are not searched.
                dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = _button).PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Stop()
            _timer.Dispose()
        End Sub
    End Class

End Class
