Imports System.Xml.Serialization

''' <summary>
''' What the BCM4554 window (FormBCM4554_Main) and its production test (FormBCM4554_debug) share: the
''' device's configuration.
''' </summary>
Public Module Module_BCM4554

    ''' <summary>
    ''' The configuration record of the device, as the bytes its flash and a configuration file hold.
    ''' The XML file shows them in hexadecimal.
    ''' </summary>
    <Serializable()>
    Public Structure BCM4554_CONFIG
        <XmlElement(DataType:="hexBinary")>
        Public Dati() As Byte

        ''' <summary>The length of the record in bytes.</summary>
        Public Function GetLenght() As UInt16
            Return 64
        End Function

        ''' <summary>The record as GetLenght bytes (zeros where nothing was read or loaded).</summary>
        Public Function FromStruct2Bytes() As Byte()
            Dim b(GetLenght() - 1) As Byte
            If Dati IsNot Nothing Then Array.Copy(Dati, b, Math.Min(Dati.Length, b.Length))
            Return b
        End Function
    End Structure

End Module
