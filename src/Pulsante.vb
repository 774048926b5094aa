Namespace Global.LEM_Controls

    ''' <summary>
    ''' Pulsante a immagine (48x48): mostra SFONDO sul colore di fondo. TESTO è la didascalia che la
    ''' form mostra da sé (nel piede) quando riceve EventoControlloIN.
    ''' </summary>
    Public Class Pulsante
        Inherits UserControl

        '****** EVENTI ASSOCIATI AL CONTROLLO (UTILIZZATI NELLA FORM) ***********
        Public Event EventoPulsantePremuto(ByVal sender As Object)
        Public Event EventoControlloIN(ByVal sender As Object)
        Public Event EventoControlloOUT(ByVal sender As Object)

        'Didascalia del pulsante
        Public Property TESTO As String = ""

        Public Sub New()
            Me.BackgroundImageLayout = ImageLayout.Zoom
            Me.Size = New Size(48, 48)
        End Sub

        'Immagine del pulsante
        Public Property SFONDO As Image
            Get
                Return Me.BackgroundImage
            End Get
            Set(ByVal value As Image)
                Me.BackgroundImage = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            ' Mono keeps the mouse grabbed by the pressed control until Click returns: let it go, so
            ' a window the handler shows (and waits for) gets the clicks, as on Windows
            Me.Capture = False
            If Me.Enabled Then RaiseEvent EventoPulsantePremuto(Me)
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)
            RaiseEvent EventoControlloIN(Me)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            RaiseEvent EventoControlloOUT(Me)
        End Sub

    End Class

End Namespace
