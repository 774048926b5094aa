''' <summary>
''' Shows and edits one unit's settings: remote-panel supply, LTE band mode, PPLL threshold and VHF
''' attenuation, each held in a public field and mirrored in a combo box or numeric spinner.
''' Property setters write the field and push it to the control. The control handlers read the
''' control back through the same properties, so the field and the control stay in step whichever
''' side changes. Changes to supply and LTE mode are announced through EventoCHANGE_RMTSUPP and
''' EventoCHANGE_LTE, with the instance as sender, so listeners read the new value from its
''' properties. The constructor must run InitializeComponent before any property is assigned,
''' because every setter touches a control.
''' </summary>
Public Class LEM_plus
    '***************ESPOSIZIONE PROPRIETA'
    Public nome As String           'NOME LEM
    Public rmtsply As Byte          '0=12V 1=24V
    Public lte0g4g5g As Byte        '0=0G 4=4G 5=5G
    Public lthres As Byte
    Public support0G As Boolean
    Public lvhfatten As Byte
    Public lvhfsupport As Boolean
    '****************PROPRIETA'
    Public Property ID() As String
        Get
            Return nome
        End Get
        Set(ByVal _nome As String)
            nome = _nome
        End Set
    End Property
    Public Property RMTSUPP() As Byte
        Get
            Return rmtsply
        End Get
        Set(ByVal _rmtsup As Byte)
            rmtsply = _rmtsup
            ' The byte is used directly as the combo index, so 0 picks the first entry and 1 the
            ' second. When the index changes, SelectedIndexChanged runs ComboSUPP_Change, so a
            ' programmatic set, including RefreshValues, also raises EventoCHANGE_RMTSUPP.
            ComboBoxRMTSUPP.SelectedIndex = _rmtsup
        End Set
    End Property

    Public Property LTE() As Byte
        Get
            Return lte0g4g5g
        End Get
        Set(ByVal _0g4g5g As Byte)
            lte0g4g5g = _0g4g5g
            ' A value other than 0, 4 or 5 is still stored in lte0g4g5g before the message box
            ' appears. For example, LTE = 3 keeps 3 and leaves the combo selection as it was.
            If _0g4g5g = 0 Then
                ComboBoxLTE.SelectedItem = "0G (21-69)"
            ElseIf _0g4g5g = 4 Then
                ComboBoxLTE.SelectedItem = "4G (21-60)"
            ElseIf _0g4g5g = 5 Then
                ComboBoxLTE.SelectedItem = "5G (21-48)"
            Else : MsgBox("NOT VALID LTE")

            End If
        End Set
    End Property
    Public Property LTEVISIBLE() As Boolean
        Set(ByVal _visible As Boolean)
            ComboBoxLTE.Visible = _visible
            LabelLTE.Visible = _visible
        End Set
        Get
            Return ComboBoxLTE.Visible
        End Get
    End Property

    Public Property VHFSUPPORT() As Boolean
        Get
            Return lvhfsupport
        End Get
        Set(ByVal _supp As Boolean)
            ' lvhfsupport is set here and in the constructor, which also shows or hides the VHF
            ' controls.
            lvhfsupport = _supp
            If _supp = True Then
                NumericUpDownAttenVHF.Visible = True
                LabelAttenvhf.Visible = True
                Label3.Visible = True
            Else
                NumericUpDownAttenVHF.Visible = False
                LabelAttenvhf.Visible = False
                Label3.Visible = False
            End If
        End Set
    End Property
    Public Property VHFATTEN() As Byte
        Set(ByVal _atten As Byte)
            lvhfatten = _atten
            ' NumericUpDown.Value must lie within Minimum..Maximum, so the range has to be set
            ' first. ValueChanged then calls back into this setter, and that repeat stops because
            ' the value no longer changes.
            NumericUpDownAttenVHF.Value = _atten
        End Set
        Get
            Return lvhfatten
        End Get
    End Property
    Public Property THRES() As Byte
        Set(ByVal _thres As Byte)
            lthres = _thres
            NumericUpDownTHRES.Value = _thres
        End Set
        Get
            Return lthres
        End Get
    End Property
    Public Property NOMEPRODOTTO() As String
        Set(ByVal _prod As String)
            TextBoxProdotto.Text = _prod
        End Set
        Get
            Return TextBoxProdotto.Text
        End Get
    End Property
    Public Property SUPPORT_0G() As Boolean
        Set(ByVal _support As Boolean)
            If _support = False Then
                ComboBoxLTE.Items.Remove("0G (21-69)")
                support0G = False
            Else
                ' Re-inserting at index 0 keeps 0G as the first entry. The Contains check prevents
                ' a duplicate.
                If Not ComboBoxLTE.Items.Contains("0G (21-69)") Then ComboBoxLTE.Items.Insert(0, "0G (21-69)")
                ComboBoxLTE.ItemHeight = 1
                support0G = True
            End If
        End Set
        Get
            Return support0G
        End Get
    End Property
    Public Sub New(ByVal _id As String, ByVal _rmtsply As Byte, ByVal _lte As Byte, ByVal _color As Color, ByVal _position As Point, ByVal _0gsupport As Boolean, ByVal _4gsupport As Boolean, ByVal _5gsupport As Boolean, ByVal _thresmin As Byte, ByVal _thresmax As Byte, ByVal _thres As Byte, ByVal _vhfindipsupport As Boolean, ByVal _vhf_inf As Byte, ByVal _vhf_sup As Byte, ByVal _vhf_default As Byte)
        '************ENTRA SUBITO
        InitializeComponent()
        '***********PROPRIETA' INIZIALI
        ID = _id
        RMTSUPP = _rmtsply
        LTE = _lte
        ' The limits come before THRES because the spinner rejects values outside its range. For
        ' example, min 10, max 40, thres 25 works; setting thres 25 while the max is still lower
        ' would fail.
        NumericUpDownTHRES.Minimum = _thresmin
        NumericUpDownTHRES.Maximum = _thresmax
        THRES = _thres
        NumericUpDownAttenVHF.Minimum = _vhf_inf
        NumericUpDownAttenVHF.Maximum = _vhf_sup
        ' This writes the control directly, and its ValueChanged handler is what copies the value
        ' into lvhfatten.
        NumericUpDownAttenVHF.Value = _vhf_default
        lvhfsupport = _vhfindipsupport
        If _vhfindipsupport = True Then
            NumericUpDownAttenVHF.Visible = True
            LabelAttenvhf.Visible = True
            Label3.Visible = True
        Else
            NumericUpDownAttenVHF.Visible = False
            LabelAttenvhf.Visible = False
            Label3.Visible = False
        End If
        BackColor = _color
        Location = New Point(_position.X, _position.Y)
        'se non supporta 0G lo tolgo dalla combo
        If _0gsupport = False Then
            ComboBoxLTE.Items.Remove("0G (21-69)")
            support0G = False
        Else
            support0G = True
        End If
        If _4gsupport = False Then ComboBoxLTE.Items.Remove("4G (21-60)")
        If _5gsupport = False Then ComboBoxLTE.Items.Remove("5G (21-48)")

        ' The product name comes from the application settings, not from a constructor argument.
        TextBoxProdotto.Text = My.Settings.PRODOTTO

    End Sub

    '********SERVE UN METODO PER LE REFRESH DELLE PROPRIETA'**********
    Public Sub RefreshValues(ByVal _rmtsupp As Byte)
        ' Only the supply is refreshed. Through the combo handler it can raise
        ' EventoCHANGE_RMTSUPP.
        RMTSUPP = _rmtsupp
    End Sub
    '******************DEFINISCO EVENTI**********************
    'Evento quando cambio l'alimentazione del reomte pannel
    Public Event EventoCHANGE_RMTSUPP(ByVal sender)
    Public Event EventoCHANGE_LTE(ByVal sender)
    '*********************METODI MODIFICA PARAMETRI IN CENTRALE
    'alimentazione remote pannel
    Private Sub ComboSUPP_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRMTSUPP.SelectedIndexChanged
        RMTSUPP = ComboBoxRMTSUPP.SelectedIndex
        RaiseEvent EventoCHANGE_RMTSUPP(Me)   'sto lanciando un evento cambio supporto che verrà ascoltato dalla centrale
    End Sub
    'LTE MODE
    Private Sub ComboLTE_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLTE.SelectedIndexChanged
        ' The item text is mapped back to 0, 4 or 5. If nothing matches, LTE keeps its old value,
        ' but the event below is still raised.
        If ComboBoxLTE.SelectedItem = "0G (21-69)" Then
            LTE = 0
        ElseIf sender.selecteditem = "4G (21-60)" Then
            LTE = 4
        ElseIf sender.selecteditem = "5G (21-48)" Then
            LTE = 5
        End If
        RaiseEvent EventoCHANGE_LTE(Me)
    End Sub
    'LIVELLO THRESHOLD PPLL
    Private Sub NumericUpDownTHRES_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTHRES.ValueChanged
        ' The spinner's Decimal value is converted implicitly to Byte, so its range must fit
        ' 0..255.
        THRES = NumericUpDownTHRES.Value
    End Sub
    'ATTENUAZIONE VHF
    Private Sub NumericUpDownVHFATTEN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownAttenVHF.ValueChanged
        VHFATTEN = NumericUpDownAttenVHF.Value
    End Sub

    ''' <summary>
    ''' The new range is applied before the value so that the value is checked against the new
    ''' limits.
    ''' </summary>
    Public Sub ChangeVHFvalues(ByVal inf As Byte, ByVal sup As Byte, ByVal value As Byte)

        NumericUpDownAttenVHF.Minimum = inf
        NumericUpDownAttenVHF.Maximum = sup
        NumericUpDownAttenVHF.Value = value
    End Sub

    ''' <summary>
    ''' The strings go, in order, to the supply label, the threshold label and the VHF attenuation
    ''' label.
    ''' </summary>
    Public Sub ChangeLabels(ByVal str1 As String, ByVal str2 As String, ByVal str3 As String)
        LabelRS.Text = str1
        LabelTH1.Text = str2
        LabelAttenvhf.Text = str3
    End Sub
End Class
