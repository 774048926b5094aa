''' <summary>
''' A Windows Forms user control that holds and displays one band's settings: name, assigned input,
''' input and output channels in MHz, attenuation, bandwidth, colour and a warning flag. Most
''' property setters store the value in a public field and update the matching child control.
''' ABILITATO shows or hides the detail controls and swaps between the band colour and grey, and
''' WARNING swaps the status icon and runs a blink timer only while enabled. Clicking the set button
''' raises an event carrying the control itself.
''' </summary>
Public Class LEM_Userband
    Public nome As String
    Public atten_value As Byte
    Public bandwidth As Byte
    Public WarningEnabled As Boolean
    Public tipo As String
    Public assignedIN As String
    Public CH_in As UInt16
    Public CH_out As UInt16
    Public abile As Boolean
    Public ColoreUB As Color

    Public Property ID As String
        Get
            Return nome
        End Get
        Set(value As String)
            nome = value
            ButtonSETub.Text = nome
        End Set
    End Property
    Public Property ABILITATO As Boolean
        Get
            Return abile
        End Get
        Set(value As Boolean)
            ' The list is typed Object, so the loop reaches visible through late binding, which
            ' compiles only with Option Strict off.
            Dim elementi As Object = New Object() {Me.TextBoxS1, Me.TextBoxCHatten, Me.TextBoxCHin, Me.TextBoxCHout, Me.TextBoxS2, Me.TextBoxS3, Me.PictureBoxWarning}
            abile = value

            For Each elemento As Object In elementi
                elemento.visible = value
            Next

            ' Enabling restores the background from ColoreUB, so COLORE must already have been
            ' set, and blinking resumes only if the warning flag is on.
            If (abile) Then
                Me.BackColor = ColoreUB
                Me.TextBoxClick2set.Visible = False
                If (WarningEnabled) Then Me.TimerW.Start()
            Else
                ' The timer stops first so a later tick cannot show the warning picture again
                ' after the loop has hidden it.
                Me.TimerW.Stop()
                Me.BackColor = Color.LightGray
                Me.TextBoxClick2set.BackColor = Color.LightGray
                Me.TextBoxClick2set.Visible = True
            End If
        End Set
    End Property
    Public Property INPUT As String
        Get
            Return assignedIN
        End Get
        Set(value As String)
            assignedIN = value
        End Set
    End Property
    Public Property CHIN As UInt16
        Get
            Return CH_in
        End Get
        Set(value As UInt16)
            CH_in = value
            ' For example, 470 displays as "470 MHz".
            Me.TextBoxCHin.Text = CStr(value) & " MHz"
        End Set
    End Property
    Public Property CHOUT As UInt16
        Get
            Return CH_out
        End Get
        Set(value As UInt16)
            CH_out = value
            Me.TextBoxCHout.Text = CStr(value) & " MHz"
        End Set
    End Property
    Public Property ATTEN As Byte
        Get
            Return atten_value
        End Get
        Set(value As Byte)
            atten_value = value
            ' The attenuation is stored as a positive Byte from 0 to 255 and shown negated, so 12
            ' displays as "-12dB".
            TextBoxCHatten.Text = "-" & CStr(value) & "dB"
        End Set
    End Property
    Public Property BW As Byte
        'banda in MHz
        Get
            Return bandwidth
        End Get
        Set(value As Byte)
            bandwidth = value
        End Set
    End Property
    Public Property COLORE As Color
        Get
            ' The getter returns the live BackColor, which is LightGray while disabled rather than
            ' ColoreUB.
            Return Me.BackColor
        End Get
        Set(value As Color)
            Me.BackColor = value
            ColoreUB = value
            Me.TextBoxS1.BackColor = value
            Me.TextBoxS2.BackColor = value
            Me.TextBoxS3.BackColor = value
        End Set
    End Property
    Public Property WARNING As Boolean
        Get
            Return WarningEnabled
        End Get
        Set(value As Boolean)
            WarningEnabled = value
            If (value) Then
                Me.PictureBoxWarning.Image = My.Resources.ICOwarning32x32
                If (ABILITATO) Then
                    Me.TimerW.Start()
                End If
            Else
                Me.PictureBoxWarning.Image = My.Resources.ICOcheck32x32
                Me.TimerW.Stop()
                ' Blinking may have stopped with the picture hidden, so its visibility is reset to
                ' match the enabled state.
                Me.PictureBoxWarning.Visible = ABILITATO
            End If
        End Set
    End Property
    Public Sub New(_id As String, _enabled As Boolean, _input As String, _color As Color, _chin As UInt16, _chout As UInt16,
                   _band As Byte, _atten As Byte, _warning As Boolean, _position As Point)
        ' Chiamata richiesta da Progettazione Windows Form.
        Me.InitializeComponent()
        ID = _id
        INPUT = _input
        CHIN = _chin
        CHOUT = _chout
        BW = _band
        ATTEN = _atten
        ' COLORE comes before ABILITATO so the enabled background uses the new colour, and WARNING
        ' comes last so its timer check sees the final enabled state.
        COLORE = _color
        Me.Location = New Point(_position.X, _position.Y)
        ABILITATO = _enabled
        WARNING = _warning
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub

#Region "Gestione Evento Click_su_UB"
    Public Event EventoCLIKKO_SETUB(sender As Object)

    Private Sub ButtonSet_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSETub.Click
        ' The control passes itself so a handler can tell which band was clicked.
        RaiseEvent EventoCLIKKO_SETUB(Me)
    End Sub

    Private Sub TimerW_Tick(sender As System.Object, e As System.EventArgs) Handles TimerW.Tick
        ' Each tick flips visibility, so the icon blinks at the timer's interval.
        PictureBoxWarning.Visible = Not PictureBoxWarning.Visible
    End Sub
#End Region
End Class
