Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Drawing
Imports System.Math
Imports System.Runtime.InteropServices 'DllImport
Imports LEM
Imports DORLANIX.cJR
Imports DORLANIX.TVSelection
Imports DORLANIX.XDS
Imports DORLANIX.cTESTPOINT.enumTP
Imports DORLANIX.cPING
Imports DORLANIX.cTUNER
Imports DORLANIX.cHW_RADIAL
Imports DORLANIX.TVConfig
Imports DORLANIX.cOUTLOOK
Imports DORLANIX.cAPP_DATA
Imports DORLANIX.cMATH
Imports DORLANIX.cJSON
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json

Partial Public Class FormPRG_Main
   Inherits System.Windows.Forms.Form

#Region "  DESIGNER..."

   <System.Diagnostics.DebuggerStepThrough()>
   Private Sub InitializeComponentPart4()
      '
      'TabPage6
      '
      Me.TabPage6.Controls.Add(Me.Label70)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_F4)
      Me.TabPage6.Controls.Add(Me.Label71)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_F3)
      Me.TabPage6.Controls.Add(Me.Label72)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_F2)
      Me.TabPage6.Controls.Add(Me.Label73)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_F1)
      Me.TabPage6.Controls.Add(Me.Label74)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_F0)
      Me.TabPage6.Controls.Add(Me.ButtonBSKYB_P)
      Me.TabPage6.Controls.Add(Me.ButtonBSKYB_PO)
      Me.TabPage6.Controls.Add(Me.ButtonBSKYB_CC)
      Me.TabPage6.Controls.Add(Me.Label75)
      Me.TabPage6.Controls.Add(Me.TextBoxBSKYB_CCf)
      Me.TabPage6.Controls.Add(Me.ComboBoxBSKYB_CCbank)
      Me.TabPage6.Controls.Add(Me.ComboBoxBSKYB_CCub)
      Me.TabPage6.Location = New System.Drawing.Point(4, 22)
      Me.TabPage6.Name = "TabPage6"
      Me.TabPage6.Size = New System.Drawing.Size(951, 439)
      Me.TabPage6.TabIndex = 2
      Me.TabPage6.Text = "BSkyB"
      '
      'ComboBoxBSKYB_POub
      '
      Me.ComboBoxBSKYB_POub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ComboBoxBSKYB_POub.FormattingEnabled = True
      Me.ComboBoxBSKYB_POub.Items.AddRange(New Object() {"UB0 (ALL)", "UB1", "UB2", "UB3 (1680)", "UB4", "UB5", "UB6", "UB7", "UB8", "UB9 (1280)", "UB10", "UB11 (1380)", "UB12", "UB13", "UB14 (1480)", "UB15 (980)", "UB16 (1030)", "UB17 (1080)", "UB18 (1130)", "UB19 (1530)", "UB20 (1580)", "UB21 (1630)", "UB22 (1730)", "UB23 (1780)", "UB24 (1830)", "UB25 (1880)", "UB26 (1930)", "UB27", "UB28", "UB29", "UB30", "UB31"})
      Me.ComboBoxBSKYB_POub.Location = New System.Drawing.Point(303, 140)
      Me.ComboBoxBSKYB_POub.Name = "ComboBoxBSKYB_POub"
      Me.ComboBoxBSKYB_POub.Size = New System.Drawing.Size(128, 28)
      Me.ComboBoxBSKYB_POub.TabIndex = 172
      Me.ComboBoxBSKYB_POub.TabStop = False
      Me.ComboBoxBSKYB_POub.Text = "UB0 (ALL)"
      '
      'ComboBoxBSKYB_Pub
      '
      Me.ComboBoxBSKYB_Pub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ComboBoxBSKYB_Pub.FormattingEnabled = True
      Me.ComboBoxBSKYB_Pub.Items.AddRange(New Object() {"UB0 (ALL)", "UB1", "UB2", "UB3 (1680)", "UB4", "UB5", "UB6", "UB7", "UB8", "UB9 (1280)", "UB10", "UB11 (1380)", "UB12", "UB13", "UB14 (1480)", "UB15 (980)", "UB16 (1030)", "UB17 (1080)", "UB18 (1130)", "UB19 (1530)", "UB20 (1580)", "UB21 (1630)", "UB22 (1730)", "UB23 (1780)", "UB24 (1830)", "UB25 (1880)", "UB26 (1930)", "UB27", "UB28", "UB29", "UB30", "UB31"})
      Me.ComboBoxBSKYB_Pub.Location = New System.Drawing.Point(303, 178)
      Me.ComboBoxBSKYB_Pub.Name = "ComboBoxBSKYB_Pub"
      Me.ComboBoxBSKYB_Pub.Size = New System.Drawing.Size(128, 28)
      Me.ComboBoxBSKYB_Pub.TabIndex = 171
      Me.ComboBoxBSKYB_Pub.TabStop = False
      Me.ComboBoxBSKYB_Pub.Text = "UB0 (ALL)"
      '
      'Label43
      '
      Me.Label43.AutoSize = True
      Me.Label43.Location = New System.Drawing.Point(883, 349)
      Me.Label43.Name = "Label43"
      Me.Label43.Size = New System.Drawing.Size(34, 13)
      Me.Label43.TabIndex = 170
      Me.Label43.Text = "UB31"
      Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F31
      '
      Me.TextBoxBSKYB_F31.Location = New System.Drawing.Point(869, 326)
      Me.TextBoxBSKYB_F31.Name = "TextBoxBSKYB_F31"
      Me.TextBoxBSKYB_F31.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F31.TabIndex = 169
      Me.TextBoxBSKYB_F31.TabStop = False
      Me.TextBoxBSKYB_F31.Text = "--"
      Me.TextBoxBSKYB_F31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label44
      '
      Me.Label44.AutoSize = True
      Me.Label44.Location = New System.Drawing.Point(820, 349)
      Me.Label44.Name = "Label44"
      Me.Label44.Size = New System.Drawing.Size(34, 13)
      Me.Label44.TabIndex = 168
      Me.Label44.Text = "UB30"
      Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F30
      '
      Me.TextBoxBSKYB_F30.Location = New System.Drawing.Point(806, 326)
      Me.TextBoxBSKYB_F30.Name = "TextBoxBSKYB_F30"
      Me.TextBoxBSKYB_F30.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F30.TabIndex = 167
      Me.TextBoxBSKYB_F30.TabStop = False
      Me.TextBoxBSKYB_F30.Text = "--"
      Me.TextBoxBSKYB_F30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label45
      '
      Me.Label45.AutoSize = True
      Me.Label45.Location = New System.Drawing.Point(757, 349)
      Me.Label45.Name = "Label45"
      Me.Label45.Size = New System.Drawing.Size(34, 13)
      Me.Label45.TabIndex = 166
      Me.Label45.Text = "UB29"
      Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F29
      '
      Me.TextBoxBSKYB_F29.Location = New System.Drawing.Point(743, 326)
      Me.TextBoxBSKYB_F29.Name = "TextBoxBSKYB_F29"
      Me.TextBoxBSKYB_F29.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F29.TabIndex = 165
      Me.TextBoxBSKYB_F29.TabStop = False
      Me.TextBoxBSKYB_F29.Text = "--"
      Me.TextBoxBSKYB_F29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label46
      '
      Me.Label46.AutoSize = True
      Me.Label46.Location = New System.Drawing.Point(694, 349)
      Me.Label46.Name = "Label46"
      Me.Label46.Size = New System.Drawing.Size(34, 13)
      Me.Label46.TabIndex = 164
      Me.Label46.Text = "UB28"
      Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F28
      '
      Me.TextBoxBSKYB_F28.Location = New System.Drawing.Point(680, 326)
      Me.TextBoxBSKYB_F28.Name = "TextBoxBSKYB_F28"
      Me.TextBoxBSKYB_F28.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F28.TabIndex = 163
      Me.TextBoxBSKYB_F28.TabStop = False
      Me.TextBoxBSKYB_F28.Text = "--"
      Me.TextBoxBSKYB_F28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label47
      '
      Me.Label47.AutoSize = True
      Me.Label47.Location = New System.Drawing.Point(883, 298)
      Me.Label47.Name = "Label47"
      Me.Label47.Size = New System.Drawing.Size(34, 13)
      Me.Label47.TabIndex = 162
      Me.Label47.Text = "UB27"
      Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F27
      '
      Me.TextBoxBSKYB_F27.Location = New System.Drawing.Point(869, 275)
      Me.TextBoxBSKYB_F27.Name = "TextBoxBSKYB_F27"
      Me.TextBoxBSKYB_F27.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F27.TabIndex = 161
      Me.TextBoxBSKYB_F27.TabStop = False
      Me.TextBoxBSKYB_F27.Text = "--"
      Me.TextBoxBSKYB_F27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label48
      '
      Me.Label48.AutoSize = True
      Me.Label48.Location = New System.Drawing.Point(820, 298)
      Me.Label48.Name = "Label48"
      Me.Label48.Size = New System.Drawing.Size(34, 13)
      Me.Label48.TabIndex = 160
      Me.Label48.Text = "UB26"
      Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F26
      '
      Me.TextBoxBSKYB_F26.Location = New System.Drawing.Point(806, 275)
      Me.TextBoxBSKYB_F26.Name = "TextBoxBSKYB_F26"
      Me.TextBoxBSKYB_F26.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F26.TabIndex = 159
      Me.TextBoxBSKYB_F26.TabStop = False
      Me.TextBoxBSKYB_F26.Text = "1930"
      Me.TextBoxBSKYB_F26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label49
      '
      Me.Label49.AutoSize = True
      Me.Label49.Location = New System.Drawing.Point(757, 298)
      Me.Label49.Name = "Label49"
      Me.Label49.Size = New System.Drawing.Size(34, 13)
      Me.Label49.TabIndex = 158
      Me.Label49.Text = "UB25"
      Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F25
      '
      Me.TextBoxBSKYB_F25.Location = New System.Drawing.Point(743, 275)
      Me.TextBoxBSKYB_F25.Name = "TextBoxBSKYB_F25"
      Me.TextBoxBSKYB_F25.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F25.TabIndex = 157
      Me.TextBoxBSKYB_F25.TabStop = False
      Me.TextBoxBSKYB_F25.Text = "1880"
      Me.TextBoxBSKYB_F25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label50
      '
      Me.Label50.AutoSize = True
      Me.Label50.Location = New System.Drawing.Point(694, 298)
      Me.Label50.Name = "Label50"
      Me.Label50.Size = New System.Drawing.Size(34, 13)
      Me.Label50.TabIndex = 156
      Me.Label50.Text = "UB24"
      Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F24
      '
      Me.TextBoxBSKYB_F24.Location = New System.Drawing.Point(680, 275)
      Me.TextBoxBSKYB_F24.Name = "TextBoxBSKYB_F24"
      Me.TextBoxBSKYB_F24.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F24.TabIndex = 155
      Me.TextBoxBSKYB_F24.TabStop = False
      Me.TextBoxBSKYB_F24.Text = "1830"
      Me.TextBoxBSKYB_F24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label51
      '
      Me.Label51.AutoSize = True
      Me.Label51.Location = New System.Drawing.Point(883, 246)
      Me.Label51.Name = "Label51"
      Me.Label51.Size = New System.Drawing.Size(34, 13)
      Me.Label51.TabIndex = 154
      Me.Label51.Text = "UB23"
      Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F23
      '
      Me.TextBoxBSKYB_F23.Location = New System.Drawing.Point(869, 223)
      Me.TextBoxBSKYB_F23.Name = "TextBoxBSKYB_F23"
      Me.TextBoxBSKYB_F23.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F23.TabIndex = 153
      Me.TextBoxBSKYB_F23.TabStop = False
      Me.TextBoxBSKYB_F23.Text = "1780"
      Me.TextBoxBSKYB_F23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label52
      '
      Me.Label52.AutoSize = True
      Me.Label52.Location = New System.Drawing.Point(820, 246)
      Me.Label52.Name = "Label52"
      Me.Label52.Size = New System.Drawing.Size(34, 13)
      Me.Label52.TabIndex = 152
      Me.Label52.Text = "UB22"
      Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F22
      '
      Me.TextBoxBSKYB_F22.Location = New System.Drawing.Point(806, 223)
      Me.TextBoxBSKYB_F22.Name = "TextBoxBSKYB_F22"
      Me.TextBoxBSKYB_F22.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F22.TabIndex = 151
      Me.TextBoxBSKYB_F22.TabStop = False
      Me.TextBoxBSKYB_F22.Text = "1730"
      Me.TextBoxBSKYB_F22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label53
      '
      Me.Label53.AutoSize = True
      Me.Label53.Location = New System.Drawing.Point(757, 246)
      Me.Label53.Name = "Label53"
      Me.Label53.Size = New System.Drawing.Size(34, 13)
      Me.Label53.TabIndex = 150
      Me.Label53.Text = "UB21"
      Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F21
      '
      Me.TextBoxBSKYB_F21.Location = New System.Drawing.Point(743, 223)
      Me.TextBoxBSKYB_F21.Name = "TextBoxBSKYB_F21"
      Me.TextBoxBSKYB_F21.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F21.TabIndex = 149
      Me.TextBoxBSKYB_F21.TabStop = False
      Me.TextBoxBSKYB_F21.Text = "1630"
      Me.TextBoxBSKYB_F21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label54
      '
      Me.Label54.AutoSize = True
      Me.Label54.Location = New System.Drawing.Point(694, 246)
      Me.Label54.Name = "Label54"
      Me.Label54.Size = New System.Drawing.Size(34, 13)
      Me.Label54.TabIndex = 148
      Me.Label54.Text = "UB20"
      Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F20
      '
      Me.TextBoxBSKYB_F20.Location = New System.Drawing.Point(680, 223)
      Me.TextBoxBSKYB_F20.Name = "TextBoxBSKYB_F20"
      Me.TextBoxBSKYB_F20.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F20.TabIndex = 147
      Me.TextBoxBSKYB_F20.TabStop = False
      Me.TextBoxBSKYB_F20.Text = "1580"
      Me.TextBoxBSKYB_F20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label55
      '
      Me.Label55.AutoSize = True
      Me.Label55.Location = New System.Drawing.Point(883, 198)
      Me.Label55.Name = "Label55"
      Me.Label55.Size = New System.Drawing.Size(34, 13)
      Me.Label55.TabIndex = 146
      Me.Label55.Text = "UB19"
      Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F19
      '
      Me.TextBoxBSKYB_F19.Location = New System.Drawing.Point(869, 175)
      Me.TextBoxBSKYB_F19.Name = "TextBoxBSKYB_F19"
      Me.TextBoxBSKYB_F19.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F19.TabIndex = 145
      Me.TextBoxBSKYB_F19.TabStop = False
      Me.TextBoxBSKYB_F19.Text = "1530"
      Me.TextBoxBSKYB_F19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label56
      '
      Me.Label56.AutoSize = True
      Me.Label56.Location = New System.Drawing.Point(820, 198)
      Me.Label56.Name = "Label56"
      Me.Label56.Size = New System.Drawing.Size(34, 13)
      Me.Label56.TabIndex = 144
      Me.Label56.Text = "UB18"
      Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F18
      '
      Me.TextBoxBSKYB_F18.Location = New System.Drawing.Point(806, 175)
      Me.TextBoxBSKYB_F18.Name = "TextBoxBSKYB_F18"
      Me.TextBoxBSKYB_F18.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F18.TabIndex = 143
      Me.TextBoxBSKYB_F18.TabStop = False
      Me.TextBoxBSKYB_F18.Text = "1130"
      Me.TextBoxBSKYB_F18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label57
      '
      Me.Label57.AutoSize = True
      Me.Label57.Location = New System.Drawing.Point(757, 198)
      Me.Label57.Name = "Label57"
      Me.Label57.Size = New System.Drawing.Size(34, 13)
      Me.Label57.TabIndex = 142
      Me.Label57.Text = "UB17"
      Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F17
      '
      Me.TextBoxBSKYB_F17.Location = New System.Drawing.Point(743, 175)
      Me.TextBoxBSKYB_F17.Name = "TextBoxBSKYB_F17"
      Me.TextBoxBSKYB_F17.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F17.TabIndex = 141
      Me.TextBoxBSKYB_F17.TabStop = False
      Me.TextBoxBSKYB_F17.Text = "1080"
      Me.TextBoxBSKYB_F17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label58
      '
      Me.Label58.AutoSize = True
      Me.Label58.Location = New System.Drawing.Point(694, 198)
      Me.Label58.Name = "Label58"
      Me.Label58.Size = New System.Drawing.Size(34, 13)
      Me.Label58.TabIndex = 140
      Me.Label58.Text = "UB16"
      Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F16
      '
      Me.TextBoxBSKYB_F16.Location = New System.Drawing.Point(680, 175)
      Me.TextBoxBSKYB_F16.Name = "TextBoxBSKYB_F16"
      Me.TextBoxBSKYB_F16.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F16.TabIndex = 139
      Me.TextBoxBSKYB_F16.TabStop = False
      Me.TextBoxBSKYB_F16.Text = "1030"
      Me.TextBoxBSKYB_F16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label59
      '
      Me.Label59.AutoSize = True
      Me.Label59.Location = New System.Drawing.Point(883, 151)
      Me.Label59.Name = "Label59"
      Me.Label59.Size = New System.Drawing.Size(34, 13)
      Me.Label59.TabIndex = 138
      Me.Label59.Text = "UB15"
      Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F15
      '
      Me.TextBoxBSKYB_F15.Location = New System.Drawing.Point(869, 128)
      Me.TextBoxBSKYB_F15.Name = "TextBoxBSKYB_F15"
      Me.TextBoxBSKYB_F15.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F15.TabIndex = 137
      Me.TextBoxBSKYB_F15.TabStop = False
      Me.TextBoxBSKYB_F15.Text = "980"
      Me.TextBoxBSKYB_F15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label60
      '
      Me.Label60.AutoSize = True
      Me.Label60.Location = New System.Drawing.Point(820, 151)
      Me.Label60.Name = "Label60"
      Me.Label60.Size = New System.Drawing.Size(34, 13)
      Me.Label60.TabIndex = 136
      Me.Label60.Text = "UB14"
      Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F14
      '
      Me.TextBoxBSKYB_F14.Location = New System.Drawing.Point(806, 128)
      Me.TextBoxBSKYB_F14.Name = "TextBoxBSKYB_F14"
      Me.TextBoxBSKYB_F14.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F14.TabIndex = 135
      Me.TextBoxBSKYB_F14.TabStop = False
      Me.TextBoxBSKYB_F14.Text = "1480"
      Me.TextBoxBSKYB_F14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label61
      '
      Me.Label61.AutoSize = True
      Me.Label61.Location = New System.Drawing.Point(757, 151)
      Me.Label61.Name = "Label61"
      Me.Label61.Size = New System.Drawing.Size(34, 13)
      Me.Label61.TabIndex = 134
      Me.Label61.Text = "UB13"
      Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F13
      '
      Me.TextBoxBSKYB_F13.Location = New System.Drawing.Point(743, 128)
      Me.TextBoxBSKYB_F13.Name = "TextBoxBSKYB_F13"
      Me.TextBoxBSKYB_F13.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F13.TabIndex = 133
      Me.TextBoxBSKYB_F13.TabStop = False
      Me.TextBoxBSKYB_F13.Text = "--"
      Me.TextBoxBSKYB_F13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label62
      '
      Me.Label62.AutoSize = True
      Me.Label62.Location = New System.Drawing.Point(694, 151)
      Me.Label62.Name = "Label62"
      Me.Label62.Size = New System.Drawing.Size(34, 13)
      Me.Label62.TabIndex = 132
      Me.Label62.Text = "UB12"
      Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F12
      '
      Me.TextBoxBSKYB_F12.Location = New System.Drawing.Point(680, 128)
      Me.TextBoxBSKYB_F12.Name = "TextBoxBSKYB_F12"
      Me.TextBoxBSKYB_F12.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F12.TabIndex = 131
      Me.TextBoxBSKYB_F12.TabStop = False
      Me.TextBoxBSKYB_F12.Text = "--"
      Me.TextBoxBSKYB_F12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label63
      '
      Me.Label63.AutoSize = True
      Me.Label63.Location = New System.Drawing.Point(883, 109)
      Me.Label63.Name = "Label63"
      Me.Label63.Size = New System.Drawing.Size(34, 13)
      Me.Label63.TabIndex = 130
      Me.Label63.Text = "UB11"
      Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F11
      '
      Me.TextBoxBSKYB_F11.Location = New System.Drawing.Point(869, 86)
      Me.TextBoxBSKYB_F11.Name = "TextBoxBSKYB_F11"
      Me.TextBoxBSKYB_F11.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F11.TabIndex = 129
      Me.TextBoxBSKYB_F11.TabStop = False
      Me.TextBoxBSKYB_F11.Text = "1380"
      Me.TextBoxBSKYB_F11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label64
      '
      Me.Label64.AutoSize = True
      Me.Label64.Location = New System.Drawing.Point(820, 109)
      Me.Label64.Name = "Label64"
      Me.Label64.Size = New System.Drawing.Size(34, 13)
      Me.Label64.TabIndex = 128
      Me.Label64.Text = "UB10"
      Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F10
      '
      Me.TextBoxBSKYB_F10.Location = New System.Drawing.Point(806, 86)
      Me.TextBoxBSKYB_F10.Name = "TextBoxBSKYB_F10"
      Me.TextBoxBSKYB_F10.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F10.TabIndex = 127
      Me.TextBoxBSKYB_F10.TabStop = False
      Me.TextBoxBSKYB_F10.Text = "--"
      Me.TextBoxBSKYB_F10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label65
      '
      Me.Label65.AutoSize = True
      Me.Label65.Location = New System.Drawing.Point(757, 109)
      Me.Label65.Name = "Label65"
      Me.Label65.Size = New System.Drawing.Size(28, 13)
      Me.Label65.TabIndex = 126
      Me.Label65.Text = "UB9"
      Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F9
      '
      Me.TextBoxBSKYB_F9.Location = New System.Drawing.Point(743, 86)
      Me.TextBoxBSKYB_F9.Name = "TextBoxBSKYB_F9"
      Me.TextBoxBSKYB_F9.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F9.TabIndex = 125
      Me.TextBoxBSKYB_F9.TabStop = False
      Me.TextBoxBSKYB_F9.Text = "1280"
      Me.TextBoxBSKYB_F9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label66
      '
      Me.Label66.AutoSize = True
      Me.Label66.Location = New System.Drawing.Point(694, 109)
      Me.Label66.Name = "Label66"
      Me.Label66.Size = New System.Drawing.Size(28, 13)
      Me.Label66.TabIndex = 124
      Me.Label66.Text = "UB8"
      Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F8
      '
      Me.TextBoxBSKYB_F8.Location = New System.Drawing.Point(680, 86)
      Me.TextBoxBSKYB_F8.Name = "TextBoxBSKYB_F8"
      Me.TextBoxBSKYB_F8.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F8.TabIndex = 123
      Me.TextBoxBSKYB_F8.TabStop = False
      Me.TextBoxBSKYB_F8.Text = "--"
      Me.TextBoxBSKYB_F8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label67
      '
      Me.Label67.AutoSize = True
      Me.Label67.Location = New System.Drawing.Point(883, 66)
      Me.Label67.Name = "Label67"
      Me.Label67.Size = New System.Drawing.Size(28, 13)
      Me.Label67.TabIndex = 121
      Me.Label67.Text = "UB7"
      Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F7
      '
      Me.TextBoxBSKYB_F7.Location = New System.Drawing.Point(869, 43)
      Me.TextBoxBSKYB_F7.Name = "TextBoxBSKYB_F7"
      Me.TextBoxBSKYB_F7.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F7.TabIndex = 120
      Me.TextBoxBSKYB_F7.TabStop = False
      Me.TextBoxBSKYB_F7.Text = "--"
      Me.TextBoxBSKYB_F7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label68
      '
      Me.Label68.AutoSize = True
      Me.Label68.Location = New System.Drawing.Point(820, 66)
      Me.Label68.Name = "Label68"
      Me.Label68.Size = New System.Drawing.Size(28, 13)
      Me.Label68.TabIndex = 119
      Me.Label68.Text = "UB6"
      Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F6
      '
      Me.TextBoxBSKYB_F6.Location = New System.Drawing.Point(806, 43)
      Me.TextBoxBSKYB_F6.Name = "TextBoxBSKYB_F6"
      Me.TextBoxBSKYB_F6.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F6.TabIndex = 118
      Me.TextBoxBSKYB_F6.TabStop = False
      Me.TextBoxBSKYB_F6.Text = "--"
      Me.TextBoxBSKYB_F6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label69
      '
      Me.Label69.AutoSize = True
      Me.Label69.Location = New System.Drawing.Point(757, 66)
      Me.Label69.Name = "Label69"
      Me.Label69.Size = New System.Drawing.Size(28, 13)
      Me.Label69.TabIndex = 117
      Me.Label69.Text = "UB5"
      Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F5
      '
      Me.TextBoxBSKYB_F5.Location = New System.Drawing.Point(743, 43)
      Me.TextBoxBSKYB_F5.Name = "TextBoxBSKYB_F5"
      Me.TextBoxBSKYB_F5.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F5.TabIndex = 116
      Me.TextBoxBSKYB_F5.TabStop = False
      Me.TextBoxBSKYB_F5.Text = "--"
      Me.TextBoxBSKYB_F5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label70
      '
      Me.Label70.AutoSize = True
      Me.Label70.Location = New System.Drawing.Point(694, 66)
      Me.Label70.Name = "Label70"
      Me.Label70.Size = New System.Drawing.Size(28, 13)
      Me.Label70.TabIndex = 115
      Me.Label70.Text = "UB4"
      Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F4
      '
      Me.TextBoxBSKYB_F4.Location = New System.Drawing.Point(680, 43)
      Me.TextBoxBSKYB_F4.Name = "TextBoxBSKYB_F4"
      Me.TextBoxBSKYB_F4.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F4.TabIndex = 114
      Me.TextBoxBSKYB_F4.TabStop = False
      Me.TextBoxBSKYB_F4.Text = "--"
      Me.TextBoxBSKYB_F4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label71
      '
      Me.Label71.AutoSize = True
      Me.Label71.Location = New System.Drawing.Point(883, 26)
      Me.Label71.Name = "Label71"
      Me.Label71.Size = New System.Drawing.Size(28, 13)
      Me.Label71.TabIndex = 113
      Me.Label71.Text = "UB3"
      Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F3
      '
      Me.TextBoxBSKYB_F3.Location = New System.Drawing.Point(869, 3)
      Me.TextBoxBSKYB_F3.Name = "TextBoxBSKYB_F3"
      Me.TextBoxBSKYB_F3.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F3.TabIndex = 112
      Me.TextBoxBSKYB_F3.TabStop = False
      Me.TextBoxBSKYB_F3.Text = "1680"
      Me.TextBoxBSKYB_F3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label72
      '
      Me.Label72.AutoSize = True
      Me.Label72.Location = New System.Drawing.Point(820, 26)
      Me.Label72.Name = "Label72"
      Me.Label72.Size = New System.Drawing.Size(28, 13)
      Me.Label72.TabIndex = 111
      Me.Label72.Text = "UB2"
      Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F2
      '
      Me.TextBoxBSKYB_F2.Location = New System.Drawing.Point(806, 3)
      Me.TextBoxBSKYB_F2.Name = "TextBoxBSKYB_F2"
      Me.TextBoxBSKYB_F2.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F2.TabIndex = 110
      Me.TextBoxBSKYB_F2.TabStop = False
      Me.TextBoxBSKYB_F2.Text = "--"
      Me.TextBoxBSKYB_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label73
      '
      Me.Label73.AutoSize = True
      Me.Label73.Location = New System.Drawing.Point(757, 26)
      Me.Label73.Name = "Label73"
      Me.Label73.Size = New System.Drawing.Size(28, 13)
      Me.Label73.TabIndex = 109
      Me.Label73.Text = "UB1"
      Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F1
      '
      Me.TextBoxBSKYB_F1.Location = New System.Drawing.Point(743, 3)
      Me.TextBoxBSKYB_F1.Name = "TextBoxBSKYB_F1"
      Me.TextBoxBSKYB_F1.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F1.TabIndex = 108
      Me.TextBoxBSKYB_F1.TabStop = False
      Me.TextBoxBSKYB_F1.Text = "--"
      Me.TextBoxBSKYB_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label74
      '
      Me.Label74.AutoSize = True
      Me.Label74.Location = New System.Drawing.Point(694, 26)
      Me.Label74.Name = "Label74"
      Me.Label74.Size = New System.Drawing.Size(28, 13)
      Me.Label74.TabIndex = 107
      Me.Label74.Text = "UB0"
      Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_F0
      '
      Me.TextBoxBSKYB_F0.Location = New System.Drawing.Point(680, 3)
      Me.TextBoxBSKYB_F0.Name = "TextBoxBSKYB_F0"
      Me.TextBoxBSKYB_F0.Size = New System.Drawing.Size(57, 20)
      Me.TextBoxBSKYB_F0.TabIndex = 106
      Me.TextBoxBSKYB_F0.TabStop = False
      Me.TextBoxBSKYB_F0.Text = "ALL"
      Me.TextBoxBSKYB_F0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'ButtonBSKYB_P
      '
      Me.ButtonBSKYB_P.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonBSKYB_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ButtonBSKYB_P.Location = New System.Drawing.Point(437, 176)
      Me.ButtonBSKYB_P.Name = "ButtonBSKYB_P"
      Me.ButtonBSKYB_P.Size = New System.Drawing.Size(196, 30)
      Me.ButtonBSKYB_P.TabIndex = 105
      Me.ButtonBSKYB_P.Text = "TONE PILOT"
      Me.ButtonBSKYB_P.UseVisualStyleBackColor = True
      '
      'ButtonBSKYB_PO
      '
      Me.ButtonBSKYB_PO.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonBSKYB_PO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ButtonBSKYB_PO.Location = New System.Drawing.Point(437, 140)
      Me.ButtonBSKYB_PO.Name = "ButtonBSKYB_PO"
      Me.ButtonBSKYB_PO.Size = New System.Drawing.Size(196, 30)
      Me.ButtonBSKYB_PO.TabIndex = 104
      Me.ButtonBSKYB_PO.Text = "POWER OFF"
      Me.ButtonBSKYB_PO.UseVisualStyleBackColor = True
      '
      'ButtonBSKYB_CC
      '
      Me.ButtonBSKYB_CC.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonBSKYB_CC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ButtonBSKYB_CC.Location = New System.Drawing.Point(437, 104)
      Me.ButtonBSKYB_CC.Name = "ButtonBSKYB_CC"
      Me.ButtonBSKYB_CC.Size = New System.Drawing.Size(196, 30)
      Me.ButtonBSKYB_CC.TabIndex = 103
      Me.ButtonBSKYB_CC.Text = "CHANNEL CHANGE"
      Me.ButtonBSKYB_CC.UseVisualStyleBackColor = True
      '
      'Label75
      '
      Me.Label75.AutoSize = True
      Me.Label75.Location = New System.Drawing.Point(330, 90)
      Me.Label75.Name = "Label75"
      Me.Label75.Size = New System.Drawing.Size(82, 13)
      Me.Label75.TabIndex = 102
      Me.Label75.Text = "[10700 - 12747]"
      Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'TextBoxBSKYB_CCf
      '
      Me.TextBoxBSKYB_CCf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxBSKYB_CCf.Location = New System.Drawing.Point(303, 106)
      Me.TextBoxBSKYB_CCf.Name = "TextBoxBSKYB_CCf"
      Me.TextBoxBSKYB_CCf.Size = New System.Drawing.Size(128, 26)
      Me.TextBoxBSKYB_CCf.TabIndex = 101
      Me.TextBoxBSKYB_CCf.TabStop = False
      Me.TextBoxBSKYB_CCf.Text = "10700"
      Me.TextBoxBSKYB_CCf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'ComboBoxBSKYB_CCbank
      '
      Me.ComboBoxBSKYB_CCbank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ComboBoxBSKYB_CCbank.FormattingEnabled = True
      Me.ComboBoxBSKYB_CCbank.Items.AddRange(New Object() {"VERTICAL", "HORIZONTAL"})
      Me.ComboBoxBSKYB_CCbank.Location = New System.Drawing.Point(164, 106)
      Me.ComboBoxBSKYB_CCbank.Name = "ComboBoxBSKYB_CCbank"
      Me.ComboBoxBSKYB_CCbank.Size = New System.Drawing.Size(133, 28)
      Me.ComboBoxBSKYB_CCbank.TabIndex = 100
      Me.ComboBoxBSKYB_CCbank.TabStop = False
      Me.ComboBoxBSKYB_CCbank.Text = "VERTICAL"
      '
      'ComboBoxBSKYB_CCub
      '
      Me.ComboBoxBSKYB_CCub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ComboBoxBSKYB_CCub.FormattingEnabled = True
      Me.ComboBoxBSKYB_CCub.Items.AddRange(New Object() {"UB0", "UB1", "UB2", "UB3 (1680)", "UB4", "UB5", "UB6", "UB7", "UB8", "UB9 (1280)", "UB10", "UB11 (1380)", "UB12", "UB13", "UB14 (1480)", "UB15 (980)", "UB16 (1030)", "UB17 (1080)", "UB18 (1130)", "UB19 (1530)", "UB20 (1580)", "UB21 (1630)", "UB22 (1730)", "UB23 (1780)", "UB24 (1830)", "UB25 (1880)", "UB26 (1930)", "UB27", "UB28", "UB29", "UB30", "UB31"})
      Me.ComboBoxBSKYB_CCub.Location = New System.Drawing.Point(36, 106)
      Me.ComboBoxBSKYB_CCub.Name = "ComboBoxBSKYB_CCub"
      Me.ComboBoxBSKYB_CCub.Size = New System.Drawing.Size(122, 28)
      Me.ComboBoxBSKYB_CCub.TabIndex = 99
      Me.ComboBoxBSKYB_CCub.TabStop = False
      Me.ComboBoxBSKYB_CCub.Text = "UB0"
      '
      'TabPage2
      '
      Me.TabPage2.BackColor = System.Drawing.Color.White
      Me.TabPage2.Controls.Add(Me.Label78)
      Me.TabPage2.Controls.Add(Me.GroupBoxUSB)
      Me.TabPage2.Controls.Add(Me.Button2)
      Me.TabPage2.Controls.Add(Me.Button22KM)
      Me.TabPage2.Controls.Add(Me.Button22KP)
      Me.TabPage2.Controls.Add(Me.RichTextBoxError)
      Me.TabPage2.Controls.Add(Me.ButtonReboot)
      Me.TabPage2.Controls.Add(Me.Button1)
      Me.TabPage2.Controls.Add(Me.ButtonDEConly)
      Me.TabPage2.Controls.Add(Me.ButtonMSWonly)
      Me.TabPage2.Controls.Add(Me.ButtonDis1318)
      Me.TabPage2.Controls.Add(Me.ButtonEn1318)
      Me.TabPage2.Controls.Add(Me.CheckBoxPass)
      Me.TabPage2.Controls.Add(Me.RichTextBoxRX)
      Me.TabPage2.Controls.Add(Me.ButtonClear)
      Me.TabPage2.Location = New System.Drawing.Point(4, 22)
      Me.TabPage2.Name = "TabPage2"
      Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage2.Size = New System.Drawing.Size(969, 813)
      Me.TabPage2.TabIndex = 1
      Me.TabPage2.Text = "DiSEqC SNIFFER"
      '
      'Label78
      '
      Me.Label78.AutoSize = True
      Me.Label78.Location = New System.Drawing.Point(786, 402)
      Me.Label78.Name = "Label78"
      Me.Label78.Size = New System.Drawing.Size(51, 13)
      Me.Label78.TabIndex = 3
      Me.Label78.Text = "NON VA!"
      Me.Label78.Visible = False
      '
      'GroupBoxUSB
      '
      Me.GroupBoxUSB.Controls.Add(Me.RadioButtonJIG2)
      Me.GroupBoxUSB.Controls.Add(Me.RadioButtonJIG1)
      Me.GroupBoxUSB.Controls.Add(Me.RadioButtonPSCD)
      Me.GroupBoxUSB.Location = New System.Drawing.Point(780, 305)
      Me.GroupBoxUSB.Name = "GroupBoxUSB"
      Me.GroupBoxUSB.Size = New System.Drawing.Size(151, 94)
      Me.GroupBoxUSB.TabIndex = 1019
      Me.GroupBoxUSB.TabStop = False
      Me.GroupBoxUSB.Text = "PID USB"
      Me.GroupBoxUSB.Visible = False
      '
      'RadioButtonJIG2
      '
      Me.RadioButtonJIG2.AutoSize = True
      Me.RadioButtonJIG2.Location = New System.Drawing.Point(33, 65)
      Me.RadioButtonJIG2.Name = "RadioButtonJIG2"
      Me.RadioButtonJIG2.Size = New System.Drawing.Size(47, 17)
      Me.RadioButtonJIG2.TabIndex = 2
      Me.RadioButtonJIG2.Text = "JIG2"
      Me.RadioButtonJIG2.UseVisualStyleBackColor = True
      '
      'RadioButtonJIG1
      '
      Me.RadioButtonJIG1.AutoSize = True
      Me.RadioButtonJIG1.Location = New System.Drawing.Point(33, 42)
      Me.RadioButtonJIG1.Name = "RadioButtonJIG1"
      Me.RadioButtonJIG1.Size = New System.Drawing.Size(47, 17)
      Me.RadioButtonJIG1.TabIndex = 1
      Me.RadioButtonJIG1.Text = "JIG1"
      Me.RadioButtonJIG1.UseVisualStyleBackColor = True
      '
      'RadioButtonPSCD
      '
      Me.RadioButtonPSCD.AutoSize = True
      Me.RadioButtonPSCD.Checked = True
      Me.RadioButtonPSCD.Location = New System.Drawing.Point(33, 19)
      Me.RadioButtonPSCD.Name = "RadioButtonPSCD"
      Me.RadioButtonPSCD.Size = New System.Drawing.Size(69, 17)
      Me.RadioButtonPSCD.TabIndex = 0
      Me.RadioButtonPSCD.TabStop = True
      Me.RadioButtonPSCD.Text = "PSCD-01"
      Me.RadioButtonPSCD.UseVisualStyleBackColor = True
      '
      'Button2
      '
      Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Button2.Location = New System.Drawing.Point(780, 276)
      Me.Button2.Name = "Button2"
      Me.Button2.Size = New System.Drawing.Size(151, 23)
      Me.Button2.TabIndex = 1018
      Me.Button2.Text = "Downgrade fw"
      Me.Button2.UseVisualStyleBackColor = True
      '
      'Button22KM
      '
      Me.Button22KM.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Button22KM.Location = New System.Drawing.Point(780, 247)
      Me.Button22KM.Name = "Button22KM"
      Me.Button22KM.Size = New System.Drawing.Size(151, 23)
      Me.Button22KM.TabIndex = 1017
      Me.Button22KM.Text = "Enable 22KHz -"
      Me.Button22KM.UseVisualStyleBackColor = True
      '
      'Button22KP
      '
      Me.Button22KP.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Button22KP.Location = New System.Drawing.Point(780, 218)
      Me.Button22KP.Name = "Button22KP"
      Me.Button22KP.Size = New System.Drawing.Size(151, 23)
      Me.Button22KP.TabIndex = 1016
      Me.Button22KP.Text = "Enable 22KHz +"
      Me.Button22KP.UseVisualStyleBackColor = True
      '
      'RichTextBoxError
      '
      Me.RichTextBoxError.BackColor = System.Drawing.Color.White
      Me.RichTextBoxError.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.RichTextBoxError.Location = New System.Drawing.Point(6, 671)
      Me.RichTextBoxError.Name = "RichTextBoxError"
      Me.RichTextBoxError.ReadOnly = True
      Me.RichTextBoxError.Size = New System.Drawing.Size(768, 99)
      Me.RichTextBoxError.TabIndex = 1015
      Me.RichTextBoxError.TabStop = False
      Me.RichTextBoxError.Text = "ERROR LOG"
      Me.RichTextBoxError.Visible = False
      '
      'ButtonReboot
      '
      Me.ButtonReboot.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonReboot.Location = New System.Drawing.Point(780, 189)
      Me.ButtonReboot.Name = "ButtonReboot"
      Me.ButtonReboot.Size = New System.Drawing.Size(151, 23)
      Me.ButtonReboot.TabIndex = 1014
      Me.ButtonReboot.Text = "Reboot PROG"
      Me.ButtonReboot.UseVisualStyleBackColor = True
      '
      'Button1
      '
      Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Button1.Location = New System.Drawing.Point(780, 158)
      Me.Button1.Name = "Button1"
      Me.Button1.Size = New System.Drawing.Size(151, 23)
      Me.Button1.TabIndex = 1013
      Me.Button1.Text = "Enable RX both MSW/DEC"
      Me.Button1.UseVisualStyleBackColor = True
      '
      'ButtonDEConly
      '
      Me.ButtonDEConly.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonDEConly.Location = New System.Drawing.Point(780, 129)
      Me.ButtonDEConly.Name = "ButtonDEConly"
      Me.ButtonDEConly.Size = New System.Drawing.Size(151, 23)
      Me.ButtonDEConly.TabIndex = 1012
      Me.ButtonDEConly.Text = "Enable RX DEC only"
      Me.ButtonDEConly.UseVisualStyleBackColor = True
      '
      'ButtonMSWonly
      '
      Me.ButtonMSWonly.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ButtonMSWonly.Location = New System.Drawing.Point(780, 100)
      Me.ButtonMSWonly.Name = "ButtonMSWonly"
      Me.ButtonMSWonly.Size = New System.Drawing.Size(151, 23)
      Me.ButtonMSWonly.TabIndex = 1011
   End Sub

#End Region

End Class
