' Stand-in for the AI platform's speech synthesis server (fcgi-bin/aai/aai_tts), which can't be reached from here.
' It listens on 127.0.0.1, checks each request as the platform documents it (app_id, signature, ranges, the text's
' 150 bytes) and speaks the text with espeak-ng, turned into the asked format (lame for MP3).
' Usage: AiPlatServer.exe PORT APP_ID APP_KEY
Module Program

    ''' <summary>
    ''' Only the form of time_stamp is checked here, so any whole number passes, while the platform
    ''' also refuses a time stamp that is too old.
    ''' </summary>
    Private appId, appKey As String
    Private ReadOnly Voices As New Dictionary(Of String, String) From {{"1", "cmn"}, {"5", "cmn+f2"}, {"6", "cmn+f3"}, {"7", "cmn+f4"}}

    Sub Main(args As String())
        appId = args(1)
        appKey = args(2)
        Dim listener As New HttpListener
        listener.Prefixes.Add($"http://127.0.0.1:{args(0)}/")
        listener.Start()
        Console.WriteLine($"aai_tts stand-in on http://127.0.0.1:{args(0)}/fcgi-bin/aai/aai_tts")
        Do
            Dim context = listener.GetContext()
            Dim query = context.Request.Url.Query.TrimStart("?"c)
            If context.Request.HttpMethod = "POST" Then
                Using body As New StreamReader(context.Request.InputStream)
                    query = body.ReadToEnd()
                End Using
            End If
            Dim bytes = Encoding.UTF8.GetBytes(Answer(Web.HttpUtility.ParseQueryString(query)).ToString())
            context.Response.ContentType = "application/json; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(request As NameValueCollection) As JObject
        Dim refusal = Check(request)
        If refusal IsNot Nothing Then
            Console.WriteLine("refused: " & refusal)
            Return New JObject From {{"ret", 16389}, {"msg", refusal}}
        End If
        Try
            Dim speech = Synthesise(request)
            Console.WriteLine($"spoke {speech.Length} bytes, format {request("format")}: {request("text")}")
            Return New JObject From {{"ret", 0}, {"msg", "ok"}, {"data", New JObject From {
                {"format", CInt(request("format"))}, {"speech", Convert.ToBase64String(speech)}, {"md5", Md5Hex(speech)}}}}
        Catch ex As Exception
            Console.WriteLine("failed: " & ex.Message)
            Return New JObject From {{"ret", 16415}, {"msg", "synthesis failed"}}
        End Try
    End Function

    ''' <summary>Why the request is refused, or Nothing.</summary>
    Private Function Check(request As NameValueCollection) As String
        If request("app_id") <> appId Then Return "app_id not found"
        Dim signed = String.Join("&", From name In request.AllKeys.OrderBy(Function(n) n, StringComparer.Ordinal)
                                      Where name <> "sign" AndAlso request(name) <> ""
                                      Select name & "=" & Uri.EscapeDataString(request(name)).Replace("%20", "+").Replace("~", "%7E"))
        If Md5Hex(Encoding.UTF8.GetBytes(signed & "&app_key=" & appKey)) <> request("sign") Then Return "sign invalid"
        Dim nonce = If(request("nonce_str"), "")
        If Not Long.TryParse(request("time_stamp"), Nothing) OrElse nonce = "" OrElse Encoding.UTF8.GetByteCount(nonce) > 32 Then
            Return "time_stamp or nonce_str invalid"
        End If
        If Not Voices.ContainsKey(If(request("speaker"), "")) OrElse Not InRange(request("format"), 1, 3) OrElse
            Not InRange(request("volume"), -10, 10) OrElse Not InRange(request("speed"), 50, 200) OrElse
            Not InRange(request("aht"), -24, 24) OrElse Not InRange(request("apc"), 0, 100) Then
            Return "param invalid"
        End If
        Dim length = Encoding.UTF8.GetByteCount(If(request("text"), ""))
        If length = 0 OrElse length > 150 Then Return "text empty or longer than 150 bytes"
        Return Nothing
    End Function

    Private Function InRange(value As String, low As Integer, high As Integer) As Boolean
        Dim number As Integer
        Return Integer.TryParse(value, number) AndAlso number >= low AndAlso number <= high
    End Function

    ''' <summary>
    ''' Speaks the text with espeak-ng: speed is a percentage of its 175 words a minute, volume decibels against its
    ''' amplitude 100, aht semitones around its pitch 50. PCM is the WAV file's samples, MP3 the WAV through lame.
    ''' </summary>
    Private Function Synthesise(request As NameValueCollection) As Byte()
        Dim textFile = Path.GetTempFileName()
        Try
            File.WriteAllText(textFile, request("text"))
            Dim amplitude = Math.Min(200, CInt(100 * 10 ^ (CInt(request("volume")) / 20)))
            ' Each speaker number is mapped to espeak-ng's Mandarin voice or one of its variants,
            ' so the audio does not sound like the platform's speakers; apc is range-checked but
            ' never passed on, so it changes nothing here, while the platform uses it to shape the
            ' voice.
            Run("espeak-ng", $"-b 1 -v {Voices(request("speaker"))} -s {175 * CInt(request("speed")) \ 100} -a {amplitude} " &
                $"-p {50 + 2 * CInt(request("aht"))} -f ""{textFile}"" -w ""{textFile}.wav""")
            ' Any valid format other than "1" or "2" can only be "3", so Case Else gives MP3.
            Select Case request("format")
                Case "1"
                    Return PcmSamples(File.ReadAllBytes(textFile & ".wav"))
                Case "2"
                    Return File.ReadAllBytes(textFile & ".wav")
                Case Else
                    Run("lame", $"--quiet ""{textFile}.wav"" ""{textFile}.mp3""")
                    Return File.ReadAllBytes(textFile & ".mp3")
            End Select
        Finally
            For Each made In {textFile, textFile & ".wav", textFile & ".mp3"}
                File.Delete(made)
            Next
        End Try
    End Function

    ''' <summary>The samples in the data chunk of a WAV file.</summary>
    Private Function PcmSamples(wav As Byte()) As Byte()
        Dim at = 12
        Do While Encoding.ASCII.GetString(wav, at, 4) <> "data"
            at += 8 + BitConverter.ToInt32(wav, at + 4)
        Loop
        Return wav.Skip(at + 8).Take(BitConverter.ToInt32(wav, at + 4)).ToArray()
    End Function

    Private Sub Run(program As String, arguments As String)
        Using started = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False})
            started.WaitForExit()
            If started.ExitCode <> 0 Then Throw New InvalidOperationException($"{program} exited with {started.ExitCode}")
        End Using
    End Sub

    Private Function Md5Hex(bytes As Byte()) As String
        Using md5 = Security.Cryptography.MD5.Create()
            Return String.Concat(md5.ComputeHash(bytes).Select(Function(b) b.ToString("X2")))
        End Using
    End Function

End Module
