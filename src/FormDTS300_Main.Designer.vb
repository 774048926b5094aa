Partial Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBoxLED As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFPGA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxConst As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonConst As System.Windows.Forms.Button
    Friend WithEvents ComboBoxFECout As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFECout As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTg As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonTg As System.Windows.Forms.Button
    Friend WithEvents GroupBoxNetwork As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonNameN As System.Windows.Forms.Button
    Friend WithEvents ButtonNID As System.Windows.Forms.Button
    Friend WithEvents ButtonONID As System.Windows.Forms.Button
    Friend WithEvents ButtonTSID As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCountry As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonFR As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonIT As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxTSID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxONID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxOVFL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRemux As System.Windows.Forms.Button
    Friend WithEvents ButtonClearServ As System.Windows.Forms.Button
    Friend WithEvents ButtonTabCH As System.Windows.Forms.Button
    Friend WithEvents ButtonMANCFG As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxStandardOUT As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStandardOUT As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSERVICES As System.Windows.Forms.TextBox
    Friend WithEvents ButtonWizard As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLCN As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLCN As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxEasy1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEasy2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPRI As System.Windows.Forms.TextBox

End Class
