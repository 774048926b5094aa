''' <summary>
''' Declares FormWait with no members of its own in this code.
''' </summary>
Public Class FormWait

End Class
