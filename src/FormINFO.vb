' Fills an information window with a logo, a version footer, a contact block formatted line by
' line and a language-dependent contacts panel, and adds hover feedback on the back button.
' Formatting works by locating each label with Find and applying a font at that position. The
' shared language value picks Italian or English texts on load, and one of five hover captions.
Imports System.Resources
Public Class FormINFO

    Private Sub FormINFO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception in the layout is swallowed by the empty Catch, so the form still opens
        ' with whatever was applied up to that point. One example is a negative SelectionStart
        ' when Find returns -1 for a label that is not in the box.
        Try
            PictureBox2.Image = FRONTLOGO

            Dim F16R As New System.Drawing.Font(RichTextBoxCON.Text, 16, FontStyle.Bold)
            Dim F12R As New System.Drawing.Font(RichTextBoxCON.Text, 12, FontStyle.Bold)
            Dim F12 As New System.Drawing.Font(RichTextBoxCON.Text, 12)

            TextBoxFoot.Text = "GRAPHIC USER INTERFACE v" & REL_SOFTWARE_PKG

            RichTextBoxCON.Text = "SAMPLE DEVICES srl" & Chr(13) & Chr(10) & "via Esempio,1" & _
                                Chr(13) & Chr(10) & "00000 Sample Town (XX)" & _
                                Chr(13) & Chr(10) & "ITALY" & Chr(13) & Chr(10) & "www.sampledevices.example"
            ' Find returns the index of the first match, so each label must already be in the text
            ' and appear once; the selection start moves there before the font is set.
            RichTextBoxCON.SelectionStart = RichTextBoxCON.Find("SAMPLE DEVICES srl")
            RichTextBoxCON.SelectionFont = F16R
            RichTextBoxCON.SelectionStart = RichTextBoxCON.Find("via Esempio,1")
            RichTextBoxCON.SelectionFont = F12
            RichTextBoxCON.SelectionStart = RichTextBoxCON.Find("00000 Sample Town (XX)")
            RichTextBoxCON.SelectionFont = F12
            RichTextBoxCON.SelectionStart = RichTextBoxCON.Find("ITALY")
            RichTextBoxCON.SelectionFont = F12
            RichTextBoxCON.SelectionStart = RichTextBoxCON.Find("www.sampledevices.example")
            RichTextBoxCON.SelectionFont = F12

            ' Only "ITA" gets Italian texts here; every other value, including FRA, SPA and SUOMI,
            ' falls to English.
            Select Case language

                Case "ITA"

                    GroupBoxContatti.Text = "CONTATTI"

                    RichTextBoxCON2.AppendText("E-MAIL:" & Chr(13) & Chr(10) & _
                                                "info@sampledevices.example")
                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("E-MAIL:")
                    RichTextBoxCON2.SelectionFont = F12R

                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Ufficio Tecnico:")
                    RichTextBoxCON2.SelectionFont = F12R

                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Responsabile vendite:")
                    RichTextBoxCON2.SelectionFont = F12R

                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Segreteria:")
                    RichTextBoxCON2.SelectionFont = F12R


                Case Else


                    GroupBoxContatti.Text = "CONTACTS"


                    RichTextBoxCON2.AppendText("E-MAIL:" & Chr(13) & Chr(10) & _
                                                "info@sampledevices.example")
                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("E-MAIL:")
                    RichTextBoxCON2.SelectionFont = F12R
                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Technical departement:")
                    RichTextBoxCON2.SelectionFont = F12R

                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Sales manager:")
                    RichTextBoxCON2.SelectionFont = F12R

                    RichTextBoxCON2.SelectionStart = RichTextBoxCON2.Find("Company secretary:")
                    RichTextBoxCON2.SelectionFont = F12R

            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ButtonBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click
        Me.Close()
    End Sub

    Private Sub ButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter
        ' Hover feedback changes three things: the hand cursor, the popup style and a caption.
        ' MouseLeave restores all three.
        Me.Cursor = Cursors.Hand

        ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Popup

        ' Any code other than the four listed shows the English caption.
        Select Case language
            Case "ITA"

                TextBoxMSG.Text = "INDIETRO"
            Case "FRA"

                TextBoxMSG.Text = "RETOUR"
            Case "SPA"

                TextBoxMSG.Text = "Atrás"
            Case "SUOMI"

                TextBoxMSG.Text = "TAKAISIN"
            Case Else

                TextBoxMSG.Text = "BACK"

        End Select
    End Sub

    Private Sub ButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ' Clearing the caption undoes the one set on MouseEnter, so no text stays once the pointer
        ' leaves.
        TextBoxMSG.Text = ""
    End Sub
End Class
