Partial Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBoxINPUT As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxOUTPUT As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents PulsanteSAVE As LEM_Controls.Pulsante
    Friend WithEvents PulsanteLOAD As LEM_Controls.Pulsante
    Friend WithEvents PulsanteClear As LEM_Controls.Pulsante
    Friend WithEvents PulsanteReadInput As LEM_Controls.Pulsante
    Friend WithEvents PulsanteReadOutput As LEM_Controls.Pulsante
    Friend WithEvents PulsanteUpdateFW As LEM_Controls.Pulsante
    Friend WithEvents PulsanteLCN As LEM_Controls.Pulsante
    Friend WithEvents PulsanteBack As LEM_Controls.Pulsante
    Friend WithEvents PulsanteExit As LEM_Controls.Pulsante
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsanteAbout As LEM_Controls.Pulsante
    Friend WithEvents PulsanteTabCH As LEM_Controls.Pulsante
    Friend WithEvents PulsanteAdvanced As LEM_Controls.Pulsante
    Friend WithEvents PulsanteCOM As LEM_Controls.Pulsante
    Friend WithEvents PulsantePrint As LEM_Controls.Pulsante
    Friend WithEvents PictureBoxLockIN As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLockOUT As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLCN As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxStandardIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxStandardIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxTelealimIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTelealimIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxPolIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxPolIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxFreqIN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxFECIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFECIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSRIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSRIN As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFreqIN As System.Windows.Forms.Button
    Friend WithEvents GroupBoxFECOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFECOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxConstOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxConstOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxCarrierOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCarrierOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxTgOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTgOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxComServ As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxCNIN As System.Windows.Forms.PictureBox
End Class
