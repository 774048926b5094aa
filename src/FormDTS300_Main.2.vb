Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

End Class
