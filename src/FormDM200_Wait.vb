''' <summary>
''' Declares a class whose body adds no fields, methods or behavior.
''' </summary>
Public Class FormDM200_Wait

End Class
