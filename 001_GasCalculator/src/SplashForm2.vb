' Sets the license and en-US culture, shows the splash and main forms, then a timer closes the
' splash and this form once the main form is fully opaque.
Imports System.Globalization
Imports LogicNP.CryptoLicensing

Public Class SplashForm2
    Private Sub SplashForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppUtilities.License = New CryptoLicense("AMAAMACohTiRzF0U7T3MTXjGpFTUrjmcwEN6jr5ta2+FazwSwMX819iHOyuMQ8gsNDkNvg8DAAEAAQ==")
        My.Forms.SplashForm.TopMost = True
        My.Forms.SplashForm.Show()
        ' Processes pending messages so the splash form can paint before the main form is shown.
        Application.DoEvents()
        System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
        System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Timer1.Enabled = True
        My.Forms.MainForm.Show()
    End Sub
    Private tickCount As Int32
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tickCount += 1
        ' tickCount is at least 1 on every tick, so only the opacity check decides when to close.
        If My.Forms.MainForm.Opacity = 1 And tickCount >= 1 Then
            My.Forms.SplashForm.Close()
            Me.Close()
        End If
    End Sub
End Class
