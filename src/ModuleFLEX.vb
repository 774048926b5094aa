' Holds the modulator's settings, its encoder channels and the text commands sent to it, all as
' public module-level state that any code in the project can read and change. MODULATORE holds one
' set of modulator parameters and ENCODER holds the entries for each encoder channel.
Imports System.IO
Imports System.Web.Script.Serialization

Module ModuleFLEX
    ' Definizione della struttura dei parametri da impostare nel modulatore (Programmato su File)
    Public Structure CFGFLEXMOD
        Public Modulazione As Byte
        Public CH As Byte
        Public Costellaz As Byte
        Public Carrier As Byte
        Public fec As Byte
        Public Tg As Byte
        Public BW As Byte
        Public Power As Byte
        Public Password As UInt16
        Public gPassword As UInt16
        Public Canalizz As Byte
        Public EncResolution As Byte
        Public EncBitrate As Byte
        Public Nserie As UInt16
        Public RelHW As Byte
        Public RelFW As Byte
        Public RelFPGA As String
        Public TSID As UInt16
        Public ONID As UInt16
        Public NID As UInt16
        ''' <summary>
        ''' In a newly declared structure, the String fields such as Name and RelFPGA start as
        ''' Nothing, not as an empty string, while the numeric fields start at zero.
        ''' </summary>
        Public Name As String
        Public PDSD As UInt16

    End Structure

    ' Definizione della struttura dei canali da impostare dentro al modulatore (Programmato su File)
    Public Structure CFGENCODER
        Public Presence As Byte
        Public LCN As UInt16
        Public Vstd As Byte
        Public Vaspect As Byte
        Public Abitrate As Byte
        Public Astd As Byte
        Public Source As Byte
        Public SID As UInt16
        Public Name As String
    End Structure

    'Dichiarazione delle impostazioni di default
    Public MODULATORE As CFGFLEXMOD

    ' Dichiarazione dei comandi da mandare al modulatore
    Public C_SAVE As String = "save"
    Public C_CLEAR As String = "clear"
    Public C_REBOOT As String = "reboot"
    Public C_GETFWVERSION As String = "getfwversion"
    Public C_SYSTEMINFO As String = "systeminfo"
    ''' <summary>
    ''' Commands like this one end in a space, so a value joined with &amp; stays separated from the
    ''' command word; entries such as C_ONID or C_NITPARMS have no trailing space.
    ''' </summary>
    Public C_FREQ As String = "freq "
    Public C_SPECT As String = "spect "
    Public C_CONST As String = "const "
    Public C_CARR As String = "carr "
    Public C_FEC As String = "fec "
    Public C_GUARD As String = "guard "
    Public C_CHBW As String = "chbw "
    Public C_POWER As String = "power "
    Public C_ENCPRESENCE As String = "encpresence "
    Public C_ENCBITRATE As String = "encbitrate "
    Public C_ENCRESOLUTION As String = "encresolution "
    Public C_ENCVIDEOSTANDARD As String = "encvideostandard "
    Public C_ENCAUDIOPARMS As String = "encaudioparms "
    Public C_ONID As String = "onid"
    Public C_TSID As String = "tsid"
    Public C_PDSD As String = "privspec"
    Public C_NITPARMS As String = "nitparms"
    Public C_SERVICEPARMS As String = "serviceparms"
    Public C_ENCDISABLEDMASK As String = "encdisabledmask "
    Public C_LCNMODE As String = "LCNMode "

    ''' <summary>
    ''' The upper bound is 4, so the array has five elements, indexed 0 to 4.
    ''' </summary>
    Public ENCODER(4) As CFGENCODER
End Module
