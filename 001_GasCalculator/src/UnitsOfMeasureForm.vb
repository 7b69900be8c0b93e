Public Class UnitsOfMeasureForm

    ''' <summary>
    ''' Ok writes each list's unit back to its saved field. The caller saves the settings and
    ''' reapplies the units once the dialog has closed.
    ''' </summary>
    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click

        VolumeFlowDisplayUnit = ChosenUnit(cmbVolumetricFlow, VolumeFlowDisplayUnit)
        MassFlowDisplayUnit = ChosenUnit(cmbMassFlow, MassFlowDisplayUnit)
        GaugePressureDisplayUnit = ChosenUnit(cmbGaugePressure, GaugePressureDisplayUnit)
        AbsPressureDisplayUnit = ChosenUnit(cmbAbsolutePressure, AbsPressureDisplayUnit)
        TemperatureDisplayUnit = ChosenUnit(cmbTemperature, TemperatureDisplayUnit)
        DensityDisplayUnit = ChosenUnit(cmbDensity, DensityDisplayUnit)
        SoundSpeedDisplayUnit = ChosenUnit(cmbSoundSpeed, SoundSpeedDisplayUnit)
        EnthalpyDisplayUnit = ChosenUnit(cmbEnthalpy, EnthalpyDisplayUnit)
        EntropyDisplayUnit = ChosenUnit(cmbEntropy, EntropyDisplayUnit)
        ViscosityDisplayUnit = ChosenUnit(cmbViscosity, ViscosityDisplayUnit)
        ConductivityDisplayUnit = ChosenUnit(cmbThermalConductivity, ConductivityDisplayUnit)
        PowerDisplayUnit = ChosenUnit(cmbPower, PowerDisplayUnit)
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        ' Cancel leaves the saved units as they were.
        Me.Close()

    End Sub

    Private Sub UnitsOfMeasureForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each list starts at the unit in use.
        cmbVolumetricFlow.SelectedItem = VolumeFlowDisplayUnit
        cmbMassFlow.SelectedItem = MassFlowDisplayUnit
        cmbGaugePressure.SelectedItem = GaugePressureDisplayUnit
        cmbAbsolutePressure.SelectedItem = AbsPressureDisplayUnit
        cmbTemperature.SelectedItem = TemperatureDisplayUnit
        cmbDensity.SelectedItem = DensityDisplayUnit
        cmbSoundSpeed.SelectedItem = SoundSpeedDisplayUnit
        cmbEnthalpy.SelectedItem = EnthalpyDisplayUnit
        cmbEntropy.SelectedItem = EntropyDisplayUnit
        cmbViscosity.SelectedItem = ViscosityDisplayUnit
        cmbThermalConductivity.SelectedItem = ConductivityDisplayUnit
        cmbPower.SelectedItem = PowerDisplayUnit

    End Sub

    ''' <summary>
    ''' The unit chosen in the list. A unit in use that the list does not spell the same way (one
    ''' read from an older settings or project file) shows no selection and is kept when the user
    ''' leaves that list alone, since the settings file cannot hold an empty unit.
    ''' </summary>
    Private Function ChosenUnit(units As ComboBox, current As String) As String

        If units.SelectedIndex < 0 Then Return current
        Return CStr(units.SelectedItem)

    End Function

End Class
