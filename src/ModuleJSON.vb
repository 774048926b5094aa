' Sends tuning settings to a measuring instrument and reads measurements back from it, all as JSON
' over plain HTTP on the address the caller gives. WriteJSON and WriteJSON_TER fill a
' SettingsTarget with fixed values plus the caller's frequency, and either the satellite
' polarization and symbol rate or the terrestrial QAM mode. They serialize it with
' JavaScriptSerializer and POST it to /json/targetPost.htm. ReadJSON_Misure GETs
' /json/measure.json with up to three attempts and returns three numbers cut out of the raw text
' by position, joined with '#'. No state is shared between calls: each builds its own request, and
' most failures end in a message box rather than an error result.
Imports Newtonsoft.Json
Imports System.Net
Imports System.IO
Imports System.Text

Module ModuleJSON

#Region "CLASSES"

#Region "CLASSES JSON WRITE"

    ''' <summary>
    ''' Request body for the target POST. JavaScriptSerializer turns each public property into a
    ''' JSON key with the same name, so renaming a property changes what the instrument receives.
    ''' </summary>
    Public Class SettingsTarget

        ''' <summary>
        ''' Integer fields start at 0 and String fields at Nothing, which the serializer writes as
        ''' null. bandwidth is never assigned by either writer below, so it always goes out as 0.
        ''' </summary>
        Private _plan_type As Integer
        Private _plan_number As String
        Private _program_index As Integer
        Private _code As Integer
        Private _mode As String
        ''' <summary>
        ''' Filled with the caller's freq times 10000, so Int32 caps it at 2147483647.
        ''' </summary>
        Private _frequency As Integer
        Private _telealim As Integer
        Private _analog_tv As String
        Private _audio_fr As Integer
        Private _bandwidth As Integer
        Private _oscillator_fr As Integer
        Private _polarization As Integer
        Private _symbol_rate As Integer
        Private _diseqc As Integer
        Private _qam_mode As Integer
        Private _vsb_mode As Integer
        Private _mask As Integer
        Private _span As Integer
        Private _ref_level As Integer

        Public Property plan_type() As Integer
            Get
                Return _plan_type
            End Get
            Set(ByVal Value As Integer)
                _plan_type = Value
            End Set
        End Property

        Public Property plan_number() As String
            Get
                Return _plan_number
            End Get
            Set(ByVal Value As String)
                _plan_number = Value
            End Set
        End Property

        Public Property program_index() As Integer
            Get
                Return _program_index
            End Get
            Set(ByVal Value As Integer)
                _program_index = Value
            End Set
        End Property

        Public Property code() As Integer
            Get
                Return _code
            End Get
            Set(ByVal Value As Integer)
                _code = Value
            End Set
        End Property

        Public Property mode() As String
            Get
                Return _mode
            End Get
            Set(ByVal Value As String)
                _mode = Value
            End Set
        End Property

        Public Property frequency() As Integer
            Get
                Return _frequency
            End Get
            Set(ByVal Value As Integer)
                _frequency = Value
            End Set
        End Property

        Public Property telealim() As Integer
            Get
                Return _telealim
            End Get
            Set(ByVal Value As Integer)
                _telealim = Value
            End Set
        End Property

        Public Property analog_tv() As String
            Get
                Return _analog_tv
            End Get
            Set(ByVal Value As String)
                _analog_tv = Value
            End Set
        End Property

        Public Property audio_fr() As Integer
            Get
                Return _audio_fr
            End Get
            Set(ByVal Value As Integer)
                _audio_fr = Value
            End Set
        End Property

        Public Property bandwidth() As Integer
            Get
                Return _bandwidth
            End Get
            Set(ByVal Value As Integer)
                _bandwidth = Value
            End Set
        End Property

        Public Property oscillator_fr() As Integer
            Get
                Return _oscillator_fr
            End Get
            Set(ByVal Value As Integer)
                _oscillator_fr = Value
            End Set
        End Property

        Public Property polarization() As Integer
            Get
                Return _polarization
            End Get
            Set(ByVal Value As Integer)
                _polarization = Value
            End Set
        End Property

        Public Property symbol_rate() As Integer
            Get
                Return _symbol_rate
            End Get
            Set(ByVal Value As Integer)
                _symbol_rate = Value
            End Set
        End Property

        Public Property diseqc() As Integer
            Get
                Return _diseqc
            End Get
            Set(ByVal Value As Integer)
                _diseqc = Value
            End Set
        End Property

        Public Property qam_mode() As Integer
            Get
                Return _qam_mode
            End Get
            Set(ByVal Value As Integer)
                _qam_mode = Value
            End Set
        End Property

        Public Property vsb_mode() As Integer
            Get
                Return _vsb_mode
            End Get
            Set(ByVal Value As Integer)
                _vsb_mode = Value
            End Set
        End Property

        Public Property mask() As Integer
            Get
                Return _mask
            End Get
            Set(ByVal Value As Integer)
                _mask = Value
            End Set
        End Property

        Public Property span() As Integer
            Get
                Return _span
            End Get
            Set(ByVal Value As Integer)
                _span = Value
            End Set
        End Property

        Public Property ref_level() As Integer
            Get
                Return _ref_level
            End Get
            Set(ByVal Value As Integer)
                _ref_level = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A second JSON shape. It carries a subset of SettingsTarget's tuning keys plus status and
    ''' url, and its property names become keys in the same way.
    ''' </summary>
    Public Class Settings

        Private _code As Integer
        Private _mode As String
        Private _status As Integer
        Private _mask As Integer
        Private _url As String
        Private _program_index As Integer
        Private _frequency As Integer
        Private _oscillator_fr As Integer
        Private _polarization As Integer
        Private _symbol_rate As Integer
        Private _diseqc As Integer

        Public Property code() As Integer
            Get
                Return _code
            End Get
            Set(ByVal Value As Integer)
                _code = Value
            End Set
        End Property

        Public Property mode() As String
            Get
                Return _mode
            End Get
            Set(ByVal Value As String)
                _mode = Value
            End Set
        End Property

        Public Property status() As Integer
            Get
                Return _status
            End Get
            Set(ByVal Value As Integer)
                _status = Value
            End Set
        End Property

        Public Property mask() As Integer
            Get
                Return _mask
            End Get
            Set(ByVal Value As Integer)
                _mask = Value
            End Set
        End Property

        Public Property url() As String
            Get
                Return _url
            End Get
            Set(ByVal Value As String)
                _url = Value
            End Set
        End Property

        Public Property program_index() As Integer
            Get
                Return _program_index
            End Get
            Set(ByVal Value As Integer)
                _program_index = Value
            End Set
        End Property

        Public Property frequency() As Integer
            Get
                Return _frequency
            End Get
            Set(ByVal Value As Integer)
                _frequency = Value
            End Set
        End Property

        Public Property oscillator_fr() As Integer
            Get
                Return _oscillator_fr
            End Get
            Set(ByVal Value As Integer)
                _oscillator_fr = Value
            End Set
        End Property

        Public Property polarization() As Integer
            Get
                Return _polarization
            End Get
            Set(ByVal Value As Integer)
                _polarization = Value
            End Set
        End Property

        Public Property symbol_rate() As Integer
            Get
                Return _symbol_rate
            End Get
            Set(ByVal Value As Integer)
                _symbol_rate = Value
            End Set
        End Property

        Public Property diseqc() As Integer
            Get
                Return _diseqc
            End Get
            Set(ByVal Value As Integer)
                _diseqc = Value
            End Set
        End Property

    End Class

#End Region

#End Region

    ''' <summary>
    ''' Sends a satellite target. freq and SR come from the caller and pol picks the oscillator and
    ''' polarization; everything else is constant. Nothing is returned: reaching the end only means
    ''' the body was written, and errors end in a message box.
    ''' </summary>
    Sub WriteJSON(ByVal ipaddress As String, ByVal freq As UInt32, ByVal pol As String, ByVal SR As UInt32)

        Dim settingsTarget As New SettingsTarget
        Dim st As String
        Dim httpRequest As HttpWebRequest
        Dim serializer As New System.Web.Script.Serialization.JavaScriptSerializer()

        Try
            ' Constants that differ per standard: code 3 with DVB-S here, code 2 with DVB-T in
            ' WriteJSON_TER.
            settingsTarget.plan_type = 2
            settingsTarget.plan_number = "75"
            settingsTarget.program_index = 0
            settingsTarget.code = 3
            settingsTarget.mode = "DVB-S"
            ' UInt32 times Integer widens to Long, then narrows into the Integer property. For
            ' example, freq 11766 gives 117660000. Any freq above 214748 overflows Int32, and the
            ' OverflowException goes to the outer Catch.
            settingsTarget.frequency = freq * 10000
            settingsTarget.telealim = 0
            settingsTarget.analog_tv = "PAL"
            settingsTarget.audio_fr = 5500 'indifferente
            ' The first letter sets polarization (V gives 1, O gives 0) and the second sets the
            ' oscillator (L gives 9750, H gives 10600). NO_OSC and any unlisted string both leave
            ' 0 and 0, since an unmatched case keeps the Integer defaults. Matching is
            ' case-sensitive under the default Option Compare Binary, so "vl" is unmatched.
            Select Case pol
                Case "VL"
                    settingsTarget.oscillator_fr = 9750
                    settingsTarget.polarization = 1
                Case "OL"
                    settingsTarget.oscillator_fr = 9750
                    settingsTarget.polarization = 0
                Case "VH"
                    settingsTarget.oscillator_fr = 10600
                    settingsTarget.polarization = 1
                Case "OH"
                    settingsTarget.oscillator_fr = 10600
                    settingsTarget.polarization = 0
                Case "NO_OSC"
                    settingsTarget.oscillator_fr = 0
                    settingsTarget.polarization = 0
            End Select
            ' UInt32 to Integer, so an SR above 2147483647 overflows into the outer Catch.
            settingsTarget.symbol_rate = SR
            settingsTarget.diseqc = 0
            ' Same constants as WriteJSON_TER, except qam_mode, which that method takes from its
            ' caller.
            settingsTarget.qam_mode = 4
            settingsTarget.vsb_mode = 0
            settingsTarget.mask = 1
            settingsTarget.span = 7
            settingsTarget.ref_level = 30000

            'Formatta JSON
            st = serializer.Serialize(settingsTarget)

            ' All the network work sits in this inner Try. Any failure from here on, not only a
            ' timeout, shows the same fixed message, while failures building the body reach the
            ' outer Catch with the full exception text.
            Try

                httpRequest = CType(System.Net.WebRequest.Create("http://" & ipaddress & "/json/targetPost.htm"), HttpWebRequest)
                ' Both limits are 2000 ms. Timeout bounds GetRequestStream and GetResponse, and
                ' ReadWriteTimeout bounds writes on the request stream.
                httpRequest.ReadWriteTimeout = 2000
                httpRequest.Timeout = 2000
                httpRequest.Method = "POST"
                httpRequest.ContentType = "application/json"
                ' The character count is used as the byte count. It matches because the ASCII
                ' writer emits one byte per character and the body holds only numbers and fixed
                ' ASCII strings. The writer must send exactly this many bytes, or closing the
                ' request stream throws.
                httpRequest.ContentLength = st.Length

                'TOLGO PROXY
                httpRequest.Proxy = Nothing

                ' GetRequestStream opens the connection and is bounded by Timeout.
                Dim streamWriter As New StreamWriter(httpRequest.GetRequestStream(), System.Text.Encoding.ASCII)
                streamWriter.Write(st)
                ' The loop only retries Close. An exception from it is swallowed by the empty
                ' Catch and control comes back here; Exit Do is reached once Close returns.
                Do
                    Try
                        ' Closing the writer flushes the body and ends the request stream, which
                        ' completes the POST. The instrument's reply is not checked, only closed
                        ' so the connection is free for the next request (two connections per
                        ' host: a third request waited for one and timed out). Reaching this
                        ' point only means the body was written within the time limits.
                        streamWriter.Close()
                        Try : httpRequest.GetResponse().Close() : Catch ex2 As Exception : End Try
                        httpRequest = Nothing
                        Exit Do
                    Catch ex As Exception

                    End Try
                Loop

            Catch ex As Exception
                MsgBox("TIMEOUT IN SCRITTURA")
            End Try
        Catch ex As Exception
            ' Reached by failures before the network part, such as the overflow on freq or SR.
            MsgBox(ex.ToString)
        End Try


    End Sub

    '*****************ExceptionHandling
    ' WebException.Status will be WebExceptionStatus.Timedout in case of expired timeout.
    '*********************************

    Sub WriteJSON_TER(ByVal ipaddress As String, ByVal freq As UInt32, ByVal bitQAM As Byte)

        ' Terrestrial variant of WriteJSON: no oscillator, polarization or symbol rate, and the
        ' QAM mode comes from bitQAM. The body is built outside any Try, so an overflow from freq
        ' above 214748, or a serializer error, reaches the caller instead of a message box.
        Dim settingsTarget As New SettingsTarget
        Dim st As String
        Dim httpRequest As HttpWebRequest
        Dim serializer As New System.Web.Script.Serialization.JavaScriptSerializer()
        settingsTarget.plan_type = 2
        settingsTarget.plan_number = "75"
        settingsTarget.program_index = 0
        settingsTarget.code = 2
        settingsTarget.mode = "DVB-T"
        settingsTarget.frequency = freq * 10000
        settingsTarget.telealim = 0
        settingsTarget.analog_tv = "PAL"
        settingsTarget.audio_fr = 5500 'indifferente
        settingsTarget.oscillator_fr = 0
        settingsTarget.polarization = 0

        settingsTarget.symbol_rate = 0
        settingsTarget.diseqc = 0
        ' Byte widens to Integer, so any value from 0 to 255 is passed on without a check.
        settingsTarget.qam_mode = bitQAM
        settingsTarget.vsb_mode = 0
        settingsTarget.mask = 1
        settingsTarget.span = 7
        settingsTarget.ref_level = 30000
        'Formatta JSON
        st = serializer.Serialize(settingsTarget)

        ' The network part matches WriteJSON: the same timeouts, direct connection, retried Close,
        ' discarded reply, and one message for any failure.
        Try

            httpRequest = CType(System.Net.WebRequest.Create("http://" & ipaddress & "/json/targetPost.htm"), HttpWebRequest)
            httpRequest.ReadWriteTimeout = 2000
            httpRequest.Timeout = 2000
            httpRequest.Method = "POST"
            httpRequest.ContentType = "application/json"
            httpRequest.ContentLength = st.Length

            'TOLGO PROXY
            httpRequest.Proxy = Nothing

            Dim streamWriter As New StreamWriter(httpRequest.GetRequestStream(), System.Text.Encoding.ASCII)
            streamWriter.Write(st)
            Do
                Try
                    streamWriter.Close()
                    Try : httpRequest.GetResponse().Close() : Catch ex2 As Exception : End Try
                    httpRequest = Nothing
                    Exit Do
                Catch ex As Exception

                End Try
            Loop

        Catch ex As Exception
            MsgBox("TIMEOUT IN SCRITTURA")
        End Try

    End Sub

