Imports LEM_Controls
Partial Class FormAT50_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PulsanteUpdateFW As LEM_Controls.Pulsante
    Friend WithEvents PulsanteBACK As LEM_Controls.Pulsante
    Friend WithEvents PulsanteEXIT As LEM_Controls.Pulsante
    Friend WithEvents ControlloIN1 As LEM_Controls.ControlloIN
    Friend WithEvents ControlloIN2 As LEM_Controls.ControlloIN
    Friend WithEvents ControlloIN3 As LEM_Controls.ControlloIN
    Friend WithEvents ControlloIN4 As LEM_Controls.ControlloIN
    Friend WithEvents ControlloINB1 As LEM_Controls.ControlloIN
    Friend WithEvents ControlloINB3 As LEM_Controls.ControlloIN
    Friend WithEvents PanelUHF As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxUHF As System.Windows.Forms.GroupBox
    Friend WithEvents DomainUpDownU4 As System.Windows.Forms.DomainUpDown
    Friend WithEvents LabelOFF As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCOM As System.Windows.Forms.ComboBox
    Friend WithEvents PulsanteHELP As LEM_Controls.Pulsante
    Friend WithEvents PictureBoxP1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxP4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxInfo As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Porta232 As PortaSeriale
    Friend WithEvents TextBoxRepeat As System.Windows.Forms.TextBox
End Class
