' Collects text and voice settings from the form, checks them, and passes them to IM_TTS along
' with the app credentials loaded in the constructor, so that speech is written to an audio file.
' Each synthesis attempt stores its settings in ttsData, and the play button previews from that
' data.
Imports DevExpress.XtraEditors
Imports Utility
Imports Utility.AiPlat.TTS

Public Class MainForm
    Private ttsData As MD_TTS
    Private Ai As AiPlat.MD_AiPlat

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Ai = AiPlat.IM_AiPlat.LoadApp("Tts")
        TextBox.Select()
    End Sub

    '点击申请账号
    Private Sub DoRegisterUserBtn_Click(sender As Object, e As EventArgs) Handles DoRegisterUserBtn.Click
        Process.Start("https://ai.qq.com/console/home")
    End Sub

    '点击合成
    Private Sub DoWorkToAudioBtn_Click(sender As Object, e As EventArgs) Handles DoWorkToAudioBtn.Click

        If TextBox.Text = String.Empty Then
            Log.IM_Log.Showlog("要合成的文本不能为空！", Log.MsgType.信息)
            Exit Sub
        End If
        ' Upper-casing both sides makes the check case-insensitive, so "app_id" is rejected too.
        If TextBox.Text.ToUpper.Contains("APP_ID") Then
            Log.IM_Log.Showlog("要合成的文本不能含有APP_ID！", Log.MsgType.信息)
            Exit Sub
        End If
        If TextBox.Text.ToUpper.Contains("APP_KEY") Then
            Log.IM_Log.Showlog("要合成的文本不能含有APP_KEY！", Log.MsgType.信息)
            Exit Sub
        End If
        If audioFileNameBox.Text = String.Empty Then
            Log.IM_Log.Showlog("输出的文件名不能为空！", Log.MsgType.信息)
            Exit Sub
        End If

        ' A new object is built on every click, even if synthesis later fails, so preview always
        ' uses the latest attempt.
        ttsData = New MD_TTS

        ttsData.speaker = CInt(speakerBox.EditValue)
        ttsData.format = CInt(formatBox.EditValue)
        ttsData.volume = volumeBox.Value
        ttsData.speed = speedBox.Value
        ttsData.text = TextBox.Text
        ttsData.aht = ahtBox.Value
        ttsData.apc = apcBox.Value
        ttsData.audioFileName = audioFileNameBox.Text

        If IM_TTS.TextToAudioFile(ttsData, Ai.app_id, Ai.app_key) Then
            Log.IM_Log.Showlog("合成成功！", Log.MsgType.信息)
        Else
            Log.IM_Log.Showlog("合成失败！", Log.MsgType.信息)
        End If
    End Sub

    '预览合成的语音
    Private Sub DoPlayBtn_MouseClick(sender As Object, e As MouseEventArgs) Handles DoPlayBtn.MouseClick
        ' ttsData stays Nothing until synthesis has been clicked with valid input.
        If ttsData Is Nothing Then
            Log.IM_Log.Showlog("语音合成数据不能为空！", Log.MsgType.警告)
            Exit Sub
        End If
        ' A left click plays and a right click stops; other buttons do nothing.
        Select Case e.Button
            Case MouseButtons.Left
                IM_TTS.Play(ttsData)
            Case MouseButtons.Right
                IM_TTS.Stop()
        End Select
    End Sub

End Class
