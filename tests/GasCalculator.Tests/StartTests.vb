<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above turns off parallel test runs. These tests share open forms,
''' registry values, the settings file and the static AppUtilities state.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LauncherShowsSplashThenTheMainWindowWithGasTableAndDefaultUnits()
        ' A main form is started and closed first so that the registry licence values and the
        ' static licence object are set before the launcher runs.
        StartMainForm().Close()
        Dim launcher As New SplashForm2
        Using New DialogAnswerer()
            launcher.Show()
            Assert.True(Global.GasCalculator.My.MyProject.Forms.SplashForm.Visible)
            ' Keeps the message loop running for 2.5 seconds so the splash can hand over to the
            ' main window. Any box that opens meanwhile is closed by the answerer.
            Pump(2500)
        End Using
        ' The launcher shows the program's default MainForm instance, so the test checks that
        ' instance rather than one it created.
        Dim main As MainForm = Global.GasCalculator.My.MyProject.Forms.MainForm
        Try
            Assert.True(main.Visible)
            Assert.False(Global.GasCalculator.My.MyProject.Forms.SplashForm.Visible)
            Assert.Equal(397, main.gridGases.RowCount)
            Assert.Equal("Water", main.gridGases(0, 0).Value)
            Assert.Equal("7732-18-5", main.gridGases(9, 0).Value)
            Assert.Equal("397", main.gridGases(10, 396).Value)
            Assert.Equal("psiG", main.ucPs.DisplayUnit)
            Assert.Equal("° F", main.ucTs.DisplayUnit)
            Assert.Equal("BTU/lb", main.gridResultsUnits(0, 9).Value)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsSavedBySaveSettingsAreReadBackAtTheNextStart()
        Dim first As MainForm = StartMainForm()
        AppUtilities.GaugePressureDisplayUnit = "kPaG"
        AppUtilities.TemperatureDisplayUnit = "° C"
        AppUtilities.SaveSettings()
        first.Close()
        ' The static unit is put back to psiG, so the second start can show kPaG only by reading
        ' it from the saved file.
        AppUtilities.GaugePressureDisplayUnit = "psiG"

        Dim second As MainForm = StartMainForm(keepSettings:=True)
        Try
            Assert.Equal("kPaG", second.ucPs.DisplayUnit)
            Assert.Equal("° C", second.ucTs.DisplayUnit)
            Assert.Equal(689.5, second.ucPs.DisplayValue, 1)
        Finally
            second.Close()
            IO.File.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub LicenseAgreementShowsOnTheFirstStartOnlyUntilAccepted()
        Using key As Microsoft.Win32.RegistryKey = SettingsKey()
            ' Deleting the value makes this start look like the first one. The False argument
            ' means no error is raised if the value is absent.
            key.DeleteValue("LicenseAccept", False)
        End Using
        Dim answers As New DialogAnswerer("Accept")
        Dim frm As New MainForm
        frm.Show()
        ' Show returns only after the agreement box has been answered, so the answerer can be
        ' stopped here.
        answers.Dispose()
        frm.Close()
        Assert.Contains(answers.Seen, Function(s) s.StartsWith("License Agreement"))
        Using key As Microsoft.Win32.RegistryKey = SettingsKey()
            Assert.Equal("1", key.GetValue("LicenseAccept"))
        End Using

        ' With no answers queued, any box would be closed and recorded. The agreement must not be
        ' among them now that acceptance is stored.
        answers = New DialogAnswerer()
        frm = New MainForm
        frm.Show()
        answers.Dispose()
        frm.Close()
        Assert.DoesNotContain(answers.Seen, Function(s) s.StartsWith("License Agreement"))
    End Sub

    <Fact>
    Public Sub UnlicensedStartShowsDemoLabelAndAds()
        Dim frm As MainForm = StartMainForm()
        Try
            Assert.True(frm.lblDemoMode.Visible)
            Assert.StartsWith("9,", CStr(frm.AdPictureOne.Tag))
            Assert.NotNull(frm.AdPictureOne.BackgroundImage)
            Assert.NotNull(frm.AdPictureTwo.BackgroundImage)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
