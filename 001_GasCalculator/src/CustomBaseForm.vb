Public Class CustomBaseForm

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        ' Cancel leaves PlotScaleX, PlotScaleY and BoxedTrue unchanged. Load resets this flag to
        ' False.
        IsSavedFlagSet = True
        Me.Close()

    End Sub

    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click

        ' X holds base temperature and Y holds base pressure, in each control's return unit.
        PlotScaleX = ucBaseTemp.ReturnValue
        PlotScaleY = ucBasePressure.ReturnValue
        BoxedTrue = True
        Me.Close()

    End Sub

    Private Sub frmCustomBase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ucBasePressure.AtmPressure = My.Forms.MainForm.ucATMPress.ReturnValue

        'set bases
        ucBaseTemp.DisplayUnit = TemperatureDisplayUnit
        ucBasePressure.DisplayUnit = AbsPressureDisplayUnit
        ucBaseTemp.ReturnValue = PlotScaleX
        ucBasePressure.ReturnValue = PlotScaleY
        IsSavedFlagSet = False


    End Sub

End Class
