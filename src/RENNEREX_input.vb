''' <summary>
''' A user control that shows one input channel: its name and band on a button, an attenuation or
''' gain caption, and a supply LED with one or two labels for the selected remote supply. Property
''' setters update the visible controls as soon as a value is stored. ATTEN rebuilds the caption,
''' SUPPLYEN switches the LED and labels for non-SAT inputs, and REMOTESUPP fills the labels through
''' SETREMOTESUPP. The constructor and RefreshValues set TYPE before these steps, because every
''' display routine branches on it. A click on the name button is passed on to the owner through an
''' event that carries the instance.
''' </summary>
Public Class RENNEREX_input
    Public nome As String, atten_value, remoteSuppVal As Byte

    Public SupplyEnabled As Boolean '= 0: Disabled  = 1: Enabled
    Public tipo, lte045 As String
    Private splitS() As String

    Public maxatten_value As Byte
    Public ltetype As String 'Indicates the range of LTE value (SAT input)
    Public limitinf, limitsup, limitstart As UInt16
    Public atten_type As String = ""

    Public SAT_slopeSupport As Boolean
    Public SAT_slopeMin, SAT_slopeMax, SAT_slopeValue, SAT_slopeStep As Byte

    Public SAT_attenSupport As Boolean
    Public SAT_attenMin, SAT_attenMax, SAT_attenValue, SAT_attenStep As Byte

    Public SAT_cfgSupport As Boolean
    Public SAT_cfgMin, SAT_cfgMax, SAT_cfgValue As Byte
    Public SAT_ElencoCfg() As String

    Public iamenabled As Byte
    Public FixedEnabled As Boolean


    Public Property ID() As String
        Get
            ID = nome
        End Get
        Set(ByVal value As String)
            nome = value
        End Set
    End Property

    Public Property ATTEN() As Byte
        Get
            ATTEN = atten_value
        End Get
        Set(ByVal value As Byte)
            atten_value = value
            'Modifica #1
            Try
                ' Exceptions from Rebuild are swallowed here, so storing a value never fails even
                ' when the caption cannot be built yet, as happens before TYPE and atten_type are
                ' set.
                Rebuild(value)

            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Sub Rebuild(ByVal ivalue As Byte)
        ' SAT inputs show attenuation and slope together; other bands pick their caption by
        ' atten_type.
        If Me.TYPE <> "SAT" Then
            Select Case Me.atten_type
                Case "onoff"
                    'Modifica per sommare le funzione di atten per mezzo di checkbox in rennerex_matrix
                    If Me.atten_value = maxatten_value Then
                        Me.TextBoxAtten.Text = dCSS.myElencoLingue.getWords("jPREAMP", dCSS.myLingua) & " OFF"
                    Else
                        Me.TextBoxAtten.Text = dCSS.myElencoLingue.getWords("jPREAMP", dCSS.myLingua) & " ON"
                    End If

                Case "atten"
                    ' For example, 12 gives the localized attenuation word followed by " -12dB".
                    Me.TextBoxAtten.Text = dCSS.myElencoLingue.getWords("jATTEN", dCSS.myLingua) & " " & ("-" & ivalue & "dB")
                Case "gain"
                    ' The + binds tighter than &, so the gain number is worked out before
                    ' concatenation. For example, limitstart 0, limitsup 30 and ivalue 10 give
                    ' "... 20dB": a higher attenuation value shows a lower gain.
                    Me.TextBoxAtten.Text = dCSS.myElencoLingue.getWords("jGAIN", dCSS.myLingua) & " " & limitstart + (limitsup - ivalue) & "dB"
                Case Else 'in order to be compatible with preamp controls
                    Me.TextBoxAtten.Text = dCSS.myElencoLingue.getWords("jGAIN", dCSS.myLingua) & " " & limitstart + (limitsup - ivalue) & "dB"

            End Select

        Else 'SAT Impanto testo in gestione 
            ' For example, attenuation 5 and slope 3 give "[-5dB][/3dB]".
            Me.TextBoxAtten.Text = "[-" & ivalue & "dB][/" & SAT_slopeValue & "dB]"
        End If

    End Sub
    Public Property ATTENTYPE() As String
        Get
            ATTENTYPE = atten_type
        End Get
        Set(ByVal value As String)
            atten_type = value
        End Set
    End Property

    Public Property MAXATTEN() As Byte
        Get
            MAXATTEN = maxatten_value
        End Get
        Set(ByVal value As Byte)
            maxatten_value = value
        End Set
    End Property

    Public Property COLOR() As System.Drawing.Color
        Get
            COLOR = Me.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.BackColor = value
        End Set
    End Property

    Public Property SUPPLYEN() As Boolean
        Get
            SUPPLYEN = SupplyEnabled
        End Get
        Set(ByVal value As Boolean)
            SupplyEnabled = value
            'Check if INPUT is type SAT. If not, manage SUPPLY ON form here
            If Me.TYPE <> "SAT" Then
                If SupplyEnabled = True Then
                    Me.PictureBoxSupply.Image = My.Resources._1_ledorange
                    Me.LabelRS1.Visible = True
                    Me.LabelRS2.Visible = True
                Else
                    Me.PictureBoxSupply.Image = My.Resources._1_ledgrey
                    Me.LabelRS1.Visible = False
                    Me.LabelRS2.Visible = False
                End If
            End If
        End Set
    End Property

    Public Property TYPE() As String
        Get
            TYPE = tipo
        End Get
        Set(ByVal value As String)
            tipo = value
        End Set
    End Property

    Public Property REMOTESUPP() As Byte
        Get
            REMOTESUPP = remoteSuppVal
        End Get
        Set(ByVal value As Byte)
            remoteSuppVal = value
            ' The labels are rebuilt at once for the current TYPE, so TYPE must already be set for
            ' the right list to be chosen.
            Call SETREMOTESUPP(value, Me.TYPE)
        End Set
    End Property
    Public Property LTE() As Byte
        Get
            LTE = lte045
        End Get
        Set(ByVal value As Byte)
            lte045 = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the button caption from nome, the band and, for UHF and VHF+UHF, the LTE value. For
    ''' example, nome "IN1" with LTE 5 gives "IN1-UHF(5G)" or "IN1-V+U(5G)". SAT, WB and LB show
    ''' only the name, and any other band text is appended after a dash.
    ''' </summary>
    Public Sub SETNAME(ByVal tipo As String)
        If tipo = "UHF" Then
            Me.ButtonSET.Text = nome & "-" & tipo & "(" & LTE & "G)"
        ElseIf tipo = "VHF" Then
            Me.ButtonSET.Text = nome & "-" & tipo
        ElseIf tipo = "SAT" Then
            Me.ButtonSET.Text = nome
        ElseIf tipo = "WB" Then
            Me.ButtonSET.Text = nome
        ElseIf tipo = "LB" Then
            Me.ButtonSET.Text = nome
        ElseIf tipo = "VHF+UHF" Then
            Me.ButtonSET.Text = nome & "-V+U(" & LTE & "G)"
        Else
            Me.ButtonSET.Text = nome & "-" & tipo
        End If
    End Sub

    Public Sub SETREMOTESUPP(ByVal valore As Byte, tipo As String)
        'Chiamata da Input_init del CSS interpreter
        'Sistema una label dell'input type per notificare quale alimentazione è selezionata
        Dim ElencoSAT() As String = {"DC-OFF", "13V-0KHz", "13V-22KHz", "18V-0KHz", "18V-22KHz"}
        Dim ElencoSUP() As String = {"12V", "24V"}
        Dim ElencoSUPwb() As String = {"13V", "18V"}

        Try
            If tipo = "SAT" Then
                ' A nonzero byte counts as True, so 0 means DC-OFF and 1 to 4 pick a voltage and
                ' tone pair.
                If valore Then 'Supply ENABLED

                    ' Each entry is split at the dash into voltage and tone, for example
                    ' "18V-22KHz" into "18V" and "22KHz".
                    Dim splitS() As String = ElencoSAT(valore).Split("-")
                    LabelRS1.Text = splitS(0)
                    LabelRS2.Text = splitS(1)
                    LabelRS1.Visible = True
                    LabelRS2.Visible = True

                    'Check if INPUT is type SAT. If not, manage SUPPLY ON form here
                    PictureBoxSupply.Image = My.Resources._1_ledorange

                Else 'Supply DISABLED

                    LabelRS1.Visible = False
                    LabelRS2.Visible = False
                    PictureBoxSupply.Image = My.Resources._1_ledgrey
                End If
            ElseIf tipo = "WB" Then
                ' WB uses index 0 for 13V and 1 for 18V, and other bands use 0 for 12V and 1 for
                ' 24V. Any index outside a list raises an exception that ends in the message box
                ' below.
                LabelRS1.Text = ElencoSUPwb(valore)
                LabelRS2.Text = ""
            Else
                LabelRS1.Text = ElencoSUP(valore)
                LabelRS2.Text = ""

            End If
        Catch ex As Exception
            MsgBox("ERROR in RENNEREX_Input SETREMOTESUPP procedure: " & tipo & "-" & valore)
        End Try
    End Sub

    Public Function GET_TYPEN() As Byte
        ' Gives the band code used by RefreshValues, from 0 for VHF to 5 for VHF+UHF. An unknown
        ' type also gives 0.
        Select Case Me.TYPE
            Case "VHF"
                GET_TYPEN = 0
            Case "UHF"
                GET_TYPEN = 1
            Case "SAT"
                GET_TYPEN = 2
            Case "WB"
                GET_TYPEN = 3
            Case "LB"
                GET_TYPEN = 4
            Case "VHF+UHF"
                GET_TYPEN = 5
            Case Else
                GET_TYPEN = 0
        End Select
    End Function

    Public Function GETSUPPLYEN() As Byte
        ' For SAT the supply state is the configuration index from 0 to 4. Other bands report 1 or
        ' 0 from the SUPPLYEN flag.
        If Me.TYPE = "SAT" Then
            GETSUPPLYEN = Me.SAT_cfgValue
        Else
            If Me.SUPPLYEN = True Then
                GETSUPPLYEN = 1
            Else
                GETSUPPLYEN = 0
            End If
        End If

    End Function

    Public Property SUPPLYVISIBLE() As Boolean
        Get
            SUPPLYVISIBLE = Me.PictureBoxSupply.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.PictureBoxSupply.Visible = value
        End Set

    End Property

    Public Property ATTENVISIBLE() As Boolean
        Get
            ATTENVISIBLE = Me.TextBoxAtten.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.TextBoxAtten.Visible = value
        End Set

    End Property

    Public Property ISENABLED() As Byte
        Get
            ISENABLED = iamenabled
        End Get
        Set(ByVal value As Byte)
            ' The outcome depends only on FixedEnabled: the input is shown and enabled with state
            ' 1, or hidden and disabled with state 0.
            If FixedEnabled = True Then
                iamenabled = 1
                Me.Visible = True
                Me.Enabled = True
            Else
                iamenabled = 0 'Ormai inutilizzato
                Me.Visible = False
                Me.Enabled = False
            End If
        End Set
    End Property

    Public Property GETENABLED() As Byte
        Get
            GETENABLED = iamenabled
        End Get
        Set(value As Byte)

        End Set
    End Property

    Public Sub New(ByVal _id As String, ByVal _enabled As Boolean, ByVal _atten As Byte, ByVal _supplyen As Boolean, ByVal _type As String, ByVal _remoteS As Byte, ByVal _lte As Byte, ByVal _color As System.Drawing.Color, ByVal _position As System.Drawing.Point, ByVal _maxatten As Byte, ByVal _limitinf As UInt16, ByVal _limitsup As UInt16, _limitstart As UInt16, _attentype As String, ByVal _ltetype As String)
        Call InitializeComponent()
        limitinf = _limitinf
        limitsup = _limitsup
        limitstart = _limitstart


        Me.ID = _id
        ' Assigned here before TYPE and atten_type exist, then assigned again below once they are
        ' set, so the final caption matches the real type.
        Me.ATTEN = _atten
        Me.SUPPLYEN = _supplyen
        Me.TYPE = _type
        Me.LTE = _lte
        Me.COLOR = _color
        ' Set after TYPE so SETREMOTESUPP picks the list for this band.
        Me.REMOTESUPP = _remoteS
        Me.MAXATTEN = _maxatten

        Me.atten_type = _attentype

        Me.ltetype = _ltetype

        ' For SAT, the LTE, attenuation and remote supply arguments are also kept as the slope,
        ' attenuation and configuration values.
        If Me.TYPE = "SAT" Then
            Me.SAT_slopeValue = _lte
            Me.SAT_attenValue = _atten
            Me.SAT_cfgValue = _remoteS
        End If
        Me.ATTEN = _atten

        SETNAME(Me.TYPE)

        ' FixedEnabled must be set before ISENABLED, because that setter reads it.
        Me.FixedEnabled = _enabled
        Me.ISENABLED = _enabled
        Me.Location = New Point(_position.X, _position.Y)
    End Sub


    Public Sub RefreshValues(ByVal _enabled As Byte, ByVal _type As Byte, ByVal _rmtspl_en As Byte, ByVal _rmtsupp As Byte, ByVal _atten As Byte, ByVal _lte As Byte)

        ' Reverses GET_TYPEN, except that an unknown code becomes "LB" and not "VHF".
        Select Case _type
            Case 0
                Me.TYPE = "VHF"
            Case 1
                Me.TYPE = "UHF"
            Case 2
                Me.TYPE = "SAT"
                Me.SAT_slopeValue = _lte
                Me.SAT_attenValue = _atten
                ' For SAT, _rmtspl_en carries the configuration index, not an on/off flag, and the
                ' labels are rebuilt from it at once.
                Me.SAT_cfgValue = _rmtspl_en
                Call SETREMOTESUPP(Me.SAT_cfgValue, Me.TYPE)

            Case 3
                Me.TYPE = "WB"
            Case 4
                Me.TYPE = "LB"
            Case 5
                Me.TYPE = "VHF+UHF"
            Case Else
                Me.TYPE = "LB"
        End Select

        ' Any nonzero byte turns the supply on. For SAT this only stores the flag.
        Me.SUPPLYEN = _rmtspl_en
        Me.ATTEN = _atten 'prima era lte
        Me.LTE = _lte
        ' SAT inputs skip this because their labels were already set from the configuration index
        ' above.
        If Me.TYPE <> "SAT" Then Me.REMOTESUPP = _rmtsupp


        Call SETNAME(Me.TYPE)
        Me.Rebuild(_atten)
        ' Runs last, so visibility still follows FixedEnabled after all values have been
        ' refreshed.
        Me.ISENABLED = _enabled


    End Sub


