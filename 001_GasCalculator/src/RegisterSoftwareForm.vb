' Lets the user type a license key, saves it under the current user's registry key, and shows the
' resulting license status. Loading the form and each activation attempt both call
' Refresh_LicenseFormInfo, which asks AppUtilities.CheckLicense and then maps
' AppUtilities.License.UserData to label text. Activation writes the key before checking, so the
' check sees the new value.
Imports System.Text.Encoding
Imports System.Security
Imports Microsoft.VisualBasic
Imports System.Net.WebRequestMethods
Imports System.Environment
Imports Microsoft.Win32.Registry


Public Class RegisterSoftwareForm
    Private Sub RegisterSoftwareForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Refresh_LicenseFormInfo()

    End Sub

    ''' <summary>
    ''' An unlicensed state stops at the first test; otherwise UserData is compared as a string
    ''' against 1, 2, 3, 4 and 9, and each match sets its own sponsor line, so "9" picks the last
    ''' one.
    ''' </summary>
    Private Sub Refresh_LicenseFormInfo()
        Dim user_data As String
        If (Not (AppUtilities.CheckLicense())) Then
            lblLicensedTo.Text = "Not Licensed."
            Exit Sub
        End If

        user_data = AppUtilities.License.UserData
        If user_data = CStr(1) Then
            lblLicensedTo.Text = "License sponsored by MELVENIX."
            Exit Sub
        End If

        If user_data = CStr(2) Then
            lblLicensedTo.Text = "License sponsored by Northfield Analytics."
            Exit Sub
        End If

        If user_data = CStr(3) Then
            lblLicensedTo.Text = "License sponsored by Norsavik."
            Exit Sub
        End If

        If user_data = CStr(4) Then
            lblLicensedTo.Text = "License sponsored by Ridgeway Controls."
            Exit Sub
        End If

        If user_data = CStr(9) Then
            lblLicensedTo.Text = "License sponsored by NORLETEC Services, Inc."
            Exit Sub
        End If


        ' Any UserData outside those five values gets this generic text.
        lblLicensedTo.Text = "Licensed."


    End Sub

    Private Sub cmdActivate_Click(sender As Object, e As EventArgs) Handles cmdActivate.Click
        Dim FLK As String
        Dim Msg = New ACI_Message_Box.ACIMsgBox()
        Dim fKey As Microsoft.Win32.RegistryKey

        FLK = TextBox1.Text

        ' Opened writable because SetValue needs write access; the key must already exist, since
        ' OpenSubKey returns Nothing otherwise.
        fKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppUtilities.RegistryKeyPath, True)
        fKey.SetValue("LicenseKey", FLK)
        fKey.Close()

        If AppUtilities.CheckLicense() = True Then

            Msg.Display("License is valid. Thank you for your purchase. All restrictions have been removed.", Nothing, "NORLETEC", "", "Ok", "", Nothing, Nothing)
            TextBox1.Text = ""
        Else
            Msg.Display("Invalid license. Contact NORLETEC for help.", Nothing, "NORLETEC", "", "Ok", "", Nothing, Nothing)
        End If

        Refresh_LicenseFormInfo()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
