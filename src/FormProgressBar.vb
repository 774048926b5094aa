''' <summary>
''' Declares a form class that adds no fields, methods or event handlers here.
''' </summary>
Public Class FormProgressBar

End Class
