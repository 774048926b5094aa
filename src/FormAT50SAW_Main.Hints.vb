' Shows a hover hint for the form's command buttons and clears it again when the pointer leaves.
' One handler serves the MouseEnter event of nineteen buttons, and a second serves MouseLeave for
' the same nineteen, so every hint that is written is also removed. On enter, the button under the
' pointer switches to Popup style and its hint text from TestoLingua goes into TextBoxRepeat and
' TextBoxFOOT, or into TextBoxMSG for the exit and back buttons. On leave, the button returns to
' Flat style and all three text boxes are emptied. The handlers share no state beyond those
' controls, so the hint shown is always the one for the button entered last.
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Imports System
Imports LEM_Controls
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works out which button raised the event by comparing sender against each field with Is.
    ''' Every button in the Handles list has a matching block, so each one writes a hint. The blocks
    ''' are separate If statements rather than an ElseIf chain. Because sender is a single object,
    ''' at most one block can match on a given call.
    ''' </summary>
    Private Sub ButtonREAD_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonREAD.MouseEnter, _
                                                                                             ButtonWRITE.MouseEnter, _
                                                                                             ButtonLOAD.MouseEnter, _
                                                                                             ButtonUpdateFW.MouseEnter, _
                                                                                             ButtonSAVE.MouseEnter, _
                                                                                             ButtonPRINT.MouseEnter, _
                                                                                             ButtonINFO.MouseEnter, _
                                                                                             ButtonResetMask.MouseEnter, _
                                                                                             ButtonTAB1.MouseEnter, _
                                                                                             ButtonTAB3.MouseEnter, _
                                                                                             ButtonTAsat.MouseEnter, _
                                                                                             ButtonTA1.MouseEnter, _
                                                                                             ButtonTA2.MouseEnter, _
                                                                                             ButtonTA3.MouseEnter, _
                                                                                             ButtonTA4.MouseEnter, _
                                                                                             ButtonPSW.MouseEnter, _
                                                                                             ButtonLVL.MouseEnter, _
                                                                                             ButtonEXIT.MouseEnter, _
                                                                                             ButtonBACK.MouseEnter


        ' sender is typed Object, so this assignment is late-bound and resolved at run time. Any
        ' control added to the Handles list must expose a FlatStyle property, or this line throws.
        ' Popup gives the hovered button a raised look until MouseLeave sets it back to Flat.
        sender.FlatStyle = Windows.Forms.FlatStyle.Popup


        ' Most buttons put the same text into both TextBoxRepeat and TextBoxFOOT, so the hint
        ' appears in two places at once.
        If sender Is ButtonWRITE Then
            TextBoxRepeat.Text = TestoLingua.T_WRITE
            TextBoxFOOT.Text = TestoLingua.T_WRITE
        End If

        If sender Is ButtonREAD Then
            TextBoxRepeat.Text = TestoLingua.T_READ
            TextBoxFOOT.Text = TestoLingua.T_READ
        End If

        ' Exit and back write only to TextBoxMSG and leave TextBoxRepeat and TextBoxFOOT
        ' untouched. That is why the leave handler has to clear all three boxes.
        If sender Is ButtonEXIT Then
            TextBoxMSG.Text = TestoLingua.T_EXIT
        End If
        If sender Is ButtonBACK Then
            TextBoxMSG.Text = TestoLingua.T_BACK
        End If

        If sender Is ButtonUpdateFW Then
            TextBoxRepeat.Text = TestoLingua.T_UPGRADE
            TextBoxFOOT.Text = TestoLingua.T_UPGRADE
        End If
        If sender Is ButtonSAVE Then
            TextBoxRepeat.Text = TestoLingua.T_SAVE
            TextBoxFOOT.Text = TestoLingua.T_SAVE
        End If
        If sender Is ButtonPRINT Then
            TextBoxRepeat.Text = TestoLingua.T_PRINT
            TextBoxFOOT.Text = TestoLingua.T_PRINT
        End If
        If sender Is ButtonLOAD Then
            TextBoxRepeat.Text = TestoLingua.T_LOAD
            TextBoxFOOT.Text = TestoLingua.T_LOAD
        End If
        If sender Is ButtonINFO Then
            TextBoxRepeat.Text = TestoLingua.T_INFO
            TextBoxFOOT.Text = TestoLingua.T_INFO
        End If

        If sender Is ButtonResetMask Then
            TextBoxRepeat.Text = TestoLingua.T_RESET
            TextBoxFOOT.Text = TestoLingua.T_RESET
        End If

        If sender Is ButtonPSW Then
            TextBoxRepeat.Text = TestoLingua.T_PSW
            TextBoxFOOT.Text = TestoLingua.T_PSW
        End If
        If sender Is ButtonLVL Then
            TextBoxRepeat.Text = TestoLingua.T_AUTOLVL
            TextBoxFOOT.Text = TestoLingua.T_AUTOLVL
        End If

        ' The remote buttons share the T_REMOTES text and add a tag in parentheses to tell them
        ' apart. For example, ButtonTA3 shows T_REMOTES followed by " (U3)".
        If sender Is ButtonTA1 Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (U1)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (U1)"
        End If
        If sender Is ButtonTA2 Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (U2)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (U2)"
        End If
        If sender Is ButtonTA3 Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (U3)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (U3)"
        End If
        If sender Is ButtonTA4 Then
            ' When My.Settings.PRODOTTO is exactly "AT50SAW5510" or "AT50SAW556", ButtonTA4 is
            ' labelled U2, the same tag as ButtonTA2. Any other value, including an empty setting,
            ' gives U4. Or does not short-circuit, so both comparisons always run, which has no
            ' side effect here.
            If My.Settings.PRODOTTO = "AT50SAW5510" Or My.Settings.PRODOTTO = "AT50SAW556" Then
                TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (U2)"
                TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (U2)"
            Else
                TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (U4)"
                TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (U4)"
            End If
        End If

        ' The B1, B3 and SAT buttons follow the same pattern as the U buttons. Their tags do not
        ' depend on the product setting.
        If sender Is ButtonTAB1 Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (B1)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (B1)"
        End If
        If sender Is ButtonTAB3 Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (B3)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (B3)"
        End If
        If sender Is ButtonTAsat Then
            TextBoxRepeat.Text = TestoLingua.T_REMOTES + " (SAT)"
            TextBoxFOOT.Text = TestoLingua.T_REMOTES + " (SAT)"
        End If

    End Sub


    ''' <summary>
    ''' Undoes whatever the enter handler did for any of the same nineteen buttons. It does not
    ''' check which button raised the event.
    ''' </summary>
    Private Sub ButtonTA1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonLVL.MouseLeave, _
                                                                                            ButtonTA2.MouseLeave, _
                                                                                            ButtonUpdateFW.MouseLeave, _
                                                                                            ButtonTA3.MouseLeave, _
                                                                                            ButtonTA4.MouseLeave, _
                                                                                            ButtonTAsat.MouseLeave, _
                                                                                            ButtonPSW.MouseLeave, _
                                                                                            ButtonTAB1.MouseLeave, _
                                                                                            ButtonTAB3.MouseLeave, _
                                                                                            ButtonTA1.MouseLeave, _
                                                                                            ButtonWRITE.MouseLeave, _
                                                                                            ButtonSAVE.MouseLeave, _
                                                                                            ButtonREAD.MouseLeave, _
                                                                                            ButtonLOAD.MouseLeave, _
                                                                                            ButtonPRINT.MouseLeave, _
                                                                                            ButtonResetMask.MouseLeave, _
                                                                                            ButtonINFO.MouseLeave, _
                                                                                            ButtonEXIT.MouseLeave, _
                                                                                            ButtonBACK.MouseLeave


        ' This is also late-bound through Object. The lowercase member name works because Visual
        ' Basic identifiers are case-insensitive.
        sender.flatstyle = Windows.Forms.FlatStyle.Flat
        ' All three boxes are cleared without checking which one was written. A hint from exit or
        ' back in TextBoxMSG, or from any other button in TextBoxRepeat and TextBoxFOOT, therefore
        ' never stays behind once the pointer moves off.
        TextBoxRepeat.Text = ""
        TextBoxMSG.Text = ""
        TextBoxFOOT.Text = ""



    End Sub

End Class
