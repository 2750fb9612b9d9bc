''' <summary>The platform's server stand-in, started on the port, app_id and app_key of the tests' settings.</summary>
Public Class PlatformServer
    Implements IDisposable

    Private ReadOnly server As Process

    Public Sub New()
        Dim app = AiPlat.IM_AiPlat.LoadApp("Tts")
        ' The port is taken from the same AiPlat.TTS.url setting that TextToAudioFile calls, so
        ' the server listens where the form sends.
        Dim port = New Uri(ConfigurationManager.AppSettings("AiPlat.TTS.url")).Port
        server = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AiPlatServer.exe"),
                                                    $"{port} {app.app_id} {app.app_key}") With {.UseShellExecute = False})
        ' Waits until a TCP connection to the port succeeds, so the first test does not send
        ' before the listener has started.
        Eventually(Function()
                       Try
                           Using New Net.Sockets.TcpClient("127.0.0.1", port)
                               Return True
                           End Using
                       Catch ex As Net.Sockets.SocketException
                           Return False
                       End Try
                   End Function)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server loops on requests with no end, so it is killed when the fixture is disposed
        ' after the class's last test.
        server.Kill()
    End Sub
End Class

Public Class SynthesisTests
    Implements IClassFixture(Of PlatformServer)

    Private Shared ReadOnly Export As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Export")

    Private Shared Function Synthesise(form As MainForm, fileName As String) As List(Of String)
        ' The old file is deleted first, so a file left by an earlier run cannot pass the checks
        ' that follow.
        File.Delete(Path.Combine(Export, fileName & ".wav"))
        form.TextBox.Text = "今天天气很好，我们去公园散步吧。"
        form.audioFileNameBox.Text = fileName
        ' Format 2 is WAV, so the audio lands in Export as fileName plus ".wav".
        form.formatBox.EditValue = 2
        Return Messages(Sub() Click(form.DoWorkToAudioBtn))
    End Function

    <Fact>
    Public Sub SynthesisWritesTheSpokenTextToExportAndPreviewPlaysIt()
        Using form = ShowMainForm()
            Assert.Equal({"信息 (information): 合成成功！"}, Synthesise(form, "weather"))
            Dim wav = File.ReadAllBytes(Path.Combine(Export, "weather.wav"))
            Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(wav, 0, 4))
            Assert.Equal("WAVE", Text.Encoding.ASCII.GetString(wav, 8, 4))
            Assert.True(wav.Length > 22050, "a second of speech at the least")

            Dim played = Path.Combine(Export, "weather.wav")
            Dim output = ConsoleOutput(Sub()
                                           Assert.Empty(Messages(Sub() Click(form.DoPlayBtn)))
                                           ' A right click on the preview control stops playback;
                                           ' the expected output is one play line, then one stop
                                           ' line for the same file.
                                           Click(form.DoPlayBtn, MouseButtons.Right)
                                       End Sub)
            Assert.Equal({"WMPlayer.OCX: play " & played, "WMPlayer.OCX: stop " & played}, output.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub RequestSignedWithAKeyTheServerRefusesFailsAndWritesNothing()
        Using form = ShowMainForm()
            ' The form keeps its MD_AiPlat in the private field Ai. Changing app_key on that
            ' object makes the request's MD5 sign differ from the one the server computes with its
            ' own key, so it answers "sign invalid", TextToAudioFile returns False and nothing is
            ' written.
            Dim ai = CType(GetType(MainForm).GetField("Ai", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), AiPlat.MD_AiPlat)
            ai.app_key = "not-the-key"
            Assert.Equal({"信息 (information): 合成失败！"}, Synthesise(form, "refused"))
            Assert.False(File.Exists(Path.Combine(Export, "refused.wav")))
        End Using
    End Sub

End Class
