' Collects user feedback and sends it by email. On load, the product labels are filled with a
' fixed name, the assembly version and today's date. Submit reads those labels, the chosen
' category and the typed message into a mailto URI and passes it to the shell, which opens a draft
' in the default mail client. The form closes only after that launch succeeds; Cancel closes it
' without sending.
Imports ACI_Message_Box

Public Class CustomerFeedbackForm
    Private Sub AciLogo_Click(sender As Object, e As EventArgs) Handles AciLogo.Click
        System.Diagnostics.Process.Start("https://www.vendor.example/")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The subject and body read the labels filled in the Load handler. Each "%0d%0A" is an encoded
    ''' CR LF that ends one body line.
    ''' </summary>
    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        Try
            Dim mailtoUri As String = "mailto:feedback@vendor.example?"
            mailtoUri += "subject=Customer Feedback Submission for " & Me.lblProduct.Text
            mailtoUri += "&body=Product: " & Me.lblProduct.Text & "%0d%0A"
            mailtoUri += "Version: " & Me.lblProductVersion.Text & "%0d%0A"
            mailtoUri += "Date: " & Me.lblDate.Text & "%0d%0A"
            ' The first checked option wins. If no option is checked, the category is Other.
            If Me.optBug.Checked = True Then
                mailtoUri += "Category: Bug/Error%0d%0A"
            ElseIf Me.optFeature.Checked = True Then
                mailtoUri += "Category: Feature%0d%0A"
            ElseIf Me.optHelp.Checked = True Then
                mailtoUri += "Category: Help%0d%0A"
            Else
                mailtoUri += "Category: Other%0d%0A"
            End If

            mailtoUri += "%0d%0A"

            ' The message is escaped for the mailto URI (line breaks become %0D%0A; &, # and %
            ' stay text), and the box keeps the text as typed.
            Dim message As String = Me.txtMessage.Text.Replace("""", "'") 'Replaces " with '
            mailtoUri += Uri.EscapeDataString(message)
            mailtoUri += "%0d%0A%0d%0A"
            mailtoUri += "Please feel free to attach any relevant pictures/files to this email."
            ' Process.Start hands the mailto URI to the shell's registered handler. Me.Close runs
            ' only if that call returns without throwing.
            System.Diagnostics.Process.Start(mailtoUri)
            Me.Close()
        Catch ex As Exception
            Dim objMsgBox As New ACIMsgBox
            objMsgBox.Display("An error occurred creating the message: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Viewer", "", "Ok", "", Nothing, Nothing)

        End Try
    End Sub

    Private Sub frmCustomerFeedback_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lblProduct.Text = "eRCM Thermo"
        ' The version is the assembly's four-part version, and the date uses the current culture's
        ' short date format.
        Me.lblProductVersion.Text = My.Application.Info.Version.ToString
        Me.lblDate.Text = Date.Now.ToShortDateString
    End Sub
End Class
