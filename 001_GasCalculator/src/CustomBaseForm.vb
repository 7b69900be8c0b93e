''' <summary>
''' Dialog that edits the base temperature and absolute pressure: Load copies the shared base
''' values, display units and main form's atmospheric pressure into two input controls, OK writes
''' both values back, and Cancel only sets a flag.
''' </summary>
Public Class CustomBaseForm

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        ' Cancel leaves the base and HasUnsavedChanges unchanged. Load resets this flag to False.
        CustomBaseCancelled = True
        Me.Close()

    End Sub

    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click

        BaseTemperatureF = ucBaseTemp.ReturnValue
        BasePressurePSIA = ucBasePressure.ReturnValue
        ' Set even when neither value changed.
        HasUnsavedChanges = True
        Me.Close()

    End Sub

    Private Sub frmCustomBase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ucBasePressure.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue

        'set bases
        ucBaseTemp.DisplayUnit = TemperatureDisplayUnit
        ucBasePressure.DisplayUnit = AbsPressureDisplayUnit
        ucBaseTemp.ReturnValue = BaseTemperatureF
        ucBasePressure.ReturnValue = BasePressurePSIA
        ' Cleared on every load so a previous Cancel does not carry over.
        CustomBaseCancelled = False


    End Sub

End Class
