''' <summary>
''' The product list names this window for the form2open value "FormPRGS4_Main"; nothing tells what it
''' holds, and no product of the list opens it.
''' </summary>
Public Class FormPRGS4_Main
    Inherits Form
End Class
