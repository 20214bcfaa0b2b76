''' <summary>
''' A Windows Forms serial terminal that builds text commands of the form "=" + decimal code + ":" +
''' arguments for an attached device, writes them with CRLF over a serial port and logs all traffic
''' in a coloured rich text box. A background receiver thread started at load is woken by the
''' DataReceived handler or by its own BytesToRead check. It appends incoming text to two buffers
''' and logs the first once the line has been quiet for a time scaled to the baud rate. When
''' auto-reply is checked, it also cuts the second buffer into "=UID:...CRLF" packets and answers
''' each with "#UID:". Cross-thread log and write calls are marshalled to the UI thread through the
''' delegate types and Invoke, and closing the form stops that thread before the port is closed.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Each delegate matches a method that re-invokes itself through Me.Invoke when called off the
    ''' UI thread.
    ''' </summary>
    Public Delegate Sub dlAdd_Record(ByVal Type As RECORD_TYPE, ByVal Record_Content As String)
    Public Delegate Sub dlSendToDevice(ByVal strSend As String)
    Public Delegate Sub dlSp_Receiving()
    Public Delegate Sub dlUpdateSendCount()

    ''' <summary>
    ''' Picks the label and colour Add_Record uses; ERR is labelled "Recv" like RECV and differs
    ''' only by its red colour.
    ''' </summary>
    Public Enum RECORD_TYPE
        SEND
        RECV
        ERR
        ACK
    End Enum

    ''' <summary>
    ''' The command builders concatenate these values into text as decimal numbers, so &amp;H384 is
    ''' sent as "900". The set codes run from 900 to 915 and the get codes from 801 to 815.
    ''' </summary>
    Public Enum CMD
        APP_CMD_SET_LOCAL_ID = &H384
        APP_CMD_SET_LOCAL_ADDR = &H385
        APP_CMD_SET_WORKMODE = &H386
        APP_CMD_SET_NET_MODE = &H387
        APP_CMD_PURGE_BUFFER = &H388
        APP_CMD_SET_PRIORITY = &H389
        APP_CMD_CLEAR_ALL_BINDLIST = &H38A
        APP_CMD_CLEAR_ONE_BINDLIST = &H38B
        APP_CMD_SET_BINDLIST = &H38C
        APP_CMD_SET_BINDMODE = &H38D
        APP_CMD_SET_BAUDRATE_P2P = &H38E
        APP_CMD_SET_BAUDRATE_DEFAULT = &H38F
        APP_CMD_SET_SEND_TIMEOUT = &H390
        APP_CMD_SET_BROADCAST_TIMEOUT = &H391
        APP_CMD_SET_UPGRADEMODE = &H392
        APP_CMD_SET_ASSERT_TIMEOUT = &H393
        APP_CMD_GET_LOCAL_ADDR = &H321
        APP_CMD_GET_WORKMODE = &H322
        APP_CMD_GET_NET_MODE = &H323
        APP_CMD_GET_BINDLIST_CHANGED_COUNT = &H324
        APP_CMD_GET_BINDLIST_ITEM = &H325
        APP_CMD_GET_BINDLISTMASK = &H326
        APP_CMD_GET_VERSION = &H327
        APP_CMD_GET_BINDSTATE = &H328
        APP_CMD_BROADCAST = &H329
        APP_CMD_GET_BAUDRATE_P2P = &H32A
        APP_CMD_GET_BAUDRATE_DEFAULT = &H32B
        APP_CMD_GET_SEND_TIMEOUT = &H32C
        APP_CMD_GET_BROADCAST_TIMEOUT = &H32D
        APP_CMD_GET_ASSERT_TIMEOUT = &H32F
    End Enum

    Public SysTicks_Now As Long = 0
    Public SysTicks_Last As Long = 0
    Public TimeOut_uS As Long = 0
    ''' <summary>
    ''' Used three ways: to size the quiet-period receive timeout, as the unicast MaxLength of
    ''' tb_SendData, and, plus 7, as the length at which the packet parser stops waiting for a CRLF.
    ''' </summary>
    Const MAX_PACKET_SIZE As Integer = 240

    ''' <summary>
    ''' Filled by Sp_Receiving and logged whole once the line has been quiet for g_RecvTimeout ms;
    ''' the packet parser trims it when it logs a packet itself.
    ''' </summary>
    Dim g_Str_Rcvd As String = ""
    ''' <summary>
    ''' The packet parser's working buffer; only unparsed text is stored back into it after each
    ''' pass.
    ''' </summary>
    Dim g_Str_Rcvd_Thread As String = ""
    Dim g_AutoRepeatSendStart As Boolean = False
    Dim g_AutoRepeatSendCount As Integer = 0
    Dim g_AutoSendPktLength As Integer = 0
    Dim g_AutoPacketsCount As Integer = 0
    Dim g_CheckAutoReply As Boolean = False
    ''' <summary>
    ''' TickCount of the last DataReceived signal; the receiver thread measures the quiet period
    ''' from it.
    ''' </summary>
    Dim g_RecvTick As Integer = 0
    ''' <summary>
    ''' Arms the quiet-timeout flush; set on each arrival and cleared once the buffer is logged.
    ''' </summary>
    Dim g_RecvValid As Boolean = False
    ''' <summary>
    ''' Quiet period in ms before buffered text is logged; 100 until OpenDevice recomputes it from
    ''' the baud rate.
    ''' </summary>
    Dim g_RecvTimeout As Integer = 100

    Dim g_ThreadRecv As Threading.Thread
    ''' <summary>
    ''' Serves as the receiver thread's run flag: it stays set while the thread should run, and
    ''' resetting it makes the loop exit.
    ''' </summary>
    Dim evt_ThreadStarted As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Set by the receiver thread as its last step so RecvThreadClose can tell that it has
    ''' finished.
    ''' </summary>
    Dim evt_ThreadExited As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Signalled by MSCOMM1_DataReceived; the receiver thread waits on it for at most 10 ms per
    ''' loop.
    ''' </summary>
    Dim evt_ThreadRcvd As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Saves the chosen port name, stops the receiver thread before closing the port so the thread
    ''' does not read a closed port, then ends the application.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.PORT_NAME = comboPort.Text
        My.Settings.Save()
        RecvThreadClose()
        If (MSCOMM1.IsOpen) Then
            MSCOMM1.Close()
        End If
        End
    End Sub

    ''' <summary>
    ''' The run flag must be set before the thread starts, because RecvThreadProc exits on its first
    ''' check if it finds the flag clear.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & "(Bulid:" & My.Application.Info.Version.ToString & ")"
        My.Settings.Reload()
        comboPort.Text = My.Settings.PORT_NAME
        g_CheckAutoReply = chk_AutoReply.Checked
        evt_ThreadExited.Reset()
        evt_ThreadStarted.Set()
        g_ThreadRecv = New Threading.Thread(AddressOf RecvThreadProc)
        g_ThreadRecv.Start()
    End Sub

    Private Sub comboPort_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPort.DropDown
        Dim PortName As String

        comboPort.Items.Clear()

        ' Refills the list each time it drops down, so ports that were plugged in after startup
        ' appear.
        For Each PortName In My.Computer.Ports.SerialPortNames
            comboPort.Items.Add(PortName)
        Next

    End Sub
    ''' <summary>
    ''' Toggles the port: it closes an open port, and otherwise opens it with the chosen name and
    ''' baud rate. Bad text in either box raises an exception, which is shown in a message box while
    ''' the port stays closed.
    ''' </summary>
    Private Sub OpenDevice()
        Try
            If (MSCOMM1.IsOpen) Then
                MSCOMM1.Close()
            Else
                MSCOMM1.PortName = comboPort.Text
                MSCOMM1.BaudRate = comboBaudRate.Text
                MSCOMM1.Open()
                ' Drops bytes that were waiting before the port opened, so they are not logged as
                ' a reply.
                MSCOMM1.DiscardInBuffer()
                ' 10000 / baud is the milliseconds one byte takes at ten bits per byte. At 9600
                ' baud this gives 1.04 × 240 + 10 = 260 ms for a full packet; at 115200 it gives
                ' about 31 ms, which the next line raises to 100.
                g_RecvTimeout = ((10000 / comboBaudRate.Text) * MAX_PACKET_SIZE) + 10
                If (g_RecvTimeout < 100) Then g_RecvTimeout = 100
            End If
            UpdateCommPortStatus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Warning!")
        End Try

    End Sub
    Private Sub btn_OpenCloseCommPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenCloseCommPort.Click
        OpenDevice()
    End Sub
    ''' <summary>
    ''' Marshals to the UI thread with Invoke, so a calling worker thread blocks until the line is
    ''' appended. It prefixes a minute:second:millisecond stamp, so 3 min 7.045 s past the hour
    ''' shows as "03:07:045".
    ''' </summary>
    Private Sub Add_Record(ByVal Type As RECORD_TYPE, ByVal Record_Content As String)
        If (rtb_Log.InvokeRequired) Then
            Dim d As New dlAdd_Record(AddressOf Add_Record)
            Me.Invoke(d, New Object() {Type, Record_Content})
        Else
            Dim str_Display As String = ""
            Dim Color_Display As Color = Color.Black
            Dim time_Display As Date = Now()

            str_Display = time_Display.Minute.ToString("D02") + ":" + time_Display.Second.ToString("D02") + ":" + time_Display.Millisecond.ToString("D03")
            Select Case (Type)
                Case RECORD_TYPE.SEND
                    str_Display = str_Display + " Send: "
                    Color_Display = Color.MediumBlue

                Case RECORD_TYPE.RECV
                    str_Display = str_Display + " Recv: "
                    Color_Display = Color.DarkGreen
                Case RECORD_TYPE.ERR
                    str_Display = str_Display + " Recv: "
                    Color_Display = Color.Red
                Case RECORD_TYPE.ACK
                    str_Display = str_Display + " ACK: "
                    Color_Display = Color.LightSalmon

            End Select
            str_Display = str_Display + Record_Content
            str_Display = str_Display + vbNewLine

            ' Setting the colour and moving the selection to the end before AppendText gives only
            ' the new line that colour.
            rtb_Log.SelectionColor = Color_Display
            rtb_Log.SelectionStart = rtb_Log.TextLength
            rtb_Log.AppendText(str_Display)
            rtb_Log.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Green means open and red means closed. The button text names the action that OpenDevice will
    ''' take next.
    ''' </summary>
    Private Sub UpdateCommPortStatus()
        If (MSCOMM1.IsOpen) Then
            comboPort.BackColor = Color.Green
            btn_OpenCloseCommPort.Text = "Close"
            btn_OpenCloseCommPort.ForeColor = Color.Green
        Else
            comboPort.BackColor = Color.Red
            btn_OpenCloseCommPort.Text = "Open"
            btn_OpenCloseCommPort.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btn_ClrLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClrLog.Click
        rtb_Log.ResetText()
    End Sub

    ''' <summary>
    ''' All command buttons and data sends pass through this handler, so each frame is written and
    ''' logged on one path. With the port closed it sends nothing and shows a prompt instead.
    ''' </summary>
    Private Sub btn_SentStr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SentStr.Click
        Dim str_Send As String = ""

        If Not (MSCOMM1.IsOpen()) Then
            MessageBox.Show("Please open COM port frist !")
            Return
        End If
        Try
            str_Send = tb_sent_text.Text
            ' vbNewLine adds CRLF, which the receiving side's parser also uses as the end of a
            ' packet.
            str_Send = str_Send & vbNewLine
            ' Clearing the quiet-timeout buffer and both port buffers means the next logged reply
            ' holds only bytes that arrive after this write.
            g_Str_Rcvd = ""
            MSCOMM1.DiscardOutBuffer()
            MSCOMM1.DiscardInBuffer()
            MSCOMM1.Write(str_Send)
            Add_Record(RECORD_TYPE.SEND, str_Send)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Warning!")
        End Try
   
    End Sub

    ''' <summary>
    ''' Each builder writes its frame into tb_sent_text, so the user sees the exact text, then
    ''' clicks btn_SentStr. For example, UID text "123" gives "=900:123".
    ''' </summary>
    Private Sub btn_Write_UID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Write_UID.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_LOCAL_ID & ":" & tb_Local_UID_Tobe_Write.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub btn_Write_Local_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Write_Local_Add.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_LOCAL_ADDR & ":" & tb_Local_ADD_Tobe_Write.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetWorkMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetWorkMode.Click
        ' SelectedIndex is sent as a number, starting at 0; with nothing selected it is -1, which
        ' gives "=902:-1".
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_WORKMODE & ":" & combo_WorkMode.SelectedIndex
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetNetMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetNetMode.Click
        ' Sends two arguments separated by a comma: the mode index, then the group text as it was
        ' typed.
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_NET_MODE & ":" & combo_NetMode.SelectedIndex & "," & tb_NetGroupID.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ClearFifo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ClearFifo.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_PURGE_BUFFER & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetPriority.Click
        If (Not IsNumeric(tb_Pri_GroupIndex.Text)) Then Return
        Dim tmp_Index As Integer = tb_Pri_GroupIndex.Text
        ' D03 pads the index to three digits, so 7 becomes "007". Text that is not a number sends
        ' nothing.
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_PRIORITY & ":" & tmp_Index.ToString("D03") & "," & combo_Priority.SelectedIndex
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetBroadcastTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetBroadcastTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BROADCAST_TIMEOUT & ":" & tb_BroadcastTime.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ClearAllBindList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ClearAllBindList.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_CLEAR_ALL_BINDLIST & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ClearBindList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ClearBindList.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_CLEAR_ONE_BINDLIST & ":" & tb_BindListIndex.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetBindList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetBindList.Click
        ' The index is padded to three digits as in bt_SetPriority_Click; an index that is not a
        ' number sends nothing.
        If (Not IsNumeric(tb_SetBindListIndex.Text)) Then Return
        Dim tmp_Index As Integer = tb_SetBindListIndex.Text
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BINDLIST & ":" & tmp_Index.ToString("D03") & "," & tb_SetBindListAddr.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub btn_Read_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Read_ADD.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_LOCAL_ADDR & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ReadWorkMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ReadWorkMode.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_WORKMODE & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ReadNetMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ReadNetMode.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_NET_MODE & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetVersion.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_VERSION & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetBroadcastTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetBroadcastTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BROADCAST_TIMEOUT & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetBindListChangedCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetBindListChangedCount.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BINDLIST_CHANGED_COUNT & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetBindMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetBindMask.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BINDLISTMASK & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetBindList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetBindList.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BINDLIST_ITEM & ":" & tb_GetBindListIndex.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub btn_Read_PAIR_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Read_PAIR_Change.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BINDSTATE & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub btn_Enter_Pairing_Mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Enter_Pairing_Mode.Click
        ' The same bind-mode command is used with argument 1 here and 0 in
        ' bt_ExitPairingMode_Click.
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BINDMODE & ":" & "1"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_ExitPairingMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ExitPairingMode.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BINDMODE & ":" & "0"
        btn_SentStr.PerformClick()
    End Sub

    ''' <summary>
    ''' Unicast frames as "=" + three-digit UID + ":" + data; UID 5 with "hi" gives "=005:hi".
    ''' Broadcast uses code 809 in place of the UID. Empty data, or a UID in unicast that is empty or
    ''' not a number, sends nothing.
    ''' </summary>
    Private Sub bt_SendData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SendData.Click
        Dim str_Send As String
        Dim uid_Tmp As Integer

        If (tb_SendData.Text.Length = 0) Then
            Return
        End If
        str_Send = tb_SendData.Text
        ' Opens the port if it is closed; if the open fails, btn_SentStr_Click later stops at its
        ' open check.
        If (MSCOMM1.IsOpen = False) Then
            OpenDevice()
        End If
        If (chk_BroadcastMode.Checked) Then
            tb_sent_text.Text = "=" & CMD.APP_CMD_BROADCAST & ":" & str_Send
            btn_SentStr.PerformClick()
        Else
            If (Not IsNumeric(tb_SendUID.Text)) Then
                Return
            End If
            uid_Tmp = tb_SendUID.Text
            tb_sent_text.Text = "=" & uid_Tmp.ToString("D03") & ":" & str_Send
            btn_SentStr.PerformClick()

        End If

    End Sub

    Private Sub bt_SetP2PBaudrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetP2PBaudrate.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BAUDRATE_P2P & ":" & combo_P2P_Baudrate.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetP2PBaudrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetP2PBaudrate.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BAUDRATE_P2P & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_SetDefaultBaudrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetDefaultBaudrate.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_BAUDRATE_DEFAULT & ":" & combo_DefaultBaudrate.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetDefaultBaudrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetDefaultBaudrate.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_BAUDRATE_DEFAULT & ":"
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_RXWaitMaxTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_RXWaitMaxTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_SEND_TIMEOUT & ":" & tb_RXWaitMaxTime.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetRXWaitMaxTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetRXWaitMaxTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_SEND_TIMEOUT & ":"
        btn_SentStr.PerformClick()
    End Sub

    ''' <summary>
    ''' Keeps separate saved texts for broadcast and unicast and swaps them when the box is ticked.
    ''' Broadcast is limited to 51 characters and unicast to MAX_PACKET_SIZE.
    ''' </summary>
    Private Sub chk_BroadcastMode_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_BroadcastMode.CheckStateChanged
        If (chk_BroadcastMode.Checked) Then
            My.Settings.TXT_SEND_DATA = tb_SendData.Text
            ' MaxLength limits only what is typed, not Text set in code, so saved text is cut with
            ' Strings.Left. A saved broadcast text of 60 characters loads as its first 51.
            tb_SendData.MaxLength = 51
            If (My.Settings.TXT_BROADCAST_DATA.Length <= tb_SendData.MaxLength) Then
                tb_SendData.Text = My.Settings.TXT_BROADCAST_DATA
            Else
                tb_SendData.Text = Strings.Left(My.Settings.TXT_BROADCAST_DATA, tb_SendData.MaxLength)
            End If
            tb_SendData.BackColor = Color.LightGreen
            lblMaxLength.Text = "(Max: 51 Bytes)"
        Else
            My.Settings.TXT_BROADCAST_DATA = tb_SendData.Text
            tb_SendData.MaxLength = MAX_PACKET_SIZE
            If (My.Settings.TXT_SEND_DATA.Length <= tb_SendData.MaxLength) Then
                tb_SendData.Text = My.Settings.TXT_SEND_DATA
            Else
                tb_SendData.Text = Strings.Left(My.Settings.TXT_SEND_DATA, tb_SendData.MaxLength)
            End If
            tb_SendData.BackColor = Color.White
            lblMaxLength.Text = "(Max: 240 Bytes)"
        End If
        My.Settings.Save()
        lblMaxLength.Refresh()
    End Sub

    ''' <summary>
    ''' Sets the limit label to match the box's state when the form is first shown.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If (chk_BroadcastMode.Checked) Then
            lblMaxLength.Text = "(Max: 51 Bytes)"
        Else
            lblMaxLength.Text = "(Max: 240 Bytes)"

        End If
    End Sub

    ''' <summary>
    ''' Unicast needs the UID box; broadcast sends with code 809 and ignores it.
    ''' </summary>
    Private Sub chk_BroadcastMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_BroadcastMode.CheckedChanged
        tb_SendUID.Enabled = Not chk_BroadcastMode.Checked
    End Sub

    Private Sub bt_SetUpgradeMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetUpgradeMode.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_UPGRADEMODE & ":" & combo_UpgradeMode.SelectedIndex & "," & tb_UpgradeTimeout.Text
        btn_SentStr.PerformClick()
    End Sub

    ''' <summary>
    ''' Start resets the counters. The Timer rejects an interval below 1 ms, so a 0 in
    ''' num_AutoRepeatInterval, its default, runs at 1 ms.
    ''' </summary>
    Private Sub bt_AutoRepeatSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_AutoRepeatSend.Click
        If Not g_AutoRepeatSendStart Then
            g_AutoRepeatSendCount = 0
            g_AutoPacketsCount = 0
            tb_TotalSentCount.Text = g_AutoRepeatSendCount
            g_AutoRepeatSendStart = True
            Timer2.Stop()
            Timer2.Interval = Math.Max(1, num_AutoRepeatInterval.Value)
            Timer2.Start()
        Else
            Timer2.Stop()
            g_AutoRepeatSendStart = False
        End If
        If g_AutoRepeatSendStart Then
            bt_AutoRepeatSend.Text = "Stop"
        Else
            bt_AutoRepeatSend.Text = "Auto Repeat Send"
        End If
    End Sub

    ''' <summary>
    ''' Sends 256 raw bytes, 0 to 255, with no "=...:" header or CRLF. g_AutoSendPktLength records
    ''' the length for UpdateSendCount.
    ''' </summary>
    Private Sub SendContinueData()

        Dim tmp_Buff As Byte() = New Byte(255) {}
        Dim i As Integer

        ' The buffer has 256 entries, so each index 0 to 255 fits in a byte.
        For i = 0 To tmp_Buff.Length - 1
            tmp_Buff(i) = i
        Next

        If (MSCOMM1.IsOpen = False) Then
            OpenDevice()
        End If
        ' A port that will not open stops the repeat, as reaching Max does, and nothing is written.
        If (MSCOMM1.IsOpen = False) Then
            Timer2.Stop()
            g_AutoRepeatSendStart = False
            bt_AutoRepeatSend.Text = "Auto Repeat Send"
            Return
        End If
        ' Written as bytes, not as a string, so no text encoding changes the values sent.
        g_AutoSendPktLength = tmp_Buff.Length
        MSCOMM1.Write(tmp_Buff, 0, g_AutoSendPktLength)

    End Sub
    ''' <summary>
    ''' Adds this packet's length to the byte total shown. With 256-byte packets, three ticks show
    ''' 768. The repeat stops once the packet count reaches num_MaxCount; a limit of 0 stops it
    ''' after the first packet.
    ''' </summary>
    Private Sub UpdateSendCount()
        If (tb_TotalSentCount.InvokeRequired) Then
            Dim d As New dlUpdateSendCount(AddressOf UpdateSendCount)
            Me.Invoke(d)
            Return
        End If
        g_AutoRepeatSendCount = g_AutoRepeatSendCount + g_AutoSendPktLength
        tb_TotalSentCount.Text = g_AutoRepeatSendCount
        g_AutoPacketsCount = g_AutoPacketsCount + 1
        If (g_AutoPacketsCount >= num_MaxCount.Value) Then
            Timer2.Stop()
            g_AutoRepeatSendStart = False
            bt_AutoRepeatSend.Text = "Auto Repeat Send"
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. The flag checks make a tick that arrives after a stop do nothing, and
    ''' one whose send stopped the repeat count nothing.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If Not g_AutoRepeatSendStart Then
            Return
        End If

        SendContinueData()
        If g_AutoRepeatSendStart Then UpdateSendCount()
    End Sub

    ''' <summary>
    ''' Logs the reply as ACK, then writes it on the UI thread. The receiver thread that calls it
    ''' waits in Invoke until the write is done.
    ''' </summary>
    Private Sub SendToDevice(ByVal strSend As String)
        If (tb_SendData.InvokeRequired) Then
            Dim d As New dlSendToDevice(AddressOf SendToDevice)
            Me.Invoke(d, New Object() {strSend})
        Else
            Add_Record(RECORD_TYPE.ACK, strSend)
            MSCOMM1.Write(strSend)
        End If
    End Sub
    ''' <summary>
    ''' Clears the run flag, then waits up to 1000 ms for the receiver thread to report that it has
    ''' exited.
    ''' </summary>
    Private Sub RecvThreadClose()
        Dim Deadline_Tick As Integer
        Dim WaitResult As Boolean

        evt_ThreadStarted.Reset()
        Deadline_Tick = My.Computer.Clock.TickCount + 1000

        Do
            WaitResult = evt_ThreadExited.WaitOne(0)
            If (WaitResult) Then
                Exit Do
            End If

            ' DoEvents keeps handling UI messages while waiting. The receiver thread may be
            ' blocked in Me.Invoke from Add_Record or SendToDevice, and it can only return once
            ' the UI thread processes that call.
            Application.DoEvents()
        Loop While (My.Computer.Clock.TickCount < Deadline_Tick)

        ' Checks a last time after the deadline, in case the thread exited during the final
        ' DoEvents.
        WaitResult = evt_ThreadExited.WaitOne(0)
        If (WaitResult = False) Then
            'Kill the thread
            g_ThreadRecv.Abort()
        End If

    End Sub
    ''' <summary>
    ''' Runs on a serial-port worker thread, or on the receiver thread under Mono, which never raises
    ''' the event. It only stamps the time and wakes the receiver thread, which does the reading.
    ''' </summary>
    Private Sub MSCOMM1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles MSCOMM1.DataReceived
        g_RecvTick = My.Computer.Clock.TickCount
        g_RecvValid = True
        evt_ThreadRcvd.Set()
    End Sub
    ''' <summary>
    ''' Runs on the receiver thread. It appends each read to both buffers: the quiet-timeout log and
    ''' the packet parser each consume their own copy.
    ''' </summary>
    Private Sub Sp_Receiving()
        Dim strInfo As String = MSCOMM1.ReadExisting()
        g_Str_Rcvd = g_Str_Rcvd + strInfo
        g_Str_Rcvd_Thread = g_Str_Rcvd_Thread + strInfo
    End Sub
    ''' <summary>
    ''' Each loop does three things in order: it checks the run flag, flushes the log buffer after a
    ''' quiet period, then waits up to 10 ms for data. The 10 ms cap lets it see a stop request or
    ''' an elapsed timeout even when no data comes.
    ''' </summary>
    Private Sub RecvThreadProc()
        Dim strData As String = ""
        Dim strInfo_thread As String = ""
        Dim i As Integer = 0
        Dim timeout As Integer = 0
        Dim uid As String = ""
        Dim pos As Integer = 0
        Dim strRecord As String = ""
        Dim Handled As Boolean = False
        Dim strAck As String = ""
        Dim WaitResult As Boolean

        While (True)
            If (evt_ThreadStarted.WaitOne(0) = False) Then
                Exit While
            End If

            ' Logs the whole buffer once no data has arrived for g_RecvTimeout ms. At 9600 baud
            ' this is 260 ms after the last byte.
            If (g_RecvValid) Then
                timeout = My.Computer.Clock.TickCount - g_RecvTick
                If (timeout >= g_RecvTimeout) Then
                    g_RecvValid = False
                    ' Mid is 1-based, so this tests the second and third characters. A buffer
                    ' whose second and third characters are "70" is logged in red as ERR.
                    If Mid(g_Str_Rcvd, 2, 2) = "70" Then
                        Add_Record(RECORD_TYPE.ERR, g_Str_Rcvd)
                    Else
                        Add_Record(RECORD_TYPE.RECV, g_Str_Rcvd)
                    End If

                    g_Str_Rcvd = ""
                    g_Str_Rcvd_Thread = ""
                    ' Also drops stray characters the parser had gathered, since the flush has
                    ' just logged them as part of the buffer.
                    strRecord = ""
                End If
            End If

            ' Mono never raises DataReceived, so bytes waiting in the port raise it here instead.
            If (MSCOMM1.IsOpen AndAlso MSCOMM1.BytesToRead > 0) Then MSCOMM1_DataReceived(MSCOMM1, Nothing)
            WaitResult = evt_ThreadRcvd.WaitOne(10)
            If (WaitResult) Then
                ' Reset before reading, so data that arrives during the read signals again and is
                ' read on the next loop.
                evt_ThreadRcvd.Reset()
                Sp_Receiving()
                If (g_CheckAutoReply) Then
                    'Check if we received a whole packet
                    strInfo_thread = g_Str_Rcvd_Thread
                    i = strInfo_thread.Length

                    ' The shortest packet, "=005:" plus CRLF, is 7 characters. Fewer than that are
                    ' kept for the next read.
                    While (i >= 7)
                        Handled = False
                        ' Chars uses 0-based indexes, so this checks for "=", three UID
                        ' characters, then ":".
                        If ((strInfo_thread(0) = "=") AndAlso (strInfo_thread(4) = ":")) Then
                            'Message start of packet, check if message end
                            pos = InStr(strInfo_thread, vbNewLine)
                            ' InStr is 1-based. In "=005:hi" + CRLF the CR is at 8, so a CR after
                            ' 5 means the CRLF follows the colon.
                            If (pos > 5) Then
                                If (strRecord.Length > 0) Then
                                    Add_Record(RECORD_TYPE.RECV, strRecord)
                                    strRecord = ""
                                End If
                                ' For "=005:hi" + CRLF, uid is "005", strData is the 9 characters
                                ' through the LF, and the rest starts at position 10.
                                uid = Mid(strInfo_thread, 2, 3)
                                strData = Strings.Left(strInfo_thread, pos + 1)
                                ' The packet is logged here, so the quiet-timeout buffer keeps
                                ' only what follows it, and the flush stays armed only if that is
                                ' not empty. This keeps it from logging the same bytes a second time.
                                g_RecvValid = (i > pos + 1)
                                g_Str_Rcvd = Mid(strInfo_thread, pos + 2)
                                Add_Record(RECORD_TYPE.RECV, strData)

                                ' Every complete packet is answered with "#" + its UID + ":" +
                                ' CRLF. For the example above that is "#005:".
                                strAck = "#" & uid & ":" & vbNewLine
                                SendToDevice(strAck)
                                strInfo_thread = Mid(strInfo_thread, pos + 2)
                            ElseIf (pos > 0) Then
                                'Found message end without start, Get everything before it
                                strRecord = strRecord & Strings.Left(strInfo_thread, pos)
                                If (strRecord.Length > 0) Then
                                    Add_Record(RECORD_TYPE.RECV, strRecord)
                                    strRecord = ""
                                End If
                                ' Left kept the text through the CR, so starting at pos + 2 also
                                ' skips the LF.
                                strInfo_thread = Mid(strInfo_thread, pos + 2)
                            Else
                                'No end found. Set a flag to get more data from serial
                                If (i < (MAX_PACKET_SIZE + 7)) Then
                                    ' Below 247 characters (MAX_PACKET_SIZE + 7) the partial
                                    ' packet is kept whole until more data arrives. At 247 or more
                                    ' it is logged as it is and dropped.
                                    Handled = True
                                Else
                                    Add_Record(RECORD_TYPE.RECV, strInfo_thread)
                                    strInfo_thread = ""
                                End If
                            End If
                        Else
                            'No packet start found, append data to record
                            strRecord = strRecord & Strings.Left(strInfo_thread, 1)
                            ' Characters that cannot start a packet move one at a time into
                            ' strRecord. They are logged just before the next complete packet, or
                            ' by the quiet-timeout flush.
                            strInfo_thread = Mid(strInfo_thread, 2)
                        End If
                        i = strInfo_thread.Length
                        If (Handled) Then
                            Exit While
                        End If
                    End While

                    ' Saves the unparsed tail, such as a partial packet or fewer than 7
                    ' characters, so the next read appends to it.
                    g_Str_Rcvd_Thread = strInfo_thread
                End If
            End If

        End While

        evt_ThreadExited.Set()

    End Sub

    ''' <summary>
    ''' Clearing the parser buffer means that turning auto-reply on does not parse text that arrived
    ''' while it was off. The thread reads the flag at its next data wake-up.
    ''' </summary>
    Private Sub chk_AutoReply_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AutoReply.CheckedChanged
        g_Str_Rcvd_Thread = ""
        g_CheckAutoReply = chk_AutoReply.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim input_Str As String = vbNewLine
        Dim tmp_int As Integer

        tmp_int = InStr(input_Str, vbNewLine)

    End Sub

    ''' <summary>
    ''' Sends the assert timeout text as typed; bt_GetAssertMaxTime_Click reads it back with code
    ''' 815.
    ''' </summary>
    Private Sub bt_SetAssertMaxTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_SetAssertMaxTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_SET_ASSERT_TIMEOUT & ":" & tb_AssertMaxTime.Text
        btn_SentStr.PerformClick()
    End Sub

    Private Sub bt_GetAssertMaxTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_GetAssertMaxTime.Click
        tb_sent_text.Text = "=" & CMD.APP_CMD_GET_ASSERT_TIMEOUT & ":"
        btn_SentStr.PerformClick()
    End Sub
End Class
