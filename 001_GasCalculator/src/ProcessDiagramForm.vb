''' <summary>
''' Form whose Load handler is empty, so loading runs no extra code.
''' </summary>
Public Class ProcessDiagramForm
    Private Sub ProcessDiagramForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
