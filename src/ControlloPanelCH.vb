Namespace Global.LEM_Controls

    ''' <summary>
    ''' Cella di un filtro ("F01".."F10", 70x150): in alto il nome (LABEL), sotto i canali (TBCH,
    ''' "OFF" o "SS-EE") e l'attenuazione (GBAT, "0dB".."-30dB" o "OFF") che l'utente cambia con le
    ''' frecce. Il click sul nome o sui canali emette EventoPulsantePremuto; il cambio di
    ''' attenuazione fatto dall'utente emette EventoCambioAtten, quello fatto dal codice no.
    ''' Overlap colora di rosso i canali.
    ''' </summary>
    Public Class ControlloPanelCH
        Inherits UserControl

        Public Event EventoPulsantePremuto(ByVal sender As Object)
        Public Event EventoCambioAtten(ByVal sender As Object)

        Private WithEvents LabelF As New Label
        Private WithEvents LabelCH As New Label
        Private GroupBoxAT As New GroupBox
        Private WithEvents DomainUpDownAT As New DomainUpDown
        Private _colorTBCH As Color = SystemColors.Control
        Private _overlap As Boolean
        'True mentre GBAT è impostato dal codice
        Private daCodice As Boolean

        Public Property BUTTON As Boolean

        Public Sub New()
            Dim fontCella As New Font("Microsoft Sans Serif", 11.25!, FontStyle.Bold)
            LabelF.Dock = DockStyle.Top
            LabelF.Height = 30
            LabelF.TextAlign = ContentAlignment.MiddleCenter
            LabelF.Font = fontCella
            LabelCH.Dock = DockStyle.Top
            LabelCH.Height = 66
            LabelCH.BorderStyle = BorderStyle.FixedSingle
            LabelCH.TextAlign = ContentAlignment.MiddleCenter
            LabelCH.Font = fontCella
            DomainUpDownAT.Items.Add("0dB")
            For n As Integer = 1 To 30
                DomainUpDownAT.Items.Add("-" & n & "dB")
            Next
            DomainUpDownAT.Items.Add("OFF")
            DomainUpDownAT.ReadOnly = True
            DomainUpDownAT.TextAlign = HorizontalAlignment.Center
            DomainUpDownAT.Dock = DockStyle.Top
            GroupBoxAT.Text = "dB"
            GroupBoxAT.Dock = DockStyle.Fill
            GroupBoxAT.Controls.Add(DomainUpDownAT)
            Me.Controls.Add(GroupBoxAT)
            Me.Controls.Add(LabelCH)
            Me.Controls.Add(LabelF)
            Me.Size = New Size(70, 150)
            Me.GBAT = "OFF"
            Me.TBCH = "OFF"
        End Sub

        'Nome del filtro ("F01".."F10")
        Public Property LABEL As String
            Get
                Return LabelF.Text
            End Get
            Set(ByVal value As String)
                LabelF.Text = value
            End Set
        End Property

        'Canali del filtro: "OFF" o "SS-EE"
        Public Property TBCH As String
            Get
                Return LabelCH.Text
            End Get
            Set(ByVal value As String)
                LabelCH.Text = value
            End Set
        End Property

        'Attenuazione del filtro; impostata dal codice non emette EventoCambioAtten
        Public Property GBAT As String
            Get
                Return DomainUpDownAT.Text
            End Get
            Set(ByVal value As String)
                daCodice = True
                Dim i As Integer = DomainUpDownAT.Items.IndexOf(value)
                If i >= 0 Then
                    DomainUpDownAT.SelectedIndex = i
                Else
                    DomainUpDownAT.Text = value
                End If
                daCodice = False
            End Set
        End Property

        Public Property ColorTBCH As Color
            Get
                Return _colorTBCH
            End Get
            Set(ByVal value As Color)
                _colorTBCH = value
                Colora()
            End Set
        End Property

        Public Property ColorGBAT As Color
            Get
                Return GroupBoxAT.BackColor
            End Get
            Set(ByVal value As Color)
                GroupBoxAT.BackColor = value
                DomainUpDownAT.BackColor = value
            End Set
        End Property

        'Avviso di sovrapposizione: i canali diventano rossi
        Public Property Overlap As Boolean
            Get
                Return _overlap
            End Get
            Set(ByVal value As Boolean)
                _overlap = value
                Colora()
            End Set
        End Property

        Private Sub Colora()
            LabelCH.BackColor = If(_overlap, Color.Red, _colorTBCH)
            LabelCH.ForeColor = If(_overlap, Color.White, SystemColors.ControlText)
        End Sub

        Private Sub DomainUpDownAT_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DomainUpDownAT.SelectedItemChanged
            If Not daCodice Then RaiseEvent EventoCambioAtten(Me)
        End Sub

        Private Sub Cella_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click, LabelF.Click, LabelCH.Click
            ' Mono keeps the mouse grabbed by the clicked label until Click returns: let it go, so the
            ' channel window the handler shows (and waits for) gets the clicks, as on Windows
            CType(sender, Control).Capture = False
            RaiseEvent EventoPulsantePremuto(Me)
        End Sub

    End Class

End Namespace