#Region "FUNZ. READ"
    ''' <summary>
    ''' Shape for a JSON object whose posts key holds an array of measurement records.
    ''' </summary>
    Public Class PostWrapper
        Public posts() As MisureJson
    End Class
    ''' <summary>
    ''' Public-field form of the measurement record. It has the same keys as MisureJson except the
    ''' mer pair, all held as text, so numbers arrive as strings and must be converted by the
    ''' caller.
    ''' </summary>
    Public Class MisureJsonNoProp
        Public code As String
        Public mode As String
        Public status As String
        Public alarm As String
        Public power_measure_result As String
        Public power_meas As String
        Public nmarg_measure_result As String
        Public nmarg_meas As String
        Public qly_measure_result As String
        Public qly_meas As String
        Public bber_measure_result As String
        Public bber_meas As String
        Public aber_measure_result As String
        Public aber_meas As String
        Public bch_measure_result As String
        Public bch_meas As String
        Public ldpc_measure_result As String
        Public ldpc_meas As String
        Public ru_measure_result As String
        Public ru_meas As String
    End Class

    ''' <summary>
    ''' Json.NET record for one measurement set. Each JsonProperty attribute fixes the JSON key, so
    ''' a property can be renamed without changing the key as long as the attribute stays. Each
    ''' measurement arrives as a *_measure_result and *_meas pair of strings.
    ''' </summary>
    <JsonObject()>
    Public Class MisureJson
        <JsonProperty("code")> Public Property code() As String
        Get
            Return _code
        End Get
        Set(ByVal Value As String)
            _code = Value
        End Set
    End Property

    <JsonProperty("mode")> Public Property mode() As String
        Get
            Return _mode
        End Get
        Set(ByVal Value As String)
            _mode = Value
        End Set
    End Property

    <JsonProperty("status")> Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal Value As String)
            _status = Value
        End Set
    End Property

    <JsonProperty("alarm")> Public Property alarm() As String
        Get
            Return _alarm
        End Get
        Set(ByVal Value As String)
            _alarm = Value
        End Set
    End Property

    <JsonProperty("power_measure_result")> Public Property power_measure_result() As String
        Get
            Return _power_measure_result
        End Get
        Set(ByVal Value As String)
            _power_measure_result = Value
        End Set
    End Property

    <JsonProperty("power_meas")> Public Property power_meas() As String
        Get
            Return _power_meas
        End Get
        Set(ByVal Value As String)
            _power_meas = Value
        End Set
    End Property

    <JsonProperty("nmarg_measure_result")> Public Property nmarg_measure_result() As String
        Get
            Return _nmarg_measure_result
        End Get
        Set(ByVal Value As String)
            _nmarg_measure_result = Value
        End Set
    End Property

    <JsonProperty("nmarg_meas")> Public Property nmarg_meas() As String
        Get
            Return _nmarg_meas
        End Get
        Set(ByVal Value As String)
            _nmarg_meas = Value
        End Set
    End Property

    <JsonProperty("mer_measure_result")> Public Property mer_measure_result() As String
        Get
            Return _mer_measure_result
        End Get
        Set(ByVal Value As String)
            _mer_measure_result = Value
        End Set
    End Property

    <JsonProperty("mer_meas")> Public Property mer_meas() As String
        Get
            Return _mer_meas
        End Get
        Set(ByVal Value As String)
            _mer_meas = Value
        End Set
    End Property

    <JsonProperty("qly_measure_result")> Public Property qly_measure_result() As String
        Get
            Return _qly_measure_result
        End Get
        Set(ByVal Value As String)
            _qly_measure_result = Value
        End Set
    End Property

    <JsonProperty("qly_meas")> Public Property qly_meas() As String
        Get
            Return _qly_meas
        End Get
        Set(ByVal Value As String)
            _qly_meas = Value
        End Set
    End Property

    <JsonProperty("bber_measure_result")> Public Property bber_measure_result() As String
        Get
            Return _bber_measure_result
        End Get
        Set(ByVal Value As String)
            _bber_measure_result = Value
        End Set
    End Property

    <JsonProperty("bber_meas")> Public Property bber_meas() As String
        Get
            Return _bber_meas
        End Get
        Set(ByVal Value As String)
            _bber_meas = Value
        End Set
    End Property

    <JsonProperty("aber_measure_result")> Public Property aber_measure_result() As String
        Get
            Return _aber_measure_result
        End Get
        Set(ByVal Value As String)
            _aber_measure_result = Value
        End Set
    End Property

    <JsonProperty("aber_meas")> Public Property aber_meas() As String
        Get
            Return _aber_meas
        End Get
        Set(ByVal Value As String)
            _aber_meas = Value
        End Set
    End Property

    <JsonProperty("bch_measure_result")> Public Property bch_measure_result() As String
        Get
            Return _bch_measure_result
        End Get
        Set(ByVal Value As String)
            _bch_measure_result = Value
        End Set
    End Property

    <JsonProperty("bch_meas")> Public Property bch_meas() As String
        Get
            Return _bch_meas
        End Get
        Set(ByVal Value As String)
            _bch_meas = Value
        End Set
    End Property

    <JsonProperty("ldpc_measure_result")> Public Property ldpc_measure_result() As String
        Get
            Return _ldpc_measure_result
        End Get
        Set(ByVal Value As String)
            _ldpc_measure_result = Value
        End Set
    End Property

    <JsonProperty("ldpc_meas")> Public Property ldpc_meas() As String
        Get
            Return _ldpc_meas
        End Get
        Set(ByVal Value As String)
            _ldpc_meas = Value
        End Set
    End Property

    <JsonProperty("ru_measure_result")> Public Property ru_measure_result() As String
        Get
            Return _ru_measure_result
        End Get
        Set(ByVal Value As String)
            _ru_measure_result = Value
        End Set
    End Property

    <JsonProperty("ru_meas")> Public Property ru_meas() As String
        Get
            Return _ru_meas
        End Get
        Set(ByVal Value As String)
            _ru_meas = Value
        End Set
    End Property

    ''' <summary>
    ''' Backing fields for the properties above. Each starts as Nothing and stays so when Json.NET
    ''' finds no matching key in the input.
    ''' </summary>
    Private _code As String
    Private _mode As String
    Private _status As String
    Private _alarm As String
    Private _power_measure_result As String
    Private _power_meas As String
    Private _nmarg_measure_result As String
    Private _nmarg_meas As String
    Private _mer_measure_result As String
    Private _mer_meas As String
    Private _qly_measure_result As String
    Private _qly_meas As String
    Private _bber_measure_result As String
    Private _bber_meas As String
    Private _aber_measure_result As String
    Private _aber_meas As String
    Private _bch_measure_result As String
    Private _bch_meas As String
    Private _ldpc_measure_result As String
    Private _ldpc_meas As String
    Private _ru_measure_result As String
    Private _ru_meas As String

    End Class

    ''' <summary>
    ''' Returns "a#b#c": three values from measure.json, each divided by ten and rounded to one
    ''' decimal. It returns "TIMEOUT" after three failed attempts, and an empty or partial string if
    ''' parsing fails. The text is cut apart by position; the JSON classes above are not used.
    ''' </summary>
    Function ReadJSON_Misure(ByVal ipaddr As String) As String

        ' Counts failed attempts; it never passes 3.
        Dim verify As Byte
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim serializer As New System.Web.Script.Serialization.JavaScriptSerializer()

        Dim lista() As String
        Dim lista2() As String

        Dim ritorno As String = ""

        Dim reader As StreamReader

        ' Built once and reused by every attempt.
        Dim urlname As String = "http://" & ipaddr & "/json/measure.json"

        ' qui non cont perchè la leggo una sola volta

        Try

            verify = 0
            ' Each pass creates a fresh request, because an HttpWebRequest cannot be sent again
            ' after GetResponse.
            Do

                Try
                    'TIMEOUT 5 PER ENNESIME LETTURE IN SEQUENZA
                    request = CType(System.Net.WebRequest.Create(urlname), System.Net.HttpWebRequest)
                    request.Timeout = 5000
                    request.ReadWriteTimeout = 5000
                    ' With KeepAlive off, the connection closes after this response, so no pooled
                    ' connection is held between successive reads.
                    request.KeepAlive = False
                    request.Proxy = Nothing

                    ' GetResponse throws WebException both on timeout and on an HTTP error status,
                    ' so both count as a failed attempt.
                    response = CType(request.GetResponse(), System.Net.HttpWebResponse)
                    ' get the response stream.
                    reader = New StreamReader(response.GetResponseStream())

                    ' reader is assigned only on this path, which is the only one that reaches the
                    ' parsing below.
                    Exit Do

                Catch ex As Exception

                    request = Nothing
                    response = Nothing

                    verify = verify + 1
                    ' Trace: verify 1 shows a blocking box and retries, verify 2 does the same,
                    ' and verify 3 returns "TIMEOUT". Finally then finds response Nothing and
                    ' closes nothing. Any exception counts, including a malformed address.
                    If verify < 3 Then
                        MsgBox("TIMEOUT #" & verify)
                    Else
                        Return "TIMEOUT"
                    End If


                End Try
            Loop

            ' The whole body is split on every comma, so indices count from 0 over the raw text,
            ' with element 0 holding the opening brace. A comma inside an earlier value, or keys
            ' in another order, shifts which value each index picks.
            Dim postString As String = reader.ReadToEnd()
            lista = postString.Split(","c)

            ' Elements are taken in the order 5, 9, 7, and that is their order in the result. The
            ' text after the first colon goes through CDbl (current culture) and is divided by
            ' ten: a piece ending ":523" gives 52.3, and ":-47" gives -4.7. Math.Round rounds
            ' halves to even. A quoted value, or a piece with no colon, throws into the Catch
            ' below.
            lista2 = lista(5).Split(":"c)
            ritorno = (Math.Round(Val(CDbl(lista2(1)) / 10), 1)) & "#"

            ' If this or a later step throws, including IndexOutOfRangeException when the body has
            ' fewer than ten pieces, ritorno keeps what was built so far (for example "52.3#").
            ' That partial string is returned after the message box.
            lista2 = lista(9).Split(":"c)
            ritorno = ritorno & (Math.Round(Val(CDbl(lista2(1)) / 10), 1)) & "#"

            lista2 = lista(7).Split(":"c)
            ' No trailing '#' is added, so a full result has exactly two separators. The decimal
            ' separator in each number follows the current culture.
            ritorno &= (Math.Round(Val(CDbl(lista2(1)) / 10), 1))

        Catch ex As Exception
            ' Parse errors end here. A failure before the first value leaves ritorno as "".
            MsgBox(ex.ToString)
        Finally

            ' Runs after normal parsing, after a parse error, and after the "TIMEOUT" return.
            ' Closing the response also closes the stream the reader wraps and frees the
            ' connection.
            If Not response Is Nothing Then

                request = Nothing
                response.Close()
                response = Nothing

            End If

        End Try

        Return ritorno
    End Function

#End Region

End Module
