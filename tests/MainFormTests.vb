''' <summary>
''' Drives the main form through the Ui helpers and checks what it shows and refuses before any
''' request reaches the platform. The checks cover its start-up titles, choices and slider ranges,
''' the empty-input and key-in-text refusals, the warning when preview comes first, and the page
''' opened by the account button. LoadApp is also checked against the tests' own appSettings. Each
''' form test makes its own form with ShowMainForm and disposes it. The account test puts
''' stubs/browser at the head of PATH so that the browser the form starts is looked up there, and it
''' reads the address from the file named by BROWSER_LOG.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartShowsTheWindowWithTheDesignersSettings()
        Using form = ShowMainForm()
            Assert.Equal("语音合成", form.Text)
            ' The titles are sorted before comparing, so the test does not depend on the order of
            ' Controls; with the same "Step" prefix, the sort follows the digits 1 to 4.
            Assert.Equal({"Step1：输入要合成的文本", "Step2：合成细节调整", "Step3：合成", "Step4：预览合成"},
                         form.Controls.OfType(Of GroupControl).Select(Function(g) g.Text).OrderBy(Function(t) t))
            Assert.Equal(6, CInt(form.speakerBox.EditValue))
            Assert.Equal("欢馨女声", form.speakerBox.Text)
            Assert.Equal(3, CInt(form.formatBox.EditValue))
            Assert.Equal("MP3", form.formatBox.Text)
            ' Each tuple holds a slider and its expected minimum, maximum and start value; the
            ' three are compared as one tuple.
            For Each slider In {(form.volumeBox, -10, 10, 0), (form.speedBox, 50, 200, 100), (form.ahtBox, -24, 24, 0), (form.apcBox, 0, 100, 58)}
                Assert.Equal((slider.Item2, slider.Item3, slider.Item4), (slider.Item1.Properties.Minimum, slider.Item1.Properties.Maximum, slider.Item1.Value))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LoadAppReadsThePairConfiguredForTheName()
        Dim tts = AiPlat.IM_AiPlat.LoadApp("Tts")
        Assert.Equal(("2107", "tests-app-key"), (tts.app_id, tts.app_key))
        Dim unknown = AiPlat.IM_AiPlat.LoadApp("NoSuchApp")
        ' A name with no entries in appSettings gives two empty strings, not Nothing.
        Assert.Equal(("", ""), (unknown.app_id, unknown.app_key))
    End Sub

    <Fact>
    Public Sub SynthesisWithEmptyTextIsRefusedAndSendsNothing()
        Using form = ShowMainForm()
            form.audioFileNameBox.Text = "empty"
            Assert.Equal({"信息 (information): 要合成的文本不能为空！"}, Messages(Sub() Click(form.DoWorkToAudioBtn)))
        End Using
    End Sub

    <Fact>
    Public Sub SynthesisRefusesKeysInTheTextAndAnEmptyFileName()
        Using form = ShowMainForm()
            For Each refused In {("我的app_id是", "a", "要合成的文本不能含有APP_ID！"), ("App_Key", "a", "要合成的文本不能含有APP_KEY！"),
                                 ("你好", "", "输出的文件名不能为空！")}
                form.TextBox.Text = refused.Item1
                form.audioFileNameBox.Text = refused.Item2
                Assert.Equal({"信息 (information): " & refused.Item3}, Messages(Sub() Click(form.DoWorkToAudioBtn)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PreviewBeforeAnySynthesisWarnsAndPlaysNothing()
        Using form = ShowMainForm()
            Dim shown As List(Of String) = Nothing
            ' The WMPlayer.OCX stub writes every play on the console, so empty output shows the
            ' player was never asked to play.
            Assert.Equal("", ConsoleOutput(Sub() shown = Messages(Sub() Click(form.DoPlayBtn))))
            Assert.Equal({"警告 (warning): 语音合成数据不能为空！"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub AccountButtonOpensTheConsoleInTheBrowser()
        Dim log = Path.GetTempFileName()
        ' The path climbs four folders up from the test's output folder to reach the stubs folder
        ' beside the tests.
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "browser"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Using form = ShowMainForm()
            Click(form.DoRegisterUserBtn)
            ' The log may be written only after Click returns, so it is polled for up to ten
            ' seconds before its content is compared.
            Assert.True(Eventually(Function() File.ReadAllText(log) <> ""))
            Assert.Equal("https://ai.qq.com/console/home", File.ReadAllText(log).Trim())
        End Using
    End Sub

End Class
