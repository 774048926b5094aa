' Reacts to clicks on the input tree view only by raising a shared global flag.
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames
Imports System.Web.Script.Serialization
Imports LEM_Controls
Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

    Private Sub TreeViewInput_Click(sender As System.Object, e As System.EventArgs) Handles TreeViewInput.Click
        ' Set on every click, whatever node is hit; nothing here sets it back to False.
        VarGlobali.SemaforoAssurdo = True
    End Sub
End Class
