Partial Class sendAutoParity
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sendAutoParity))
        Me.cbxComName = New System.Windows.Forms.ComboBox()
        Me.cbxBoudRate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbxDataBits = New System.Windows.Forms.ComboBox()
        Me.cbxParityBits = New System.Windows.Forms.ComboBox()
        Me.cbxStopBits = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnOpenSerialPort = New System.Windows.Forms.Button()
        Me.lblComStatus = New System.Windows.Forms.Label()
        Me.txtSendData1 = New System.Windows.Forms.TextBox()
        Me.btnSendData1 = New System.Windows.Forms.Button()
        Me.btnSendData2 = New System.Windows.Forms.Button()
        Me.btnSendData3 = New System.Windows.Forms.Button()
        Me.txtSendData2 = New System.Windows.Forms.TextBox()
        Me.txtSendData3 = New System.Windows.Forms.TextBox()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.chxHexSend1 = New System.Windows.Forms.CheckBox()
        Me.chxTimerSend1 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTimerSend1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTimerSend2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chxTimerSend2 = New System.Windows.Forms.CheckBox()
        Me.chxHexSend2 = New System.Windows.Forms.CheckBox()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtTimerSend3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chxTimerSend3 = New System.Windows.Forms.CheckBox()
        Me.chxHexSend3 = New System.Windows.Forms.CheckBox()
        Me.btnClear3 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnOpen1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnOpen2 = New System.Windows.Forms.Button()
        Me.btnOpen3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chxRealTimeUpdate = New System.Windows.Forms.CheckBox()
        Me.btnSendPause = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.rabtnParitySumHL = New System.Windows.Forms.RadioButton()
        Me.rabtnParitySumHLByte = New System.Windows.Forms.RadioButton()
        Me.rabtnParityLowByte = New System.Windows.Forms.RadioButton()
        Me.btnMoreParitySetting = New System.Windows.Forms.Button()
        Me.btnParitySum3 = New System.Windows.Forms.Button()
        Me.btnParitySum2 = New System.Windows.Forms.Button()
        Me.btnParitySum1 = New System.Windows.Forms.Button()
        Me.chxSendDisplay = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDisplay = New System.Windows.Forms.RichTextBox()
        Me.GroupBoxReceiveControl = New System.Windows.Forms.GroupBox()
        Me.cbxDisplayOption = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.lblSendFrames = New System.Windows.Forms.Label()
        Me.btnChangeSavePath = New System.Windows.Forms.Button()
        Me.lblSendBytes = New System.Windows.Forms.Label()
        Me.txtDisplaySavePath = New System.Windows.Forms.TextBox()
        Me.chxSyncHighLight = New System.Windows.Forms.CheckBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.chxAutoClear = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.lblBytesCount = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPauseDisplay = New System.Windows.Forms.Button()
        Me.btnClearData = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblFrameCount = New System.Windows.Forms.Label()
        Me.btnTimerClock = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.chxCloseTime = New System.Windows.Forms.CheckBox()
        Me.chxCloseDate = New System.Windows.Forms.CheckBox()
        Me.chxOnlyDataDisplay = New System.Windows.Forms.CheckBox()
        Me.chxAutoAdd1 = New System.Windows.Forms.CheckBox()
        Me.txtAutoAddByteNum1 = New System.Windows.Forms.TextBox()
        Me.txtAutoAddValue1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rdbAddCycle2 = New System.Windows.Forms.RadioButton()
        Me.rdbAddCycle1 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAutoAddByteNum3 = New System.Windows.Forms.TextBox()
        Me.rdbAddCycle3 = New System.Windows.Forms.RadioButton()
        Me.rdbAddCycle4 = New System.Windows.Forms.RadioButton()
        Me.chxAutoParity = New System.Windows.Forms.CheckBox()
        Me.txtAutoAddByteNum2 = New System.Windows.Forms.TextBox()
        Me.txtAutoAddValue3 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rabAutoAddHL = New System.Windows.Forms.RadioButton()
        Me.rabAutoAddLH = New System.Windows.Forms.RadioButton()
        Me.txtAutoAddValue2 = New System.Windows.Forms.TextBox()
        Me.chxAutoAdd3 = New System.Windows.Forms.CheckBox()
        Me.chxAutoAdd2 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.timerClock = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.timerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.lblInform = New System.Windows.Forms.Label()
        Me.linkLabelOther1 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther2 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther3 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther4 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther5 = New System.Windows.Forms.LinkLabel()
        Me.btnTopMost = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chxAutoCr = New System.Windows.Forms.CheckBox()
        Me.btnAutoReply = New System.Windows.Forms.Button()
        Me.btnAscii = New System.Windows.Forms.Button()
        Me.btnDisplayBoth = New System.Windows.Forms.Button()
        Me.btnSendMore = New System.Windows.Forms.Button()
        Me.btnStrCount = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnMoney = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblShuoming = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblServerStatus = New System.Windows.Forms.Label()
        Me.btnTcpUdpStart = New System.Windows.Forms.Button()
        Me.cbxPort = New System.Windows.Forms.ComboBox()
        Me.cbxServerIp = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cbxUdpOrTcp = New System.Windows.Forms.ComboBox()
        Me.lblServerIP = New System.Windows.Forms.Label()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.lblUdpipport = New System.Windows.Forms.Label()
        Me.cbxClientList = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSelectTCPUDP = New System.Windows.Forms.Label()
        Me.chxUdpSend = New System.Windows.Forms.CheckBox()
        Me.txtUdpMuBiaoIp = New System.Windows.Forms.TextBox()
        Me.txtUdpMuBiaoPort = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.linkLabelOther6 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther7 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther9 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther10 = New System.Windows.Forms.LinkLabel()
        Me.linkLabelOther8 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxReceiveControl.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxComName
        '
        Me.cbxComName.AccessibleDescription = ""
        Me.cbxComName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxComName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxComName.FormattingEnabled = True
        Me.cbxComName.Location = New System.Drawing.Point(49, 15)
        Me.cbxComName.Name = "cbxComName"
        Me.cbxComName.Size = New System.Drawing.Size(107, 20)
        Me.cbxComName.TabIndex = 0
        '
        'cbxBoudRate
        '
        Me.cbxBoudRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxBoudRate.FormattingEnabled = True
        Me.cbxBoudRate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cbxBoudRate.Items.AddRange(New Object() {"110", "300", "600", "1200", "2400", "4800", "9600", "14400", "28800", "19200", "38400", "56000", "57600", "115200", "230400", "460800", "921600"})
        Me.cbxBoudRate.Location = New System.Drawing.Point(49, 37)
        Me.cbxBoudRate.Name = "cbxBoudRate"
        Me.cbxBoudRate.Size = New System.Drawing.Size(107, 20)
        Me.cbxBoudRate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "COM口"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "波特率"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "数据位"
        '
        'cbxDataBits
        '
        Me.cbxDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDataBits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxDataBits.FormattingEnabled = True
        Me.cbxDataBits.Items.AddRange(New Object() {"8", "7", "6", "5"})
        Me.cbxDataBits.Location = New System.Drawing.Point(49, 59)
        Me.cbxDataBits.Name = "cbxDataBits"
        Me.cbxDataBits.Size = New System.Drawing.Size(107, 20)
        Me.cbxDataBits.TabIndex = 5
        '
        'cbxParityBits
        '
        Me.cbxParityBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxParityBits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxParityBits.FormattingEnabled = True
        Me.cbxParityBits.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.cbxParityBits.Location = New System.Drawing.Point(49, 81)
        Me.cbxParityBits.Name = "cbxParityBits"
        Me.cbxParityBits.Size = New System.Drawing.Size(107, 20)
        Me.cbxParityBits.TabIndex = 6
        '
        'cbxStopBits
        '
        Me.cbxStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxStopBits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxStopBits.FormattingEnabled = True
        Me.cbxStopBits.Items.AddRange(New Object() {"1", "2", "1.5"})
        Me.cbxStopBits.Location = New System.Drawing.Point(49, 103)
        Me.cbxStopBits.Name = "cbxStopBits"
        Me.cbxStopBits.Size = New System.Drawing.Size(107, 20)
        Me.cbxStopBits.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "校验位"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "停止位"
        '
        'btnOpenSerialPort
        '
        Me.btnOpenSerialPort.BackColor = System.Drawing.SystemColors.Menu
        Me.btnOpenSerialPort.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpenSerialPort.Location = New System.Drawing.Point(46, 129)
        Me.btnOpenSerialPort.Name = "btnOpenSerialPort"
        Me.btnOpenSerialPort.Size = New System.Drawing.Size(110, 33)
        Me.btnOpenSerialPort.TabIndex = 10
        Me.btnOpenSerialPort.Text = "打开串口"
        Me.btnOpenSerialPort.UseVisualStyleBackColor = False
        '
        'lblComStatus
        '
        Me.lblComStatus.AutoSize = True
        Me.lblComStatus.Font = New System.Drawing.Font("微软雅黑", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblComStatus.Location = New System.Drawing.Point(4, 122)
        Me.lblComStatus.Name = "lblComStatus"
        Me.lblComStatus.Size = New System.Drawing.Size(39, 41)
        Me.lblComStatus.TabIndex = 11
        Me.lblComStatus.Text = "●"
        '
        'txtSendData1
        '
        Me.txtSendData1.AllowDrop = True
        Me.txtSendData1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSendData1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSendData1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendData1.Location = New System.Drawing.Point(313, 428)
        Me.txtSendData1.Multiline = True
        Me.txtSendData1.Name = "txtSendData1"
        Me.txtSendData1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSendData1.Size = New System.Drawing.Size(416, 41)
        Me.txtSendData1.TabIndex = 12
        '
        'btnSendData1
        '
        Me.btnSendData1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSendData1.BackColor = System.Drawing.SystemColors.Menu
        Me.btnSendData1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSendData1.Location = New System.Drawing.Point(231, 9)
        Me.btnSendData1.Name = "btnSendData1"
        Me.btnSendData1.Size = New System.Drawing.Size(58, 33)
        Me.btnSendData1.TabIndex = 14
        Me.btnSendData1.Text = "发送1"
        Me.btnSendData1.UseVisualStyleBackColor = False
        '
        'btnSendData2
        '
        Me.btnSendData2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSendData2.BackColor = System.Drawing.SystemColors.Menu
        Me.btnSendData2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSendData2.Location = New System.Drawing.Point(231, 48)
        Me.btnSendData2.Name = "btnSendData2"
        Me.btnSendData2.Size = New System.Drawing.Size(58, 34)
        Me.btnSendData2.TabIndex = 16
        Me.btnSendData2.Text = "发送2"
        Me.btnSendData2.UseVisualStyleBackColor = False
        '
        'btnSendData3
        '
        Me.btnSendData3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSendData3.BackColor = System.Drawing.SystemColors.Menu
        Me.btnSendData3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSendData3.Location = New System.Drawing.Point(231, 88)
        Me.btnSendData3.Name = "btnSendData3"
        Me.btnSendData3.Size = New System.Drawing.Size(58, 33)
        Me.btnSendData3.TabIndex = 17
        Me.btnSendData3.Text = "发送3"
        Me.btnSendData3.UseVisualStyleBackColor = False
        '
        'txtSendData2
        '
        Me.txtSendData2.AllowDrop = True
        Me.txtSendData2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSendData2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendData2.Location = New System.Drawing.Point(313, 471)
        Me.txtSendData2.Multiline = True
        Me.txtSendData2.Name = "txtSendData2"
        Me.txtSendData2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSendData2.Size = New System.Drawing.Size(416, 41)
        Me.txtSendData2.TabIndex = 18
        '
        'txtSendData3
        '
        Me.txtSendData3.AllowDrop = True
        Me.txtSendData3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSendData3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendData3.Location = New System.Drawing.Point(313, 514)
        Me.txtSendData3.Multiline = True
        Me.txtSendData3.Name = "txtSendData3"
        Me.txtSendData3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSendData3.Size = New System.Drawing.Size(416, 41)
        Me.txtSendData3.TabIndex = 19
        '
        'btnClear1
        '
        Me.btnClear1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear1.BackColor = System.Drawing.SystemColors.Menu
        Me.btnClear1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClear1.Location = New System.Drawing.Point(185, 9)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(42, 33)
        Me.btnClear1.TabIndex = 25
        Me.btnClear1.Text = "清空"
        Me.btnClear1.UseVisualStyleBackColor = False
        '
        'chxHexSend1
        '
        Me.chxHexSend1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxHexSend1.AutoSize = True
        Me.chxHexSend1.Checked = True
        Me.chxHexSend1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxHexSend1.Location = New System.Drawing.Point(57, 8)
        Me.chxHexSend1.Name = "chxHexSend1"
        Me.chxHexSend1.Size = New System.Drawing.Size(72, 16)
        Me.chxHexSend1.TabIndex = 26
        Me.chxHexSend1.Text = "十六进制"
        Me.chxHexSend1.UseVisualStyleBackColor = True
        '
        'chxTimerSend1
        '
        Me.chxTimerSend1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxTimerSend1.AutoSize = True
        Me.chxTimerSend1.Location = New System.Drawing.Point(6, 9)
        Me.chxTimerSend1.Name = "chxTimerSend1"
        Me.chxTimerSend1.Size = New System.Drawing.Size(48, 16)
        Me.chxTimerSend1.TabIndex = 37
        Me.chxTimerSend1.Text = "定时"
        Me.chxTimerSend1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "发送周期"
        '
        'txtTimerSend1
        '
        Me.txtTimerSend1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTimerSend1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimerSend1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTimerSend1.Location = New System.Drawing.Point(58, 24)
        Me.txtTimerSend1.Multiline = True
        Me.txtTimerSend1.Name = "txtTimerSend1"
        Me.txtTimerSend1.Size = New System.Drawing.Size(50, 16)
        Me.txtTimerSend1.TabIndex = 40
        Me.txtTimerSend1.Text = "1000"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(110, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "ms"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(110, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "ms"
        '
        'txtTimerSend2
        '
        Me.txtTimerSend2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTimerSend2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimerSend2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTimerSend2.Location = New System.Drawing.Point(58, 63)
        Me.txtTimerSend2.Multiline = True
        Me.txtTimerSend2.Name = "txtTimerSend2"
        Me.txtTimerSend2.Size = New System.Drawing.Size(50, 16)
        Me.txtTimerSend2.TabIndex = 46
        Me.txtTimerSend2.Text = "500"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "发送周期"
        '
        'chxTimerSend2
        '
        Me.chxTimerSend2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxTimerSend2.AutoSize = True
        Me.chxTimerSend2.Location = New System.Drawing.Point(6, 49)
        Me.chxTimerSend2.Name = "chxTimerSend2"
        Me.chxTimerSend2.Size = New System.Drawing.Size(48, 16)
        Me.chxTimerSend2.TabIndex = 44
        Me.chxTimerSend2.Text = "定时"
        Me.chxTimerSend2.UseVisualStyleBackColor = True
        '
        'chxHexSend2
        '
        Me.chxHexSend2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxHexSend2.AutoSize = True
        Me.chxHexSend2.Checked = True
        Me.chxHexSend2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxHexSend2.Location = New System.Drawing.Point(57, 48)
        Me.chxHexSend2.Name = "chxHexSend2"
        Me.chxHexSend2.Size = New System.Drawing.Size(72, 16)
        Me.chxHexSend2.TabIndex = 43
        Me.chxHexSend2.Text = "十六进制"
        Me.chxHexSend2.UseVisualStyleBackColor = True
        '
        'btnClear2
        '
        Me.btnClear2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear2.BackColor = System.Drawing.SystemColors.Menu
        Me.btnClear2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClear2.Location = New System.Drawing.Point(184, 48)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(42, 34)
        Me.btnClear2.TabIndex = 42
        Me.btnClear2.Text = "清空"
        Me.btnClear2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(110, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "ms"
        '
        'txtTimerSend3
        '
        Me.txtTimerSend3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTimerSend3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimerSend3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTimerSend3.Location = New System.Drawing.Point(58, 104)
        Me.txtTimerSend3.Multiline = True
        Me.txtTimerSend3.Name = "txtTimerSend3"
        Me.txtTimerSend3.Size = New System.Drawing.Size(50, 16)
        Me.txtTimerSend3.TabIndex = 52
        Me.txtTimerSend3.Text = "1000"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "发送周期"
        '
        'chxTimerSend3
        '
        Me.chxTimerSend3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxTimerSend3.AutoSize = True
        Me.chxTimerSend3.Location = New System.Drawing.Point(6, 91)
        Me.chxTimerSend3.Name = "chxTimerSend3"
        Me.chxTimerSend3.Size = New System.Drawing.Size(48, 16)
        Me.chxTimerSend3.TabIndex = 50
        Me.chxTimerSend3.Text = "定时"
        Me.chxTimerSend3.UseVisualStyleBackColor = True
        '
        'chxHexSend3
        '
        Me.chxHexSend3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxHexSend3.AutoSize = True
        Me.chxHexSend3.Checked = True
        Me.chxHexSend3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxHexSend3.Location = New System.Drawing.Point(57, 89)
        Me.chxHexSend3.Name = "chxHexSend3"
        Me.chxHexSend3.Size = New System.Drawing.Size(72, 16)
        Me.chxHexSend3.TabIndex = 49
        Me.chxHexSend3.Text = "十六进制"
        Me.chxHexSend3.UseVisualStyleBackColor = True
        '
        'btnClear3
        '
        Me.btnClear3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear3.BackColor = System.Drawing.SystemColors.Menu
        Me.btnClear3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClear3.Location = New System.Drawing.Point(185, 88)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(42, 33)
        Me.btnClear3.TabIndex = 48
        Me.btnClear3.Text = "清空"
        Me.btnClear3.UseVisualStyleBackColor = False
        '
        'btnOpen1
        '
        Me.btnOpen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen1.BackColor = System.Drawing.SystemColors.Menu
        Me.btnOpen1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpen1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOpen1.ForeColor = System.Drawing.Color.Black
        Me.btnOpen1.Location = New System.Drawing.Point(134, 9)
        Me.btnOpen1.Name = "btnOpen1"
        Me.btnOpen1.Size = New System.Drawing.Size(46, 33)
        Me.btnOpen1.TabIndex = 55
        Me.btnOpen1.Text = "打开"
        Me.btnOpen1.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnOpen2
        '
        Me.btnOpen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen2.BackColor = System.Drawing.SystemColors.Menu
        Me.btnOpen2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpen2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOpen2.ForeColor = System.Drawing.Color.Black
        Me.btnOpen2.Location = New System.Drawing.Point(134, 48)
        Me.btnOpen2.Name = "btnOpen2"
        Me.btnOpen2.Size = New System.Drawing.Size(46, 34)
        Me.btnOpen2.TabIndex = 56
        Me.btnOpen2.Text = "打开"
        Me.btnOpen2.UseVisualStyleBackColor = False
        '
        'btnOpen3
        '
        Me.btnOpen3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen3.BackColor = System.Drawing.Color.Maroon
        Me.btnOpen3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpen3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOpen3.ForeColor = System.Drawing.Color.White
        Me.btnOpen3.Location = New System.Drawing.Point(134, 89)
        Me.btnOpen3.Name = "btnOpen3"
        Me.btnOpen3.Size = New System.Drawing.Size(46, 20)
        Me.btnOpen3.TabIndex = 57
        Me.btnOpen3.Text = "路径"
        Me.btnOpen3.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chxHexSend1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtTimerSend2)
        Me.GroupBox1.Controls.Add(Me.btnClear3)
        Me.GroupBox1.Controls.Add(Me.btnSendData1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.chxHexSend3)
        Me.GroupBox1.Controls.Add(Me.btnSendData2)
        Me.GroupBox1.Controls.Add(Me.chxTimerSend2)
        Me.GroupBox1.Controls.Add(Me.chxTimerSend3)
        Me.GroupBox1.Controls.Add(Me.btnSendData3)
        Me.GroupBox1.Controls.Add(Me.chxHexSend2)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.btnClear1)
        Me.GroupBox1.Controls.Add(Me.btnClear2)
        Me.GroupBox1.Controls.Add(Me.txtTimerSend3)
        Me.GroupBox1.Controls.Add(Me.chxTimerSend1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtTimerSend1)
        Me.GroupBox1.Controls.Add(Me.btnOpen1)
        Me.GroupBox1.Controls.Add(Me.btnOpen2)
        Me.GroupBox1.Controls.Add(Me.btnOpen3)
        Me.GroupBox1.Controls.Add(Me.chxRealTimeUpdate)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 130)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        '
        'chxRealTimeUpdate
        '
        Me.chxRealTimeUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chxRealTimeUpdate.AutoSize = True
        Me.chxRealTimeUpdate.Location = New System.Drawing.Point(134, 110)
        Me.chxRealTimeUpdate.Name = "chxRealTimeUpdate"
        Me.chxRealTimeUpdate.Size = New System.Drawing.Size(48, 16)
        Me.chxRealTimeUpdate.TabIndex = 78
        Me.chxRealTimeUpdate.Text = "实时"
        Me.chxRealTimeUpdate.UseVisualStyleBackColor = True
        '
        'btnSendPause
        '
        Me.btnSendPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSendPause.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSendPause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSendPause.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSendPause.Location = New System.Drawing.Point(4, 353)
        Me.btnSendPause.Name = "btnSendPause"
        Me.btnSendPause.Size = New System.Drawing.Size(189, 38)
        Me.btnSendPause.TabIndex = 54
        Me.btnSendPause.Text = "暂停发送"
        Me.btnSendPause.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.rabtnParitySumHL)
        Me.GroupBox2.Controls.Add(Me.rabtnParitySumHLByte)
        Me.GroupBox2.Controls.Add(Me.rabtnParityLowByte)
        Me.GroupBox2.Controls.Add(Me.btnMoreParitySetting)
        Me.GroupBox2.Controls.Add(Me.btnParitySum3)
        Me.GroupBox2.Controls.Add(Me.btnParitySum2)
        Me.GroupBox2.Controls.Add(Me.btnParitySum1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(295, 130)
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(113, 12)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "校验结果大小端设置"
        '
        'rabtnParitySumHL
        '
        Me.rabtnParitySumHL.AutoSize = True
        Me.rabtnParitySumHL.Location = New System.Drawing.Point(12, 50)
        Me.rabtnParitySumHL.Name = "rabtnParitySumHL"
        Me.rabtnParitySumHL.Size = New System.Drawing.Size(47, 16)
        Me.rabtnParitySumHL.TabIndex = 73
        Me.rabtnParitySumHL.Text = "高低"
        Me.rabtnParitySumHL.UseVisualStyleBackColor = True
        '
        'rabtnParitySumHLByte
        '
        Me.rabtnParitySumHLByte.AutoSize = True
        Me.rabtnParitySumHLByte.Location = New System.Drawing.Point(65, 50)
        Me.rabtnParitySumHLByte.Name = "rabtnParitySumHLByte"
        Me.rabtnParitySumHLByte.Size = New System.Drawing.Size(47, 16)
        Me.rabtnParitySumHLByte.TabIndex = 73
        Me.rabtnParitySumHLByte.Text = "低高"
        Me.rabtnParitySumHLByte.UseVisualStyleBackColor = True
        '
        'rabtnParityLowByte
        '
        Me.rabtnParityLowByte.AutoSize = True
        Me.rabtnParityLowByte.Checked = True
        Me.rabtnParityLowByte.Location = New System.Drawing.Point(12, 32)
        Me.rabtnParityLowByte.Name = "rabtnParityLowByte"
        Me.rabtnParityLowByte.Size = New System.Drawing.Size(107, 16)
        Me.rabtnParityLowByte.TabIndex = 71
        Me.rabtnParityLowByte.TabStop = True
        Me.rabtnParityLowByte.Text = "结果仅取低字节"
        Me.rabtnParityLowByte.UseVisualStyleBackColor = True
        '
        'btnMoreParitySetting
        '
        Me.btnMoreParitySetting.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnMoreParitySetting.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMoreParitySetting.Location = New System.Drawing.Point(12, 81)
        Me.btnMoreParitySetting.Name = "btnMoreParitySetting"
        Me.btnMoreParitySetting.Size = New System.Drawing.Size(107, 40)
        Me.btnMoreParitySetting.TabIndex = 70
        Me.btnMoreParitySetting.Text = "校验类型设置"
        Me.btnMoreParitySetting.UseVisualStyleBackColor = False
        '
        'btnParitySum3
        '
        Me.btnParitySum3.BackColor = System.Drawing.SystemColors.Menu
        Me.btnParitySum3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnParitySum3.Location = New System.Drawing.Point(199, 92)
        Me.btnParitySum3.Name = "btnParitySum3"
        Me.btnParitySum3.Size = New System.Drawing.Size(90, 33)
        Me.btnParitySum3.TabIndex = 70
        Me.btnParitySum3.Text = "发送3 Sum"
        Me.btnParitySum3.UseVisualStyleBackColor = False
        '
        'btnParitySum2
        '
        Me.btnParitySum2.BackColor = System.Drawing.SystemColors.Menu
        Me.btnParitySum2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnParitySum2.Location = New System.Drawing.Point(199, 54)
        Me.btnParitySum2.Name = "btnParitySum2"
        Me.btnParitySum2.Size = New System.Drawing.Size(90, 33)
        Me.btnParitySum2.TabIndex = 69
        Me.btnParitySum2.Text = "发送2 Sum"
        Me.btnParitySum2.UseVisualStyleBackColor = False
        '
        'btnParitySum1
        '
        Me.btnParitySum1.BackColor = System.Drawing.SystemColors.Menu
        Me.btnParitySum1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnParitySum1.Location = New System.Drawing.Point(199, 13)
        Me.btnParitySum1.Name = "btnParitySum1"
        Me.btnParitySum1.Size = New System.Drawing.Size(90, 33)
        Me.btnParitySum1.TabIndex = 68
        Me.btnParitySum1.Text = "发送1 Sum"
        Me.btnParitySum1.UseVisualStyleBackColor = False
        '
        'chxSendDisplay
        '
        Me.chxSendDisplay.AutoSize = True
        Me.chxSendDisplay.Checked = True
        Me.chxSendDisplay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxSendDisplay.Location = New System.Drawing.Point(6, 35)
        Me.chxSendDisplay.Name = "chxSendDisplay"
        Me.chxSendDisplay.Size = New System.Drawing.Size(72, 16)
        Me.chxSendDisplay.TabIndex = 74
        Me.chxSendDisplay.Text = "显示发送"
        Me.chxSendDisplay.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cbxComName)
        Me.GroupBox3.Controls.Add(Me.cbxBoudRate)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cbxDataBits)
        Me.GroupBox3.Controls.Add(Me.cbxParityBits)
        Me.GroupBox3.Controls.Add(Me.cbxStopBits)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.btnOpenSerialPort)
        Me.GroupBox3.Controls.Add(Me.lblComStatus)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(162, 168)
        Me.GroupBox3.TabIndex = 70
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COM源设置"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Menu
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(59, 235)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 26)
        Me.Button1.TabIndex = 73
        Me.Button1.Text = "关于"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtDisplay
        '
        Me.txtDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisplay.ForeColor = System.Drawing.Color.Blue
        Me.txtDisplay.Location = New System.Drawing.Point(197, 21)
        Me.txtDisplay.Name = "txtDisplay"
        Me.txtDisplay.ReadOnly = True
        Me.txtDisplay.Size = New System.Drawing.Size(602, 373)
        Me.txtDisplay.TabIndex = 76
        Me.txtDisplay.Text = ""
        '
        'GroupBoxReceiveControl
        '
        Me.GroupBoxReceiveControl.Controls.Add(Me.cbxDisplayOption)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label6)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label32)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label9)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Button9)
        Me.GroupBoxReceiveControl.Controls.Add(Me.lblSendFrames)
        Me.GroupBoxReceiveControl.Controls.Add(Me.btnChangeSavePath)
        Me.GroupBoxReceiveControl.Controls.Add(Me.lblSendBytes)
        Me.GroupBoxReceiveControl.Controls.Add(Me.txtDisplaySavePath)
        Me.GroupBoxReceiveControl.Controls.Add(Me.chxSyncHighLight)
        Me.GroupBoxReceiveControl.Controls.Add(Me.btnFind)
        Me.GroupBoxReceiveControl.Controls.Add(Me.chxAutoClear)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label17)
        Me.GroupBoxReceiveControl.Controls.Add(Me.txtFilter)
        Me.GroupBoxReceiveControl.Controls.Add(Me.lblBytesCount)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label18)
        Me.GroupBoxReceiveControl.Controls.Add(Me.btnSave)
        Me.GroupBoxReceiveControl.Controls.Add(Me.btnPauseDisplay)
        Me.GroupBoxReceiveControl.Controls.Add(Me.btnClearData)
        Me.GroupBoxReceiveControl.Controls.Add(Me.Label19)
        Me.GroupBoxReceiveControl.Controls.Add(Me.lblFrameCount)
        Me.GroupBoxReceiveControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxReceiveControl.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxReceiveControl.Name = "GroupBoxReceiveControl"
        Me.GroupBoxReceiveControl.Size = New System.Drawing.Size(137, 376)
        Me.GroupBoxReceiveControl.TabIndex = 75
        Me.GroupBoxReceiveControl.TabStop = False
        '
        'cbxDisplayOption
        '
        Me.cbxDisplayOption.BackColor = System.Drawing.Color.White
        Me.cbxDisplayOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDisplayOption.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbxDisplayOption.ForeColor = System.Drawing.Color.Black
        Me.cbxDisplayOption.FormattingEnabled = True
        Me.cbxDisplayOption.Items.AddRange(New Object() {"ASCII", "Unicode", "GB2312", "UTF-8", "UTF-7", "UTF-32", "十六进制(Hex)", "十进制(Dec)", "八进制(Oct)", "二进制(Bin)"})
        Me.cbxDisplayOption.Location = New System.Drawing.Point(7, 348)
        Me.cbxDisplayOption.MaxLength = 5
        Me.cbxDisplayOption.Name = "cbxDisplayOption"
        Me.cbxDisplayOption.Size = New System.Drawing.Size(124, 20)
        Me.cbxDisplayOption.TabIndex = 81
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "发帧数"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(6, 332)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 12)
        Me.Label32.TabIndex = 78
        Me.Label32.Text = "接收显示的编码格式"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "发字节"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button9.Location = New System.Drawing.Point(98, 156)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(33, 31)
        Me.Button9.TabIndex = 21
        Me.Button9.Text = "清"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'lblSendFrames
        '
        Me.lblSendFrames.AutoSize = True
        Me.lblSendFrames.Location = New System.Drawing.Point(44, 83)
        Me.lblSendFrames.Name = "lblSendFrames"
        Me.lblSendFrames.Size = New System.Drawing.Size(11, 12)
        Me.lblSendFrames.TabIndex = 79
        Me.lblSendFrames.Text = "0"
        '
        'btnChangeSavePath
        '
        Me.btnChangeSavePath.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnChangeSavePath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeSavePath.Location = New System.Drawing.Point(6, 280)
        Me.btnChangeSavePath.Name = "btnChangeSavePath"
        Me.btnChangeSavePath.Size = New System.Drawing.Size(125, 23)
        Me.btnChangeSavePath.TabIndex = 20
        Me.btnChangeSavePath.Text = "更改保存路径"
        Me.btnChangeSavePath.UseVisualStyleBackColor = False
        '
        'lblSendBytes
        '
        Me.lblSendBytes.AutoSize = True
        Me.lblSendBytes.Location = New System.Drawing.Point(44, 98)
        Me.lblSendBytes.Name = "lblSendBytes"
        Me.lblSendBytes.Size = New System.Drawing.Size(11, 12)
        Me.lblSendBytes.TabIndex = 80
        Me.lblSendBytes.Text = "0"
        '
        'txtDisplaySavePath
        '
        Me.txtDisplaySavePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisplaySavePath.Location = New System.Drawing.Point(6, 305)
        Me.txtDisplaySavePath.Name = "txtDisplaySavePath"
        Me.txtDisplaySavePath.Size = New System.Drawing.Size(125, 21)
        Me.txtDisplaySavePath.TabIndex = 19
        Me.txtDisplaySavePath.Text = "C:\Program Files\data.txt"
        '
        'chxSyncHighLight
        '
        Me.chxSyncHighLight.AutoSize = True
        Me.chxSyncHighLight.Checked = True
        Me.chxSyncHighLight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxSyncHighLight.ForeColor = System.Drawing.Color.Black
        Me.chxSyncHighLight.Location = New System.Drawing.Point(6, 211)
        Me.chxSyncHighLight.Name = "chxSyncHighLight"
        Me.chxSyncHighLight.Size = New System.Drawing.Size(108, 16)
        Me.chxSyncHighLight.TabIndex = 18
        Me.chxSyncHighLight.Text = "高亮接收关键字"
        Me.chxSyncHighLight.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFind.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnFind.ForeColor = System.Drawing.Color.White
        Me.btnFind.Location = New System.Drawing.Point(6, 227)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(125, 23)
        Me.btnFind.TabIndex = 17
        Me.btnFind.Text = "查找关键字"
        Me.btnFind.UseVisualStyleBackColor = False
        '
        'chxAutoClear
        '
        Me.chxAutoClear.AutoSize = True
        Me.chxAutoClear.Location = New System.Drawing.Point(5, 153)
        Me.chxAutoClear.Name = "chxAutoClear"
        Me.chxAutoClear.Size = New System.Drawing.Size(96, 16)
        Me.chxAutoClear.TabIndex = 16
        Me.chxAutoClear.Text = "自动清空接收"
        Me.chxAutoClear.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 171)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "过滤帧关键字"
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(6, 188)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(125, 21)
        Me.txtFilter.TabIndex = 13
        '
        'lblBytesCount
        '
        Me.lblBytesCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBytesCount.AutoSize = True
        Me.lblBytesCount.Location = New System.Drawing.Point(44, 68)
        Me.lblBytesCount.Name = "lblBytesCount"
        Me.lblBytesCount.Size = New System.Drawing.Size(11, 12)
        Me.lblBytesCount.TabIndex = 10
        Me.lblBytesCount.Text = "0"
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "收字节"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(6, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 27)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "保存数据"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnPauseDisplay
        '
        Me.btnPauseDisplay.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPauseDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPauseDisplay.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnPauseDisplay.ForeColor = System.Drawing.Color.Black
        Me.btnPauseDisplay.Location = New System.Drawing.Point(5, 15)
        Me.btnPauseDisplay.Name = "btnPauseDisplay"
        Me.btnPauseDisplay.Size = New System.Drawing.Size(129, 35)
        Me.btnPauseDisplay.TabIndex = 8
        Me.btnPauseDisplay.Text = "暂停显示"
        Me.btnPauseDisplay.UseVisualStyleBackColor = False
        '
        'btnClearData
        '
        Me.btnClearData.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnClearData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClearData.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnClearData.ForeColor = System.Drawing.Color.Black
        Me.btnClearData.Location = New System.Drawing.Point(5, 114)
        Me.btnClearData.Name = "btnClearData"
        Me.btnClearData.Size = New System.Drawing.Size(130, 35)
        Me.btnClearData.TabIndex = 8
        Me.btnClearData.Text = "清空清零"
        Me.btnClearData.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "收帧数"
        '
        'lblFrameCount
        '
        Me.lblFrameCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrameCount.AutoSize = True
        Me.lblFrameCount.Location = New System.Drawing.Point(44, 54)
        Me.lblFrameCount.Name = "lblFrameCount"
        Me.lblFrameCount.Size = New System.Drawing.Size(11, 12)
        Me.lblFrameCount.TabIndex = 9
        Me.lblFrameCount.Text = "0"
        '
        'btnTimerClock
        '
        Me.btnTimerClock.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnTimerClock.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnTimerClock.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnTimerClock.ForeColor = System.Drawing.Color.Black
        Me.btnTimerClock.Location = New System.Drawing.Point(4, 235)
        Me.btnTimerClock.Name = "btnTimerClock"
        Me.btnTimerClock.Size = New System.Drawing.Size(49, 26)
        Me.btnTimerClock.TabIndex = 73
        Me.btnTimerClock.Text = "时钟"
        Me.btnTimerClock.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(4, 266)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 29)
        Me.Button3.TabIndex = 74
        Me.Button3.Text = "高级设置"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Maroon
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(195, 5)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(167, 12)
        Me.LinkLabel1.TabIndex = 77
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.serialtool.example下载最新版本"
        '
        'chxCloseTime
        '
        Me.chxCloseTime.AutoSize = True
        Me.chxCloseTime.Checked = True
        Me.chxCloseTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxCloseTime.Location = New System.Drawing.Point(6, 56)
        Me.chxCloseTime.Name = "chxCloseTime"
        Me.chxCloseTime.Size = New System.Drawing.Size(72, 16)
        Me.chxCloseTime.TabIndex = 74
        Me.chxCloseTime.Text = "显示时间"
        Me.chxCloseTime.UseVisualStyleBackColor = True
        '
        'chxCloseDate
        '
        Me.chxCloseDate.AutoSize = True
        Me.chxCloseDate.Checked = True
        Me.chxCloseDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxCloseDate.ForeColor = System.Drawing.Color.Black
        Me.chxCloseDate.Location = New System.Drawing.Point(6, 77)
        Me.chxCloseDate.Name = "chxCloseDate"
        Me.chxCloseDate.Size = New System.Drawing.Size(72, 16)
        Me.chxCloseDate.TabIndex = 74
        Me.chxCloseDate.Text = "显示日期"
        Me.chxCloseDate.UseVisualStyleBackColor = True
        '
        'chxOnlyDataDisplay
        '
        Me.chxOnlyDataDisplay.AutoSize = True
        Me.chxOnlyDataDisplay.Checked = True
        Me.chxOnlyDataDisplay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chxOnlyDataDisplay.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chxOnlyDataDisplay.ForeColor = System.Drawing.Color.White
        Me.chxOnlyDataDisplay.Location = New System.Drawing.Point(6, 98)
        Me.chxOnlyDataDisplay.Name = "chxOnlyDataDisplay"
        Me.chxOnlyDataDisplay.Size = New System.Drawing.Size(63, 16)
        Me.chxOnlyDataDisplay.TabIndex = 74
        Me.chxOnlyDataDisplay.Text = "仅数据"
        Me.chxOnlyDataDisplay.UseVisualStyleBackColor = True
        '
        'chxAutoAdd1
        '
        Me.chxAutoAdd1.AutoSize = True
        Me.chxAutoAdd1.Location = New System.Drawing.Point(5, 33)
        Me.chxAutoAdd1.Name = "chxAutoAdd1"
        Me.chxAutoAdd1.Size = New System.Drawing.Size(60, 16)
        Me.chxAutoAdd1.TabIndex = 79
        Me.chxAutoAdd1.Text = "步长值"
        Me.chxAutoAdd1.UseVisualStyleBackColor = True
        '
        'txtAutoAddByteNum1
        '
        Me.txtAutoAddByteNum1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddByteNum1.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddByteNum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddByteNum1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAutoAddByteNum1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddByteNum1.Location = New System.Drawing.Point(62, 14)
        Me.txtAutoAddByteNum1.Multiline = True
        Me.txtAutoAddByteNum1.Name = "txtAutoAddByteNum1"
        Me.txtAutoAddByteNum1.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddByteNum1.TabIndex = 40
        Me.txtAutoAddByteNum1.Text = "1"
        '
        'txtAutoAddValue1
        '
        Me.txtAutoAddValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddValue1.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddValue1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddValue1.Enabled = False
        Me.txtAutoAddValue1.ForeColor = System.Drawing.Color.Red
        Me.txtAutoAddValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddValue1.Location = New System.Drawing.Point(62, 32)
        Me.txtAutoAddValue1.Multiline = True
        Me.txtAutoAddValue1.Name = "txtAutoAddValue1"
        Me.txtAutoAddValue1.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddValue1.TabIndex = 40
        Me.txtAutoAddValue1.Text = "1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.rdbAddCycle2)
        Me.GroupBox4.Controls.Add(Me.rdbAddCycle1)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddByteNum3)
        Me.GroupBox4.Controls.Add(Me.rdbAddCycle3)
        Me.GroupBox4.Controls.Add(Me.rdbAddCycle4)
        Me.GroupBox4.Controls.Add(Me.chxAutoParity)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddByteNum2)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddByteNum1)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddValue3)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddValue2)
        Me.GroupBox4.Controls.Add(Me.txtAutoAddValue1)
        Me.GroupBox4.Controls.Add(Me.chxAutoAdd3)
        Me.GroupBox4.Controls.Add(Me.chxAutoAdd2)
        Me.GroupBox4.Controls.Add(Me.chxAutoAdd1)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Location = New System.Drawing.Point(739, 419)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(217, 139)
        Me.GroupBox4.TabIndex = 81
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "发送后指定字节值自动增加选项设置"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(2, 99)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 12)
        Me.Label23.TabIndex = 80
        Me.Label23.Text = "起始字节n"
        '
        'rdbAddCycle2
        '
        Me.rdbAddCycle2.AutoSize = True
        Me.rdbAddCycle2.ForeColor = System.Drawing.Color.DarkRed
        Me.rdbAddCycle2.Location = New System.Drawing.Point(158, 99)
        Me.rdbAddCycle2.Name = "rdbAddCycle2"
        Me.rdbAddCycle2.Size = New System.Drawing.Size(53, 16)
        Me.rdbAddCycle2.TabIndex = 82
        Me.rdbAddCycle2.Text = "2byte"
        Me.rdbAddCycle2.UseVisualStyleBackColor = True
        '
        'rdbAddCycle1
        '
        Me.rdbAddCycle1.AutoSize = True
        Me.rdbAddCycle1.Checked = True
        Me.rdbAddCycle1.ForeColor = System.Drawing.Color.DarkRed
        Me.rdbAddCycle1.Location = New System.Drawing.Point(102, 98)
        Me.rdbAddCycle1.Name = "rdbAddCycle1"
        Me.rdbAddCycle1.Size = New System.Drawing.Size(53, 16)
        Me.rdbAddCycle1.TabIndex = 82
        Me.rdbAddCycle1.TabStop = True
        Me.rdbAddCycle1.Text = "1byte"
        Me.rdbAddCycle1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(2, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "起始字节n"
        '
        'txtAutoAddByteNum3
        '
        Me.txtAutoAddByteNum3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddByteNum3.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddByteNum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddByteNum3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAutoAddByteNum3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddByteNum3.Location = New System.Drawing.Point(62, 96)
        Me.txtAutoAddByteNum3.Multiline = True
        Me.txtAutoAddByteNum3.Name = "txtAutoAddByteNum3"
        Me.txtAutoAddByteNum3.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddByteNum3.TabIndex = 40
        Me.txtAutoAddByteNum3.Text = "1"
        '
        'rdbAddCycle3
        '
        Me.rdbAddCycle3.AutoSize = True
        Me.rdbAddCycle3.ForeColor = System.Drawing.Color.DarkRed
        Me.rdbAddCycle3.Location = New System.Drawing.Point(102, 116)
        Me.rdbAddCycle3.Name = "rdbAddCycle3"
        Me.rdbAddCycle3.Size = New System.Drawing.Size(53, 16)
        Me.rdbAddCycle3.TabIndex = 82
        Me.rdbAddCycle3.Text = "3byte"
        Me.rdbAddCycle3.UseVisualStyleBackColor = True
        '
        'rdbAddCycle4
        '
        Me.rdbAddCycle4.AutoSize = True
        Me.rdbAddCycle4.ForeColor = System.Drawing.Color.DarkRed
        Me.rdbAddCycle4.Location = New System.Drawing.Point(158, 117)
        Me.rdbAddCycle4.Name = "rdbAddCycle4"
        Me.rdbAddCycle4.Size = New System.Drawing.Size(53, 16)
        Me.rdbAddCycle4.TabIndex = 82
        Me.rdbAddCycle4.Text = "4byte"
        Me.rdbAddCycle4.UseVisualStyleBackColor = True
        '
        'chxAutoParity
        '
        Me.chxAutoParity.AutoSize = True
        Me.chxAutoParity.Location = New System.Drawing.Point(104, 17)
        Me.chxAutoParity.Name = "chxAutoParity"
        Me.chxAutoParity.Size = New System.Drawing.Size(96, 16)
        Me.chxAutoParity.TabIndex = 90
        Me.chxAutoParity.Text = "自增自动检验"
        Me.chxAutoParity.UseVisualStyleBackColor = True
        '
        'txtAutoAddByteNum2
        '
        Me.txtAutoAddByteNum2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddByteNum2.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddByteNum2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddByteNum2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAutoAddByteNum2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddByteNum2.Location = New System.Drawing.Point(62, 56)
        Me.txtAutoAddByteNum2.Multiline = True
        Me.txtAutoAddByteNum2.Name = "txtAutoAddByteNum2"
        Me.txtAutoAddByteNum2.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddByteNum2.TabIndex = 40
        Me.txtAutoAddByteNum2.Text = "1"
        '
        'txtAutoAddValue3
        '
        Me.txtAutoAddValue3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddValue3.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddValue3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddValue3.Enabled = False
        Me.txtAutoAddValue3.ForeColor = System.Drawing.Color.Red
        Me.txtAutoAddValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddValue3.Location = New System.Drawing.Point(62, 114)
        Me.txtAutoAddValue3.Multiline = True
        Me.txtAutoAddValue3.Name = "txtAutoAddValue3"
        Me.txtAutoAddValue3.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddValue3.TabIndex = 40
        Me.txtAutoAddValue3.Text = "1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rabAutoAddHL)
        Me.GroupBox5.Controls.Add(Me.rabAutoAddLH)
        Me.GroupBox5.Location = New System.Drawing.Point(101, 38)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(107, 59)
        Me.GroupBox5.TabIndex = 93
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "自增周期大小端"
        '
        'rabAutoAddHL
        '
        Me.rabAutoAddHL.AutoSize = True
        Me.rabAutoAddHL.Location = New System.Drawing.Point(4, 36)
        Me.rabAutoAddHL.Name = "rabAutoAddHL"
        Me.rabAutoAddHL.Size = New System.Drawing.Size(71, 16)
        Me.rabAutoAddHL.TabIndex = 0
        Me.rabAutoAddHL.Text = "高前低后"
        Me.rabAutoAddHL.UseVisualStyleBackColor = True
        '
        'rabAutoAddLH
        '
        Me.rabAutoAddLH.AutoSize = True
        Me.rabAutoAddLH.Checked = True
        Me.rabAutoAddLH.Location = New System.Drawing.Point(4, 18)
        Me.rabAutoAddLH.Name = "rabAutoAddLH"
        Me.rabAutoAddLH.Size = New System.Drawing.Size(71, 16)
        Me.rabAutoAddLH.TabIndex = 0
        Me.rabAutoAddLH.TabStop = True
        Me.rabAutoAddLH.Text = "低前高后"
        Me.rabAutoAddLH.UseVisualStyleBackColor = True
        '
        'txtAutoAddValue2
        '
        Me.txtAutoAddValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAddValue2.BackColor = System.Drawing.Color.Black
        Me.txtAutoAddValue2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutoAddValue2.Enabled = False
        Me.txtAutoAddValue2.ForeColor = System.Drawing.Color.Red
        Me.txtAutoAddValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAddValue2.Location = New System.Drawing.Point(62, 74)
        Me.txtAutoAddValue2.Multiline = True
        Me.txtAutoAddValue2.Name = "txtAutoAddValue2"
        Me.txtAutoAddValue2.Size = New System.Drawing.Size(33, 16)
        Me.txtAutoAddValue2.TabIndex = 40
        Me.txtAutoAddValue2.Text = "1"
        '
        'chxAutoAdd3
        '
        Me.chxAutoAdd3.AutoSize = True
        Me.chxAutoAdd3.Location = New System.Drawing.Point(5, 115)
        Me.chxAutoAdd3.Name = "chxAutoAdd3"
        Me.chxAutoAdd3.Size = New System.Drawing.Size(60, 16)
        Me.chxAutoAdd3.TabIndex = 79
        Me.chxAutoAdd3.Text = "步长值"
        Me.chxAutoAdd3.UseVisualStyleBackColor = True
        '
        'chxAutoAdd2
        '
        Me.chxAutoAdd2.AutoSize = True
        Me.chxAutoAdd2.Location = New System.Drawing.Point(5, 75)
        Me.chxAutoAdd2.Name = "chxAutoAdd2"
        Me.chxAutoAdd2.Size = New System.Drawing.Size(60, 16)
        Me.chxAutoAdd2.TabIndex = 79
        Me.chxAutoAdd2.Text = "步长值"
        Me.chxAutoAdd2.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(2, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 12)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "起始字节n"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.ForeColor = System.Drawing.Color.Maroon
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(467, 5)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel2.TabIndex = 84
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "使用教程"
        '
        'timerUpdate
        '
        Me.timerUpdate.Interval = 3000
        '
        'lblInform
        '
        Me.lblInform.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInform.AutoSize = True
        Me.lblInform.Location = New System.Drawing.Point(30, 580)
        Me.lblInform.Name = "lblInform"
        Me.lblInform.Size = New System.Drawing.Size(29, 12)
        Me.lblInform.TabIndex = 86
        Me.lblInform.Text = "猫猫"
        '
        'linkLabelOther1
        '
        Me.linkLabelOther1.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther1.AutoSize = True
        Me.linkLabelOther1.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther1.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther1.Location = New System.Drawing.Point(91, 580)
        Me.linkLabelOther1.Name = "linkLabelOther1"
        Me.linkLabelOther1.Size = New System.Drawing.Size(173, 12)
        Me.linkLabelOther1.TabIndex = 87
        Me.linkLabelOther1.TabStop = True
        Me.linkLabelOther1.Text = "串口工具定制开发合作联系小周"
        '
        'linkLabelOther2
        '
        Me.linkLabelOther2.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther2.AutoSize = True
        Me.linkLabelOther2.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther2.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther2.Location = New System.Drawing.Point(275, 579)
        Me.linkLabelOther2.Name = "linkLabelOther2"
        Me.linkLabelOther2.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther2.TabIndex = 87
        Me.linkLabelOther2.TabStop = True
        Me.linkLabelOther2.Text = "友情链接"
        '
        'linkLabelOther3
        '
        Me.linkLabelOther3.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther3.AutoSize = True
        Me.linkLabelOther3.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther3.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther3.Location = New System.Drawing.Point(453, 579)
        Me.linkLabelOther3.Name = "linkLabelOther3"
        Me.linkLabelOther3.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther3.TabIndex = 87
        Me.linkLabelOther3.TabStop = True
        Me.linkLabelOther3.Text = "友情链接"
        '
        'linkLabelOther4
        '
        Me.linkLabelOther4.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther4.AutoSize = True
        Me.linkLabelOther4.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther4.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther4.Location = New System.Drawing.Point(625, 578)
        Me.linkLabelOther4.Name = "linkLabelOther4"
        Me.linkLabelOther4.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther4.TabIndex = 87
        Me.linkLabelOther4.TabStop = True
        Me.linkLabelOther4.Text = "友情链接"
        '
        'linkLabelOther5
        '
        Me.linkLabelOther5.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther5.AutoSize = True
        Me.linkLabelOther5.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther5.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther5.Location = New System.Drawing.Point(789, 579)
        Me.linkLabelOther5.Name = "linkLabelOther5"
        Me.linkLabelOther5.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther5.TabIndex = 87
        Me.linkLabelOther5.TabStop = True
        Me.linkLabelOther5.Text = "友情链接"
        '
        'btnTopMost
        '
        Me.btnTopMost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTopMost.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTopMost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopMost.ForeColor = System.Drawing.Color.White
        Me.btnTopMost.Location = New System.Drawing.Point(1, 574)
        Me.btnTopMost.Name = "btnTopMost"
        Me.btnTopMost.Size = New System.Drawing.Size(24, 21)
        Me.btnTopMost.TabIndex = 88
        Me.btnTopMost.Text = "活"
        Me.btnTopMost.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Black
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(9, 348)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 22)
        Me.Button2.TabIndex = 89
        Me.Button2.Text = "开源下载"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'chxAutoCr
        '
        Me.chxAutoCr.AutoSize = True
        Me.chxAutoCr.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chxAutoCr.ForeColor = System.Drawing.Color.White
        Me.chxAutoCr.Location = New System.Drawing.Point(6, 14)
        Me.chxAutoCr.Name = "chxAutoCr"
        Me.chxAutoCr.Size = New System.Drawing.Size(72, 16)
        Me.chxAutoCr.TabIndex = 91
        Me.chxAutoCr.Text = "自动换行"
        Me.chxAutoCr.UseVisualStyleBackColor = True
        '
        'btnAutoReply
        '
        Me.btnAutoReply.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAutoReply.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAutoReply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAutoReply.Location = New System.Drawing.Point(4, 20)
        Me.btnAutoReply.Name = "btnAutoReply"
        Me.btnAutoReply.Size = New System.Drawing.Size(127, 30)
        Me.btnAutoReply.TabIndex = 92
        Me.btnAutoReply.Text = "判断数据自动回复"
        Me.btnAutoReply.UseVisualStyleBackColor = False
        '
        'btnAscii
        '
        Me.btnAscii.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAscii.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAscii.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAscii.ForeColor = System.Drawing.Color.Black
        Me.btnAscii.Location = New System.Drawing.Point(4, 56)
        Me.btnAscii.Name = "btnAscii"
        Me.btnAscii.Size = New System.Drawing.Size(127, 30)
        Me.btnAscii.TabIndex = 96
        Me.btnAscii.Text = "ASCII码表"
        Me.btnAscii.UseVisualStyleBackColor = False
        '
        'btnDisplayBoth
        '
        Me.btnDisplayBoth.BackColor = System.Drawing.Color.Black
        Me.btnDisplayBoth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDisplayBoth.ForeColor = System.Drawing.Color.Red
        Me.btnDisplayBoth.Location = New System.Drawing.Point(4, 310)
        Me.btnDisplayBoth.Name = "btnDisplayBoth"
        Me.btnDisplayBoth.Size = New System.Drawing.Size(103, 38)
        Me.btnDisplayBoth.TabIndex = 92
        Me.btnDisplayBoth.Text = "对比显示"
        Me.btnDisplayBoth.UseVisualStyleBackColor = False
        '
        'btnSendMore
        '
        Me.btnSendMore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendMore.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSendMore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSendMore.Location = New System.Drawing.Point(4, 93)
        Me.btnSendMore.Name = "btnSendMore"
        Me.btnSendMore.Size = New System.Drawing.Size(127, 30)
        Me.btnSendMore.TabIndex = 92
        Me.btnSendMore.Text = "多个发送区扩展"
        Me.btnSendMore.UseVisualStyleBackColor = False
        '
        'btnStrCount
        '
        Me.btnStrCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStrCount.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnStrCount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStrCount.Location = New System.Drawing.Point(4, 129)
        Me.btnStrCount.Name = "btnStrCount"
        Me.btnStrCount.Size = New System.Drawing.Size(127, 30)
        Me.btnStrCount.TabIndex = 92
        Me.btnStrCount.Text = "字符统计小工具"
        Me.btnStrCount.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.btnAutoReply)
        Me.GroupBox6.Controls.Add(Me.btnAscii)
        Me.GroupBox6.Controls.Add(Me.btnStrCount)
        Me.GroupBox6.Controls.Add(Me.btnSendMore)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.btnMoney)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(137, 376)
        Me.GroupBox6.TabIndex = 97
        Me.GroupBox6.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(45, 277)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 97
        Me.Label31.Text = "学习交流"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(45, 256)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 97
        Me.Label30.Text = "加群沟通"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(45, 235)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 97
        Me.Label29.Text = "更多功能"
        '
        'btnMoney
        '
        Me.btnMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoney.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMoney.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoney.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnMoney.ForeColor = System.Drawing.Color.White
        Me.btnMoney.Location = New System.Drawing.Point(81, 347)
        Me.btnMoney.Name = "btnMoney"
        Me.btnMoney.Size = New System.Drawing.Size(48, 23)
        Me.btnMoney.TabIndex = 88
        Me.btnMoney.Text = "红包"
        Me.btnMoney.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(48, 217)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 97
        Me.Label20.Text = "网友建议"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(48, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 97
        Me.Label8.Text = "网友建议"
        '
        'lblShuoming
        '
        Me.lblShuoming.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShuoming.AutoSize = True
        Me.lblShuoming.ForeColor = System.Drawing.Color.Red
        Me.lblShuoming.Location = New System.Drawing.Point(679, 402)
        Me.lblShuoming.Name = "lblShuoming"
        Me.lblShuoming.Size = New System.Drawing.Size(0, 12)
        Me.lblShuoming.TabIndex = 98
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(6, 21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(176, 200)
        Me.TabControl1.TabIndex = 100
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(168, 174)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "COM数据源"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage2.Controls.Add(Me.lblServerStatus)
        Me.TabPage2.Controls.Add(Me.btnTcpUdpStart)
        Me.TabPage2.Controls.Add(Me.cbxPort)
        Me.TabPage2.Controls.Add(Me.cbxServerIp)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.cbxUdpOrTcp)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(168, 174)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TCP/UDP服务器"
        '
        'lblServerStatus
        '
        Me.lblServerStatus.AutoSize = True
        Me.lblServerStatus.Font = New System.Drawing.Font("微软雅黑", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblServerStatus.Location = New System.Drawing.Point(110, 88)
        Me.lblServerStatus.Name = "lblServerStatus"
        Me.lblServerStatus.Size = New System.Drawing.Size(39, 41)
        Me.lblServerStatus.TabIndex = 12
        Me.lblServerStatus.Text = "●"
        '
        'btnTcpUdpStart
        '
        Me.btnTcpUdpStart.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnTcpUdpStart.Location = New System.Drawing.Point(12, 134)
        Me.btnTcpUdpStart.Name = "btnTcpUdpStart"
        Me.btnTcpUdpStart.Size = New System.Drawing.Size(137, 30)
        Me.btnTcpUdpStart.TabIndex = 5
        Me.btnTcpUdpStart.Text = "创建服务器"
        Me.btnTcpUdpStart.UseVisualStyleBackColor = False
        '
        'cbxPort
        '
        Me.cbxPort.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbxPort.FormattingEnabled = True
        Me.cbxPort.Location = New System.Drawing.Point(12, 102)
        Me.cbxPort.MaxLength = 5
        Me.cbxPort.Name = "cbxPort"
        Me.cbxPort.Size = New System.Drawing.Size(90, 20)
        Me.cbxPort.TabIndex = 4
        Me.cbxPort.Text = "6666"
        '
        'cbxServerIp
        '
        Me.cbxServerIp.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbxServerIp.FormattingEnabled = True
        Me.cbxServerIp.Location = New System.Drawing.Point(12, 60)
        Me.cbxServerIp.MaxLength = 15
        Me.cbxServerIp.Name = "cbxServerIp"
        Me.cbxServerIp.Size = New System.Drawing.Size(137, 20)
        Me.cbxServerIp.TabIndex = 3
        Me.cbxServerIp.Text = "127.0.0.1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 87)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "本地端口号"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 47)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 12)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "本地服务器/客户端 IP"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "协议类型"
        '
        'cbxUdpOrTcp
        '
        Me.cbxUdpOrTcp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUdpOrTcp.FormattingEnabled = True
        Me.cbxUdpOrTcp.Items.AddRange(New Object() {"UDP", "TCP Server"})
        Me.cbxUdpOrTcp.Location = New System.Drawing.Point(12, 22)
        Me.cbxUdpOrTcp.Name = "cbxUdpOrTcp"
        Me.cbxUdpOrTcp.Size = New System.Drawing.Size(137, 20)
        Me.cbxUdpOrTcp.TabIndex = 1
        '
        'lblServerIP
        '
        Me.lblServerIP.AutoSize = True
        Me.lblServerIP.Location = New System.Drawing.Point(8, 224)
        Me.lblServerIP.Name = "lblServerIP"
        Me.lblServerIP.Size = New System.Drawing.Size(11, 12)
        Me.lblServerIP.TabIndex = 101
        Me.lblServerIP.Text = "1"
        Me.lblServerIP.Visible = False
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(17, 224)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(11, 12)
        Me.lblPort.TabIndex = 101
        Me.lblPort.Text = "1"
        Me.lblPort.Visible = False
        '
        'lblUdpipport
        '
        Me.lblUdpipport.AutoSize = True
        Me.lblUdpipport.Location = New System.Drawing.Point(27, 224)
        Me.lblUdpipport.Name = "lblUdpipport"
        Me.lblUdpipport.Size = New System.Drawing.Size(0, 12)
        Me.lblUdpipport.TabIndex = 101
        Me.lblUdpipport.Visible = False
        '
        'cbxClientList
        '
        Me.cbxClientList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxClientList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxClientList.FormattingEnabled = True
        Me.cbxClientList.Location = New System.Drawing.Point(313, 399)
        Me.cbxClientList.Name = "cbxClientList"
        Me.cbxClientList.Size = New System.Drawing.Size(153, 20)
        Me.cbxClientList.TabIndex = 102
        Me.cbxClientList.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(737, 402)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 12)
        Me.Label7.TabIndex = 103
        Me.Label7.Visible = False
        '
        'lblSelectTCPUDP
        '
        Me.lblSelectTCPUDP.AutoSize = True
        Me.lblSelectTCPUDP.Location = New System.Drawing.Point(25, 224)
        Me.lblSelectTCPUDP.Name = "lblSelectTCPUDP"
        Me.lblSelectTCPUDP.Size = New System.Drawing.Size(11, 12)
        Me.lblSelectTCPUDP.TabIndex = 101
        Me.lblSelectTCPUDP.Text = "1"
        Me.lblSelectTCPUDP.Visible = False
        '
        'chxUdpSend
        '
        Me.chxUdpSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chxUdpSend.AutoSize = True
        Me.chxUdpSend.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chxUdpSend.Location = New System.Drawing.Point(469, 401)
        Me.chxUdpSend.Name = "chxUdpSend"
        Me.chxUdpSend.Size = New System.Drawing.Size(66, 16)
        Me.chxUdpSend.TabIndex = 104
        Me.chxUdpSend.Text = "UDP回复"
        Me.chxUdpSend.UseVisualStyleBackColor = True
        Me.chxUdpSend.Visible = False
        '
        'txtUdpMuBiaoIp
        '
        Me.txtUdpMuBiaoIp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUdpMuBiaoIp.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtUdpMuBiaoIp.Location = New System.Drawing.Point(532, 399)
        Me.txtUdpMuBiaoIp.MaxLength = 15
        Me.txtUdpMuBiaoIp.Multiline = True
        Me.txtUdpMuBiaoIp.Name = "txtUdpMuBiaoIp"
        Me.txtUdpMuBiaoIp.Size = New System.Drawing.Size(114, 20)
        Me.txtUdpMuBiaoIp.TabIndex = 105
        Me.txtUdpMuBiaoIp.Text = "192.168.127.125"
        Me.txtUdpMuBiaoIp.Visible = False
        '
        'txtUdpMuBiaoPort
        '
        Me.txtUdpMuBiaoPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUdpMuBiaoPort.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtUdpMuBiaoPort.Location = New System.Drawing.Point(682, 398)
        Me.txtUdpMuBiaoPort.MaxLength = 5
        Me.txtUdpMuBiaoPort.Multiline = True
        Me.txtUdpMuBiaoPort.Name = "txtUdpMuBiaoPort"
        Me.txtUdpMuBiaoPort.Size = New System.Drawing.Size(47, 20)
        Me.txtUdpMuBiaoPort.TabIndex = 105
        Me.txtUdpMuBiaoPort.Text = "9999"
        Me.txtUdpMuBiaoPort.Visible = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(649, 402)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 12)
        Me.Label27.TabIndex = 103
        Me.Label27.Text = "端口:"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(760, 401)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 12)
        Me.Label28.TabIndex = 103
        Me.Label28.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(805, 5)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(151, 408)
        Me.TabControl2.TabIndex = 106
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage3.Controls.Add(Me.GroupBoxReceiveControl)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(143, 382)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "接收控制"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(143, 382)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "更多功能"
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Location = New System.Drawing.Point(0, 396)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(309, 162)
        Me.TabControl3.TabIndex = 107
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(301, 136)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "发送设置"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(301, 136)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "发送校验"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chxAutoCr)
        Me.GroupBox7.Controls.Add(Me.chxSendDisplay)
        Me.GroupBox7.Controls.Add(Me.chxCloseTime)
        Me.GroupBox7.Controls.Add(Me.chxOnlyDataDisplay)
        Me.GroupBox7.Controls.Add(Me.chxCloseDate)
        Me.GroupBox7.Location = New System.Drawing.Point(111, 228)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(82, 121)
        Me.GroupBox7.TabIndex = 108
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "显示格式"
        '
        'linkLabelOther6
        '
        Me.linkLabelOther6.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther6.AutoSize = True
        Me.linkLabelOther6.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther6.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther6.Location = New System.Drawing.Point(91, 561)
        Me.linkLabelOther6.Name = "linkLabelOther6"
        Me.linkLabelOther6.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther6.TabIndex = 87
        Me.linkLabelOther6.TabStop = True
        Me.linkLabelOther6.Text = "友情链接"
        '
        'linkLabelOther7
        '
        Me.linkLabelOther7.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther7.AutoSize = True
        Me.linkLabelOther7.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther7.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther7.Location = New System.Drawing.Point(275, 561)
        Me.linkLabelOther7.Name = "linkLabelOther7"
        Me.linkLabelOther7.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther7.TabIndex = 87
        Me.linkLabelOther7.TabStop = True
        Me.linkLabelOther7.Text = "友情链接"
        '
        'linkLabelOther9
        '
        Me.linkLabelOther9.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther9.AutoSize = True
        Me.linkLabelOther9.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther9.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther9.Location = New System.Drawing.Point(625, 561)
        Me.linkLabelOther9.Name = "linkLabelOther9"
        Me.linkLabelOther9.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther9.TabIndex = 87
        Me.linkLabelOther9.TabStop = True
        Me.linkLabelOther9.Text = "友情链接"
        '
        'linkLabelOther10
        '
        Me.linkLabelOther10.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther10.AutoSize = True
        Me.linkLabelOther10.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther10.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther10.Location = New System.Drawing.Point(788, 561)
        Me.linkLabelOther10.Name = "linkLabelOther10"
        Me.linkLabelOther10.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther10.TabIndex = 87
        Me.linkLabelOther10.TabStop = True
        Me.linkLabelOther10.Text = "友情链接"
        '
        'linkLabelOther8
        '
        Me.linkLabelOther8.ActiveLinkColor = System.Drawing.Color.Red
        Me.linkLabelOther8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelOther8.AutoSize = True
        Me.linkLabelOther8.ForeColor = System.Drawing.Color.White
        Me.linkLabelOther8.LinkColor = System.Drawing.Color.Black
        Me.linkLabelOther8.Location = New System.Drawing.Point(453, 561)
        Me.linkLabelOther8.Name = "linkLabelOther8"
        Me.linkLabelOther8.Size = New System.Drawing.Size(53, 12)
        Me.linkLabelOther8.TabIndex = 87
        Me.linkLabelOther8.TabStop = True
        Me.linkLabelOther8.Text = "友情链接"
        '
        'sendAutoParity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ClientSize = New System.Drawing.Size(959, 596)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.btnSendPause)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.txtUdpMuBiaoPort)
        Me.Controls.Add(Me.txtUdpMuBiaoIp)
        Me.Controls.Add(Me.chxUdpSend)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.btnDisplayBoth)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbxClientList)
        Me.Controls.Add(Me.lblUdpipport)
        Me.Controls.Add(Me.lblSelectTCPUDP)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.lblServerIP)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblShuoming)
        Me.Controls.Add(Me.btnTopMost)
        Me.Controls.Add(Me.linkLabelOther5)
        Me.Controls.Add(Me.linkLabelOther4)
        Me.Controls.Add(Me.linkLabelOther3)
        Me.Controls.Add(Me.linkLabelOther10)
        Me.Controls.Add(Me.linkLabelOther8)
        Me.Controls.Add(Me.linkLabelOther9)
        Me.Controls.Add(Me.linkLabelOther7)
        Me.Controls.Add(Me.linkLabelOther6)
        Me.Controls.Add(Me.linkLabelOther2)
        Me.Controls.Add(Me.linkLabelOther1)
        Me.Controls.Add(Me.lblInform)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.txtDisplay)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnTimerClock)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtSendData3)
        Me.Controls.Add(Me.txtSendData2)
        Me.Controls.Add(Me.txtSendData1)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(967, 623)
        Me.Name = "sendAutoParity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "猫猫串口网络调试助手 V3.2.0 意见、BUG、改善、定制-联系小周:support@mail.example."&Global.Microsoft.VisualBasic.ChrW(34)&"嵌入式开发好帮手"&Global.Microsoft.VisualBasic.ChrW(34)&" QQ交流群：100000000"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxReceiveControl.ResumeLayout(False)
        Me.GroupBoxReceiveControl.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
