Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports LEM_Controls
Imports System.IO.Ports
Imports System.Threading.Thread
Imports DORLANIX.Message_Help_FORM
Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

End Class
