<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer = Nothing

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TrackBarLabel1 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel2 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel3 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel4 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel5 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel6 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel7 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel8 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel9 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel10 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel11 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel12 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel13 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.DoRegisterUserBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.StepGroup1 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox = New DevExpress.XtraEditors.MemoEdit()
        Me.speakerLbl = New DevExpress.XtraEditors.LabelControl()
        Me.StepGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.apcBox = New DevExpress.XtraEditors.TrackBarControl()
        Me.ahtBox = New DevExpress.XtraEditors.TrackBarControl()
        Me.speedBox = New DevExpress.XtraEditors.TrackBarControl()
        Me.volumeBox = New DevExpress.XtraEditors.TrackBarControl()
        Me.apcLbl = New DevExpress.XtraEditors.LabelControl()
        Me.ahtLbl = New DevExpress.XtraEditors.LabelControl()
        Me.speedLbl = New DevExpress.XtraEditors.LabelControl()
        Me.volumeLbl = New DevExpress.XtraEditors.LabelControl()
        Me.formatLbl = New DevExpress.XtraEditors.LabelControl()
        Me.StepGroup3 = New DevExpress.XtraEditors.GroupControl()
        Me.DoWorkToAudioBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.audioFileNameLbl = New DevExpress.XtraEditors.LabelControl()
        Me.audioFileNameBox = New DevExpress.XtraEditors.ButtonEdit()
        Me.speakerBox = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.formatBox = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.DoPlayBtn = New DevExpress.XtraEditors.PictureEdit()
        Me.StepGroup4 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.StepGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StepGroup1.SuspendLayout()
        CType(Me.TextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StepGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StepGroup2.SuspendLayout()
        CType(Me.apcBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.apcBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ahtBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ahtBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speedBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speedBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.volumeBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.volumeBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StepGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StepGroup3.SuspendLayout()
        CType(Me.audioFileNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speakerBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.formatBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoPlayBtn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StepGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StepGroup4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DoRegisterUserBtn
        '
        Me.DoRegisterUserBtn.AllowFocus = False
        Me.DoRegisterUserBtn.Location = New System.Drawing.Point(154, 132)
        Me.DoRegisterUserBtn.Name = "DoRegisterUserBtn"
        Me.DoRegisterUserBtn.Size = New System.Drawing.Size(100, 30)
        Me.DoRegisterUserBtn.TabIndex = 4
        Me.DoRegisterUserBtn.Text = "点击申请账号"
        Me.DoRegisterUserBtn.ToolTip = "登录后，创建应用，并添加能力（语音合成）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "将得到的App_Id和App_Key输入对应框内"
        '
        'StepGroup1
        '
        Me.StepGroup1.Controls.Add(Me.TextBox)
        Me.StepGroup1.Location = New System.Drawing.Point(12, 12)
        Me.StepGroup1.Name = "StepGroup1"
        Me.StepGroup1.Padding = New System.Windows.Forms.Padding(5)
        Me.StepGroup1.Size = New System.Drawing.Size(377, 526)
        Me.StepGroup1.TabIndex = 1
        Me.StepGroup1.Text = "Step1：输入要合成的文本"
        '
        'TextBox
        '
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(7, 26)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(363, 493)
        Me.TextBox.TabIndex = 0
        '
        'speakerLbl
        '
        Me.speakerLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.speakerLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerLbl.Appearance.Options.UseBackColor = True
        Me.speakerLbl.Appearance.Options.UseFont = True
        Me.speakerLbl.Location = New System.Drawing.Point(15, 33)
        Me.speakerLbl.Name = "speakerLbl"
        Me.speakerLbl.Size = New System.Drawing.Size(72, 17)
        Me.speakerLbl.TabIndex = 0
        Me.speakerLbl.Text = "语音发音人："
        '
        'StepGroup2
        '
        Me.StepGroup2.Controls.Add(Me.apcBox)
        Me.StepGroup2.Controls.Add(Me.ahtBox)
        Me.StepGroup2.Controls.Add(Me.speedBox)
        Me.StepGroup2.Controls.Add(Me.volumeBox)
        Me.StepGroup2.Controls.Add(Me.apcLbl)
        Me.StepGroup2.Controls.Add(Me.ahtLbl)
        Me.StepGroup2.Controls.Add(Me.speedLbl)
        Me.StepGroup2.Controls.Add(Me.volumeLbl)
        Me.StepGroup2.Location = New System.Drawing.Point(395, 12)
        Me.StepGroup2.Name = "StepGroup2"
        Me.StepGroup2.Padding = New System.Windows.Forms.Padding(5)
        Me.StepGroup2.Size = New System.Drawing.Size(377, 526)
        Me.StepGroup2.TabIndex = 2
        Me.StepGroup2.Text = "Step2：合成细节调整"
        '
        'apcBox
        '
        Me.apcBox.EditValue = 58
        Me.apcBox.Location = New System.Drawing.Point(12, 407)
        Me.apcBox.Name = "apcBox"
        Me.apcBox.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.apcBox.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel1.Label = "0"
        TrackBarLabel2.Label = "50"
        TrackBarLabel2.Value = 50
        TrackBarLabel3.Label = "100"
        TrackBarLabel3.Value = 100
        Me.apcBox.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel1, TrackBarLabel2, TrackBarLabel3})
        Me.apcBox.Properties.Maximum = 100
        Me.apcBox.Properties.ShowLabels = True
        Me.apcBox.Properties.ShowLabelsForHiddenTicks = True
        Me.apcBox.Properties.ShowValueToolTip = True
        Me.apcBox.Size = New System.Drawing.Size(347, 73)
        Me.apcBox.TabIndex = 7
        Me.apcBox.Value = 58
        '
        'ahtBox
        '
        Me.ahtBox.Location = New System.Drawing.Point(12, 291)
        Me.ahtBox.Name = "ahtBox"
        Me.ahtBox.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.ahtBox.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel4.Label = "-24"
        TrackBarLabel4.Value = -24
        TrackBarLabel5.Label = "0"
        TrackBarLabel6.Label = "24"
        TrackBarLabel6.Value = 24
        Me.ahtBox.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel4, TrackBarLabel5, TrackBarLabel6})
        Me.ahtBox.Properties.Maximum = 24
        Me.ahtBox.Properties.Minimum = -24
        Me.ahtBox.Properties.ShowLabels = True
        Me.ahtBox.Properties.ShowLabelsForHiddenTicks = True
        Me.ahtBox.Properties.ShowValueToolTip = True
        Me.ahtBox.Size = New System.Drawing.Size(347, 73)
        Me.ahtBox.TabIndex = 5
        Me.ahtBox.Value = 0
        '
        'speedBox
        '
        Me.speedBox.EditValue = 100
        Me.speedBox.Location = New System.Drawing.Point(12, 175)
        Me.speedBox.Name = "speedBox"
        Me.speedBox.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.speedBox.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel7.Label = "50"
        TrackBarLabel7.Value = 50
        TrackBarLabel8.Label = "100"
        TrackBarLabel8.Value = 100
        TrackBarLabel9.Label = "150"
        TrackBarLabel9.Value = 150
        TrackBarLabel10.Label = "200"
        TrackBarLabel10.Value = 200
        Me.speedBox.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel7, TrackBarLabel8, TrackBarLabel9, TrackBarLabel10})
        Me.speedBox.Properties.Maximum = 200
        Me.speedBox.Properties.Minimum = 50
        Me.speedBox.Properties.ShowLabels = True
        Me.speedBox.Properties.ShowLabelsForHiddenTicks = True
        Me.speedBox.Properties.ShowValueToolTip = True
        Me.speedBox.Size = New System.Drawing.Size(347, 73)
        Me.speedBox.TabIndex = 3
        Me.speedBox.Value = 100
        '
        'volumeBox
        '
        Me.volumeBox.Location = New System.Drawing.Point(10, 59)
        Me.volumeBox.Name = "volumeBox"
        Me.volumeBox.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.volumeBox.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel11.Label = "-10"
        TrackBarLabel11.Value = -10
        TrackBarLabel12.Label = "0"
        TrackBarLabel13.Label = "10"
        TrackBarLabel13.Value = 10
        Me.volumeBox.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel11, TrackBarLabel12, TrackBarLabel13})
        Me.volumeBox.Properties.Minimum = -10
        Me.volumeBox.Properties.ShowLabels = True
        Me.volumeBox.Properties.ShowLabelsForHiddenTicks = True
        Me.volumeBox.Properties.ShowValueToolTip = True
        Me.volumeBox.Size = New System.Drawing.Size(347, 73)
        Me.volumeBox.TabIndex = 1
        Me.volumeBox.Value = 0
        '
        'apcLbl
        '
        Me.apcLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.apcLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.apcLbl.Appearance.Options.UseBackColor = True
        Me.apcLbl.Appearance.Options.UseFont = True
        Me.apcLbl.Location = New System.Drawing.Point(12, 377)
        Me.apcLbl.Name = "apcLbl"
        Me.apcLbl.Size = New System.Drawing.Size(36, 17)
        Me.apcLbl.TabIndex = 6
        Me.apcLbl.Text = "音色："
        '
        'ahtLbl
        '
        Me.ahtLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ahtLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ahtLbl.Appearance.Options.UseBackColor = True
        Me.ahtLbl.Appearance.Options.UseFont = True
        Me.ahtLbl.Location = New System.Drawing.Point(12, 261)
        Me.ahtLbl.Name = "ahtLbl"
        Me.ahtLbl.Size = New System.Drawing.Size(36, 17)
        Me.ahtLbl.TabIndex = 4
        Me.ahtLbl.Text = "音高："
        '
        'speedLbl
        '
        Me.speedLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.speedLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speedLbl.Appearance.Options.UseBackColor = True
        Me.speedLbl.Appearance.Options.UseFont = True
        Me.speedLbl.Location = New System.Drawing.Point(12, 145)
        Me.speedLbl.Name = "speedLbl"
        Me.speedLbl.Size = New System.Drawing.Size(60, 17)
        Me.speedLbl.TabIndex = 2
        Me.speedLbl.Text = "语音语速："
        '
        'volumeLbl
        '
        Me.volumeLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.volumeLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.volumeLbl.Appearance.Options.UseBackColor = True
        Me.volumeLbl.Appearance.Options.UseFont = True
        Me.volumeLbl.Location = New System.Drawing.Point(10, 29)
        Me.volumeLbl.Name = "volumeLbl"
        Me.volumeLbl.Size = New System.Drawing.Size(60, 17)
        Me.volumeLbl.TabIndex = 0
        Me.volumeLbl.Text = "语音音量："
        '
        'formatLbl
        '
        Me.formatLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.formatLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatLbl.Appearance.Options.UseBackColor = True
        Me.formatLbl.Appearance.Options.UseFont = True
        Me.formatLbl.Location = New System.Drawing.Point(15, 68)
        Me.formatLbl.Name = "formatLbl"
        Me.formatLbl.Size = New System.Drawing.Size(84, 17)
        Me.formatLbl.TabIndex = 2
        Me.formatLbl.Text = "合成语音格式："
        '
        'StepGroup3
        '
        Me.StepGroup3.Controls.Add(Me.DoRegisterUserBtn)
        Me.StepGroup3.Controls.Add(Me.DoWorkToAudioBtn)
        Me.StepGroup3.Controls.Add(Me.audioFileNameLbl)
        Me.StepGroup3.Controls.Add(Me.formatLbl)
        Me.StepGroup3.Controls.Add(Me.audioFileNameBox)
        Me.StepGroup3.Controls.Add(Me.speakerLbl)
        Me.StepGroup3.Controls.Add(Me.speakerBox)
        Me.StepGroup3.Controls.Add(Me.formatBox)
        Me.StepGroup3.Location = New System.Drawing.Point(778, 12)
        Me.StepGroup3.Name = "StepGroup3"
        Me.StepGroup3.Padding = New System.Windows.Forms.Padding(10)
        Me.StepGroup3.Size = New System.Drawing.Size(369, 173)
        Me.StepGroup3.TabIndex = 3
        Me.StepGroup3.Text = "Step3：合成"
        '
        'DoWorkToAudioBtn
        '
        Me.DoWorkToAudioBtn.AllowFocus = False
        Me.DoWorkToAudioBtn.Location = New System.Drawing.Point(260, 132)
        Me.DoWorkToAudioBtn.Name = "DoWorkToAudioBtn"
        Me.DoWorkToAudioBtn.Size = New System.Drawing.Size(100, 30)
        Me.DoWorkToAudioBtn.TabIndex = 6
        Me.DoWorkToAudioBtn.Text = "点击合成"
        Me.DoWorkToAudioBtn.ToolTip = "输出文件默认输出在程序目录下的Export目录"
        '
        'audioFileNameLbl
        '
        Me.audioFileNameLbl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.audioFileNameLbl.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.audioFileNameLbl.Appearance.Options.UseBackColor = True
        Me.audioFileNameLbl.Appearance.Options.UseFont = True
        Me.audioFileNameLbl.Location = New System.Drawing.Point(15, 104)
        Me.audioFileNameLbl.Name = "audioFileNameLbl"
        Me.audioFileNameLbl.Size = New System.Drawing.Size(72, 17)
        Me.audioFileNameLbl.TabIndex = 4
        Me.audioFileNameLbl.Text = "输出文件名："
        '
        'audioFileNameBox
        '
        Me.audioFileNameBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.audioFileNameBox.EditValue = ""
        Me.audioFileNameBox.Location = New System.Drawing.Point(106, 96)
        Me.audioFileNameBox.Name = "audioFileNameBox"
        Me.audioFileNameBox.Properties.AllowFocused = False
        Me.audioFileNameBox.Properties.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.audioFileNameBox.Properties.Appearance.Options.UseFont = True
        Me.audioFileNameBox.Properties.AppearanceDisabled.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.audioFileNameBox.Properties.AppearanceDisabled.Options.UseFont = True
        Me.audioFileNameBox.Properties.AppearanceFocused.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.audioFileNameBox.Properties.AppearanceFocused.Options.UseFont = True
        Me.audioFileNameBox.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.audioFileNameBox.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.audioFileNameBox.Properties.AutoHeight = False
        Me.audioFileNameBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.audioFileNameBox.Size = New System.Drawing.Size(254, 30)
        Me.audioFileNameBox.TabIndex = 5
        '
        'speakerBox
        '
        Me.speakerBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.speakerBox.EditValue = 6
        Me.speakerBox.Location = New System.Drawing.Point(106, 27)
        Me.speakerBox.Name = "speakerBox"
        Me.speakerBox.Properties.AllowFocused = False
        Me.speakerBox.Properties.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerBox.Properties.Appearance.Options.UseFont = True
        Me.speakerBox.Properties.AppearanceDisabled.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerBox.Properties.AppearanceDisabled.Options.UseFont = True
        Me.speakerBox.Properties.AppearanceDropDown.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerBox.Properties.AppearanceDropDown.Options.UseFont = True
        Me.speakerBox.Properties.AppearanceFocused.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerBox.Properties.AppearanceFocused.Options.UseFont = True
        Me.speakerBox.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.speakerBox.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.speakerBox.Properties.AutoHeight = False
        Me.speakerBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.speakerBox.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("普通话男声", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("静琪女声", 5, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("欢馨女声", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("碧萱女声", 7, -1)})
        Me.speakerBox.Size = New System.Drawing.Size(254, 30)
        Me.speakerBox.TabIndex = 1
        '
        'formatBox
        '
        Me.formatBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.formatBox.EditValue = 3
        Me.formatBox.Location = New System.Drawing.Point(106, 62)
        Me.formatBox.Name = "formatBox"
        Me.formatBox.Properties.AllowFocused = False
        Me.formatBox.Properties.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatBox.Properties.Appearance.Options.UseFont = True
        Me.formatBox.Properties.AppearanceDisabled.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatBox.Properties.AppearanceDisabled.Options.UseFont = True
        Me.formatBox.Properties.AppearanceDropDown.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatBox.Properties.AppearanceDropDown.Options.UseFont = True
        Me.formatBox.Properties.AppearanceFocused.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatBox.Properties.AppearanceFocused.Options.UseFont = True
        Me.formatBox.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.formatBox.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.formatBox.Properties.AutoHeight = False
        Me.formatBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.formatBox.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("PCM", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("WAV", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("MP3", 3, -1)})
        Me.formatBox.Size = New System.Drawing.Size(254, 30)
        Me.formatBox.TabIndex = 3
        '
        'DoPlayBtn
        '
        Me.DoPlayBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoPlayBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DoPlayBtn.EditValue = resources.GetObject("DoPlayBtn.EditValue")
        Me.DoPlayBtn.Location = New System.Drawing.Point(12, 31)
        Me.DoPlayBtn.Name = "DoPlayBtn"
        Me.DoPlayBtn.Properties.AllowFocused = False
        Me.DoPlayBtn.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DoPlayBtn.Properties.Appearance.Options.UseBackColor = True
        Me.DoPlayBtn.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DoPlayBtn.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.DoPlayBtn.Properties.ShowMenu = False
        Me.DoPlayBtn.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.DoPlayBtn.Size = New System.Drawing.Size(344, 107)
        Me.DoPlayBtn.TabIndex = 4
        Me.DoPlayBtn.ToolTip = "左键单击：播放合成的语音" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "右键单击：停止播放"
        '
        'StepGroup4
        '
        Me.StepGroup4.Controls.Add(Me.DoPlayBtn)
        Me.StepGroup4.Location = New System.Drawing.Point(779, 191)
        Me.StepGroup4.Name = "StepGroup4"
        Me.StepGroup4.Padding = New System.Windows.Forms.Padding(10)
        Me.StepGroup4.Size = New System.Drawing.Size(368, 150)
        Me.StepGroup4.TabIndex = 3
        Me.StepGroup4.Text = "Step4：预览合成"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1159, 550)
        Me.Controls.Add(Me.StepGroup2)
        Me.Controls.Add(Me.StepGroup1)
        Me.Controls.Add(Me.StepGroup4)
        Me.Controls.Add(Me.StepGroup3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "MainForm"
        Me.Opacity = 0.95R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "语音合成"
        CType(Me.StepGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StepGroup1.ResumeLayout(False)
        CType(Me.TextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StepGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StepGroup2.ResumeLayout(False)
        Me.StepGroup2.PerformLayout()
        CType(Me.apcBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.apcBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ahtBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ahtBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speedBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speedBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.volumeBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.volumeBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StepGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StepGroup3.ResumeLayout(False)
        Me.StepGroup3.PerformLayout()
        CType(Me.audioFileNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speakerBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.formatBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoPlayBtn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StepGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StepGroup4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StepGroup1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextBox As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents speakerLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StepGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents apcBox As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents formatLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ahtBox As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents speedBox As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents volumeBox As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents apcLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ahtLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents speedLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents volumeLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StepGroup3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents audioFileNameLbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents audioFileNameBox As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents DoRegisterUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DoWorkToAudioBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DoPlayBtn As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents speakerBox As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents formatBox As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents StepGroup4 As DevExpress.XtraEditors.GroupControl

End Class
