''' <summary>
''' Declares a public class; this file defines no members for it.
''' </summary>
Public Class FormDM200_ConnSch

End Class
