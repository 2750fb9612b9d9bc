Namespace AiPlat.TTS

    ''' <summary>One request for synthesis, with the platform's parameters.</summary>
    Public Class MD_TTS
        Public Property speaker As Integer
        Public Property format As Integer
        Public Property volume As Integer
        Public Property speed As Integer
        Public Property text As String
        Public Property aht As Integer
        Public Property apc As Integer
        Public Property audioFileName As String
    End Class

    Public Module IM_TTS

        ' By format: 1 PCM, 2 WAV, 3 MP3.
        Private ReadOnly Extensions As String() = {"", ".pcm", ".wav", ".mp3"}
        Private player As Object

        ''' <summary>The file in the Export folder beside the program that holds the audio of these settings.</summary>
        Private Function AudioFilePath(data As MD_TTS) As String
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Export", data.audioFileName & Extensions(data.format))
        End Function

        ''' <summary>
        ''' Sends the request, signed with app_key, to the platform's speech interface (the setting AiPlat.TTS.url) and
        ''' writes the audio it answers to the Export folder. False when the platform refuses, can't be reached or
        ''' answers what can't be read.
        ''' </summary>
        Public Function TextToAudioFile(data As MD_TTS, app_id As String, app_key As String) As Boolean
            Dim parameters As New SortedDictionary(Of String, String)(StringComparer.Ordinal) From {
                {"app_id", app_id}, {"time_stamp", CStr(DateTimeOffset.UtcNow.ToUnixTimeSeconds())},
                {"nonce_str", Guid.NewGuid().ToString("N")}, {"speaker", CStr(data.speaker)},
                {"format", CStr(data.format)}, {"volume", CStr(data.volume)}, {"speed", CStr(data.speed)},
                {"text", data.text}, {"aht", CStr(data.aht)}, {"apc", CStr(data.apc)}}
            Dim query = String.Join("&", From p In parameters Where p.Value <> "" Select p.Key & "=" & UrlEncode(p.Value))
            query &= "&sign=" & Md5Hex(query & "&app_key=" & app_key)
            Try
                Dim answer As JObject
                Using web As New WebClient With {.Encoding = Encoding.UTF8}
                    answer = JObject.Parse(web.DownloadString(ConfigurationManager.AppSettings("AiPlat.TTS.url") & "?" & query))
                End Using
                If CInt(answer("ret")) <> 0 Then Return False
                Dim audioFile = AudioFilePath(data)
                Directory.CreateDirectory(Path.GetDirectoryName(audioFile))
                File.WriteAllBytes(audioFile, Convert.FromBase64String(CStr(answer("data")("speech"))))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Plays the file that TextToAudioFile writes for these settings.</summary>
        Public Sub Play(data As MD_TTS)
            If player Is Nothing Then player = CreateObject("WMPlayer.OCX")
            player.URL = AudioFilePath(data)
            player.controls.play()
        End Sub

        Public Sub [Stop]()
            If player IsNot Nothing Then player.controls.stop()
        End Sub

        ' PHP's urlencode: letters, digits and -_. stay, a space becomes +, every other UTF-8 byte %XX.
        Private Function UrlEncode(value As String) As String
            Dim encoded As New StringBuilder
            For Each b In Encoding.UTF8.GetBytes(value)
                Dim c = ChrW(b)
                If b < 128 AndAlso (Char.IsLetterOrDigit(c) OrElse "-_.".Contains(c)) Then
                    encoded.Append(c)
                ElseIf c = " "c Then
                    encoded.Append("+"c)
                Else
                    encoded.Append("%"c).Append(b.ToString("X2"))
                End If
            Next
            Return encoded.ToString()
        End Function

        Private Function Md5Hex(text As String) As String
            Using md5 = Security.Cryptography.MD5.Create()
                Return String.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(Function(b) b.ToString("X2")))
            End Using
        End Function

    End Module

End Namespace
