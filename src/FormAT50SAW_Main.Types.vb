Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDownAdjust.SelectedItemChanged
        ' The conversion runs only once VarGlobali.loaded is set, so earlier selection changes
        ' leave TextBoxDIV untouched.
        If VarGlobali.loaded Then
            Dim g As Int16
            Dim h As Byte = 10
            ' Index 10 is the zero point, and each step away from it moves the divider by 13.
            g = CShort(13 * (DomainUpDownAdjust.SelectedIndex - h))
            ' Index 10 gives 400, index 0 gives 530 and index 12 gives 374. With no selection
            ' (index -1) it gives 543.
            TextBoxDIV.Text = CStr(400 - g)
        End If
    End Sub

    ' TYPES - - - - - - - - - - - - - - - - - - - - - - - - - - - -
    'Table for attenuations
    Public Structure ATT
        Public NSEL As Byte
        Public VALUE As Byte
    End Structure
    Public Structure CELLE
        Public nCella As Byte
        Public StartCH As Byte
        Public StopCH As Byte
        Public Atten As Byte
    End Structure

    ''' <summary>
    ''' In a new instance the array fields are Nothing and must be allocated before use.
    ''' </summary>
    Public Structure CFGAT50SAW
        Public TELEALIM() As Byte
        Public CFG As Byte
        Public SUPPLY24 As Byte
        Public ATTENUATORI() As Byte
        Public STARTCH() As Byte
        Public STOPCH() As Byte
        Public ATTENCH() As Byte
        Public AUTOLEVELING As Byte     'Attenuation autoleveling enabled
        Public PSWUSER As Int16         ' password utente
        Public PSWGLOBAL As Int16       'password global
        Public SATtelealim As Byte      'Rigenerato dal satellitare
        Public SATcfg As Byte           'Rigenerato dal satellitare
        Public ATT20DB As Byte          'attenuator of 20 dB
        Public HWREV As Byte            'letter of revision
        Public FWREV As Byte            'number of revision
        Public SERIAL As Int16          'serial number
        Public LTE As Byte              'board with LTE
    End Structure


End Class
