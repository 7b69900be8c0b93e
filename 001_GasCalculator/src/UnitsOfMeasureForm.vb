Public Class UnitsOfMeasureForm

    ''' <summary>
    ''' Ok writes each list's unit back to its saved field. The caller saves the settings and
    ''' reapplies the units once the dialog has closed.
    ''' </summary>
    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click

        SavedTextField01 = ChosenUnit(cmbVolumetricFlow, SavedTextField01)
        SavedTextField02 = ChosenUnit(cmbMassFlow, SavedTextField02)
        SavedTextField03 = ChosenUnit(cmbGaugePressure, SavedTextField03)
        SavedTextField04 = ChosenUnit(cmbAbsolutePressure, SavedTextField04)
        SavedTextField05 = ChosenUnit(cmbTemperature, SavedTextField05)
        SavedTextField06 = ChosenUnit(cmbDensity, SavedTextField06)
        SavedTextField07 = ChosenUnit(cmbSoundSpeed, SavedTextField07)
        SavedTextField08 = ChosenUnit(cmbEnthalpy, SavedTextField08)
        SavedTextField09 = ChosenUnit(cmbEntropy, SavedTextField09)
        SavedTextField10 = ChosenUnit(cmbViscosity, SavedTextField10)
        SavedTextField11 = ChosenUnit(cmbThermalConductivity, SavedTextField11)
        SavedTextField12 = ChosenUnit(cmbPower, SavedTextField12)
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        ' Cancel leaves the saved units as they were.
        Me.Close()

    End Sub

    Private Sub UnitsOfMeasureForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each list starts at the unit in use.
        cmbVolumetricFlow.SelectedItem = SavedTextField01
        cmbMassFlow.SelectedItem = SavedTextField02
        cmbGaugePressure.SelectedItem = SavedTextField03
        cmbAbsolutePressure.SelectedItem = SavedTextField04
        cmbTemperature.SelectedItem = SavedTextField05
        cmbDensity.SelectedItem = SavedTextField06
        cmbSoundSpeed.SelectedItem = SavedTextField07
        cmbEnthalpy.SelectedItem = SavedTextField08
        cmbEntropy.SelectedItem = SavedTextField09
        cmbViscosity.SelectedItem = SavedTextField10
        cmbThermalConductivity.SelectedItem = SavedTextField11
        cmbPower.SelectedItem = SavedTextField12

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
