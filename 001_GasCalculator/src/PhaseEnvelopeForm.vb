Public Class PhaseEnvelopeForm
    Inherits System.Windows.Forms.Form
End Class
