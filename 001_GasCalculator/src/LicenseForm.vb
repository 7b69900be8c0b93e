' Shows the license text, records acceptance under the current user's registry key and exits the
' program on rejection. Printing copies the text into pstrText, and each page event draws what
' remains and removes the part that fit, so pages continue until nothing is left.
Imports System.Drawing.Printing
Imports Microsoft.Win32
Public Class LicenseForm

    Private pstrText As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '---make sure nothing is highlighted in the text box---
        txtLegal.SelectionStart = 0
        txtLegal.SelectionLength = 0
        txtLegal.Select()

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without normal form closing.
    ''' </summary>
    Private Sub cmdReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReject.Click

        End

    End Sub

    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click

        'User accepted terms
        'Save key to registry
        Dim rkSoftware As RegistryKey = Registry.CurrentUser.OpenSubKey(AppUtilities.RegistryKeyPath, True)
        rkSoftware.SetValue("LicenseAccept", "1")
        rkSoftware.Close()

        Me.Close()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        ' Paging uses this copy, so the text box itself is never shortened.
        pstrText = txtLegal.Text
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim intLinesFit As Integer = 0, intCharsFit As Integer = 0
        ' Counts the characters that fit the margin rectangle; for example, if 1200 of 3000 fit,
        ' 1800 remain for the next page.
        e.Graphics.MeasureString(pstrText, Me.Font, e.MarginBounds.Size, _
                                 StringFormat.GenericTypographic, _
                                 intCharsFit, intLinesFit)
        ' Uses the same format and bounds as the measurement, so the drawn text ends where the cut
        ' is made.
        e.Graphics.DrawString(pstrText, Me.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        pstrText = pstrText.Substring(intCharsFit)
        e.HasMorePages = (pstrText.Length > 0)
    End Sub


End Class
