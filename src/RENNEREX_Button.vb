''' <summary>
''' Composite of an image button, a label that ends up blank, and an optional read-only caption box.
''' All three events pass this control as sender, not the inner button.
''' </summary>
Public Class RENNEREX_Button

    'Definisco un campo per identificare un oggetto del mio controllo
    Public ID As String
    'Definisco un campo dove gestisco il testo del contenitore dell'oggetto
    Public INFOT As String
    'Ricordo se l'area di testo è stata richiesta nel costruttore
    Private mTestoVisibile As Boolean

    'Metodo costruttore
    Public Sub New(ByVal _id As String, _
                   ByVal _size As Point, _
                   ByVal _testo As String, _
                   ByVal _position As Point, _
                   ByVal _image As Image, _
                   ByVal _textVisible As Boolean, _
                   ByVal _text As String)
        InitializeComponent()
        'Aggiorno identificativo
        Me.ID = _id
        Me.TESTO = _testo
        ' INFOT keeps the caption text because the label is cleared at the end of the constructor.
        Me.INFOT = _testo
        'Aggiorno la posizione sulla mia form
        Me.Location = _position
        'Verifico il booleano per stabilire dimensionamento
        mTestoVisibile = _textVisible
        If _textVisible Then
            TextBoxX.Visible = True
            'Aggiorno le dimensioni del bottone
            ButtonX.Size = _size
            'Il campo che compone il mio controllo sarà dimensionato come bottone + area testo
            Me.Size = New Point(_size.X, _size.Y + (TextBoxX.Height))
            'Imposto le stesse dimensioni dell'area di testo verso il bottone
            TextBoxX.Width = Me.Width
            ' The caption box sits directly under the button. With a 50x50 size and a caption box
            ' height of 24, the control becomes 50x74 and the box sits at (0,50).
            TextBoxX.Location = New Point(ButtonX.Location.X, ButtonX.Location.Y + (ButtonX.Size.Height))
            TextBoxX.Text = _text
        Else
            TextBoxX.Visible = False
            'Aggiorno le dimensioni del bottone
            ButtonX.Size = _size
            'Il campo che compone il mio controllo sarà dimensionato come il solo bottone
            Me.Size = _size
        End If
        'Aggiorno il testzo dell'etichetta
        Label1.Text = ""
        'Posso aggiornare così il testo del bottono
        ButtonX.Text = ""
        'Aggiorno immagine dello sfondo del bottone
        ButtonX.BackgroundImage = _image
    End Sub

    'Metodo che mi espone al variare di dimensione il controllo
    Public Property DIMENSIONE As Point
        Get
            ' This returns the button's size, which excludes the caption box height when
            ' the box is shown.
            Return ButtonX.Size
        End Get
        Set(ByVal value As Point)
            ButtonX.Size = value
            If mTestoVisibile Then
                Me.Size = New Point(value.X, value.Y + (TextBoxX.Height))
                TextBoxX.Width = Me.Width
                TextBoxX.Location = New Point(ButtonX.Location.X, ButtonX.Location.Y + (ButtonX.Size.Height))
            Else
                Me.Size = value
            End If
        End Set
    End Property

    'Metodo che mi espone al variare dell'immagine del bottone
    Public Property SFONDO As Image
        Get
            ' This works on the zoomed BackgroundImage set by the constructor.
            Return ButtonX.BackgroundImage
        End Get
        Set(ByVal value As Image)
            ButtonX.BackgroundImage = value
        End Set
    End Property

    'Metodo che mi espone al variare del colore di sfondo
    Public Property COLORESFONDO As Color
        Get
            ' This matches the button and caption box only while the colour is set through this
            ' property.
            Return Me.BackColor
        End Get
        Set(ByVal value As Color)
            ButtonX.BackColor = value
            TextBoxX.BackColor = value
            Me.BackColor = value
        End Set
    End Property

    'Metodo che mi espone al variare di testo
    Public Property TESTO As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    '****** EVENTI ASSOCIATI AL CONTROLLO (UTILIZZATI NELLA FORM) ***********
    'Rimando l'evento del click del componente contenuto
    Public Event EventoControlloCLIKKO(ByVal sender As Object)
    'Rimando l'evento che attiva lo stile quando il puntatore entra nella zona del componente
    Public Event EventoControlloENTRO(ByVal sender As Object)
    'Rimando l'evento che attiva lo stile quando il puntatore esce dalla zona del componente
    Public Event EventoControlloESCO(ByVal sender As Object)

    '****** GESTISCO GLI EVENTI DI RISPOSTA DEL CONTROLLO GENERICO **********
    'Quando il puntatore esce dalla zona contenuta dal bottone
    Private Sub ButtonX_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX.MouseLeave
        'Stabilisco lo stile del cursore
        Me.Cursor = Cursors.Default
        ButtonX.FlatStyle = FlatStyle.Flat
        'Emetto l'evento che attiva la verifica di stile all'utilizzo durante l'uso
        RaiseEvent EventoControlloESCO(Me)
    End Sub

    'Quando il puntatore entra nella zona contenuta dal bottone
    Private Sub ButtonX_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX.MouseEnter
        Me.Cursor = Cursors.Hand
        ' The style changes before the event is raised, so a host handler can still override it.
        ButtonX.FlatStyle = FlatStyle.Popup
        'Emetto l'evento che attiva la verifica di stile all'utilizzo durante l'uso
        RaiseEvent EventoControlloENTRO(Me)
    End Sub

    'Quando il puntatore effettua il click sul bottone
    Private Sub ButtonX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX.Click
        'Emetto un flag che viene intercettato dalla form del mio controllo che gestirà un qualsiasi evento che verrà associato al click
        RaiseEvent EventoControlloCLIKKO(Me)
    End Sub

End Class
