' Stand-in for the field meter (spectrum/field analyser) that FormIFIF_PWMs' test script drives over
' HTTP through ModuleJSON: POST /json/targetPost.htm tunes it (the target WriteJSON sends, frequency
' in MHz x 10000; each is printed on standard output), GET /json/measure.json gives the measure of the tuned signal. It listens on 127.0.0.1:<port> (argument 1, default 8087). The signals it "sees" are
' given as arguments "freqMHz:level:mer:margin" (dBuV, dB, dB, each x10 as the meter reports them);
' a tuned frequency within 10 MHz of a signal measures that signal, anything else measures the noise.
Imports System.Net
Imports System.Web.Script.Serialization

Public Module FieldMeter

    Private tunedMHz As Double

    Public Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "8087")
        Dim signals = args.Skip(1).Select(Function(a) a.Split(":"c).Select(Function(v) CDbl(v)).ToArray()).ToList()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("FieldMeter listening on 127.0.0.1:" & port)
        Dim serializer As New JavaScriptSerializer()
        Do
            Dim ctx = listener.GetContext()
            Dim body = ""
            Using reader As New IO.StreamReader(ctx.Request.InputStream)
                body = reader.ReadToEnd()
            End Using
            Dim answer = ""
            If ctx.Request.Url.AbsolutePath = "/json/targetPost.htm" Then
                Dim target = serializer.Deserialize(Of Dictionary(Of String, Object))(body)
                tunedMHz = CDbl(target("frequency")) / 10000
                Console.WriteLine("tuned " & tunedMHz & " qam " & target("qam_mode"))
                answer = "{""result"":""ok""}"
            ElseIf ctx.Request.Url.AbsolutePath = "/json/measure.json" Then
                Dim m = signals.FirstOrDefault(Function(s) Math.Abs(s(0) - tunedMHz) <= 10)
                If m Is Nothing Then m = {tunedMHz, 200, 0, 0}
                ' Level at field 5, noise margin at field 7, MER at field 9 (the places ModuleJSON reads), the time after it.
                answer = "{""freq"":" & CLng(tunedMHz * 1000) & ",""mode"":1,""span"":7,""ref"":30000,""lock"":" & If(m(2) > 0, 1, 0) & _
                         ",""level"":" & CLng(m(1)) & ",""ber"":0,""margin"":" & CLng(m(3)) & ",""cn"":0,""mer"":" & CLng(m(2)) & ",""time"":" & Environment.TickCount & "}"
            Else
                ctx.Response.StatusCode = 404
            End If
            Dim bytes = Text.Encoding.ASCII.GetBytes(answer)
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
