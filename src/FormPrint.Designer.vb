<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrint
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents GroupBoxDati As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLUOGO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINSTALL As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNOTE As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxConfig As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCFG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHSATcfg As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSATcfg As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHS As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAlim As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLEDb3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxB3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLEDb1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxB1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLED4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxU4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLED3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxU3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLED2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxU2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLED1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxU1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTU3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTU2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTU1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHSAT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTSAT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTU4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTB3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTB1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxCelle As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox10A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2C As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1C As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINTERS As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATTINT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDATA As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents TextBoxF10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAUX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAUX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxSAT As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxHAL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAL As System.Windows.Forms.TextBox
End Class
