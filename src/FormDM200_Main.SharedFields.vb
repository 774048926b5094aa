Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports LEM_Controls
Imports System.IO.Ports
Imports System.Threading.Thread
Imports DORLANIX.Message_Help_FORM
Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

    ' Members the other parts use: the read/password state, the passthrough reply split, the copy
    ' of the frame written and the audio bitrates in the order of their device index.
    Dim toWriteCopy(64) As Byte
    Dim NumeroSerie, PasswordLetta As Integer
    Dim PasswordSblocco As Double
    Dim PasswordOk As Boolean
    Dim Ssplit1() As String
    Dim Ssplit2, StringaADV As String
    ReadOnly ABitrate() As String = {"32Kbps (0)", "48Kbps (1)", "56Kbps (2)", "64Kbps (3)", "80Kbps (4)", "96Kbps (5)", "112Kbps (6)", "128Kbps (7)", "160Kbps (8)", "192Kbps (9)", "224Kbps (10)", "256Kbps (11)", "320Kbps (12)", "384Kbps (13)"}

    Private ReadOnly Property DM_Debug As Boolean
        Get
            Return DEBUG
        End Get
    End Property

End Class
