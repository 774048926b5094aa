Option Explicit On

Imports System.Drawing.Drawing2D
Public Class LEM_UBgraph

    '//////////PROPRIETà
    Public nome As String               '// nome dato al blocco LEM

    Public atten_value As Byte          '// livello attenuazione input (FUTURE)
    Public bandwidth As Byte            '// bandwidth (MHz)
    Public WarningEnabled As Boolean    '// indica se è in corso il warning (alternanza colore)
    Public tipo As String               '// tipo di LEM  (UB, FM,...)
    Public assignedIN As String         '// IN associato
    Public CH_in As UShort              '// canale attuale INPUT
    Public CH_out As UShort             '// canale attuale OUTPUT
    Public abile As Boolean             '// indica se il blocco LEM è attivo
    Public ColoreUB As Color
    Public freq_in As UInt32
    Public freq_out As UInt32
    Public level As UInt16

    '///////////EVENTI
    Public Event EventoCLIKKO_setUBgraph(sender As Object)
    Public Event EventoCLIKKO_cancelUBgraph(sender As Object)
    Public Event EventoMisuraLivello(sender As Object)
    Public Event EventoEsciMisuraLivello(sender As Object)

    ' ////////////////COSTRUTTORE
    Public Sub New(_id As String, _enabled As Boolean, _input As String, _chin As UShort, _chout As UShort, _band As Byte, _atten As Byte, _warning As Boolean, _color As Color, _position As Point)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        '// set delle proprietà da default (o valori passati alla funzione "New")
        ID = _id
        INPUT = _input
        CHIN = _chin
        CHOUT = _chout
        BW = _band
        ATTEN = _atten
        COLORE = _color
        Me.Location = New Point(_position.X, _position.Y)
        ABILITATO = _enabled    '//attenzione: le features sono attive solo se VISIBLE è True
        ' WARNING must follow ABILITATO, because the blink timer starts only if the block is
        ' already enabled.
        WARNING = _warning
        LabelID.Text = ID  '//identificativo

        LIVELLO_INPUT = 0
        If DEBUG Then
            LabelBW.Visible = True
        End If
    End Sub

    Public Sub RefreshValues(_enabled As Byte, _inputnbr As Byte, _input As String, _inputFreq As UInt32, _outputFreq As UInt32, _bw As UInt16, _agc As UInt32, _outputNbr As Byte, _protocol As Byte)

        Try
            ' BW must be set before the GET_CH calls, which read it. _bw arrives in kHz, so 16000
            ' becomes 16 MHz.
            BW = CByte(_bw / 1000.0)
            ABILITATO = CBool(_enabled)
            CHIN = CUShort(GET_CH(_inputFreq, BW, False))
            CHOUT = CUShort(GET_CH(_outputFreq, BW, True))
            INPUT = _input
        Catch ex As Exception
            ' Any conversion failure lands here after the earlier properties have already been
            ' updated.
            MsgBox(_enabled & vbNewLine & _inputnbr)
        End Try

    End Sub

    '///////////////PROPRIETA'

    '// identificativo
    Public Property ID() As String
        Get
            Return nome
        End Get
        Set(value As String)
            nome = value
        End Set
    End Property

    '// se il blocco è abilitato
    Public Property ABILITATO() As Boolean
        Get
            Return abile
        End Get
        Set(value As Boolean)
            abile = value
            If abile Then
                Me.Visible = True
            Else
                Me.Visible = False
            End If
        End Set
    End Property

    '// input
    Public Property INPUT() As String
        Get
            Return assignedIN
        End Get
        Set(value As String)
            assignedIN = value
        End Set
    End Property

    '// canale INPUT
    Public Property CHIN() As UInt16
        Get
            Return CH_in
        End Get
        Set(value As UInt16)
            CH_in = value              '// assegnazione canale in variaE
            TextBoxCHin.Text = value.ToString          '// aggionamento testo canale IN sul LEM
            ' Channel 14 is shown as "DAB" instead of its number, while CH_in keeps 14.
            If value = 14 Then ' // DAB
                TextBoxCHin.Text = "DAB"
            End If
        End Set
    End Property

    '// canale OUTPUT
    Public Property CHOUT() As UInt16
        Get
            Return CH_out
        End Get
        Set(value As UInt16)
            CH_out = value              '// assegnazione canale in variaE
            TextBoxCHout.Text = value.ToString          '// aggionamento testo canale OUT sul LEM
            If value = 14 Then ' // DAB
                TextBoxCHout.Text = "DAB"
            End If
        End Set
    End Property

    '// attenuazione di ingresso (FUTURE RELEASES)
    Public Property ATTEN() As Byte
        Get
            Return atten_value
        End Get
        Set(value As Byte)
            atten_value = value              '// assegnazione attenuazione input variabile
        End Set
    End Property

    '// bandwidth (in MHz)
    Public Property BW() As Byte
        Get
            Return bandwidth
        End Get
        Set(value As Byte)
            bandwidth = value              '// assegnazione bandwidth
            LabelBW.Text = value.ToString
            ' Bandwidths above 8 MHz show the two extra upper lines that mark a wide block.
            If value <= 8 Then
                Me.LineShapeu1.Visible = False
                Me.LineShapeu2.Visible = False
            Else
                Me.LineShapeu1.Visible = True
                Me.LineShapeu2.Visible = True
            End If
        End Set
    End Property

    '// Colore del blocco LEM
    Public Property COLORE() As Color
        Get
            Return Me.BackColor
        End Get
        Set(value As Color)
            Me.BackColor = value      '// assegnazione colore
            TextBoxCHin.BackColor = value
            TextBoxCHout.BackColor = value
            ColoreUB = value
        End Set
    End Property

    '// attiva il warning lampeggiante del LEM
    Public Property WARNING() As Boolean
        Get
            Return WarningEnabled
        End Get
        Set(value As Boolean)
            WarningEnabled = value
            If value Then
                ' A disabled block never starts blinking, and enabling it later does not start the
                ' timer, so WARNING has to be set again.
                If ABILITATO Then
                    TimerW.Start()
                End If
            Else
                TimerW.Stop()
                ' Hiding the icon on stop keeps it from staying lit at whatever phase the blink
                ' was in.
                PictureBoxWarning.Visible = False
            End If
        End Set
    End Property

    '// livello in ingresso
    Public Property LIVELLO_INPUT() As UInt16
        Get
            Return level
        End Get
        Set(value As UInt16)
            level = value
        End Set
    End Property


    Public Property FREQIN() As UInt32
        Get
            Return freq_in
        End Get
        Set(value As UInt32)
            freq_in = value
        End Set
    End Property

    Public Property FREQOUT() As UInt32
        Get
            Return freq_out
        End Get
        Set(value As UInt32)
            freq_out = value
        End Set
    End Property
    Public Function GET_KHZ(source As UInt16, type As String, locBW As UInt16, iamout As Boolean) As UInt32
        Dim offset As Short
        If iamout Then offset = -1 Else offset = 1
        Dim FREQ As UInt32
        If source >= 21 Then 'UHF
            ' UHF channel 21 starts at 474000 kHz with 8000 kHz steps, so channel 25 is 506000.
            ' Wide bandwidth moves input up and output down by half a step.
            FREQ = (474000 + 8000 * (source - 21))
            If locBW > 8 Then
                FREQ += (4000 * offset)
            End If
        ElseIf source < 21 Then 'VHF
            ' VHF channel 5 is 177500 kHz with 7000 kHz steps, so channel 12 is 226500.
            FREQ = (177500 + 7000 * (source - 5))
            If locBW > 8 Then
                FREQ += (3500 * offset)
            End If
        End If
        Return FREQ
    End Function

    Public Function GET_CH(freq As UInt32, locBW As UInt16, iamout As Boolean)
        Try
            Dim ch As UInt16

            ' UHF 506000 kHz gives channel 25 and VHF 226500 kHz gives 12. A frequency that maps
            ' below channel 0 makes CUShort throw, so the Catch returns 0.
            If freq > 470000 Then 'UHF
                ch = CUShort(Math.Floor(21 + (freq - 474000) / 8000))
            Else 'VHF
                ch = CUShort(Math.Floor(5 + (freq - 177500) / 7000))
            End If
            ' Output channels of wide blocks are moved up one to undo the -4000 kHz offset from
            ' GET_KHZ. For example, GET_KHZ(25, "", 16, True) gives 502000, and here floor(21 +
            ' 28000/8000) = 24, plus 1 = 25. The threshold here is above 8 MHz, the same one
            ' GET_KHZ uses.
            If locBW > 8 And iamout = True Then
                ch += 1
            End If
            Return ch
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function GET_INPUTN() As Byte
        Dim ch As Byte
        Try
            ' "IN3" gives index 2. "IN0" or text without a number makes the conversion throw, so 0
            ' means both "IN1" and failure.
            ch = CByte(CDbl(Me.INPUT.Replace("IN", "")) - 1)
            Return ch
        Catch ex As Exception
            Return CByte(0)
        End Try
    End Function
    '////////////////////////////////////

    '///////////////////GESTIONE EVENTI
    '// Alternanza warning giallo/colore blocco (intermittenza)
    Private Sub TimerW_Tick(sender As Object, e As EventArgs) Handles TimerW.Tick
        ' Each 500 ms tick toggles the icon, giving a one-second blink cycle.
        PictureBoxWarning.Visible = Not (PictureBoxWarning.Visible)
    End Sub

    Private Sub LEM_UBgraph_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        BorderStyle = Windows.Forms.BorderStyle.Fixed3D
    End Sub

    Private Sub LEM_UBgraph_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        ' The set event fires on release, after the pressed 3D border is restored.
        RaiseEvent EventoCLIKKO_setUBgraph(Me)
    End Sub

    ''' <summary>
    ''' Clicks on the cancel button raise only the cancel event, not the set event.
    ''' </summary>
    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        RaiseEvent EventoCLIKKO_cancelUBgraph(Me)
    End Sub

    Private Sub ButtonCancel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ButtonCancel.MouseDown
        BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        BorderStyle = Windows.Forms.BorderStyle.FixedSingle
    End Sub
    Private Sub ButtonCancel_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ButtonCancel.MouseUp
        BorderStyle = Windows.Forms.BorderStyle.FixedSingle
    End Sub
    ''' <summary>
    ''' Hovering the input channel asks the owner for a level reading, and leaving it ends the
    ''' reading.
    ''' </summary>
    Private Sub TextBoxCHin_MouseHover(sender As Object, e As EventArgs) Handles TextBoxCHin.MouseHover
        RaiseEvent EventoMisuraLivello(Me)
    End Sub
    Private Sub TextBoxCHin_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxCHin.MouseLeave
        RaiseEvent EventoEsciMisuraLivello(Me)
    End Sub
End Class
