' Stand-in for the Citizen label printer SDK (com.citizen.sdk.LabelPrint: LabelDesign, LabelPrinter), a
' vendor DLL not to be had here. Only the members ModuleBARCODE calls. The printer is reachable only at
' the loopback address; what it prints is drawn to PNG files (one per copy) in the folder named by env
' var DORLANIX_LABEL_DIR (default: the temporary folder), named label-<time>-<copy>.png.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net

Namespace com.citizen.sdk.LabelPrint

    ''' <summary>A label under construction: the lines, bar codes and texts drawn on it, in dots.</summary>
    Public Class LabelDesign
        Friend ReadOnly Items As New List(Of Action(Of Graphics))
        Friend Extent As New Size(0, 0)

        ' Code 128 module widths (bar, space, ...) of values 0..106 (103..105 start A/B/C, 106 stop).
        Private Const Widths As String = "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 122231 113222 123122 123221 223211 221132 221231 213212 223112 312131 311222 321122 321221 312212 322112 322211 212123 212321 232121 111323 131123 131321 112313 132113 132311 211313 231113 231311 112133 112331 132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 311123 311321 331121 312113 312311 332111 314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 112412 122114 122411 142112 142211 241211 221114 413111 241112 134111 111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 214121 412121 111143 111341 131141 114113 114311 411113 411311 113141 114131 311141 411131 211412 211214 211232 2331112"

        Private Sub Grow(x As Integer, y As Integer)
            Extent = New Size(Math.Max(Extent.Width, x), Math.Max(Extent.Height, y))
        End Sub

        ''' <summary>A line from (x1, y1) to (x2, y2), width dots wide.</summary>
        Public Function DrawLine(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer, width As Integer) As Integer
            Grow(Math.Max(x1, x2) + width, Math.Max(y1, y2) + width)
            Items.Add(Sub(g) g.FillRectangle(Brushes.Black, Math.Min(x1, x2), Math.Min(y1, y2), Math.Abs(x2 - x1) + width, Math.Abs(y2 - y1) + 1))
            Return 0
        End Function

        ''' <summary>A Code 128 (code set B) bar code of data at (x, y), narrow dots per module, height dots high;
        ''' rotation 1..4 turns it by 0, 90, 180, 270 degrees; hri &lt;&gt; 0 prints the data under it.</summary>
        Public Function DrawBarCode(data As String, symbology As Integer, rotation As Integer, thick As Integer, narrow As Integer, height As Integer, x As Integer, y As Integer, hri As Integer) As Integer
            Dim table = Widths.Split(" "c)
            Dim values As New List(Of Integer) From {104}
            values.AddRange(data.Select(Function(c) AscW(c) - 32))
            Dim check = values(0)
            For i = 1 To values.Count - 1
                check += values(i) * i
            Next
            values.Add(check Mod 103)
            values.Add(106)
            Dim modules = values.Sum(Function(v) table(v).Sum(Function(c) AscW(c) - 48))
            Grow(x + modules * narrow, y + height + If(hri <> 0, height \ 3, 0))
            Items.Add(Sub(g)
                          Dim s = g.Save()
                          Rotate(g, rotation, x, y)
                          Dim px = x
                          For Each v In values
                              For k = 0 To table(v).Length - 1
                                  Dim w = (AscW(table(v)(k)) - 48) * narrow
                                  If k Mod 2 = 0 Then g.FillRectangle(Brushes.Black, px, y, w, height)
                                  px += w
                              Next
                          Next
                          If hri <> 0 Then
                              Using f As New Font(FontFamily.GenericMonospace, Math.Max(height \ 4, 6), GraphicsUnit.Pixel)
                                  g.DrawString(data, f, Brushes.Black, x, y + height)
                              End Using
                          End If
                          g.Restore(s)
                      End Sub)
            Return 0
        End Function

        ''' <summary>Text in the PC font named font at (x, y), size points high at dpi dots per inch, widened
        ''' and heightened by hExpansion/vExpansion percent; rotation as for bar codes. The stand-in draws
        ''' the regular face whatever the style.</summary>
        Public Function DrawTextPCFont(data As String, font As String, rotation As Integer, hExpansion As Integer, vExpansion As Integer, size As Integer, style As Integer, x As Integer, y As Integer, dpi As Integer) As Integer
            Dim px = Math.Max(1, size * dpi \ 72)
            Dim w = CInt(data.Length * px * 0.6 * hExpansion / 100)
            Grow(x + w, y + CInt(px * 1.3 * vExpansion / 100))
            Items.Add(Sub(g)
                          Dim s = g.Save()
                          Rotate(g, rotation, x, y)
                          g.TranslateTransform(x, y)
                          g.ScaleTransform(CSng(hExpansion / 100), CSng(vExpansion / 100))
                          Using f As New Font(If(String.IsNullOrEmpty(font), FontFamily.GenericSansSerif.Name, font), px, GraphicsUnit.Pixel)
                              g.DrawString(data, f, Brushes.Black, 0, 0)
                          End Using
                          g.Restore(s)
                      End Sub)
            Return 0
        End Function

        Private Shared Sub Rotate(g As Graphics, rotation As Integer, x As Integer, y As Integer)
            If rotation <= 1 Then Return
            Using m As New Matrix()
                m.RotateAt((rotation - 1) * 90, New PointF(x, y))
                g.MultiplyTransform(m)
            End Using
        End Sub
    End Class

    ''' <summary>The label printer on the network.</summary>
    Public Class LabelPrinter
        ' The printer's own settings, kept while the program runs.
        Private Shared darkness As Integer = 10
        Private Shared vOffset, hOffset As Integer
        Private connected As Boolean

        ''' <summary>Connects over interface type (3: network) to address; 0 when connected, 1 when no printer answers there.</summary>
        Public Function Connect(type As Integer, address As String) As Integer
            Dim ip As IPAddress = Nothing
            connected = type = 3 AndAlso (address = "localhost" OrElse (IPAddress.TryParse(If(address, "").Trim(), ip) AndAlso IPAddress.IsLoopback(ip)))
            Return If(connected, 0, 1)
        End Function

        Public Function Disconnect() As Integer
            connected = False
            Return 0
        End Function

        Public Function GetPrintDarkness() As Integer
            Return darkness
        End Function

        Public Function SetPrintDarkness(value As Integer) As Integer
            darkness = value
            Return 0
        End Function

        Public Function SetVerticalOffset(value As Integer) As Integer
            vOffset = value
            Return 0
        End Function

        Public Function SetHorizontalOffset(value As Integer) As Integer
            hOffset = value
            Return 0
        End Function

        ''' <summary>Prints copies of design: each is drawn, shifted by the offsets, to its own PNG file.
        ''' 0 when printed, 1 when not connected.</summary>
        Public Function Print(design As LabelDesign, copies As Integer) As Integer
            If Not connected Then Return 1
            Dim dir = Environment.GetEnvironmentVariable("DORLANIX_LABEL_DIR")
            If String.IsNullOrEmpty(dir) Then dir = Path.GetTempPath()
            Directory.CreateDirectory(dir)
            Dim stamp = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff")
            For c = 1 To copies
                Using bm As New Bitmap(Math.Max(1, design.Extent.Width + hOffset + 8), Math.Max(1, design.Extent.Height + vOffset + 8))
                    Using g = Graphics.FromImage(bm)
                        g.Clear(Color.White)
                        g.TranslateTransform(hOffset, vOffset)
                        For Each item In design.Items
                            item(g)
                        Next
                    End Using
                    bm.Save(Path.Combine(dir, "label-" & stamp & "-" & c & ".png"), ImageFormat.Png)
                End Using
            Next
            Return 0
        End Function
    End Class
End Namespace
