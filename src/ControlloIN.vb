Namespace Global.LEM_Controls

    ''' <summary>
    ''' Ingresso (38x56): il nome (NOME) sul colore dell'ingresso (SFONDO_COLOR) e sotto il LED
    ''' della telealimentazione (SFONDO_IMG). Il click sul LED emette EventoLEDpremuto; SUPPLYON e
    ''' l'immagine del LED li cambia la form. TESTO è la didascalia che la form mostra da sé.
    ''' </summary>
    Public Class ControlloIN
        Inherits UserControl

        Public Event EventoLEDpremuto(ByVal sender As Object)
        Public Event EventoControlloIN(ByVal sender As Object)
        Public Event EventoControlloOUT(ByVal sender As Object)

        Private WithEvents LabelNOME As New Label
        Private WithEvents PictureBoxLED As New PictureBox
        'True mentre il puntatore è sopra il controllo (o una sua parte)
        Private dentro As Boolean

        'Stato della telealimentazione
        Public Property SUPPLYON As Boolean
        'Didascalia del controllo
        Public Property TESTO As String = ""

        Public Sub New()
            PictureBoxLED.Dock = DockStyle.Bottom
            PictureBoxLED.Height = 22
            PictureBoxLED.SizeMode = PictureBoxSizeMode.Zoom
            LabelNOME.Dock = DockStyle.Fill
            LabelNOME.TextAlign = ContentAlignment.MiddleCenter
            LabelNOME.Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Bold)
            Me.Controls.Add(LabelNOME)
            Me.Controls.Add(PictureBoxLED)
            Me.Size = New Size(38, 56)
        End Sub

        Public Property NOME As String
            Get
                Return LabelNOME.Text
            End Get
            Set(ByVal value As String)
                LabelNOME.Text = value
            End Set
        End Property

        Public Property SFONDO_COLOR As Color
            Get
                Return Me.BackColor
            End Get
            Set(ByVal value As Color)
                Me.BackColor = value
            End Set
        End Property

        Public Property SFONDO_IMG As Image
            Get
                Return PictureBoxLED.Image
            End Get
            Set(ByVal value As Image)
                PictureBoxLED.Image = value
            End Set
        End Property

        Public Property LedVISIBILE As Boolean
            Get
                Return PictureBoxLED.Visible
            End Get
            Set(ByVal value As Boolean)
                PictureBoxLED.Visible = value
            End Set
        End Property

        Private Sub PictureBoxLED_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBoxLED.Click
            RaiseEvent EventoLEDpremuto(Me)
        End Sub

        Private Sub Entra(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, LabelNOME.MouseEnter, PictureBoxLED.MouseEnter
            If Not dentro Then
                dentro = True
                RaiseEvent EventoControlloIN(Me)
            End If
        End Sub

        'Passando da una parte all'altra il puntatore resta dentro: esce solo quando lascia il controllo
        Private Sub Esce(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave, LabelNOME.MouseLeave, PictureBoxLED.MouseLeave
            If dentro AndAlso Not Me.ClientRectangle.Contains(Me.PointToClient(Control.MousePosition)) Then
                dentro = False
                RaiseEvent EventoControlloOUT(Me)
            End If
        End Sub

    End Class

End Namespace
