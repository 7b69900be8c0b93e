''' <summary>
''' Defines a form whose Load handler has an empty body, so loading runs nothing.
''' </summary>
Public Class PhaseDiagramForm

    Private Sub PhaseDiagramForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
