' Plain property classes give the shape of a product catalog, with property names matching JSON
' keys. ElencoPRODOTTIjson holds an array of jPRODUCT. Each product combines graphic and core
' blocks, capability blocks, an Input array and one Output, which carries its own Atten, VHF,
' Slope and Thres blocks. Lookup helpers on the catalog and on each product scan these arrays in
' order and return the first match, or a sentinel (Nothing or 255) when nothing matches. They
' expect the arrays and nested blocks to be filled; if one is Nothing, the call raises
' NullReferenceException.
Imports Newtonsoft.Json

Module Module_JSON_DSP

    Public Class Graphic
        Public Property header As String
        Public Property page As Integer
        Public Property row As Integer
        Public Property column As Integer
        Public Property icon As String
        Public Property form2open As String
        Public Property isnew As Boolean
        Public Property isvisible As Boolean
    End Class

    Public Class Core
        Public Property PRODOTTO As String
        Public Property product As String
        Public Property usb As Integer
        Public Property extension As String
        Public Property nslot As Integer
        Public Property upgrade As String
        Public Property upgstep As Integer
    End Class

    Public Class Remotesupp
        Public Property support As Boolean
        Public Property values As Integer()

        ''' <summary>
        ''' Returns values.Length narrowed to UInt16, so values must not be Nothing.
        ''' </summary>
        Public Function GetSupplyLenght() As UInt16
            Return values.Length
        End Function

        ''' <summary>
        ''' Returns the array reference itself, so a caller that changes its elements changes this
        ''' object's values.
        ''' </summary>
        Public Function GetSupplyValues() As Integer()
            Return values
        End Function

    End Class

    Public Class LTE
        Public Property supportLTE As Boolean
        Public Property typeLTE As String
    End Class

    Public Class Autolev
        Public Property support As Boolean
        Public Property min As Integer
        Public Property max As Integer
        Public Property def As Integer
        Public Property fwmin As Integer
    End Class

    Public Class Autotun
        Public Property support As Boolean
        Public Property fwmin As Integer
        Public Property min As Integer
        Public Property max As Integer
    End Class

    Public Class Functions
        Public Property autotuningSupport As Boolean
        Public Property monitorSupport As Boolean
        Public Property fastagcSupport As Boolean
        Public Property add2chSupport As Boolean
        Public Property bwSupport As Boolean
    End Class

    Public Class Input
        Public Property id As Integer
        Public Property name As String
        Public Property enabled As Boolean
        Public Property type As String
        Public Property VoU As String
        Public Property dcSupport As Boolean
        Public Property attenSupport As Boolean
        Public Property attenMin As Integer
        Public Property attenMax As Integer
        Public Property attenStep As Integer
        Public Property attenType As String
        Public Property attenFloor As Integer
        Public Property color As String
        Public Property coord As Integer()
        Public Property position As String
        Public Property polSupport As Boolean
        Public Property pol As String()
        Public Property slopeSupport As Boolean
        Public Property slopeMin As Integer
        Public Property slopeMax As Integer
        Public Property slopeStep As Integer
    End Class

    Public Class Atten
        Public Property attenSupport As Boolean
        Public Property attenMin As Integer
        Public Property attenMax As Integer
        Public Property attenStep As Integer
        Public Property levelFloor As Integer
        Public Property attenDefault As Integer
    End Class

    Public Class VHF
        Public Property vhfSupport As Boolean
        Public Property vhfMin As Integer
        Public Property vhfMax As Integer
        Public Property vhfStep As Integer
    End Class

    Public Class Slope
        Public Property slopeSupport As Boolean
        Public Property slopeMin As Integer
        Public Property slopeMax As Integer
        Public Property slopeStep As Integer
    End Class

    Public Class Thres
        Public Property thresSupport As Boolean
        Public Property thresMin As Integer
        Public Property thresMax As Integer
        Public Property thresStep As Integer
    End Class

    Public Class Output
        Public Property name As String
        Public Property color As String
        Public Property verse As Boolean
        Public Property coord As Integer()
        ''' <summary>
        ''' These properties share their names with their types, so each type is qualified with the
        ''' module name.
        ''' </summary>
        Public Property Atten As Module_JSON_DSP.Atten
        Public Property VHF As Module_JSON_DSP.VHF
        Public Property Slope As Module_JSON_DSP.Slope
        Public Property Thres As Module_JSON_DSP.Thres
        Public Property maxOutCH As Integer
    End Class

    Public Class jPRODUCT
        Public Property id As Integer
        Public Property reset As String
        Public Property graphic As Module_JSON_DSP.Graphic
        Public Property core As Module_JSON_DSP.Core
        Public Property remotesupp As Module_JSON_DSP.Remotesupp
        Public Property LTE As Module_JSON_DSP.LTE
        Public Property autolev As Module_JSON_DSP.Autolev
        Public Property autotun As Module_JSON_DSP.Autotun
        Public Property functions As Module_JSON_DSP.Functions
        Public Property inputs As Module_JSON_DSP.Input()
        Public Property output As Module_JSON_DSP.Output


        ''' <summary>
        ''' Returns the number of inputs narrowed to UInt16; it fails if inputs is Nothing.
        ''' </summary>
        Public Function GetInputsNbr() As UInt16
            Return inputs.Length
        End Function

        ''' <summary>
        ''' Compares each input's name with xname in array order and returns the first Input that
        ''' matches, or Nothing if none does.
        ''' </summary>
        Public Function GetInputbyName(ByVal xname As String) As Module_JSON_DSP.Input
            For i As Integer = 0 To inputs.Length - 1
                If inputs(i).name = xname Then Return inputs(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the first Input whose id equals xid, which is the object itself and not its
        ''' position, or Nothing when no id matches.
        ''' </summary>
        Public Function GetInputIndexFromId(ByVal xid As UInt16) As Module_JSON_DSP.Input
            For i As Integer = 0 To inputs.Length - 1
                If inputs(i).id = xid Then Return inputs(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the array position of the first input with a matching name, or &amp;HFF (255)
        ''' when none matches; e.g. with names ["A","B"], "B" gives 1 and "C" gives 255.
        ''' </summary>
        Public Function GetInputIndexFromName(ByVal xname As String) As UInt16
            For i As Integer = 0 To inputs.Length - 1
                If inputs(i).name = xname Then Return i
            Next
            Return &HFF
        End Function

        ''' <summary>
        ''' Counts the inputs whose position string equals dove exactly; it returns 0 when none
        ''' match or when inputs is empty.
        ''' </summary>
        Public Function GetNbrTB(ByVal dove As String) As UInt16
            GetNbrTB = 0
            For i As Integer = 0 To inputs.Length - 1
                If inputs(i).position = dove Then GetNbrTB = GetNbrTB + 1
            Next
        End Function

        ''' <summary>
        ''' Expects "#RRGGBB": it skips the first character and parses three two-digit hex pairs, so
        ''' "#FF8000" gives r=255, g=128, b=0 with full alpha. A string shorter than seven
        ''' characters makes Substring throw.
        ''' </summary>
        Public Function GetColorRGB(ByVal rgb As String) As Drawing.Color
            Dim r As Integer = Convert.ToUInt16(rgb.Substring(1, 2), 16)
            Dim g As Integer = Convert.ToUInt16(rgb.Substring(3, 2), 16)
            Dim b As Integer = Convert.ToUInt16(rgb.Substring(5, 2), 16)

            Return Drawing.Color.FromArgb(r, g, b)
        End Function

        ''' <summary>
        ''' Reads the pol array of the Input passed in, not this product's own inputs; the input's
        ''' pol must not be Nothing.
        ''' </summary>
        Public Function GetSatPolElementsNbr(inputNbr As Module_JSON_DSP.Input) As UInt16
            Return inputNbr.pol.Length
        End Function

    End Class

    Public Class ElencoPRODOTTIjson
        Public Property PRODUCTS As jPRODUCT()

        ''' <summary>
        ''' Returns the number of products narrowed to UInt16.
        ''' </summary>
        Public Function GetProductsNbr() As UInt16
            Return PRODUCTS.Length
        End Function

        ''' <summary>
        ''' Matches on core.PRODOTTO and returns the first product found, or Nothing; a product
        ''' whose core is Nothing makes the scan throw.
        ''' </summary>
        Public Function GetPRODUCTbyName(ByVal name As String) As jPRODUCT
            For i As Integer = 0 To PRODUCTS.Length - 1
                If PRODUCTS(i).core.PRODOTTO = name Then Return PRODUCTS(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the first product whose id equals id, or Nothing when none does.
        ''' </summary>
        Public Function GetPRODUCTbyId(ByVal id As UInt16) As jPRODUCT
            For i As Integer = 0 To PRODUCTS.Length - 1
                If PRODUCTS(i).id = id Then Return PRODUCTS(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Matches on graphic.header, the label, rather than on core.PRODOTTO, and returns the
        ''' first product found or Nothing.
        ''' </summary>
        Public Function GetPRODUCTbyLabel(ByVal label As String) As jPRODUCT
            For i As Integer = 0 To PRODUCTS.Length - 1
                If PRODUCTS(i).graphic.header = label Then Return PRODUCTS(i)
            Next
            Return Nothing
        End Function

    End Class

End Module