#Region "INPUT BUTTON click"
    ''' <summary>
    ''' Evento per andare poi in GEstione codice RENNEREX_MAtrix nella CORRISPONDENTE sub
    ''' </summary>
    ''' <param name="sender">instanza dentro il quale è avvenuto l'evento de quale porto l'ID</param>
    ''' <remarks></remarks>
    Public Event EventoInputCLIKKO_SET(ByVal sender As Object)

    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonSET.Click
        ' The instance is passed as sender so the handler can tell which input was clicked.
        RaiseEvent EventoInputCLIKKO_SET(Me)
    End Sub

    Private Sub ButtonSupply_Click(sender As Object, e As EventArgs) Handles PictureBoxSupply.MouseDown
        ' The LED looks pressed while the mouse button is down, and MouseUp restores it.
        Me.PictureBoxSupply.BorderStyle = BorderStyle.Fixed3D

    End Sub
    Private Sub PictureBoxSupply_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBoxSupply.MouseUp
        Me.PictureBoxSupply.BorderStyle = BorderStyle.None

        'Toggle property

        'Check if INPUT is type SAT. If not, manage SUPPLY ON form here
        If Me.TYPE <> "SAT" Then
            ' Releasing the mouse on a non-SAT input toggles the supply. SAT inputs are left
            ' unchanged.
            Me.SUPPLYEN = Not (SUPPLYEN)
            If Me.SUPPLYEN = True Then
                LabelRS1.Visible = True
                LabelRS2.Visible = True
            Else
                LabelRS1.Visible = False
                LabelRS2.Visible = False
            End If
        End If

    End Sub


#End Region

End Class
