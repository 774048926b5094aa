Partial Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonS30 As System.Windows.Forms.Button
    Friend WithEvents ButtonS29 As System.Windows.Forms.Button
    Friend WithEvents ButtonS28 As System.Windows.Forms.Button
    Friend WithEvents ButtonS27 As System.Windows.Forms.Button
    Friend WithEvents ButtonS26 As System.Windows.Forms.Button
    Friend WithEvents ButtonS25 As System.Windows.Forms.Button
    Friend WithEvents ButtonS24 As System.Windows.Forms.Button
    Friend WithEvents ButtonS23 As System.Windows.Forms.Button
    Friend WithEvents RadioButtonQuatro1 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonS15 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPOL1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxMain As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonS22 As System.Windows.Forms.Button
    Friend WithEvents ButtonS21 As System.Windows.Forms.Button
    Friend WithEvents ButtonS20 As System.Windows.Forms.Button
    Friend WithEvents ButtonS19 As System.Windows.Forms.Button
    Friend WithEvents ButtonS17 As System.Windows.Forms.Button
    Friend WithEvents ButtonS16 As System.Windows.Forms.Button
    Friend WithEvents ButtonS14 As System.Windows.Forms.Button
    Friend WithEvents ButtonS13 As System.Windows.Forms.Button
    Friend WithEvents ButtonS12 As System.Windows.Forms.Button
    Friend WithEvents ButtonS11 As System.Windows.Forms.Button
    Friend WithEvents ButtonS10 As System.Windows.Forms.Button
    Friend WithEvents ButtonS9 As System.Windows.Forms.Button
    Friend WithEvents ButtonS8 As System.Windows.Forms.Button
    Friend WithEvents ButtonS7 As System.Windows.Forms.Button
    Friend WithEvents ButtonS6 As System.Windows.Forms.Button
    Friend WithEvents ButtonS5 As System.Windows.Forms.Button
    Friend WithEvents ButtonS4 As System.Windows.Forms.Button
    Friend WithEvents ButtonS3 As System.Windows.Forms.Button
    Friend WithEvents ButtonS2 As System.Windows.Forms.Button
    Friend WithEvents ButtonS1 As System.Windows.Forms.Button
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBoxIN1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonQuad1 As System.Windows.Forms.RadioButton
End Class
