' Prepares the main form when it loads: it lowers a loading flag, fits the outline shape inside
' the form, sets the USB product identifier, initializes the form and attempts a HID connection
' using the window handle. The flag is raised only after these steps and is raised even if the
' connection throws.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports System
Imports System.IO.Ports


Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can bind their events.
    ''' </summary>
    Friend WithEvents TextBoxCYBENIX_F1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCYBENIX_F0 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCYBENIX_P As System.Windows.Forms.Button
    Friend WithEvents ButtonCYBENIX_PO As System.Windows.Forms.Button
    Friend WithEvents ButtonCYBENIX_CC As System.Windows.Forms.Button
    Friend WithEvents TextBoxCYBENIX_CCf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxCYBENIX_CCbank As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCYBENIX_CCub As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSYRETRA_81 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSYRETRA_81ub As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSYRETRA_CCbw As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSYRETRA_CC As System.Windows.Forms.Button
    Friend WithEvents TextBoxSYRETRA_CCf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSYRETRA_CCbank As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSYRETRA_CCub As System.Windows.Forms.ComboBox

    Private Sub FormPRG_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is cleared first so that code checking loaded can tell that initialization is still
        ' under way.
        loaded = False
        ' Subtracting 4 and placing the shape at (2,2) leaves a 2-pixel margin on each side, so a
        ' 400x300 form gets a 396x296 shape.
        RectangleShape1.Size = New Point(Me.Size.Width - 4, Me.Size.Height - 4)
        RectangleShape1.Location = New Point(2, 2)
        PID_USB_PSCD01 = &HFB21 ' 64289 decimale

        InizializzaForm()
        Try
            ' Any exception is swallowed, so the form still opens and loaded becomes True without
            ' a connection.
            ModuleUSB.ConnectToHID(Me.Handle.ToInt32)
        Catch ex As Exception
        End Try
        loaded = True
    End Sub


End Class
