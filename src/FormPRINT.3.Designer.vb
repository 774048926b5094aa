Partial Class FormPrint
    Inherits System.Windows.Forms.Form

End Class
