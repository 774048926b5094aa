Imports System.Runtime.InteropServices
Imports LabMaster
Imports LabNational
Imports System.Net.Sockets
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports LEM
Imports CSJLabelLib
Imports Newtonsoft
Imports System.Web.Script.Serialization


Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Colours each slot by the unit that owns it, shows one chart frame per unit in use and stores
    ''' the chosen layout.
    ''' </summary>
    Sub ComboBoxCONFIG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCONFIG.SelectedIndexChanged
        ' Order is F1 to F9 then F0, so F0 is the tenth slot. Units take consecutive slots from
        ' the start of this array.
        Dim VetP() As Object = {PanelF1, PanelF2, PanelF3, PanelF4, PanelF5, PanelF6, PanelF7, PanelF8, PanelF9, PanelF0}
        Dim VetU() As Object = {GroupBoxU1, GroupBoxU2, GroupBoxU3, GroupBoxU4}
        ' Controls hidden for ATN406SAWV01 on the first layout. Label32 is then shown again with
        ' new text.
        Dim VetH() As Object = {Label33, LabelCH7, Label32, LabelATT7, PictureBoxX7, ButtonF7, Label7}

        ' Nothing changes before loading ends, and AT50SAW.CFG is not written either.
        If VarGlobali.loaded Then
            Try

                '--------------------------intestazione grafici------------------------------
                If Me.ComboBoxCONFIG.SelectedIndex = 0 Then
                    ' The first layout never reads the item text. All ten slots go to U1.
                    For Each element In VetP
                        element.backcolor = PanelU1.BackColor
                    Next

                    GroupBoxU1.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                    TextBoxU1.Text = "U1"                   'nomi delle finestre grafiche
                    GroupBoxU2.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                    TextBoxU2.Text = "X"                   'nomi delle finestre grafiche
                    GroupBoxU3.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                    TextBoxU3.Text = "X"                   'nomi delle finestre grafiche
                    GroupBoxU4.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                    TextBoxU4.Text = "X"                   'nomi delle finestre grafiche
                    'MISTAKE-PROOF per ATN406
                    If My.Settings.PRODOTTO = "ATN406SAWV01" Then
                        GroupBoxU2.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU2.Text = "U2"                   'nomi delle finestre grafiche
                        ' Slot F7 belongs to U2 for this product, even on the first layout.
                        PanelF7.BackColor = PanelU2.BackColor
                        For Each element In VetH
                            element.visible = False
                        Next
                        Label32.Text = "UHF"
                        Label32.Visible = True
                        PanelF7.Visible = True
                    End If

                Else
                    '-----------memorizza la riga----------------------
                    Dim A1 As Short
                    Dim Y1 As Short
                    Dim Y2 As Short
                    Dim Y3 As Short
                    Dim Y4 As Short

                    If My.Settings.PRODOTTO = "AT50SAW5510" Or My.Settings.PRODOTTO = "AT50SAW556" Then
                        ' Each character of the item is a digit giving a unit's slot count. A
                        ' non-digit throws and ends in "BAD GRAPHICS".
                        A1 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(0).ToString())
                        If My.Settings.PRODOTTO = "AT50SAW556" Then
                            ' For this product the first unit always has four more slots than its
                            ' digit. For example, item "22" gives six slots to U1 and two to the
                            ' fourth frame.
                            A1 += 4
                        End If
                        Y1 = 0
                        Y2 = 0
                        Y3 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(1).ToString())
                    ElseIf My.Settings.PRODOTTO = "CAP510SAWV01" Then
                        A1 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(0).ToString())
                        Y1 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(1).ToString())
                        Y2 = 0
                        Y3 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(2).ToString())
                    Else
                        ' For example, item "3241" gives slots 0-2 to U1, 3-4 to U2, 5-8 to U3 and
                        ' 9 to U4.
                        A1 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(0).ToString())
                        Y1 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(1).ToString())
                        ' If the item is shorter than four characters, both counts are reset. A
                        ' three-character item is then read as if it had only two.
                        Try
                            Y2 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(2).ToString())
                            Y3 = Convert.ToInt16(ComboBoxCONFIG.SelectedItem.ToString().Chars(3).ToString())
                        Catch ex As Exception
                            Y3 = 0
                            Y2 = 0
                        End Try
                    End If

                    Dim Y As Short
                    ' Slots past the last count keep whatever colour they had before. They are not
                    ' cleared here.
                    For Y = 0 To A1 - 1
                        VetP(Y).backcolor = PanelU1.BackColor
                    Next

                    ' An index past the tenth slot here throws into the outer handler, so the
                    ' frames are left unchanged.
                    For Y = 0 To Y1 - 1
                        VetP(A1 + Y).backcolor = PanelU2.BackColor
                    Next
                    ' An index past the tenth slot here only stops the colouring. The frames are
                    ' still set below.
                    Try
                        For Y = 0 To Y2 - 1
                            VetP(A1 + Y1 + Y).backcolor = PanelU3.BackColor
                        Next

                        For Y = 0 To Y3 - 1
                            VetP(A1 + Y1 + Y2 + Y).backcolor = PanelU4.BackColor
                        Next
                    Catch ex As Exception

                    End Try
                    '--------------------------intestazione grafici------------------------------

                    If A1 = 0 Then
                        GroupBoxU1.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU1.Text = "X"                   'nomi delle finestre grafiche
                    Else
                        GroupBoxU1.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU1.Text = "U1"                   'nomi delle finestre grafiche
                    End If

                    If Y1 = 0 Then
                        GroupBoxU2.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU2.Text = "X"                   'nomi delle finestre grafiche
                    Else
                        GroupBoxU2.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU2.Text = "U2"                   'nomi delle finestre grafiche
                    End If

                    If Y2 = 0 Then
                        GroupBoxU3.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU3.Text = "X"                   'nomi delle finestre grafiche
                    Else
                        GroupBoxU3.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU3.Text = "U3"                   'nomi delle finestre grafiche
                    End If

                    If Y3 = 0 Then
                        GroupBoxU4.Visible = False               'visualizzazione dei bordi delle finestre grafiche
                        TextBoxU4.Text = "X"                   'nomi delle finestre grafiche
                    Else
                        GroupBoxU4.Visible = True               'visualizzazione dei bordi delle finestre grafiche
                        ' The fourth count is this product's second or third unit, so the frame
                        ' title follows the product.
                        If My.Settings.PRODOTTO = "AT50SAW5510" Or My.Settings.PRODOTTO = "AT50SAW556" Then
                            TextBoxU4.Text = "U2"                   'nomi delle finestre grafiche
                        ElseIf My.Settings.PRODOTTO = "CAP510SAWV01" Then
                            TextBoxU4.Text = "U3"                   'nomi delle finestre grafiche
                        Else
                            TextBoxU4.Text = "U4"                   'nomi delle finestre grafiche
                        End If
                    End If
                    'MISTAKE-PROOF per ATN406
                    If My.Settings.PRODOTTO = "ATN406SAWV01" Then
                        ' These stay hidden until the first layout is chosen again.
                        Label32.Visible = False
                        PanelF7.Visible = False
                        Label7.Visible = False
                    End If
                End If
                ' Stored as 1-based, so the first layout is 1. This is skipped when any step above
                ' fails.
                AT50SAW.CFG = Me.ComboBoxCONFIG.SelectedIndex() + 1

            Catch ex As Exception
                ' The frames may be left partly updated, and the stored layout keeps its previous
                ' value.
                MsgBox("BAD GRAPHICS", MsgBoxStyle.Exclamation, "")
            End Try

        End If

    End Sub
End Class
