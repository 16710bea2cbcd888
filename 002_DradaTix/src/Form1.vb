''' <summary>
''' Declares a form class that adds no members or event handlers here.
''' </summary>
Public Class Form1

End Class
