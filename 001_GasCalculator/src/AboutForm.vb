Imports System.IO
Imports System.Reflection
Imports ACI_Message_Box

Public Class AboutForm

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The publish date is the executable file's last write time on disk rather than a stored
        ' build value, so copying or rebuilding the file changes it; the format puts a month
        ' abbreviation between year and day.
        Dim pubDate As String = File.GetLastWriteTime(Assembly.GetExecutingAssembly.Location).ToString("yyyy-MMM-dd")
        lblVersion.Text = "Version: " & My.Application.Info.Version.ToString
        lblPublishDate.Text = "Publish Date: " & pubDate
        lblCopyright.Text = My.Application.Info.Copyright

    End Sub

    Private Sub frmAbout_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick, PictureBox1.MouseClick
        'close on click
        Me.Close()

    End Sub

    Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'close on press of any key
        Me.Close()

    End Sub

    Private Sub pbProSim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbProSim.Click

        Dim infoBox As New ACI_Message_Box.ACIMsgBox()

        Dim txt As String = "Simulis Thermodynamics is a calculation server for" & vbCrLf
        txt += "thermophysical properties and phase equilibria" & vbCrLf
        txt += "calculations on pure components and mixtures." & vbCrLf & vbCrLf
        txt += "Learn more at: http://www.prosim.net"

        ' Only a No result starts the default browser on the site; any other result simply
        ' dismisses the box.
        If infoBox.Display(txt, MsgBoxStyle.YesNo, "eRCM Thermo", "Ok", "Website", "", Nothing, Nothing) = MsgBoxResult.No Then
            System.Diagnostics.Process.Start("http://www.prosim.net")
        End If

    End Sub

End Class
