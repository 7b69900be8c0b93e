Public Class UnitsOfMeasureForm
    Inherits System.Windows.Forms.Form
End Class
