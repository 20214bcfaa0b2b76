''' <summary>
''' Checks Form1 as the shared FormHost started it: the window title, the UID box filled from the
''' saved SEND_UID, the live receiver thread, how Broadcast Mode swaps texts and limits, clearing
''' the log, and settings saved for the next start. Tests that switch Broadcast Mode on switch it
''' off again, because the same form and My.MySettings.Default serve every test of the collection.
''' </summary>
<Collection("Form1")>
Public Class StartAndSettingsTests
    Private ReadOnly host As FormHost
    Private ReadOnly f As Form1

    Public Sub New(ByVal host As FormHost)
        Me.host = host
        f = host.Form
    End Sub

    <Fact>
    Public Sub Start_TitlesTheWindow_FillsSavedSettings_RunsReceiver()
        Dim version = GetType(Form1).Assembly.GetName().Version.ToString()
        Assert.Equal("LC-3000 Debugger(Bulid:" & version & ")", host.Read(Function() f.Text))
        ' UidAtStart is read before any test types in the box, so it shows what the start loaded
        ' from SEND_UID.
        Assert.Equal(FormHost.SavedSendUid, host.UidAtStart)
        ' The receiver thread is held in a private field, which is read here by reflection.
        Dim receiver = CType(GetType(Form1).GetField("g_ThreadRecv", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Threading.Thread)
        Assert.True(receiver.IsAlive)
    End Sub

    <Fact>
    Public Sub BroadcastMode_KeepsEachModesText_AndSwitchesLimits()
        LC_3000_Debugger.My.MySettings.Default.TXT_BROADCAST_DATA = New String("b"c, 60)
        host.Run(Sub()
                     f.tb_SendData.Text = "unicast text"
                     f.chk_BroadcastMode.CheckState = CheckState.Checked
                 End Sub)
        ' The 60 saved characters come back as 51, the broadcast limit; unicast allows 240.
        Assert.Equal(New String("b"c, 51), host.Read(Function() f.tb_SendData.Text))
        Assert.Equal(51, host.Read(Function() f.tb_SendData.MaxLength))
        Assert.Equal("(Max: 51 Bytes)", host.Read(Function() f.lblMaxLength.Text))
        Assert.Equal(Color.LightGreen, host.Read(Function() f.tb_SendData.BackColor))
        Assert.False(host.Read(Function() f.tb_SendUID.Enabled))

        host.Run(Sub()
                     f.tb_SendData.Text = "broadcast text"
                     f.chk_BroadcastMode.CheckState = CheckState.Unchecked
                 End Sub)
        Assert.Equal("unicast text", host.Read(Function() f.tb_SendData.Text))
        Assert.Equal(240, host.Read(Function() f.tb_SendData.MaxLength))
        Assert.Equal("(Max: 240 Bytes)", host.Read(Function() f.lblMaxLength.Text))
        Assert.True(host.Read(Function() f.tb_SendUID.Enabled))
        ' Switching back stores the broadcast box's text in TXT_BROADCAST_DATA and restores the
        ' unicast text.
        Assert.Equal("broadcast text", LC_3000_Debugger.My.MySettings.Default.TXT_BROADCAST_DATA)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheLog()
        host.Run(Sub() f.rtb_Log.AppendText("12:00:000 Recv: x" & vbNewLine))
        host.Click(f.btn_ClrLog)
        Assert.Equal("", host.Log())
    End Sub

    ''' <summary>
    ''' Switching Broadcast Mode saves. Reload reads the saved file back, as the next start does,
    ''' so an untouched default (Max 10) must come back too.
    ''' </summary>
    <Fact>
    Public Sub Settings_ChangedInTheWindow_AreSavedForTheNextStart()
        Dim settings = LC_3000_Debugger.My.MySettings.Default
        host.Run(Sub()
                     f.comboPort.Text = "/dev/ttyUSB5"
                     f.tb_SendUID.Text = "9"
                     f.TabControl1.SelectedTab = f.TabPage2
                     f.num_AutoRepeatInterval.Value = 20
                     f.chk_BroadcastMode.CheckState = CheckState.Checked
                 End Sub)
        Try
            ' Reload replaces the in-memory values with the saved file, so these checks pass only
            ' if switching Broadcast Mode saved the settings.
            settings.Reload()
            Assert.Equal("/dev/ttyUSB5", settings.PORT_NAME)
            Assert.Equal("9", settings.SEND_UID)
            Assert.Equal(20D, settings.VAL_REPEAT_INTERVAL)
            Assert.True(settings.CHK_BROADCASTMODE)
            ' VAL_MAX_COUNT is checked against the box's own value, which nothing set here, so the
            ' untouched default must survive the reload.
            Assert.Equal(host.Read(Function() f.num_MaxCount.Value), settings.VAL_MAX_COUNT)
        Finally
            host.Run(Sub() f.chk_BroadcastMode.CheckState = CheckState.Unchecked)
        End Try
    End Sub
End Class
