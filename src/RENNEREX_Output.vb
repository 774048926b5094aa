''' <summary>
''' A user control that shows one output: an attenuation as an absolute dBuV level, a slope in dB,
''' and a SET button labelled with the output's ID. The constructor stores the level limits and the
''' direction first. It then assigns ATTEN and SLOPE, whose setters both store the value and rewrite
''' the text boxes. RefreshValues pushes new readings through those same setters. Clicking SET
''' raises EventoOutputCLIKKO_SET with this instance as sender, so one handler can serve several
''' panels.
''' </summary>
Public Class RENNEREX_Output
    '####################################
    ' Classe per uscita singola in pannello 
    '####################################


    '####################################
    ' VARIABILI 
    ' atten_value: valore attentuazione in dB da in dBuV
    ' slope_value: valore slope in dB
    ' attenvisible: flag di visibilita per attendtor selezionato
    ' slopevisible: funzionamento con slope
    '
    ' slope_max: massimo slope selezionabile
    ' slope_min: minimo slope selezionabile
    ' inf_value: limite inferiore in dBuV
    ' sup_value: limite superiore in dBuV
    '
    ' maxatten_value: limite massimo attenuazione in dB
    ' Verse_value: Verso crescente o decrescente
    '####################################

    '####################################
    ' Definizione elementi passati tra form e classe
    ' 
    '####################################
    Public Event EventoOutputCLIKKO_SET(ByVal sender As Object)


    Public nome As String
    ''' <summary>
    ''' These fields are public, and writing them directly skips the property setters, so the text
    ''' boxes are not updated.
    ''' </summary>
    Public atten_value As Byte
    Public slope_value As Byte
    Public inf_value, sup_value As Byte
    Public verse_value As Boolean 'true se verso crescente
    Public maxatten_value As Byte

    ' Proprieta di slope e attend
    Public slopevisible As Boolean
    Dim slope_min, slope_max As Byte
    Public attenvisible As Boolean

    '####################################
    ' PROPRIETA PUBBLICHE
    '####################################

    Public Property ID() As String
        Set(ByVal value As String)
            nome = value
        End Set
        Get
            Return nome
        End Get
    End Property


    ''' <summary>
    ''' The setter turns the attenuation into an absolute level: with VERSE true it counts up from
    ''' INF, otherwise down from SUP.
    ''' </summary>
    Public Property ATTEN() As Byte

        Set(ByVal value As Byte)
            atten_value = value


            If (VERSE) Then
                ' Example: INF 60 and value 10 give "70dBuV". INF + value is Byte arithmetic, so a
                ' sum over 255 raises an OverflowException under VB's default overflow checking.
                TextBoxAtten.Text = CByte(INF + value) & "dBuV"
            Else

                ' Example: SUP 110 and value 10 give "100dBuV". A value larger than SUP would go
                ' below zero and raise an OverflowException in the same way.
                TextBoxAtten.Text = CByte(SUP - value) & "dBuV"

            End If

        End Set
        Get
            Return atten_value
        End Get

    End Property

    Public Property SLOPE() As Byte
        Set(ByVal value As Byte)

            slope_value = value


            ' The prefix is read from TestoLingua.T_SLOPE each time the slope is set, followed by
            ' the value and "dB".
            TextBoxSlope.Text = TestoLingua.T_SLOPE & " " & value & "dB"

        End Set
        Get
            Return slope_value
        End Get


    End Property

    ''' <summary>
    ''' SLOPEMIN and SLOPEMAX are stored as given, and nothing in this class checks SLOPE against
    ''' them.
    ''' </summary>
    Public Property SLOPEMIN() As Byte
        Set(ByVal value As Byte)
            slope_min = value
        End Set
        Get
            Return slope_min
        End Get
    End Property

    Public Property SLOPEMAX() As Byte
        Set(ByVal value As Byte)
            slope_max = value
        End Set
        Get
            Return slope_max
        End Get
    End Property

    Public Property SLOPEVISIBILE() As Boolean
        Set(ByVal value As Boolean)
            slopevisible = value

            ' Keeps the text box visibility matched to the flag whenever the property, rather than
            ' the field, is set.
            TextBoxSlope.Visible = value

        End Set
        Get
            Return slopevisible
        End Get
    End Property

    Public Property ATTENVISIBILE() As Boolean
        Set(ByVal value As Boolean)
            attenvisible = value
            TextBoxAtten.Visible = value

        End Set
        Get
            Return attenvisible
        End Get
    End Property


    Public Property INF() As Byte
        Set(ByVal value As Byte)
            inf_value = value
        End Set
        Get
            Return inf_value

        End Get
    End Property

    Public Property SUP() As Byte
        Set(ByVal value As Byte)
            sup_value = value
        End Set
        Get
            Return sup_value

        End Get
    End Property

    Public Property MAXVALUE() As Byte
        Set(ByVal value As Byte)
            maxatten_value = value
        End Set

        Get
            Return maxatten_value

        End Get

    End Property

    Public Property VERSE() As Boolean

        Set(ByVal value As Boolean)
            verse_value = value
        End Set
        Get
            Return verse_value

        End Get
    End Property

    '####################################
    ' METODI
    '####################################

    '########################
    ' Costruttore classe
    '########################
    Public Sub New(ByVal _id As String, ByVal _atten As Byte, ByVal _slope As Byte, ByVal _color As Color, ByVal _position As Point, _
                   ByVal _sup As Byte, ByVal _inf As Byte, ByVal _verse As Boolean, ByVal _max As Byte, ByVal _slopemin As Byte, ByVal _slopemax As Byte, _
                   ByVal _slopevisible As Boolean, ByVal _attenvisible As Boolean)
        InitializeComponent()

        ' Order matters here. If ATTEN were set before SUP, INF and VERSE, it would read SUP as 0
        ' and VERSE as False, so any nonzero attenuation would underflow 0 - value.
        ID = _id
        SUP = _sup
        INF = _inf
        VERSE = _verse
        MAXVALUE = _max
        ATTEN = _atten
        SLOPE = _slope

        ButtonSET.Text = _id
        Me.BackColor = _color

        Location = New Point(_position.X, _position.Y)
        SLOPEMIN = _slopemin
        SLOPEMAX = _slopemax
        ' Visibility is applied last, after both text boxes already hold their formatted text.
        SLOPEVISIBILE = _slopevisible
        ATTENVISIBILE = _attenvisible

    End Sub

    '########################
    ' Visualizzazione Output
    '########################
    Public Sub RefreshValues(ByVal _attend As Byte, ByVal _attena As Byte, ByVal _attenp As Byte, ByVal _slope As Byte, ByVal _interst As Byte)

        ' The displayed level comes from _interst routed through ATTEN, so it is formatted in dBuV
        ' exactly like the constructor's value.
        ATTEN = _interst
        SLOPE = _slope
    End Sub

    '########################
    ' Gestione eventi
    '########################
    ' Pressione tasto SET
    '########################

    Private Sub ButtonSet_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSET.Click
        ' The event carries no values, so a handler reads ID, ATTEN or SLOPE from the sender.
        RaiseEvent EventoOutputCLIKKO_SET(Me)
    End Sub

End Class
