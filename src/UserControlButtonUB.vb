Namespace Global.LEM_Controls

    ''' <summary>
    ''' Casella di una user band (28x30): il numero (TESTO) sul colore della sua uscita (COLORE).
    ''' ID è l'indice della user band.
    ''' </summary>
    Public Class UserControlButtonUB
        Inherits UserControl

        Private LabelUB As New Label

        Public Property ID As Byte

        Public Sub New()
            LabelUB.Dock = DockStyle.Fill
            LabelUB.TextAlign = ContentAlignment.MiddleCenter
            LabelUB.BorderStyle = BorderStyle.FixedSingle
            Me.Controls.Add(LabelUB)
            Me.Size = New Size(28, 30)
        End Sub

        Public Property TESTO As String
            Get
                Return LabelUB.Text
            End Get
            Set(ByVal value As String)
                LabelUB.Text = value
            End Set
        End Property

        Public Property COLORE As Color
            Get
                Return LabelUB.BackColor
            End Get
            Set(ByVal value As Color)
                LabelUB.BackColor = value
            End Set
        End Property

    End Class

End Namespace
