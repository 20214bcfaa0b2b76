<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SS1 = New System.Windows.Forms.StatusStrip()
        Me.PB1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.comboBaudRate = New System.Windows.Forms.ComboBox()
        Me.comboPort = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_OpenCloseCommPort = New System.Windows.Forms.Button()
        Me.MSCOMM1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.tb_AssertMaxTime = New System.Windows.Forms.TextBox()
        Me.bt_SetAssertMaxTime = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_UpgradeTimeout = New System.Windows.Forms.TextBox()
        Me.combo_NetMode = New System.Windows.Forms.ComboBox()
        Me.tb_Local_UID_Tobe_Write = New System.Windows.Forms.TextBox()
        Me.combo_DefaultBaudrate = New System.Windows.Forms.ComboBox()
        Me.tb_RXWaitMaxTime = New System.Windows.Forms.TextBox()
        Me.combo_P2P_Baudrate = New System.Windows.Forms.ComboBox()
        Me.tb_BroadcastTime = New System.Windows.Forms.TextBox()
        Me.combo_UpgradeMode = New System.Windows.Forms.ComboBox()
        Me.combo_WorkMode = New System.Windows.Forms.ComboBox()
        Me.tb_NetGroupID = New System.Windows.Forms.TextBox()
        Me.tb_Local_ADD_Tobe_Write = New System.Windows.Forms.TextBox()
        Me.bt_SetBroadcastTime = New System.Windows.Forms.Button()
        Me.bt_SetDefaultBaudrate = New System.Windows.Forms.Button()
        Me.bt_SetP2PBaudrate = New System.Windows.Forms.Button()
        Me.bt_RXWaitMaxTime = New System.Windows.Forms.Button()
        Me.bt_SetUpgradeMode = New System.Windows.Forms.Button()
        Me.bt_SetWorkMode = New System.Windows.Forms.Button()
        Me.btn_Write_Local_Add = New System.Windows.Forms.Button()
        Me.btn_Write_UID = New System.Windows.Forms.Button()
        Me.bt_SetNetMode = New System.Windows.Forms.Button()
        Me.btn_Read_ADD = New System.Windows.Forms.Button()
        Me.bt_GetBroadcastTime = New System.Windows.Forms.Button()
        Me.bt_GetAssertMaxTime = New System.Windows.Forms.Button()
        Me.bt_GetRXWaitMaxTime = New System.Windows.Forms.Button()
        Me.bt_GetDefaultBaudrate = New System.Windows.Forms.Button()
        Me.bt_ClearFifo = New System.Windows.Forms.Button()
        Me.bt_ReadNetMode = New System.Windows.Forms.Button()
        Me.bt_GetP2PBaudrate = New System.Windows.Forms.Button()
        Me.bt_ReadWorkMode = New System.Windows.Forms.Button()
        Me.bt_GetVersion = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.combo_Priority = New System.Windows.Forms.ComboBox()
        Me.tb_GetBindListIndex = New System.Windows.Forms.TextBox()
        Me.tb_BindListIndex = New System.Windows.Forms.TextBox()
        Me.bt_ExitPairingMode = New System.Windows.Forms.Button()
        Me.btn_Enter_Pairing_Mode = New System.Windows.Forms.Button()
        Me.tb_SetBindListIndex = New System.Windows.Forms.TextBox()
        Me.btn_Read_PAIR_Change = New System.Windows.Forms.Button()
        Me.tb_SetBindListAddr = New System.Windows.Forms.TextBox()
        Me.bt_ClearAllBindList = New System.Windows.Forms.Button()
        Me.tb_Pri_GroupIndex = New System.Windows.Forms.TextBox()
        Me.bt_SetBindList = New System.Windows.Forms.Button()
        Me.bt_GetBindMask = New System.Windows.Forms.Button()
        Me.bt_ClearBindList = New System.Windows.Forms.Button()
        Me.bt_GetBindListChangedCount = New System.Windows.Forms.Button()
        Me.bt_GetBindList = New System.Windows.Forms.Button()
        Me.bt_SetPriority = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.num_MaxCount = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_TotalSentCount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bt_AutoRepeatSend = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.num_AutoRepeatInterval = New System.Windows.Forms.NumericUpDown()
        Me.bt_SendData = New System.Windows.Forms.Button()
        Me.tb_sent_text = New System.Windows.Forms.TextBox()
        Me.btn_SentStr = New System.Windows.Forms.Button()
        Me.rtb_Log = New System.Windows.Forms.RichTextBox()
        Me.btn_ClrLog = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.chk_AutoReply = New System.Windows.Forms.CheckBox()
        Me.lblMaxLength = New System.Windows.Forms.Label()
        Me.chk_BroadcastMode = New System.Windows.Forms.CheckBox()
        Me.tb_SendUID = New System.Windows.Forms.TextBox()
        Me.tb_SendData = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SS1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.num_MaxCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_AutoRepeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SS1
        '
        Me.SS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PB1})
        Me.SS1.Location = New System.Drawing.Point(0, 521)
        Me.SS1.Name = "SS1"
        Me.SS1.Size = New System.Drawing.Size(990, 22)
        Me.SS1.TabIndex = 0
        Me.SS1.Text = "StatusStrip1"
        '
        'PB1
        '
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(300, 16)
        Me.PB1.Step = 1
        Me.PB1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboBaudRate)
        Me.Panel1.Controls.Add(Me.comboPort)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btn_OpenCloseCommPort)
        Me.Panel1.Location = New System.Drawing.Point(12, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(281, 53)
        Me.Panel1.TabIndex = 1
        '
        'comboBaudRate
        '
        Me.comboBaudRate.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.comboBaudRate.FormattingEnabled = True
        Me.comboBaudRate.Items.AddRange(New Object() {"2400", "4800", "9600", "14400", "19200", "38400", "56000", "57600", "115200", "128000", "256000", "512000"})
        Me.comboBaudRate.Location = New System.Drawing.Point(87, 25)
        Me.comboBaudRate.Name = "comboBaudRate"
        Me.comboBaudRate.Size = New System.Drawing.Size(81, 23)
        Me.comboBaudRate.TabIndex = 2
        Me.comboBaudRate.Text = "9600"
        '
        'comboPort
        '
        Me.comboPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.LC_3000_Debugger.My.MySettings.Default, "PORT_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.comboPort.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.comboPort.FormattingEnabled = True
        Me.comboPort.Location = New System.Drawing.Point(87, 1)
        Me.comboPort.Name = "comboPort"
        Me.comboPort.Size = New System.Drawing.Size(81, 26)
        Me.comboPort.TabIndex = 2
        Me.comboPort.Text = Global.LC_3000_Debugger.My.MySettings.Default.PORT_NAME
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(11, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "BaudRate :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Port :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_OpenCloseCommPort
        '
        Me.btn_OpenCloseCommPort.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_OpenCloseCommPort.ForeColor = System.Drawing.Color.Green
        Me.btn_OpenCloseCommPort.Location = New System.Drawing.Point(189, 6)
        Me.btn_OpenCloseCommPort.Name = "btn_OpenCloseCommPort"
        Me.btn_OpenCloseCommPort.Size = New System.Drawing.Size(87, 39)
        Me.btn_OpenCloseCommPort.TabIndex = 0
        Me.btn_OpenCloseCommPort.Text = "Open"
        Me.btn_OpenCloseCommPort.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 460)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.SplitContainer2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(388, 434)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Command"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_AssertMaxTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetAssertMaxTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_UpgradeTimeout)
        Me.SplitContainer2.Panel1.Controls.Add(Me.combo_NetMode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_Local_UID_Tobe_Write)
        Me.SplitContainer2.Panel1.Controls.Add(Me.combo_DefaultBaudrate)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_RXWaitMaxTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.combo_P2P_Baudrate)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_BroadcastTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.combo_UpgradeMode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.combo_WorkMode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_NetGroupID)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tb_Local_ADD_Tobe_Write)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetBroadcastTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetDefaultBaudrate)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetP2PBaudrate)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_RXWaitMaxTime)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetUpgradeMode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetWorkMode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btn_Write_Local_Add)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btn_Write_UID)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt_SetNetMode)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btn_Read_ADD)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetBroadcastTime)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetAssertMaxTime)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetRXWaitMaxTime)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetDefaultBaudrate)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_ClearFifo)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_ReadNetMode)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetP2PBaudrate)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_ReadWorkMode)
        Me.SplitContainer2.Panel2.Controls.Add(Me.bt_GetVersion)
        Me.SplitContainer2.Size = New System.Drawing.Size(382, 428)
        Me.SplitContainer2.SplitterDistance = 272
        Me.SplitContainer2.TabIndex = 11
        '
        'tb_AssertMaxTime
        '
        Me.tb_AssertMaxTime.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_AssertMaxTime.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_AssertMaxTime.ForeColor = System.Drawing.Color.Teal
        Me.tb_AssertMaxTime.Location = New System.Drawing.Point(14, 393)
        Me.tb_AssertMaxTime.Name = "tb_AssertMaxTime"
        Me.tb_AssertMaxTime.Size = New System.Drawing.Size(141, 26)
        Me.tb_AssertMaxTime.TabIndex = 13
        Me.tb_AssertMaxTime.Text = "1000"
        Me.tb_AssertMaxTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_SetAssertMaxTime
        '
        Me.bt_SetAssertMaxTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetAssertMaxTime.Location = New System.Drawing.Point(6, 389)
        Me.bt_SetAssertMaxTime.Name = "bt_SetAssertMaxTime"
        Me.bt_SetAssertMaxTime.Size = New System.Drawing.Size(262, 36)
        Me.bt_SetAssertMaxTime.TabIndex = 12
        Me.bt_SetAssertMaxTime.Text = "Set Assert Max Time"
        Me.bt_SetAssertMaxTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetAssertMaxTime.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "S"
        '
        'tb_UpgradeTimeout
        '
        Me.tb_UpgradeTimeout.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_UpgradeTimeout.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_UpgradeTimeout.ForeColor = System.Drawing.Color.Teal
        Me.tb_UpgradeTimeout.Location = New System.Drawing.Point(14, 214)
        Me.tb_UpgradeTimeout.MaxLength = 6
        Me.tb_UpgradeTimeout.Name = "tb_UpgradeTimeout"
        Me.tb_UpgradeTimeout.Size = New System.Drawing.Size(124, 26)
        Me.tb_UpgradeTimeout.TabIndex = 10
        Me.tb_UpgradeTimeout.Text = "30"
        Me.tb_UpgradeTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_NetMode
        '
        Me.combo_NetMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_NetMode.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_NetMode.FormattingEnabled = True
        Me.combo_NetMode.Items.AddRange(New Object() {"""0"": M2M", """1"": P2P"})
        Me.combo_NetMode.Location = New System.Drawing.Point(13, 141)
        Me.combo_NetMode.Name = "combo_NetMode"
        Me.combo_NetMode.Size = New System.Drawing.Size(142, 26)
        Me.combo_NetMode.TabIndex = 9
        '
        'tb_Local_UID_Tobe_Write
        '
        Me.tb_Local_UID_Tobe_Write.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_Local_UID_Tobe_Write.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_Local_UID_Tobe_Write.ForeColor = System.Drawing.Color.Teal
        Me.tb_Local_UID_Tobe_Write.Location = New System.Drawing.Point(13, 9)
        Me.tb_Local_UID_Tobe_Write.Name = "tb_Local_UID_Tobe_Write"
        Me.tb_Local_UID_Tobe_Write.Size = New System.Drawing.Size(142, 26)
        Me.tb_Local_UID_Tobe_Write.TabIndex = 1
        Me.tb_Local_UID_Tobe_Write.Text = "1"
        Me.tb_Local_UID_Tobe_Write.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_DefaultBaudrate
        '
        Me.combo_DefaultBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_DefaultBaudrate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_DefaultBaudrate.FormattingEnabled = True
        Me.combo_DefaultBaudrate.Items.AddRange(New Object() {"2400", "4800", "9600", "14400", "19200", "38400", "56000", "57600", "115200", "128000", "256000", "512000"})
        Me.combo_DefaultBaudrate.Location = New System.Drawing.Point(13, 291)
        Me.combo_DefaultBaudrate.Name = "combo_DefaultBaudrate"
        Me.combo_DefaultBaudrate.Size = New System.Drawing.Size(142, 26)
        Me.combo_DefaultBaudrate.TabIndex = 9
        '
        'tb_RXWaitMaxTime
        '
        Me.tb_RXWaitMaxTime.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_RXWaitMaxTime.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_RXWaitMaxTime.ForeColor = System.Drawing.Color.Teal
        Me.tb_RXWaitMaxTime.Location = New System.Drawing.Point(14, 358)
        Me.tb_RXWaitMaxTime.Name = "tb_RXWaitMaxTime"
        Me.tb_RXWaitMaxTime.Size = New System.Drawing.Size(141, 26)
        Me.tb_RXWaitMaxTime.TabIndex = 1
        Me.tb_RXWaitMaxTime.Text = "10000"
        Me.tb_RXWaitMaxTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_P2P_Baudrate
        '
        Me.combo_P2P_Baudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_P2P_Baudrate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_P2P_Baudrate.FormattingEnabled = True
        Me.combo_P2P_Baudrate.Items.AddRange(New Object() {"2400", "4800", "9600", "14400", "19200", "38400", "56000", "57600", "115200", "128000", "256000", "512000"})
        Me.combo_P2P_Baudrate.Location = New System.Drawing.Point(13, 257)
        Me.combo_P2P_Baudrate.Name = "combo_P2P_Baudrate"
        Me.combo_P2P_Baudrate.Size = New System.Drawing.Size(142, 26)
        Me.combo_P2P_Baudrate.TabIndex = 9
        '
        'tb_BroadcastTime
        '
        Me.tb_BroadcastTime.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_BroadcastTime.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_BroadcastTime.ForeColor = System.Drawing.Color.Teal
        Me.tb_BroadcastTime.Location = New System.Drawing.Point(14, 324)
        Me.tb_BroadcastTime.Name = "tb_BroadcastTime"
        Me.tb_BroadcastTime.Size = New System.Drawing.Size(141, 26)
        Me.tb_BroadcastTime.TabIndex = 1
        Me.tb_BroadcastTime.Text = "5000"
        Me.tb_BroadcastTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_UpgradeMode
        '
        Me.combo_UpgradeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_UpgradeMode.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_UpgradeMode.FormattingEnabled = True
        Me.combo_UpgradeMode.Items.AddRange(New Object() {"""0"": Exit Upgrade Mode", """1"": Enter Upgrade Mode"})
        Me.combo_UpgradeMode.Location = New System.Drawing.Point(13, 188)
        Me.combo_UpgradeMode.Name = "combo_UpgradeMode"
        Me.combo_UpgradeMode.Size = New System.Drawing.Size(142, 26)
        Me.combo_UpgradeMode.TabIndex = 9
        '
        'combo_WorkMode
        '
        Me.combo_WorkMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_WorkMode.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_WorkMode.FormattingEnabled = True
        Me.combo_WorkMode.Items.AddRange(New Object() {"""0"": Full Speed Mode", """1"": Power Save Mode", """2"": Sleep Mode"})
        Me.combo_WorkMode.Location = New System.Drawing.Point(13, 102)
        Me.combo_WorkMode.Name = "combo_WorkMode"
        Me.combo_WorkMode.Size = New System.Drawing.Size(142, 26)
        Me.combo_WorkMode.TabIndex = 9
        '
        'tb_NetGroupID
        '
        Me.tb_NetGroupID.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_NetGroupID.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_NetGroupID.ForeColor = System.Drawing.Color.Teal
        Me.tb_NetGroupID.Location = New System.Drawing.Point(159, 141)
        Me.tb_NetGroupID.Name = "tb_NetGroupID"
        Me.tb_NetGroupID.Size = New System.Drawing.Size(60, 26)
        Me.tb_NetGroupID.TabIndex = 1
        Me.tb_NetGroupID.Text = "1"
        Me.tb_NetGroupID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_Local_ADD_Tobe_Write
        '
        Me.tb_Local_ADD_Tobe_Write.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_Local_ADD_Tobe_Write.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Local_ADD_Tobe_Write.ForeColor = System.Drawing.Color.Maroon
        Me.tb_Local_ADD_Tobe_Write.Location = New System.Drawing.Point(13, 51)
        Me.tb_Local_ADD_Tobe_Write.Name = "tb_Local_ADD_Tobe_Write"
        Me.tb_Local_ADD_Tobe_Write.Size = New System.Drawing.Size(142, 26)
        Me.tb_Local_ADD_Tobe_Write.TabIndex = 3
        Me.tb_Local_ADD_Tobe_Write.Text = "192.168.001"
        Me.tb_Local_ADD_Tobe_Write.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_SetBroadcastTime
        '
        Me.bt_SetBroadcastTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetBroadcastTime.Location = New System.Drawing.Point(6, 320)
        Me.bt_SetBroadcastTime.Name = "bt_SetBroadcastTime"
        Me.bt_SetBroadcastTime.Size = New System.Drawing.Size(262, 35)
        Me.bt_SetBroadcastTime.TabIndex = 0
        Me.bt_SetBroadcastTime.Text = "Set Broadcast Time"
        Me.bt_SetBroadcastTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetBroadcastTime.UseVisualStyleBackColor = True
        '
        'bt_SetDefaultBaudrate
        '
        Me.bt_SetDefaultBaudrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetDefaultBaudrate.Location = New System.Drawing.Point(6, 287)
        Me.bt_SetDefaultBaudrate.Name = "bt_SetDefaultBaudrate"
        Me.bt_SetDefaultBaudrate.Size = New System.Drawing.Size(262, 35)
        Me.bt_SetDefaultBaudrate.TabIndex = 0
        Me.bt_SetDefaultBaudrate.Text = "Set Default Baudrate"
        Me.bt_SetDefaultBaudrate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetDefaultBaudrate.UseVisualStyleBackColor = True
        '
        'bt_SetP2PBaudrate
        '
        Me.bt_SetP2PBaudrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetP2PBaudrate.Location = New System.Drawing.Point(6, 252)
        Me.bt_SetP2PBaudrate.Name = "bt_SetP2PBaudrate"
        Me.bt_SetP2PBaudrate.Size = New System.Drawing.Size(262, 37)
        Me.bt_SetP2PBaudrate.TabIndex = 0
        Me.bt_SetP2PBaudrate.Text = "Set P2P Baudrate"
        Me.bt_SetP2PBaudrate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetP2PBaudrate.UseVisualStyleBackColor = True
        '
        'bt_RXWaitMaxTime
        '
        Me.bt_RXWaitMaxTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_RXWaitMaxTime.Location = New System.Drawing.Point(6, 354)
        Me.bt_RXWaitMaxTime.Name = "bt_RXWaitMaxTime"
        Me.bt_RXWaitMaxTime.Size = New System.Drawing.Size(262, 36)
        Me.bt_RXWaitMaxTime.TabIndex = 0
        Me.bt_RXWaitMaxTime.Text = "Set TX Max Time"
        Me.bt_RXWaitMaxTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_RXWaitMaxTime.UseVisualStyleBackColor = True
        '
        'bt_SetUpgradeMode
        '
        Me.bt_SetUpgradeMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetUpgradeMode.Location = New System.Drawing.Point(6, 184)
        Me.bt_SetUpgradeMode.Name = "bt_SetUpgradeMode"
        Me.bt_SetUpgradeMode.Size = New System.Drawing.Size(262, 62)
        Me.bt_SetUpgradeMode.TabIndex = 0
        Me.bt_SetUpgradeMode.Text = "Set Upgrade Mode"
        Me.bt_SetUpgradeMode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetUpgradeMode.UseVisualStyleBackColor = True
        '
        'bt_SetWorkMode
        '
        Me.bt_SetWorkMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetWorkMode.Location = New System.Drawing.Point(6, 96)
        Me.bt_SetWorkMode.Name = "bt_SetWorkMode"
        Me.bt_SetWorkMode.Size = New System.Drawing.Size(262, 41)
        Me.bt_SetWorkMode.TabIndex = 0
        Me.bt_SetWorkMode.Text = "Set Work Mode"
        Me.bt_SetWorkMode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetWorkMode.UseVisualStyleBackColor = True
        '
        'btn_Write_Local_Add
        '
        Me.btn_Write_Local_Add.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Write_Local_Add.Location = New System.Drawing.Point(6, 46)
        Me.btn_Write_Local_Add.Name = "btn_Write_Local_Add"
        Me.btn_Write_Local_Add.Size = New System.Drawing.Size(262, 50)
        Me.btn_Write_Local_Add.TabIndex = 2
        Me.btn_Write_Local_Add.Text = "Write Address Id"
        Me.btn_Write_Local_Add.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn_Write_Local_Add.UseVisualStyleBackColor = True
        '
        'btn_Write_UID
        '
        Me.btn_Write_UID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Write_UID.Location = New System.Drawing.Point(6, 4)
        Me.btn_Write_UID.Name = "btn_Write_UID"
        Me.btn_Write_UID.Size = New System.Drawing.Size(262, 43)
        Me.btn_Write_UID.TabIndex = 0
        Me.btn_Write_UID.Text = "Write Loc Id"
        Me.btn_Write_UID.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn_Write_UID.UseVisualStyleBackColor = True
        '
        'bt_SetNetMode
        '
        Me.bt_SetNetMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetNetMode.Location = New System.Drawing.Point(6, 136)
        Me.bt_SetNetMode.Name = "bt_SetNetMode"
        Me.bt_SetNetMode.Size = New System.Drawing.Size(262, 49)
        Me.bt_SetNetMode.TabIndex = 0
        Me.bt_SetNetMode.Text = "Set Net Mode"
        Me.bt_SetNetMode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetNetMode.UseVisualStyleBackColor = True
        '
        'btn_Read_ADD
        '
        Me.btn_Read_ADD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Read_ADD.Location = New System.Drawing.Point(1, 4)
        Me.btn_Read_ADD.Name = "btn_Read_ADD"
        Me.btn_Read_ADD.Size = New System.Drawing.Size(101, 36)
        Me.btn_Read_ADD.TabIndex = 0
        Me.btn_Read_ADD.Text = "Read Address"
        Me.btn_Read_ADD.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn_Read_ADD.UseVisualStyleBackColor = True
        '
        'bt_GetBroadcastTime
        '
        Me.bt_GetBroadcastTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetBroadcastTime.Location = New System.Drawing.Point(1, 304)
        Me.bt_GetBroadcastTime.Name = "bt_GetBroadcastTime"
        Me.bt_GetBroadcastTime.Size = New System.Drawing.Size(101, 42)
        Me.bt_GetBroadcastTime.TabIndex = 10
        Me.bt_GetBroadcastTime.Text = "Get Broadcast Time"
        Me.bt_GetBroadcastTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetBroadcastTime.UseVisualStyleBackColor = True
        '
        'bt_GetAssertMaxTime
        '
        Me.bt_GetAssertMaxTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetAssertMaxTime.Location = New System.Drawing.Point(1, 386)
        Me.bt_GetAssertMaxTime.Name = "bt_GetAssertMaxTime"
        Me.bt_GetAssertMaxTime.Size = New System.Drawing.Size(101, 42)
        Me.bt_GetAssertMaxTime.TabIndex = 10
        Me.bt_GetAssertMaxTime.Text = "Get Assert Max Time"
        Me.bt_GetAssertMaxTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetAssertMaxTime.UseVisualStyleBackColor = True
        '
        'bt_GetRXWaitMaxTime
        '
        Me.bt_GetRXWaitMaxTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetRXWaitMaxTime.Location = New System.Drawing.Point(1, 345)
        Me.bt_GetRXWaitMaxTime.Name = "bt_GetRXWaitMaxTime"
        Me.bt_GetRXWaitMaxTime.Size = New System.Drawing.Size(101, 42)
        Me.bt_GetRXWaitMaxTime.TabIndex = 10
        Me.bt_GetRXWaitMaxTime.Text = "Get TX Max Time"
        Me.bt_GetRXWaitMaxTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetRXWaitMaxTime.UseVisualStyleBackColor = True
        '
        'bt_GetDefaultBaudrate
        '
        Me.bt_GetDefaultBaudrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetDefaultBaudrate.Location = New System.Drawing.Point(1, 261)
        Me.bt_GetDefaultBaudrate.Name = "bt_GetDefaultBaudrate"
        Me.bt_GetDefaultBaudrate.Size = New System.Drawing.Size(101, 43)
        Me.bt_GetDefaultBaudrate.TabIndex = 10
        Me.bt_GetDefaultBaudrate.Text = "Get Default Baudrate"
        Me.bt_GetDefaultBaudrate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetDefaultBaudrate.UseVisualStyleBackColor = True
        '
        'bt_ClearFifo
        '
        Me.bt_ClearFifo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ClearFifo.Location = New System.Drawing.Point(1, 72)
        Me.bt_ClearFifo.Name = "bt_ClearFifo"
        Me.bt_ClearFifo.Size = New System.Drawing.Size(101, 33)
        Me.bt_ClearFifo.TabIndex = 10
        Me.bt_ClearFifo.Text = "Clear Fifo"
        Me.bt_ClearFifo.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_ClearFifo.UseVisualStyleBackColor = True
        '
        'bt_ReadNetMode
        '
        Me.bt_ReadNetMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ReadNetMode.Location = New System.Drawing.Point(1, 141)
        Me.bt_ReadNetMode.Name = "bt_ReadNetMode"
        Me.bt_ReadNetMode.Size = New System.Drawing.Size(101, 34)
        Me.bt_ReadNetMode.TabIndex = 0
        Me.bt_ReadNetMode.Text = "Read Net Mode"
        Me.bt_ReadNetMode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_ReadNetMode.UseVisualStyleBackColor = True
        '
        'bt_GetP2PBaudrate
        '
        Me.bt_GetP2PBaudrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetP2PBaudrate.Location = New System.Drawing.Point(1, 217)
        Me.bt_GetP2PBaudrate.Name = "bt_GetP2PBaudrate"
        Me.bt_GetP2PBaudrate.Size = New System.Drawing.Size(101, 44)
        Me.bt_GetP2PBaudrate.TabIndex = 10
        Me.bt_GetP2PBaudrate.Text = "Get P2P Baudrate"
        Me.bt_GetP2PBaudrate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetP2PBaudrate.UseVisualStyleBackColor = True
        '
        'bt_ReadWorkMode
        '
        Me.bt_ReadWorkMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ReadWorkMode.Location = New System.Drawing.Point(1, 104)
        Me.bt_ReadWorkMode.Name = "bt_ReadWorkMode"
        Me.bt_ReadWorkMode.Size = New System.Drawing.Size(101, 33)
        Me.bt_ReadWorkMode.TabIndex = 0
        Me.bt_ReadWorkMode.Text = "Read Work Mode"
        Me.bt_ReadWorkMode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_ReadWorkMode.UseVisualStyleBackColor = True
        '
        'bt_GetVersion
        '
        Me.bt_GetVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetVersion.Location = New System.Drawing.Point(1, 39)
        Me.bt_GetVersion.Name = "bt_GetVersion"
        Me.bt_GetVersion.Size = New System.Drawing.Size(101, 33)
        Me.bt_GetVersion.TabIndex = 10
        Me.bt_GetVersion.Text = "Get Version"
        Me.bt_GetVersion.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetVersion.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.combo_Priority)
        Me.TabPage3.Controls.Add(Me.tb_GetBindListIndex)
        Me.TabPage3.Controls.Add(Me.tb_BindListIndex)
        Me.TabPage3.Controls.Add(Me.bt_ExitPairingMode)
        Me.TabPage3.Controls.Add(Me.btn_Enter_Pairing_Mode)
        Me.TabPage3.Controls.Add(Me.tb_SetBindListIndex)
        Me.TabPage3.Controls.Add(Me.btn_Read_PAIR_Change)
        Me.TabPage3.Controls.Add(Me.tb_SetBindListAddr)
        Me.TabPage3.Controls.Add(Me.bt_ClearAllBindList)
        Me.TabPage3.Controls.Add(Me.tb_Pri_GroupIndex)
        Me.TabPage3.Controls.Add(Me.bt_SetBindList)
        Me.TabPage3.Controls.Add(Me.bt_GetBindMask)
        Me.TabPage3.Controls.Add(Me.bt_ClearBindList)
        Me.TabPage3.Controls.Add(Me.bt_GetBindListChangedCount)
        Me.TabPage3.Controls.Add(Me.bt_GetBindList)
        Me.TabPage3.Controls.Add(Me.bt_SetPriority)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(388, 434)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Device List"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'combo_Priority
        '
        Me.combo_Priority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_Priority.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.combo_Priority.FormattingEnabled = True
        Me.combo_Priority.Items.AddRange(New Object() {"0: Highest", "1", "2", "3: Lowest"})
        Me.combo_Priority.Location = New System.Drawing.Point(111, 125)
        Me.combo_Priority.Name = "combo_Priority"
        Me.combo_Priority.Size = New System.Drawing.Size(140, 26)
        Me.combo_Priority.TabIndex = 9
        '
        'tb_GetBindListIndex
        '
        Me.tb_GetBindListIndex.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_GetBindListIndex.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_GetBindListIndex.ForeColor = System.Drawing.Color.Teal
        Me.tb_GetBindListIndex.Location = New System.Drawing.Point(6, 232)
        Me.tb_GetBindListIndex.Name = "tb_GetBindListIndex"
        Me.tb_GetBindListIndex.Size = New System.Drawing.Size(103, 26)
        Me.tb_GetBindListIndex.TabIndex = 1
        Me.tb_GetBindListIndex.Text = "1"
        Me.tb_GetBindListIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_BindListIndex
        '
        Me.tb_BindListIndex.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_BindListIndex.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_BindListIndex.ForeColor = System.Drawing.Color.Teal
        Me.tb_BindListIndex.Location = New System.Drawing.Point(6, 47)
        Me.tb_BindListIndex.Name = "tb_BindListIndex"
        Me.tb_BindListIndex.Size = New System.Drawing.Size(103, 26)
        Me.tb_BindListIndex.TabIndex = 1
        Me.tb_BindListIndex.Text = "1"
        Me.tb_BindListIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_ExitPairingMode
        '
        Me.bt_ExitPairingMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ExitPairingMode.Location = New System.Drawing.Point(3, 310)
        Me.bt_ExitPairingMode.Name = "bt_ExitPairingMode"
        Me.bt_ExitPairingMode.Size = New System.Drawing.Size(381, 43)
        Me.bt_ExitPairingMode.TabIndex = 8
        Me.bt_ExitPairingMode.Text = "Exit Pairing Mode"
        Me.bt_ExitPairingMode.UseVisualStyleBackColor = True
        '
        'btn_Enter_Pairing_Mode
        '
        Me.btn_Enter_Pairing_Mode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Enter_Pairing_Mode.Location = New System.Drawing.Point(3, 267)
        Me.btn_Enter_Pairing_Mode.Name = "btn_Enter_Pairing_Mode"
        Me.btn_Enter_Pairing_Mode.Size = New System.Drawing.Size(381, 43)
        Me.btn_Enter_Pairing_Mode.TabIndex = 8
        Me.btn_Enter_Pairing_Mode.Text = "Enter Pairing Mode"
        Me.btn_Enter_Pairing_Mode.UseVisualStyleBackColor = True
        '
        'tb_SetBindListIndex
        '
        Me.tb_SetBindListIndex.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_SetBindListIndex.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_SetBindListIndex.ForeColor = System.Drawing.Color.Teal
        Me.tb_SetBindListIndex.Location = New System.Drawing.Point(6, 83)
        Me.tb_SetBindListIndex.Name = "tb_SetBindListIndex"
        Me.tb_SetBindListIndex.Size = New System.Drawing.Size(103, 26)
        Me.tb_SetBindListIndex.TabIndex = 1
        Me.tb_SetBindListIndex.Text = "1"
        Me.tb_SetBindListIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Read_PAIR_Change
        '
        Me.btn_Read_PAIR_Change.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Read_PAIR_Change.Location = New System.Drawing.Point(3, 353)
        Me.btn_Read_PAIR_Change.Name = "btn_Read_PAIR_Change"
        Me.btn_Read_PAIR_Change.Size = New System.Drawing.Size(381, 38)
        Me.btn_Read_PAIR_Change.TabIndex = 7
        Me.btn_Read_PAIR_Change.Text = "Read Pair State"
        Me.btn_Read_PAIR_Change.UseVisualStyleBackColor = True
        '
        'tb_SetBindListAddr
        '
        Me.tb_SetBindListAddr.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_SetBindListAddr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_SetBindListAddr.ForeColor = System.Drawing.Color.Maroon
        Me.tb_SetBindListAddr.Location = New System.Drawing.Point(111, 83)
        Me.tb_SetBindListAddr.Name = "tb_SetBindListAddr"
        Me.tb_SetBindListAddr.Size = New System.Drawing.Size(140, 26)
        Me.tb_SetBindListAddr.TabIndex = 3
        Me.tb_SetBindListAddr.Text = "192.168.001.001"
        Me.tb_SetBindListAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_ClearAllBindList
        '
        Me.bt_ClearAllBindList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ClearAllBindList.Location = New System.Drawing.Point(3, 9)
        Me.bt_ClearAllBindList.Name = "bt_ClearAllBindList"
        Me.bt_ClearAllBindList.Size = New System.Drawing.Size(381, 33)
        Me.bt_ClearAllBindList.TabIndex = 10
        Me.bt_ClearAllBindList.Text = "Clear Device List"
        Me.bt_ClearAllBindList.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_ClearAllBindList.UseVisualStyleBackColor = True
        '
        'tb_Pri_GroupIndex
        '
        Me.tb_Pri_GroupIndex.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_Pri_GroupIndex.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_Pri_GroupIndex.ForeColor = System.Drawing.Color.Teal
        Me.tb_Pri_GroupIndex.Location = New System.Drawing.Point(6, 125)
        Me.tb_Pri_GroupIndex.Name = "tb_Pri_GroupIndex"
        Me.tb_Pri_GroupIndex.Size = New System.Drawing.Size(103, 26)
        Me.tb_Pri_GroupIndex.TabIndex = 1
        Me.tb_Pri_GroupIndex.Text = "1"
        Me.tb_Pri_GroupIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_SetBindList
        '
        Me.bt_SetBindList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetBindList.Location = New System.Drawing.Point(3, 78)
        Me.bt_SetBindList.Name = "bt_SetBindList"
        Me.bt_SetBindList.Size = New System.Drawing.Size(381, 39)
        Me.bt_SetBindList.TabIndex = 2
        Me.bt_SetBindList.Text = "Save Device to List"
        Me.bt_SetBindList.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetBindList.UseVisualStyleBackColor = True
        '
        'bt_GetBindMask
        '
        Me.bt_GetBindMask.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetBindMask.Location = New System.Drawing.Point(3, 200)
        Me.bt_GetBindMask.Name = "bt_GetBindMask"
        Me.bt_GetBindMask.Size = New System.Drawing.Size(381, 29)
        Me.bt_GetBindMask.TabIndex = 10
        Me.bt_GetBindMask.Text = "Get Device List Mask"
        Me.bt_GetBindMask.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetBindMask.UseVisualStyleBackColor = True
        '
        'bt_ClearBindList
        '
        Me.bt_ClearBindList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_ClearBindList.Location = New System.Drawing.Point(3, 43)
        Me.bt_ClearBindList.Name = "bt_ClearBindList"
        Me.bt_ClearBindList.Size = New System.Drawing.Size(381, 35)
        Me.bt_ClearBindList.TabIndex = 0
        Me.bt_ClearBindList.Text = "Clear One Device"
        Me.bt_ClearBindList.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_ClearBindList.UseVisualStyleBackColor = True
        '
        'bt_GetBindListChangedCount
        '
        Me.bt_GetBindListChangedCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetBindListChangedCount.Location = New System.Drawing.Point(3, 167)
        Me.bt_GetBindListChangedCount.Name = "bt_GetBindListChangedCount"
        Me.bt_GetBindListChangedCount.Size = New System.Drawing.Size(381, 31)
        Me.bt_GetBindListChangedCount.TabIndex = 10
        Me.bt_GetBindListChangedCount.Text = "Get Device List Changed Count"
        Me.bt_GetBindListChangedCount.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetBindListChangedCount.UseVisualStyleBackColor = True
        '
        'bt_GetBindList
        '
        Me.bt_GetBindList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_GetBindList.Location = New System.Drawing.Point(3, 229)
        Me.bt_GetBindList.Name = "bt_GetBindList"
        Me.bt_GetBindList.Size = New System.Drawing.Size(381, 35)
        Me.bt_GetBindList.TabIndex = 0
        Me.bt_GetBindList.Text = "Get Device from List"
        Me.bt_GetBindList.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_GetBindList.UseVisualStyleBackColor = True
        '
        'bt_SetPriority
        '
        Me.bt_SetPriority.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SetPriority.Location = New System.Drawing.Point(3, 116)
        Me.bt_SetPriority.Name = "bt_SetPriority"
        Me.bt_SetPriority.Size = New System.Drawing.Size(381, 45)
        Me.bt_SetPriority.TabIndex = 0
        Me.bt_SetPriority.Text = "Set Priority"
        Me.bt_SetPriority.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bt_SetPriority.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.num_MaxCount)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.tb_TotalSentCount)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.bt_AutoRepeatSend)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.num_AutoRepeatInterval)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(388, 434)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Test"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'num_MaxCount
        '
        Me.num_MaxCount.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.LC_3000_Debugger.My.MySettings.Default, "VAL_MAX_COUNT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.num_MaxCount.Location = New System.Drawing.Point(273, 24)
        Me.num_MaxCount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num_MaxCount.Name = "num_MaxCount"
        Me.num_MaxCount.Size = New System.Drawing.Size(93, 21)
        Me.num_MaxCount.TabIndex = 8
        Me.num_MaxCount.Value = Global.LC_3000_Debugger.My.MySettings.Default.VAL_MAX_COUNT
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(240, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Max:"
        '
        'tb_TotalSentCount
        '
        Me.tb_TotalSentCount.Location = New System.Drawing.Point(156, 177)
        Me.tb_TotalSentCount.Name = "tb_TotalSentCount"
        Me.tb_TotalSentCount.Size = New System.Drawing.Size(156, 21)
        Me.tb_TotalSentCount.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Total Sent Count:"
        '
        'bt_AutoRepeatSend
        '
        Me.bt_AutoRepeatSend.Location = New System.Drawing.Point(29, 72)
        Me.bt_AutoRepeatSend.Name = "bt_AutoRepeatSend"
        Me.bt_AutoRepeatSend.Size = New System.Drawing.Size(191, 46)
        Me.bt_AutoRepeatSend.TabIndex = 2
        Me.bt_AutoRepeatSend.Text = "Auto Repeat Send"
        Me.bt_AutoRepeatSend.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Interval (ms):"
        '
        'num_AutoRepeatInterval
        '
        Me.num_AutoRepeatInterval.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.LC_3000_Debugger.My.MySettings.Default, "VAL_REPEAT_INTERVAL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.num_AutoRepeatInterval.Location = New System.Drawing.Point(132, 24)
        Me.num_AutoRepeatInterval.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.num_AutoRepeatInterval.Name = "num_AutoRepeatInterval"
        Me.num_AutoRepeatInterval.Size = New System.Drawing.Size(88, 21)
        Me.num_AutoRepeatInterval.TabIndex = 0
        Me.num_AutoRepeatInterval.Value = Global.LC_3000_Debugger.My.MySettings.Default.VAL_REPEAT_INTERVAL
        '
        'bt_SendData
        '
        Me.bt_SendData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_SendData.Location = New System.Drawing.Point(504, 51)
        Me.bt_SendData.Name = "bt_SendData"
        Me.bt_SendData.Size = New System.Drawing.Size(81, 37)
        Me.bt_SendData.TabIndex = 3
        Me.bt_SendData.Text = "Send"
        Me.bt_SendData.UseVisualStyleBackColor = True
        '
        'tb_sent_text
        '
        Me.tb_sent_text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sent_text.Location = New System.Drawing.Point(10, 15)
        Me.tb_sent_text.Name = "tb_sent_text"
        Me.tb_sent_text.Size = New System.Drawing.Size(380, 21)
        Me.tb_sent_text.TabIndex = 1
        '
        'btn_SentStr
        '
        Me.btn_SentStr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SentStr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SentStr.Location = New System.Drawing.Point(275, 43)
        Me.btn_SentStr.Name = "btn_SentStr"
        Me.btn_SentStr.Size = New System.Drawing.Size(121, 30)
        Me.btn_SentStr.TabIndex = 0
        Me.btn_SentStr.Text = "Send"
        Me.btn_SentStr.UseVisualStyleBackColor = True
        '
        'rtb_Log
        '
        Me.rtb_Log.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.rtb_Log.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.rtb_Log.Location = New System.Drawing.Point(12, 92)
        Me.rtb_Log.Name = "rtb_Log"
        Me.rtb_Log.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.rtb_Log.Size = New System.Drawing.Size(573, 410)
        Me.rtb_Log.TabIndex = 3
        Me.rtb_Log.Text = ""
        '
        'btn_ClrLog
        '
        Me.btn_ClrLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_ClrLog.Location = New System.Drawing.Point(12, 501)
        Me.btn_ClrLog.Name = "btn_ClrLog"
        Me.btn_ClrLog.Size = New System.Drawing.Size(118, 20)
        Me.btn_ClrLog.TabIndex = 5
        Me.btn_ClrLog.Text = "Clear"
        Me.btn_ClrLog.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel2.Controls.Add(Me.btn_SentStr)
        Me.Panel2.Controls.Add(Me.tb_sent_text)
        Me.Panel2.Location = New System.Drawing.Point(0, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 44)
        Me.Panel2.TabIndex = 6
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.chk_AutoReply)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblMaxLength)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chk_BroadcastMode)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rtb_Log)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_ClrLog)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt_SendData)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tb_SendUID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tb_SendData)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(990, 521)
        Me.SplitContainer1.SplitterDistance = 587
        Me.SplitContainer1.TabIndex = 7
        '
        'chk_AutoReply
        '
        Me.chk_AutoReply.AutoSize = True
        Me.chk_AutoReply.Checked = Global.LC_3000_Debugger.My.MySettings.Default.CHK_AUTOREPLY
        Me.chk_AutoReply.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.LC_3000_Debugger.My.MySettings.Default, "CHK_AUTOREPLY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chk_AutoReply.Location = New System.Drawing.Point(459, 24)
        Me.chk_AutoReply.Name = "chk_AutoReply"
        Me.chk_AutoReply.Size = New System.Drawing.Size(84, 16)
        Me.chk_AutoReply.TabIndex = 8
        Me.chk_AutoReply.Text = "Auto Reply"
        Me.chk_AutoReply.UseVisualStyleBackColor = True
        '
        'lblMaxLength
        '
        Me.lblMaxLength.AutoSize = True
        Me.lblMaxLength.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblMaxLength.Location = New System.Drawing.Point(343, 47)
        Me.lblMaxLength.Name = "lblMaxLength"
        Me.lblMaxLength.Size = New System.Drawing.Size(41, 12)
        Me.lblMaxLength.TabIndex = 7
        Me.lblMaxLength.Text = "Label6"
        '
        'chk_BroadcastMode
        '
        Me.chk_BroadcastMode.AutoSize = True
        Me.chk_BroadcastMode.Checked = Global.LC_3000_Debugger.My.MySettings.Default.CHK_BROADCASTMODE
        Me.chk_BroadcastMode.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.LC_3000_Debugger.My.MySettings.Default, "CHK_BROADCASTMODE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chk_BroadcastMode.Location = New System.Drawing.Point(345, 24)
        Me.chk_BroadcastMode.Name = "chk_BroadcastMode"
        Me.chk_BroadcastMode.Size = New System.Drawing.Size(108, 16)
        Me.chk_BroadcastMode.TabIndex = 6
        Me.chk_BroadcastMode.Text = "Broadcast Mode"
        Me.chk_BroadcastMode.UseVisualStyleBackColor = True
        '
        'tb_SendUID
        '
        Me.tb_SendUID.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_SendUID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.LC_3000_Debugger.My.MySettings.Default, "SEND_UID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tb_SendUID.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tb_SendUID.ForeColor = System.Drawing.Color.Teal
        Me.tb_SendUID.Location = New System.Drawing.Point(14, 62)
        Me.tb_SendUID.MaxLength = 3
        Me.tb_SendUID.Name = "tb_SendUID"
        Me.tb_SendUID.Size = New System.Drawing.Size(52, 26)
        Me.tb_SendUID.TabIndex = 2
        Me.tb_SendUID.Text = Global.LC_3000_Debugger.My.MySettings.Default.SEND_UID
        Me.tb_SendUID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_SendData
        '
        Me.tb_SendData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_SendData.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.tb_SendData.Location = New System.Drawing.Point(70, 62)
        Me.tb_SendData.MaxLength = 240
        Me.tb_SendData.Name = "tb_SendData"
        Me.tb_SendData.Size = New System.Drawing.Size(432, 26)
        Me.tb_SendData.TabIndex = 0
        '
        'Timer2
        '
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(384, 430)
        Me.Panel3.TabIndex = 9
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 543)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.SS1)
        Me.Name = "Form1"
        Me.Text = "LC-3000 Debugger"
        Me.SS1.ResumeLayout(False)
        Me.SS1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.num_MaxCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_AutoRepeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SS1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_OpenCloseCommPort As System.Windows.Forms.Button
    Friend WithEvents comboPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MSCOMM1 As System.IO.Ports.SerialPort
    Friend WithEvents comboBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents rtb_Log As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_ClrLog As System.Windows.Forms.Button
    Friend WithEvents btn_SentStr As System.Windows.Forms.Button
    Friend WithEvents tb_sent_text As System.Windows.Forms.TextBox
    Friend WithEvents btn_Read_ADD As System.Windows.Forms.Button
    Friend WithEvents tb_Local_UID_Tobe_Write As System.Windows.Forms.TextBox
    Friend WithEvents btn_Write_UID As System.Windows.Forms.Button
    Friend WithEvents tb_Local_ADD_Tobe_Write As System.Windows.Forms.TextBox
    Friend WithEvents btn_Write_Local_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Read_PAIR_Change As System.Windows.Forms.Button
    Friend WithEvents btn_Enter_Pairing_Mode As System.Windows.Forms.Button
    Friend WithEvents combo_WorkMode As System.Windows.Forms.ComboBox
    Friend WithEvents bt_SetWorkMode As System.Windows.Forms.Button
    Friend WithEvents combo_NetMode As System.Windows.Forms.ComboBox
    Friend WithEvents bt_SetNetMode As System.Windows.Forms.Button
    Friend WithEvents bt_ClearFifo As System.Windows.Forms.Button
    Friend WithEvents combo_Priority As System.Windows.Forms.ComboBox
    Friend WithEvents bt_SetPriority As System.Windows.Forms.Button
    Friend WithEvents tb_Pri_GroupIndex As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents bt_ClearAllBindList As System.Windows.Forms.Button
    Friend WithEvents tb_BindListIndex As System.Windows.Forms.TextBox
    Friend WithEvents bt_ClearBindList As System.Windows.Forms.Button
    Friend WithEvents tb_BroadcastTime As System.Windows.Forms.TextBox
    Friend WithEvents bt_SetBroadcastTime As System.Windows.Forms.Button
    Friend WithEvents tb_SetBindListIndex As System.Windows.Forms.TextBox
    Friend WithEvents tb_SetBindListAddr As System.Windows.Forms.TextBox
    Friend WithEvents bt_SetBindList As System.Windows.Forms.Button
    Friend WithEvents bt_ReadWorkMode As System.Windows.Forms.Button
    Friend WithEvents bt_ReadNetMode As System.Windows.Forms.Button
    Friend WithEvents bt_GetBindListChangedCount As System.Windows.Forms.Button
    Friend WithEvents bt_GetBroadcastTime As System.Windows.Forms.Button
    Friend WithEvents tb_GetBindListIndex As System.Windows.Forms.TextBox
    Friend WithEvents bt_GetBindList As System.Windows.Forms.Button
    Friend WithEvents bt_GetBindMask As System.Windows.Forms.Button
    Friend WithEvents bt_GetVersion As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tb_NetGroupID As System.Windows.Forms.TextBox
    Friend WithEvents bt_ExitPairingMode As System.Windows.Forms.Button
    Friend WithEvents tb_SendUID As System.Windows.Forms.TextBox
    Friend WithEvents tb_SendData As System.Windows.Forms.TextBox
    Friend WithEvents bt_SendData As System.Windows.Forms.Button
    Friend WithEvents combo_DefaultBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents combo_P2P_Baudrate As System.Windows.Forms.ComboBox
    Friend WithEvents bt_SetDefaultBaudrate As System.Windows.Forms.Button
    Friend WithEvents bt_SetP2PBaudrate As System.Windows.Forms.Button
    Friend WithEvents bt_GetP2PBaudrate As System.Windows.Forms.Button
    Friend WithEvents bt_GetDefaultBaudrate As System.Windows.Forms.Button
    Friend WithEvents tb_RXWaitMaxTime As System.Windows.Forms.TextBox
    Friend WithEvents bt_RXWaitMaxTime As System.Windows.Forms.Button
    Friend WithEvents bt_GetRXWaitMaxTime As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents chk_BroadcastMode As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblMaxLength As System.Windows.Forms.Label
    Friend WithEvents combo_UpgradeMode As System.Windows.Forms.ComboBox
    Friend WithEvents bt_SetUpgradeMode As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents bt_AutoRepeatSend As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents num_AutoRepeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents tb_TotalSentCount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents num_MaxCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents tb_UpgradeTimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chk_AutoReply As System.Windows.Forms.CheckBox
    Friend WithEvents tb_AssertMaxTime As System.Windows.Forms.TextBox
    Friend WithEvents bt_SetAssertMaxTime As System.Windows.Forms.Button
    Friend WithEvents bt_GetAssertMaxTime As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
