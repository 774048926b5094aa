' Builds five text commands from settings held in toWriteCopy and sends each one through
' SCRIVI_ADV, advancing the wait form's progress bar once per command. Each command is written as
' character codes into the shared toWrite array starting at index 2, followed by its arguments and
' then codes 10 and 13. Every command overwrites the previous one in place, so SCRIVI_ADV has to
' send the buffer before the next command is built. Indices 0 and 1 of toWrite are not touched
' here.
Imports System
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D.PathGradientBrush

Imports System.Math

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Sockets

Imports Newtonsoft.Json

Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

    Sub IMPOSTA_VALORI_ENC()

        Dim app1, cmd_ENCRESOLUTION, cmd_ENCVIDEOSOURCE, cmd_encbitrate, cmd_ENCVIDEOSTANDARD, cmd_ENCAUDIOPARMS As String
        ' Audio bitrate strings, each three characters long, selected by toWriteCopy(31).
        ' Two-digit values carry a leading space, so index 0 gives " 32" and index 13 gives "384".
        ' Any index above 13 throws an out-of-range exception.
        Dim encfilesupport() As String = {" 32", " 48", " 56", " 64", " 80", " 96", "112", "128", "160", "192", "224", "256", "320", "384"}

        cmd_ENCRESOLUTION = "encresolution "
        ' The value is padded to two characters, so 5 becomes " 5". Only the first two characters
        ' are copied into toWrite below.
        app1 = Convert.ToString(toWriteCopy(8)).PadLeft(2, " ")
        For VarGlobali.n = 0 To cmd_ENCRESOLUTION.Length - 1
            toWrite(2 + VarGlobali.n) = AscW(cmd_ENCRESOLUTION.Chars(VarGlobali.n))
        Next VarGlobali.n
        toWrite(2 + cmd_ENCRESOLUTION.Length) = AscW(app1.Chars(0))
        toWrite(2 + cmd_ENCRESOLUTION.Length + 1) = AscW(app1.Chars(1))
        ' Each command ends with a line feed (10) followed by a carriage return (13), in that
        ' order.
        toWrite(2 + cmd_ENCRESOLUTION.Length + 2) = 10
        toWrite(2 + cmd_ENCRESOLUTION.Length + 3) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        cmd_ENCVIDEOSOURCE = "encvideosource 0,"
        app1 = Convert.ToString(toWriteCopy(10)).PadLeft(2, " ")
        For VarGlobali.n = 0 To cmd_ENCVIDEOSOURCE.Length - 1
            toWrite(2 + VarGlobali.n) = AscW(cmd_ENCVIDEOSOURCE.Chars(VarGlobali.n))
        Next VarGlobali.n
        toWrite(2 + cmd_ENCVIDEOSOURCE.Length) = AscW(app1.Chars(0))
        toWrite(2 + cmd_ENCVIDEOSOURCE.Length + 1) = AscW(app1.Chars(1))
        toWrite(2 + cmd_ENCVIDEOSOURCE.Length + 2) = 10
        toWrite(2 + cmd_ENCVIDEOSOURCE.Length + 3) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        cmd_encbitrate = "encbitrate "
        ' The stored value is multiplied by 500 and padded to five characters. For example, 8
        ' gives 4000, which is sent as " 4000".
        app1 = Convert.ToString(toWriteCopy(27) * 500).PadLeft(5, " ")
        For VarGlobali.n = 0 To cmd_encbitrate.Length - 1
            toWrite(2 + VarGlobali.n) = AscW(cmd_encbitrate.Chars(VarGlobali.n))
        Next VarGlobali.n
        toWrite(2 + cmd_encbitrate.Length) = AscW(app1.Chars(0))
        toWrite(2 + cmd_encbitrate.Length + 1) = AscW(app1.Chars(1))
        toWrite(2 + cmd_encbitrate.Length + 2) = AscW(app1.Chars(2))
        toWrite(2 + cmd_encbitrate.Length + 3) = AscW(app1.Chars(3))
        toWrite(2 + cmd_encbitrate.Length + 4) = AscW(app1.Chars(4))
        toWrite(2 + cmd_encbitrate.Length + 5) = 10
        toWrite(2 + cmd_encbitrate.Length + 6) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        cmd_ENCVIDEOSTANDARD = "encvideostandard 0,"
        app1 = Convert.ToString(toWriteCopy(29)).PadLeft(2, " ")
        For VarGlobali.n = 0 To cmd_ENCVIDEOSTANDARD.Length - 1
            toWrite(2 + VarGlobali.n) = AscW(cmd_ENCVIDEOSTANDARD.Chars(VarGlobali.n))
        Next VarGlobali.n
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length) = AscW(app1.Chars(0))
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 1) = AscW(app1.Chars(1))
        ' Code 44 is a comma that separates the two two-character fields. Values 1 and 2 produce
        ' "encvideostandard 0, 1, 2".
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 2) = 44
        app1 = Convert.ToString(toWriteCopy(30)).PadLeft(2, " ")
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 3) = AscW(app1.Chars(0))
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 4) = AscW(app1.Chars(1))
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 5) = 10
        toWrite(2 + cmd_ENCVIDEOSTANDARD.Length + 6) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        cmd_ENCAUDIOPARMS = "encaudioparms 0,"
        For VarGlobali.n = 0 To cmd_ENCAUDIOPARMS.Length - 1
            toWrite(2 + VarGlobali.n) = AscW(cmd_ENCAUDIOPARMS.Chars(VarGlobali.n))
        Next VarGlobali.n
        toWrite(2 + cmd_ENCAUDIOPARMS.Length) = AscW(encfilesupport(toWriteCopy(31)).Chars(0))
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 1) = AscW(encfilesupport(toWriteCopy(31)).Chars(1))
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 2) = AscW(encfilesupport(toWriteCopy(31)).Chars(2))
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 3) = 44 'virgola
        ' AscW on a string takes only its first character. A value of 1 therefore sends code 49,
        ' and a value with more digits sends only its first digit.
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 4) = AscW(CStr(toWriteCopy(33))) 'stereo mono
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 5) = 44 'virgola
        ' The third field is fixed to the character '0', code 48.
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 6) = 48 'gateway 0
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 7) = 10
        toWrite(2 + cmd_ENCAUDIOPARMS.Length + 8) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

    End Sub


End Class
