Partial Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    ' The window's view: each control the code uses, created, placed in its group and added.
    ' Events are wired by the Handles clauses of the code files.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTimeout.Interval = 2000
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()

        ' ---- Form
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1049, 965)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FormIFIF_Main"
        Me.Text = "IFIF"
        ' ---- Commands
        Me.GroupBoxComandi = New System.Windows.Forms.GroupBox()
        Me.GroupBoxComandi.Name = "GroupBoxComandi"
        Me.GroupBoxComandi.Location = New System.Drawing.Point(76, 0)
        Me.GroupBoxComandi.Size = New System.Drawing.Size(600, 104)
        Me.GroupBoxComandi.Text = ""
        Me.Controls.Add(Me.GroupBoxComandi)
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Location = New System.Drawing.Point(6, 10)
        Me.ButtonLoad.Size = New System.Drawing.Size(62, 62)
        Me.ButtonLoad.Text = "LOAD"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonLoad)
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Location = New System.Drawing.Point(70, 10)
        Me.ButtonSave.Size = New System.Drawing.Size(62, 62)
        Me.ButtonSave.Text = "SAVE"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonSave)
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Location = New System.Drawing.Point(134, 10)
        Me.ButtonRead.Size = New System.Drawing.Size(62, 62)
        Me.ButtonRead.Text = "READ"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonRead)
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Location = New System.Drawing.Point(198, 10)
        Me.ButtonWrite.Size = New System.Drawing.Size(62, 62)
        Me.ButtonWrite.Text = "WRITE"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonWrite)
        Me.ButtonPsw = New System.Windows.Forms.Button()
        Me.ButtonPsw.Name = "ButtonPsw"
        Me.ButtonPsw.Location = New System.Drawing.Point(262, 10)
        Me.ButtonPsw.Size = New System.Drawing.Size(62, 62)
        Me.ButtonPsw.Text = "PSW"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonPsw)
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Location = New System.Drawing.Point(326, 10)
        Me.ButtonPrint.Size = New System.Drawing.Size(62, 62)
        Me.ButtonPrint.Text = "PRINT"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonPrint)
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Location = New System.Drawing.Point(390, 10)
        Me.ButtonUpdate.Size = New System.Drawing.Size(62, 62)
        Me.ButtonUpdate.Text = "UPDATE"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonUpdate)
        Me.ButtonRESET = New System.Windows.Forms.Button()
        Me.ButtonRESET.Name = "ButtonRESET"
        Me.ButtonRESET.Location = New System.Drawing.Point(454, 10)
        Me.ButtonRESET.Size = New System.Drawing.Size(62, 62)
        Me.ButtonRESET.Text = "RESET"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonRESET)
        Me.ButtonSD = New System.Windows.Forms.Button()
        Me.ButtonSD.Name = "ButtonSD"
        Me.ButtonSD.Location = New System.Drawing.Point(518, 10)
        Me.ButtonSD.Size = New System.Drawing.Size(62, 62)
        Me.ButtonSD.Text = "SD"
        Me.GroupBoxComandi.Controls.Add(Me.ButtonSD)
        Me.TextBoxINFO = New System.Windows.Forms.TextBox()
        Me.TextBoxINFO.Name = "TextBoxINFO"
        Me.TextBoxINFO.Location = New System.Drawing.Point(6, 76)
        Me.TextBoxINFO.Size = New System.Drawing.Size(584, 20)
        Me.TextBoxINFO.Text = ""
        Me.TextBoxINFO.ReadOnly = True
        Me.TextBoxINFO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBoxComandi.Controls.Add(Me.TextBoxINFO)
        Me.ButtonSW = New System.Windows.Forms.Button()
        Me.ButtonSW.Name = "ButtonSW"
        Me.ButtonSW.Location = New System.Drawing.Point(740, 6)
        Me.ButtonSW.Size = New System.Drawing.Size(62, 62)
        Me.ButtonSW.Text = "SW"
        Me.Controls.Add(Me.ButtonSW)
        Me.ButtonInfo = New System.Windows.Forms.Button()
        Me.ButtonInfo.Name = "ButtonInfo"
        Me.ButtonInfo.Location = New System.Drawing.Point(804, 6)
        Me.ButtonInfo.Size = New System.Drawing.Size(62, 62)
        Me.ButtonInfo.Text = "INFO"
        Me.Controls.Add(Me.ButtonInfo)
        Me.ButtonBack = New System.Windows.Forms.Button()
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Location = New System.Drawing.Point(868, 6)
        Me.ButtonBack.Size = New System.Drawing.Size(62, 62)
        Me.ButtonBack.Text = "BACK"
        Me.Controls.Add(Me.ButtonBack)
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Location = New System.Drawing.Point(932, 6)
        Me.ButtonExit.Size = New System.Drawing.Size(62, 62)
        Me.ButtonExit.Text = "EXIT"
        Me.Controls.Add(Me.ButtonExit)
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Location = New System.Drawing.Point(740, 72)
        Me.PictureBoxLogo.Size = New System.Drawing.Size(250, 34)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.GroupBoxCONN = New System.Windows.Forms.GroupBox()
        Me.GroupBoxCONN.Name = "GroupBoxCONN"
        Me.GroupBoxCONN.Location = New System.Drawing.Point(996, 0)
        Me.GroupBoxCONN.Size = New System.Drawing.Size(50, 66)
        Me.GroupBoxCONN.Text = ""
        Me.Controls.Add(Me.GroupBoxCONN)
        Me.PictureBoxCONN = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCONN.Name = "PictureBoxCONN"
        Me.PictureBoxCONN.Location = New System.Drawing.Point(8, 20)
        Me.PictureBoxCONN.Size = New System.Drawing.Size(34, 34)
        Me.PictureBoxCONN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GroupBoxCONN.Controls.Add(Me.PictureBoxCONN)
        ' ---- Slot bars (OUT1 row at Origin1, OUT2 row at Origin2)
        Me.GroupBoxBarre = New System.Windows.Forms.GroupBox()
        Me.GroupBoxBarre.Name = "GroupBoxBarre"
        Me.GroupBoxBarre.Location = New System.Drawing.Point(6, 110)
        Me.GroupBoxBarre.Size = New System.Drawing.Size(1035, 220)
        Me.GroupBoxBarre.Text = ""
        Me.Controls.Add(Me.GroupBoxBarre)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(4, 42)
        Me.TextBox1.Size = New System.Drawing.Size(34, 20)
        Me.TextBox1.Text = "OUT1"
        Me.TextBox1.ReadOnly = True
        Me.GroupBoxBarre.Controls.Add(Me.TextBox1)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(4, 112)
        Me.TextBox2.Size = New System.Drawing.Size(34, 20)
        Me.TextBox2.Text = "OUT2"
        Me.TextBox2.ReadOnly = True
        Me.GroupBoxBarre.Controls.Add(Me.TextBox2)
        Me.ButtonS1 = New System.Windows.Forms.Button()
        Me.ButtonS1.Name = "ButtonS1"
        Me.ButtonS1.Location = New System.Drawing.Point(40, 30)
        Me.ButtonS1.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS1.Text = "1"
        Me.ButtonS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS1)
        Me.ButtonS2 = New System.Windows.Forms.Button()
        Me.ButtonS2.Name = "ButtonS2"
        Me.ButtonS2.Location = New System.Drawing.Point(70, 30)
        Me.ButtonS2.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS2.Text = "2"
        Me.ButtonS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS2)
        Me.ButtonS3 = New System.Windows.Forms.Button()
        Me.ButtonS3.Name = "ButtonS3"
        Me.ButtonS3.Location = New System.Drawing.Point(100, 30)
        Me.ButtonS3.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS3.Text = "3"
        Me.ButtonS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS3)
        Me.ButtonS4 = New System.Windows.Forms.Button()
        Me.ButtonS4.Name = "ButtonS4"
        Me.ButtonS4.Location = New System.Drawing.Point(130, 30)
        Me.ButtonS4.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS4.Text = "4"
        Me.ButtonS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS4)
        Me.ButtonS5 = New System.Windows.Forms.Button()
        Me.ButtonS5.Name = "ButtonS5"
        Me.ButtonS5.Location = New System.Drawing.Point(160, 30)
        Me.ButtonS5.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS5.Text = "5"
        Me.ButtonS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS5)
        Me.ButtonS6 = New System.Windows.Forms.Button()
        Me.ButtonS6.Name = "ButtonS6"
        Me.ButtonS6.Location = New System.Drawing.Point(190, 30)
        Me.ButtonS6.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS6.Text = "6"
        Me.ButtonS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS6.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS6)
        Me.ButtonS7 = New System.Windows.Forms.Button()
        Me.ButtonS7.Name = "ButtonS7"
        Me.ButtonS7.Location = New System.Drawing.Point(220, 30)
        Me.ButtonS7.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS7.Text = "7"
        Me.ButtonS7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS7.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS7)
        Me.ButtonS8 = New System.Windows.Forms.Button()
        Me.ButtonS8.Name = "ButtonS8"
        Me.ButtonS8.Location = New System.Drawing.Point(250, 30)
        Me.ButtonS8.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS8.Text = "8"
        Me.ButtonS8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS8.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS8)
        Me.ButtonS9 = New System.Windows.Forms.Button()
        Me.ButtonS9.Name = "ButtonS9"
        Me.ButtonS9.Location = New System.Drawing.Point(280, 30)
        Me.ButtonS9.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS9.Text = "9"
        Me.ButtonS9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS9.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS9)
        Me.ButtonS10 = New System.Windows.Forms.Button()
        Me.ButtonS10.Name = "ButtonS10"
        Me.ButtonS10.Location = New System.Drawing.Point(310, 30)
        Me.ButtonS10.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS10.Text = "10"
        Me.ButtonS10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS10.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS10)
        Me.ButtonS11 = New System.Windows.Forms.Button()
        Me.ButtonS11.Name = "ButtonS11"
        Me.ButtonS11.Location = New System.Drawing.Point(340, 30)
        Me.ButtonS11.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS11.Text = "11"
        Me.ButtonS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS11.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS11)
        Me.ButtonS12 = New System.Windows.Forms.Button()
        Me.ButtonS12.Name = "ButtonS12"
        Me.ButtonS12.Location = New System.Drawing.Point(370, 30)
        Me.ButtonS12.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS12.Text = "12"
        Me.ButtonS12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS12.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS12)
        Me.ButtonS13 = New System.Windows.Forms.Button()
        Me.ButtonS13.Name = "ButtonS13"
        Me.ButtonS13.Location = New System.Drawing.Point(400, 30)
        Me.ButtonS13.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS13.Text = "13"
        Me.ButtonS13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS13.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS13)
        Me.ButtonS14 = New System.Windows.Forms.Button()
        Me.ButtonS14.Name = "ButtonS14"
        Me.ButtonS14.Location = New System.Drawing.Point(430, 30)
        Me.ButtonS14.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS14.Text = "14"
        Me.ButtonS14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS14.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS14)
        Me.ButtonS15 = New System.Windows.Forms.Button()
        Me.ButtonS15.Name = "ButtonS15"
        Me.ButtonS15.Location = New System.Drawing.Point(460, 30)
        Me.ButtonS15.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS15.Text = "15"
        Me.ButtonS15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS15.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS15)
        Me.ButtonS16 = New System.Windows.Forms.Button()
        Me.ButtonS16.Name = "ButtonS16"
        Me.ButtonS16.Location = New System.Drawing.Point(490, 30)
        Me.ButtonS16.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS16.Text = "16"
        Me.ButtonS16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS16.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS16)
        Me.ButtonS17 = New System.Windows.Forms.Button()
        Me.ButtonS17.Name = "ButtonS17"
        Me.ButtonS17.Location = New System.Drawing.Point(520, 30)
        Me.ButtonS17.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS17.Text = "17"
        Me.ButtonS17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS17.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS17)
        Me.ButtonS18 = New System.Windows.Forms.Button()
        Me.ButtonS18.Name = "ButtonS18"
        Me.ButtonS18.Location = New System.Drawing.Point(550, 30)
        Me.ButtonS18.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS18.Text = "18"
        Me.ButtonS18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS18.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS18)
        Me.ButtonS19 = New System.Windows.Forms.Button()
        Me.ButtonS19.Name = "ButtonS19"
        Me.ButtonS19.Location = New System.Drawing.Point(580, 30)
        Me.ButtonS19.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS19.Text = "19"
        Me.ButtonS19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS19.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS19)
        Me.ButtonS20 = New System.Windows.Forms.Button()
        Me.ButtonS20.Name = "ButtonS20"
        Me.ButtonS20.Location = New System.Drawing.Point(610, 30)
        Me.ButtonS20.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS20.Text = "20"
        Me.ButtonS20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS20.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS20)
        Me.ButtonS21 = New System.Windows.Forms.Button()
        Me.ButtonS21.Name = "ButtonS21"
        Me.ButtonS21.Location = New System.Drawing.Point(640, 30)
        Me.ButtonS21.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS21.Text = "21"
        Me.ButtonS21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS21.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS21)
        Me.ButtonS22 = New System.Windows.Forms.Button()
        Me.ButtonS22.Name = "ButtonS22"
        Me.ButtonS22.Location = New System.Drawing.Point(670, 30)
        Me.ButtonS22.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS22.Text = "22"
        Me.ButtonS22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS22.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS22)
        Me.ButtonS23 = New System.Windows.Forms.Button()
        Me.ButtonS23.Name = "ButtonS23"
        Me.ButtonS23.Location = New System.Drawing.Point(700, 30)
        Me.ButtonS23.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS23.Text = "23"
        Me.ButtonS23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS23.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS23)
        Me.ButtonS24 = New System.Windows.Forms.Button()
        Me.ButtonS24.Name = "ButtonS24"
        Me.ButtonS24.Location = New System.Drawing.Point(730, 30)
        Me.ButtonS24.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS24.Text = "24"
        Me.ButtonS24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS24.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS24)
        Me.ButtonS25 = New System.Windows.Forms.Button()
        Me.ButtonS25.Name = "ButtonS25"
        Me.ButtonS25.Location = New System.Drawing.Point(760, 30)
        Me.ButtonS25.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS25.Text = "25"
        Me.ButtonS25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS25.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS25)
        Me.ButtonS26 = New System.Windows.Forms.Button()
        Me.ButtonS26.Name = "ButtonS26"
        Me.ButtonS26.Location = New System.Drawing.Point(790, 30)
        Me.ButtonS26.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS26.Text = "26"
        Me.ButtonS26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS26.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS26)
        Me.ButtonS27 = New System.Windows.Forms.Button()
        Me.ButtonS27.Name = "ButtonS27"
        Me.ButtonS27.Location = New System.Drawing.Point(820, 30)
        Me.ButtonS27.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS27.Text = "27"
        Me.ButtonS27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS27.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS27)
        Me.ButtonS28 = New System.Windows.Forms.Button()
        Me.ButtonS28.Name = "ButtonS28"
        Me.ButtonS28.Location = New System.Drawing.Point(850, 30)
        Me.ButtonS28.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS28.Text = "28"
        Me.ButtonS28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS28.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS28)
        Me.ButtonS29 = New System.Windows.Forms.Button()
        Me.ButtonS29.Name = "ButtonS29"
        Me.ButtonS29.Location = New System.Drawing.Point(880, 30)
        Me.ButtonS29.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS29.Text = "29"
        Me.ButtonS29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS29.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS29)
        Me.ButtonS30 = New System.Windows.Forms.Button()
        Me.ButtonS30.Name = "ButtonS30"
        Me.ButtonS30.Location = New System.Drawing.Point(910, 30)
        Me.ButtonS30.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS30.Text = "30"
        Me.ButtonS30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS30.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS30)
        Me.ButtonS31 = New System.Windows.Forms.Button()
        Me.ButtonS31.Name = "ButtonS31"
        Me.ButtonS31.Location = New System.Drawing.Point(940, 30)
        Me.ButtonS31.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS31.Text = "31"
        Me.ButtonS31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS31.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS31)
        Me.ButtonS32 = New System.Windows.Forms.Button()
        Me.ButtonS32.Name = "ButtonS32"
        Me.ButtonS32.Location = New System.Drawing.Point(970, 30)
        Me.ButtonS32.Size = New System.Drawing.Size(28, 44)
        Me.ButtonS32.Text = "32"
        Me.ButtonS32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.ButtonS32.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxBarre.Controls.Add(Me.ButtonS32)
        Me.ButtonOL1 = New System.Windows.Forms.Button()
        Me.ButtonOL2 = New System.Windows.Forms.Button()
        Me.ButtonOL3 = New System.Windows.Forms.Button()
        Me.ButtonOL4 = New System.Windows.Forms.Button()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3.Name = "LineShape3"
        Me.RectangleShapeSelect = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShapeSelect.Name = "RectangleShapeSelect"
        Me.LineShape3.X1 = 40 : Me.LineShape3.Y1 = 82 : Me.LineShape3.X2 = 1000 : Me.LineShape3.Y2 = 82
        Me.LineShape1.X1 = 40 : Me.LineShape1.Y1 = 160 : Me.LineShape1.X2 = 1000 : Me.LineShape1.Y2 = 160
        Me.RectangleShapeSelect.Size = New System.Drawing.Size(34, 66)
        Me.RectangleShapeSelect.BorderColor = System.Drawing.Color.Red
        Me.RectangleShapeSelect.BorderWidth = 2
        Me.RectangleShapeSelect.Visible = False
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShapeSelect, Me.LineShape3, Me.LineShape1})
        Me.ShapeContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxBarre.Controls.Add(Me.ShapeContainer4)
        ' ---- Main box: user-band table, inputs, outputs, extras
        Me.GroupBoxMain = New System.Windows.Forms.GroupBox()
        Me.GroupBoxMain.Name = "GroupBoxMain"
        Me.GroupBoxMain.Location = New System.Drawing.Point(6, 335)
        Me.GroupBoxMain.Size = New System.Drawing.Size(1035, 625)
        Me.GroupBoxMain.Text = ""
        Me.Controls.Add(Me.GroupBoxMain)
        Me.DataGridViewDCSS = New System.Windows.Forms.DataGridView()
        Me.ColumnNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSlot = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnIN = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnSAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFREQin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBW = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnFREQout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnOUT = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnON = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.DataGridViewDCSS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColumnNr.HeaderText = "#" : Me.ColumnNr.Name = "ColumnNr" : Me.ColumnNr.ReadOnly = True : Me.ColumnNr.Width = 40
        Me.ColumnSlot.HeaderText = "SLOT" : Me.ColumnSlot.Name = "ColumnSlot" : Me.ColumnSlot.Width = 64
        Me.ColumnSlot.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ColumnIN.HeaderText = "IN #" : Me.ColumnIN.Name = "ColumnIN" : Me.ColumnIN.Width = 57
        Me.ColumnIN.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4"})
        Me.ColumnSAT.HeaderText = "FREQ SAT [MHz]" : Me.ColumnSAT.Name = "ColumnSAT" : Me.ColumnSAT.Width = 105
        Me.ColumnFREQin.HeaderText = "FREQ IF [MHz]" : Me.ColumnFREQin.Name = "ColumnFREQin" : Me.ColumnFREQin.ReadOnly = True : Me.ColumnFREQin.Width = 95
        Me.ColumnBW.HeaderText = "BW [MHz]" : Me.ColumnBW.Name = "ColumnBW" : Me.ColumnBW.Width = 70
        Me.ColumnBW.Items.AddRange(New Object() {"30", "36", "38", "40", "42", "44", "46", "50", "60", "80"})
        Me.ColumnFREQout.HeaderText = "FREQ OUT [MHz]" : Me.ColumnFREQout.Name = "ColumnFREQout" : Me.ColumnFREQout.Width = 105
        Me.ColumnOUT.HeaderText = "OUT #" : Me.ColumnOUT.Name = "ColumnOUT" : Me.ColumnOUT.Width = 70
        Me.ColumnOUT.Items.AddRange(New Object() {"OUT1", "OUT2"})
        Me.ColumnON.HeaderText = "ON" : Me.ColumnON.Name = "ColumnON" : Me.ColumnON.Width = 50
        ' Column order = dCSS COL_ID, COL_SlotNr, COL_InNr, COL_SAT, COL_FreqIN, COL_BW, COL_FreqOUT, COL_OutNr, COL_Enable
        Me.DataGridViewDCSS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNr, Me.ColumnSlot, Me.ColumnIN, Me.ColumnSAT, Me.ColumnFREQin, Me.ColumnBW, Me.ColumnFREQout, Me.ColumnOUT, Me.ColumnON})
        Me.DataGridViewDCSS.AllowUserToAddRows = False
        Me.DataGridViewDCSS.AllowUserToDeleteRows = False
        Me.DataGridViewDCSS.AllowUserToResizeRows = False
        Me.DataGridViewDCSS.RowHeadersVisible = False
        Me.DataGridViewDCSS.RowTemplate.Height = 18 ' Mono draws no text in a text cell lower than one line of its font (8 pt needs 18 px)
        Me.DataGridViewDCSS.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewDCSS.Name = "DataGridViewDCSS"
        Me.DataGridViewDCSS.Location = New System.Drawing.Point(6, 16)
        Me.DataGridViewDCSS.Size = New System.Drawing.Size(705, 603)
        Me.GroupBoxMain.Controls.Add(Me.DataGridViewDCSS)
        CType(Me.DataGridViewDCSS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxIN1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxIN1.Name = "GroupBoxIN1"
        Me.GroupBoxIN1.Location = New System.Drawing.Point(720, 16)
        Me.GroupBoxIN1.Size = New System.Drawing.Size(305, 64)
        Me.GroupBoxIN1.Text = ""
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxIN1)
        Me.ButtonIN1 = New System.Windows.Forms.Button()
        Me.ButtonIN1.Name = "ButtonIN1"
        Me.ButtonIN1.Location = New System.Drawing.Point(6, 14)
        Me.ButtonIN1.Size = New System.Drawing.Size(44, 40)
        Me.ButtonIN1.Text = "IN1"
        Me.GroupBoxIN1.Controls.Add(Me.ButtonIN1)
        Me.RadioButtonQuad1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuad1.Name = "RadioButtonQuad1"
        Me.RadioButtonQuad1.Location = New System.Drawing.Point(56, 12)
        Me.RadioButtonQuad1.Size = New System.Drawing.Size(60, 20)
        Me.RadioButtonQuad1.Text = "UNIV"
        Me.GroupBoxIN1.Controls.Add(Me.RadioButtonQuad1)
        Me.RadioButtonQuatro1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuatro1.Name = "RadioButtonQuatro1"
        Me.RadioButtonQuatro1.Location = New System.Drawing.Point(56, 36)
        Me.RadioButtonQuatro1.Size = New System.Drawing.Size(76, 20)
        Me.RadioButtonQuatro1.Text = "QUATTRO"
        Me.GroupBoxIN1.Controls.Add(Me.RadioButtonQuatro1)
        Me.RadioButtonWB1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWB1.Name = "RadioButtonWB1"
        Me.RadioButtonWB1.Location = New System.Drawing.Point(134, 12)
        Me.RadioButtonWB1.Size = New System.Drawing.Size(50, 20)
        Me.RadioButtonWB1.Text = "WB"
        Me.GroupBoxIN1.Controls.Add(Me.RadioButtonWB1)
        Me.ComboBoxPOL1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPOL1.Name = "ComboBoxPOL1"
        Me.ComboBoxPOL1.Location = New System.Drawing.Point(190, 10)
        Me.ComboBoxPOL1.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPOL1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPOL1.Items.AddRange(New Object() {"VL", "VH", "HL", "HH"})
        Me.GroupBoxIN1.Controls.Add(Me.ComboBoxPOL1)
        Me.ComboBoxWB1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWB1.Name = "ComboBoxWB1"
        Me.ComboBoxWB1.Location = New System.Drawing.Point(190, 36)
        Me.ComboBoxWB1.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxWB1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWB1.Items.AddRange(New Object() {"V", "H"})
        Me.GroupBoxIN1.Controls.Add(Me.ComboBoxWB1)
        Me.CheckBoxON1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxON1.Name = "CheckBoxON1"
        Me.CheckBoxON1.Location = New System.Drawing.Point(250, 22)
        Me.CheckBoxON1.Size = New System.Drawing.Size(50, 24)
        Me.CheckBoxON1.Text = "OFF"
        Me.CheckBoxON1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxON1.BackColor = System.Drawing.Color.DimGray
        Me.CheckBoxON1.ForeColor = System.Drawing.Color.Red
        Me.GroupBoxIN1.Controls.Add(Me.CheckBoxON1)
        Me.GroupBoxIN2 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxIN2.Name = "GroupBoxIN2"
        Me.GroupBoxIN2.Location = New System.Drawing.Point(720, 86)
        Me.GroupBoxIN2.Size = New System.Drawing.Size(305, 64)
        Me.GroupBoxIN2.Text = ""
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxIN2)
        Me.ButtonIN2 = New System.Windows.Forms.Button()
        Me.ButtonIN2.Name = "ButtonIN2"
        Me.ButtonIN2.Location = New System.Drawing.Point(6, 14)
        Me.ButtonIN2.Size = New System.Drawing.Size(44, 40)
        Me.ButtonIN2.Text = "IN2"
        Me.GroupBoxIN2.Controls.Add(Me.ButtonIN2)
        Me.RadioButtonQuad2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuad2.Name = "RadioButtonQuad2"
        Me.RadioButtonQuad2.Location = New System.Drawing.Point(56, 12)
        Me.RadioButtonQuad2.Size = New System.Drawing.Size(60, 20)
        Me.RadioButtonQuad2.Text = "UNIV"
        Me.GroupBoxIN2.Controls.Add(Me.RadioButtonQuad2)
        Me.RadioButtonQuatro2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuatro2.Name = "RadioButtonQuatro2"
        Me.RadioButtonQuatro2.Location = New System.Drawing.Point(56, 36)
        Me.RadioButtonQuatro2.Size = New System.Drawing.Size(76, 20)
        Me.RadioButtonQuatro2.Text = "QUATTRO"
        Me.GroupBoxIN2.Controls.Add(Me.RadioButtonQuatro2)
        Me.RadioButtonWB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWB2.Name = "RadioButtonWB2"
        Me.RadioButtonWB2.Location = New System.Drawing.Point(134, 12)
        Me.RadioButtonWB2.Size = New System.Drawing.Size(50, 20)
        Me.RadioButtonWB2.Text = "WB"
        Me.GroupBoxIN2.Controls.Add(Me.RadioButtonWB2)
        Me.ComboBoxPOL2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPOL2.Name = "ComboBoxPOL2"
        Me.ComboBoxPOL2.Location = New System.Drawing.Point(190, 10)
        Me.ComboBoxPOL2.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPOL2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPOL2.Items.AddRange(New Object() {"VL", "VH", "HL", "HH"})
        Me.GroupBoxIN2.Controls.Add(Me.ComboBoxPOL2)
        Me.ComboBoxWB2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWB2.Name = "ComboBoxWB2"
        Me.ComboBoxWB2.Location = New System.Drawing.Point(190, 36)
        Me.ComboBoxWB2.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxWB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWB2.Items.AddRange(New Object() {"V", "H"})
        Me.GroupBoxIN2.Controls.Add(Me.ComboBoxWB2)
        Me.CheckBoxON2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxON2.Name = "CheckBoxON2"
        Me.CheckBoxON2.Location = New System.Drawing.Point(250, 22)
        Me.CheckBoxON2.Size = New System.Drawing.Size(50, 24)
        Me.CheckBoxON2.Text = "OFF"
        Me.CheckBoxON2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxON2.BackColor = System.Drawing.Color.DimGray
        Me.CheckBoxON2.ForeColor = System.Drawing.Color.Red
        Me.GroupBoxIN2.Controls.Add(Me.CheckBoxON2)
        Me.GroupBoxIN3 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxIN3.Name = "GroupBoxIN3"
        Me.GroupBoxIN3.Location = New System.Drawing.Point(720, 156)
        Me.GroupBoxIN3.Size = New System.Drawing.Size(305, 64)
        Me.GroupBoxIN3.Text = ""
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxIN3)
        Me.ButtonIN3 = New System.Windows.Forms.Button()
        Me.ButtonIN3.Name = "ButtonIN3"
        Me.ButtonIN3.Location = New System.Drawing.Point(6, 14)
        Me.ButtonIN3.Size = New System.Drawing.Size(44, 40)
        Me.ButtonIN3.Text = "IN3"
        Me.GroupBoxIN3.Controls.Add(Me.ButtonIN3)
        Me.RadioButtonQuad3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuad3.Name = "RadioButtonQuad3"
        Me.RadioButtonQuad3.Location = New System.Drawing.Point(56, 12)
        Me.RadioButtonQuad3.Size = New System.Drawing.Size(60, 20)
        Me.RadioButtonQuad3.Text = "UNIV"
        Me.GroupBoxIN3.Controls.Add(Me.RadioButtonQuad3)
        Me.RadioButtonQuatro3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuatro3.Name = "RadioButtonQuatro3"
        Me.RadioButtonQuatro3.Location = New System.Drawing.Point(56, 36)
        Me.RadioButtonQuatro3.Size = New System.Drawing.Size(76, 20)
        Me.RadioButtonQuatro3.Text = "QUATTRO"
        Me.GroupBoxIN3.Controls.Add(Me.RadioButtonQuatro3)
        Me.RadioButtonWB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWB3.Name = "RadioButtonWB3"
        Me.RadioButtonWB3.Location = New System.Drawing.Point(134, 12)
        Me.RadioButtonWB3.Size = New System.Drawing.Size(50, 20)
        Me.RadioButtonWB3.Text = "WB"
        Me.GroupBoxIN3.Controls.Add(Me.RadioButtonWB3)
        Me.ComboBoxPOL3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPOL3.Name = "ComboBoxPOL3"
        Me.ComboBoxPOL3.Location = New System.Drawing.Point(190, 10)
        Me.ComboBoxPOL3.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPOL3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPOL3.Items.AddRange(New Object() {"VL", "VH", "HL", "HH"})
        Me.GroupBoxIN3.Controls.Add(Me.ComboBoxPOL3)
        Me.ComboBoxWB3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWB3.Name = "ComboBoxWB3"
        Me.ComboBoxWB3.Location = New System.Drawing.Point(190, 36)
        Me.ComboBoxWB3.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxWB3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWB3.Items.AddRange(New Object() {"V", "H"})
        Me.GroupBoxIN3.Controls.Add(Me.ComboBoxWB3)
        Me.CheckBoxON3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxON3.Name = "CheckBoxON3"
        Me.CheckBoxON3.Location = New System.Drawing.Point(250, 22)
        Me.CheckBoxON3.Size = New System.Drawing.Size(50, 24)
        Me.CheckBoxON3.Text = "OFF"
        Me.CheckBoxON3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxON3.BackColor = System.Drawing.Color.DimGray
        Me.CheckBoxON3.ForeColor = System.Drawing.Color.Red
        Me.GroupBoxIN3.Controls.Add(Me.CheckBoxON3)
        Me.GroupBoxIN4 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxIN4.Name = "GroupBoxIN4"
        Me.GroupBoxIN4.Location = New System.Drawing.Point(720, 226)
        Me.GroupBoxIN4.Size = New System.Drawing.Size(305, 64)
        Me.GroupBoxIN4.Text = ""
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxIN4)
        Me.ButtonIN4 = New System.Windows.Forms.Button()
        Me.ButtonIN4.Name = "ButtonIN4"
        Me.ButtonIN4.Location = New System.Drawing.Point(6, 14)
        Me.ButtonIN4.Size = New System.Drawing.Size(44, 40)
        Me.ButtonIN4.Text = "IN4"
        Me.GroupBoxIN4.Controls.Add(Me.ButtonIN4)
        Me.RadioButtonQuad4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuad4.Name = "RadioButtonQuad4"
        Me.RadioButtonQuad4.Location = New System.Drawing.Point(56, 12)
        Me.RadioButtonQuad4.Size = New System.Drawing.Size(60, 20)
        Me.RadioButtonQuad4.Text = "UNIV"
        Me.GroupBoxIN4.Controls.Add(Me.RadioButtonQuad4)
        Me.RadioButtonQuatro4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQuatro4.Name = "RadioButtonQuatro4"
        Me.RadioButtonQuatro4.Location = New System.Drawing.Point(56, 36)
        Me.RadioButtonQuatro4.Size = New System.Drawing.Size(76, 20)
        Me.RadioButtonQuatro4.Text = "QUATTRO"
        Me.GroupBoxIN4.Controls.Add(Me.RadioButtonQuatro4)
        Me.RadioButtonWB4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWB4.Name = "RadioButtonWB4"
        Me.RadioButtonWB4.Location = New System.Drawing.Point(134, 12)
        Me.RadioButtonWB4.Size = New System.Drawing.Size(50, 20)
        Me.RadioButtonWB4.Text = "WB"
        Me.GroupBoxIN4.Controls.Add(Me.RadioButtonWB4)
        Me.ComboBoxPOL4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPOL4.Name = "ComboBoxPOL4"
        Me.ComboBoxPOL4.Location = New System.Drawing.Point(190, 10)
        Me.ComboBoxPOL4.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPOL4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPOL4.Items.AddRange(New Object() {"VL", "VH", "HL", "HH"})
        Me.GroupBoxIN4.Controls.Add(Me.ComboBoxPOL4)
        Me.ComboBoxWB4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWB4.Name = "ComboBoxWB4"
        Me.ComboBoxWB4.Location = New System.Drawing.Point(190, 36)
        Me.ComboBoxWB4.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxWB4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWB4.Items.AddRange(New Object() {"V", "H"})
        Me.GroupBoxIN4.Controls.Add(Me.ComboBoxWB4)
        Me.CheckBoxON4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxON4.Name = "CheckBoxON4"
        Me.CheckBoxON4.Location = New System.Drawing.Point(250, 22)
        Me.CheckBoxON4.Size = New System.Drawing.Size(50, 24)
        Me.CheckBoxON4.Text = "OFF"
        Me.CheckBoxON4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxON4.BackColor = System.Drawing.Color.DimGray
        Me.CheckBoxON4.ForeColor = System.Drawing.Color.Red
        Me.GroupBoxIN4.Controls.Add(Me.CheckBoxON4)
        Me.GroupBoxOUT1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxOUT1.Name = "GroupBoxOUT1"
        Me.GroupBoxOUT1.Location = New System.Drawing.Point(720, 296)
        Me.GroupBoxOUT1.Size = New System.Drawing.Size(305, 100)
        Me.GroupBoxOUT1.Text = "OUT1"
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxOUT1)
        Me.ButtonOUT1 = New System.Windows.Forms.Button()
        Me.ButtonOUT1.Name = "ButtonOUT1"
        Me.ButtonOUT1.Location = New System.Drawing.Point(6, 30)
        Me.ButtonOUT1.Size = New System.Drawing.Size(50, 44)
        Me.ButtonOUT1.Text = "OUT1"
        Me.GroupBoxOUT1.Controls.Add(Me.ButtonOUT1)
        Me.GroupBoxLevel1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxLevel1.Name = "GroupBoxLevel1"
        Me.GroupBoxLevel1.Location = New System.Drawing.Point(62, 14)
        Me.GroupBoxLevel1.Size = New System.Drawing.Size(110, 80)
        Me.GroupBoxLevel1.Text = "LEVEL"
        Me.GroupBoxOUT1.Controls.Add(Me.GroupBoxLevel1)
        Me.NumericUpDownLevel1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownLevel1.Name = "NumericUpDownLevel1"
        Me.NumericUpDownLevel1.Location = New System.Drawing.Point(8, 32)
        Me.NumericUpDownLevel1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownLevel1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.GroupBoxLevel1.Controls.Add(Me.NumericUpDownLevel1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(72, 34)
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.Text = "dB"
        Me.GroupBoxLevel1.Controls.Add(Me.Label1)
        Me.GroupBoxSlope1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxSlope1.Name = "GroupBoxSlope1"
        Me.GroupBoxSlope1.Location = New System.Drawing.Point(178, 14)
        Me.GroupBoxSlope1.Size = New System.Drawing.Size(120, 80)
        Me.GroupBoxSlope1.Text = "SLOPE"
        Me.GroupBoxOUT1.Controls.Add(Me.GroupBoxSlope1)
        Me.ButtonS1M = New System.Windows.Forms.Button()
        Me.ButtonS1M.Name = "ButtonS1M"
        Me.ButtonS1M.Location = New System.Drawing.Point(4, 32)
        Me.ButtonS1M.Size = New System.Drawing.Size(24, 26)
        Me.ButtonS1M.Text = "-"
        Me.GroupBoxSlope1.Controls.Add(Me.ButtonS1M)
        Me.ButtonS1P = New System.Windows.Forms.Button()
        Me.ButtonS1P.Name = "ButtonS1P"
        Me.ButtonS1P.Location = New System.Drawing.Point(90, 32)
        Me.ButtonS1P.Size = New System.Drawing.Size(24, 26)
        Me.ButtonS1P.Text = "+"
        Me.GroupBoxSlope1.Controls.Add(Me.ButtonS1P)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.LineShapeS1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeS1.Name = "LineShapeS1"
        Me.LineShapeS1.BorderWidth = 3
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShapeS1})
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxSlope1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBoxOUT2 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxOUT2.Name = "GroupBoxOUT2"
        Me.GroupBoxOUT2.Location = New System.Drawing.Point(720, 400)
        Me.GroupBoxOUT2.Size = New System.Drawing.Size(305, 100)
        Me.GroupBoxOUT2.Text = "OUT2"
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxOUT2)
        Me.ButtonOUT2 = New System.Windows.Forms.Button()
        Me.ButtonOUT2.Name = "ButtonOUT2"
        Me.ButtonOUT2.Location = New System.Drawing.Point(6, 30)
        Me.ButtonOUT2.Size = New System.Drawing.Size(50, 44)
        Me.ButtonOUT2.Text = "OUT2"
        Me.GroupBoxOUT2.Controls.Add(Me.ButtonOUT2)
        Me.GroupBoxLevel2 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxLevel2.Name = "GroupBoxLevel2"
        Me.GroupBoxLevel2.Location = New System.Drawing.Point(62, 14)
        Me.GroupBoxLevel2.Size = New System.Drawing.Size(110, 80)
        Me.GroupBoxLevel2.Text = "LEVEL"
        Me.GroupBoxOUT2.Controls.Add(Me.GroupBoxLevel2)
        Me.NumericUpDownLevel2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownLevel2.Name = "NumericUpDownLevel2"
        Me.NumericUpDownLevel2.Location = New System.Drawing.Point(8, 32)
        Me.NumericUpDownLevel2.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownLevel2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.GroupBoxLevel2.Controls.Add(Me.NumericUpDownLevel2)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(72, 34)
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.Text = "dB"
        Me.GroupBoxLevel2.Controls.Add(Me.Label2)
        Me.GroupBoxSlope2 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxSlope2.Name = "GroupBoxSlope2"
        Me.GroupBoxSlope2.Location = New System.Drawing.Point(178, 14)
        Me.GroupBoxSlope2.Size = New System.Drawing.Size(120, 80)
        Me.GroupBoxSlope2.Text = "SLOPE"
        Me.GroupBoxOUT2.Controls.Add(Me.GroupBoxSlope2)
        Me.ButtonS2M = New System.Windows.Forms.Button()
        Me.ButtonS2M.Name = "ButtonS2M"
        Me.ButtonS2M.Location = New System.Drawing.Point(4, 32)
        Me.ButtonS2M.Size = New System.Drawing.Size(24, 26)
        Me.ButtonS2M.Text = "-"
        Me.GroupBoxSlope2.Controls.Add(Me.ButtonS2M)
        Me.ButtonS2P = New System.Windows.Forms.Button()
        Me.ButtonS2P.Name = "ButtonS2P"
        Me.ButtonS2P.Location = New System.Drawing.Point(90, 32)
        Me.ButtonS2P.Size = New System.Drawing.Size(24, 26)
        Me.ButtonS2P.Text = "+"
        Me.GroupBoxSlope2.Controls.Add(Me.ButtonS2P)
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.LineShapeS2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeS2.Name = "LineShapeS2"
        Me.LineShapeS2.BorderWidth = 3
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShapeS2})
        Me.ShapeContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxSlope2.Controls.Add(Me.ShapeContainer3)
        Me.GroupBoxExtra = New System.Windows.Forms.GroupBox()
        Me.GroupBoxExtra.Name = "GroupBoxExtra"
        Me.GroupBoxExtra.Location = New System.Drawing.Point(720, 529)
        Me.GroupBoxExtra.Size = New System.Drawing.Size(305, 90)
        Me.GroupBoxExtra.Text = ""
        Me.GroupBoxMain.Controls.Add(Me.GroupBoxExtra)
        Me.CheckBoxAutoFreq = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoFreq.Name = "CheckBoxAutoFreq"
        Me.CheckBoxAutoFreq.Location = New System.Drawing.Point(6, 12)
        Me.CheckBoxAutoFreq.Size = New System.Drawing.Size(120, 20)
        Me.CheckBoxAutoFreq.Text = "AUTO FREQ"
        Me.GroupBoxExtra.Controls.Add(Me.CheckBoxAutoFreq)
        Me.CheckBoxExtendedF = New System.Windows.Forms.CheckBox()
        Me.CheckBoxExtendedF.Name = "CheckBoxExtendedF"
        Me.CheckBoxExtendedF.Location = New System.Drawing.Point(130, 12)
        Me.CheckBoxExtendedF.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxExtendedF.Text = "EXTENDED FREQ"
        Me.GroupBoxExtra.Controls.Add(Me.CheckBoxExtendedF)
        Me.CheckBoxLong = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLong.Name = "CheckBoxLong"
        Me.CheckBoxLong.Location = New System.Drawing.Point(6, 36)
        Me.CheckBoxLong.Size = New System.Drawing.Size(70, 20)
        Me.CheckBoxLong.Text = "LONG"
        Me.CheckBoxLong.Visible = False
        Me.GroupBoxExtra.Controls.Add(Me.CheckBoxLong)
        Me.CheckBoxDebugs = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDebugs.Name = "CheckBoxDebugs"
        Me.CheckBoxDebugs.Location = New System.Drawing.Point(80, 36)
        Me.CheckBoxDebugs.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxDebugs.Text = "DEBUGS"
        Me.CheckBoxDebugs.Visible = False
        Me.GroupBoxExtra.Controls.Add(Me.CheckBoxDebugs)
        Me.ButtonPWM = New System.Windows.Forms.Button()
        Me.ButtonPWM.Name = "ButtonPWM"
        Me.ButtonPWM.Location = New System.Drawing.Point(166, 34)
        Me.ButtonPWM.Size = New System.Drawing.Size(60, 24)
        Me.ButtonPWM.Text = "PWM"
        Me.ButtonPWM.Visible = False
        Me.GroupBoxExtra.Controls.Add(Me.ButtonPWM)
        Me.TextBoxHWSW = New System.Windows.Forms.TextBox()
        Me.TextBoxHWSW.Name = "TextBoxHWSW"
        Me.TextBoxHWSW.Location = New System.Drawing.Point(6, 62)
        Me.TextBoxHWSW.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxHWSW.Text = ""
        Me.TextBoxHWSW.ReadOnly = True
        Me.GroupBoxExtra.Controls.Add(Me.TextBoxHWSW)
        Me.TextBoxDebug = New System.Windows.Forms.TextBox()
        Me.TextBoxDebug.Name = "TextBoxDebug"
        Me.TextBoxDebug.Location = New System.Drawing.Point(150, 62)
        Me.TextBoxDebug.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxDebug.Text = ""
        Me.TextBoxDebug.ReadOnly = True
        Me.TextBoxDebug.Visible = False
        Me.GroupBoxExtra.Controls.Add(Me.TextBoxDebug)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
