''' <summary>
''' Form that declares no members of its own in this code.
''' </summary>
Public Class SplashForm
End Class
