''' <summary>
''' The serial jobs, with the LC-3000 module stand-in on the other end of the line: each checks
''' the bytes that arrive at the stand-in.
''' </summary>
<Collection("Form1")>
Public Class SerialJobsTests
    Private ReadOnly host As FormHost
    Private ReadOnly stub As ModuleStub
    Private ReadOnly f As Form1

    ''' <summary>
    ''' xUnit injects the one FormHost and ModuleStub of the Form1 collection, so the port state,
    ''' checkboxes and text that one test leaves are what the next test finds.
    ''' </summary>
    Public Sub New(ByVal host As FormHost, ByVal stub As ModuleStub)
        Me.host = host
        Me.stub = stub
        f = host.Form
    End Sub

    ''' <summary>Clicks each button and checks its frame reaches the module and is logged.</summary>
    Private Sub AssertFrames(ByVal ParamArray clicks As Object())
        ' Arguments alternate a button and its expected frame, e.g. (btn_Write_UID, "=900:1"): the
        ' button is clicked, the module must receive "=900:1" plus CRLF, and the log must hold
        ' "Send: =900:1" plus CRLF.
        host.OpenPort()
        For i = 0 To clicks.Length - 1 Step 2
            Dim frame = CStr(clicks(i + 1))
            ' Cleared for each frame so the bytes of a previous frame cannot satisfy this wait.
            stub.Clear()
            host.Click(CType(clicks(i), Button))
            Assert.True(stub.WaitFor(frame & vbCrLf), frame & " did not arrive; got " & stub.ReceivedText())
            Assert.Contains("Send: " & frame & vbCrLf, host.Log())
        Next
    End Sub

    <Fact>
    Public Sub PortList_ListsTheModulesPort()
        ' The items are read with the list dropped down, and the list is closed again afterwards.
        host.Run(Sub() f.comboPort.DroppedDown = True)
        Dim ports = host.Read(Function() f.comboPort.Items.Cast(Of String)().ToList())
        host.Run(Sub() f.comboPort.DroppedDown = False)
        Assert.Contains(ModuleStub.PortPath, ports)
    End Sub

    <Fact>
    Public Sub OpenAndClose_ColoursThePortAndNamesTheButton()
        ' Closing first makes OpenPort take the open path, whatever state an earlier test left.
        host.ClosePort()
        host.OpenPort()
        Assert.Equal(Color.Green, host.Read(Function() f.comboPort.BackColor))
        Assert.Equal("Close", host.Read(Function() f.btn_OpenCloseCommPort.Text))
        Assert.Equal(115200, host.Read(Function() f.MSCOMM1.BaudRate))
        ' A second click on the same button closes the port.
        host.Click(f.btn_OpenCloseCommPort)
        Assert.False(host.Read(Function() f.MSCOMM1.IsOpen))
        Assert.Equal(Color.Red, host.Read(Function() f.comboPort.BackColor))
        Assert.Equal("Open", host.Read(Function() f.btn_OpenCloseCommPort.Text))
    End Sub

    <Fact>
    Public Sub OpenWithBadBaudOrPort_WarnsAndStaysClosed()
        host.ClosePort()
        host.Run(Sub()
                     f.comboPort.Text = ModuleStub.PortPath
                     f.comboBaudRate.Text = "fast"
                 End Sub)
        ' ClickForMessage joins caption and text with ": ", so this asserts the caption is
        ' "Warning!"; the unparsable baud rate must leave the port closed.
        Assert.StartsWith("Warning!: ", host.ClickForMessage(f.btn_OpenCloseCommPort))
        Assert.False(host.Read(Function() f.MSCOMM1.IsOpen))
        host.Run(Sub()
                     ' A path with no device behind it must give the same warning.
                     f.comboPort.Text = "/dev/ttyUSB-none"
                     f.comboBaudRate.Text = "9600"
                 End Sub)
        Assert.StartsWith("Warning!: ", host.ClickForMessage(f.btn_OpenCloseCommPort))
        Assert.False(host.Read(Function() f.MSCOMM1.IsOpen))
        Assert.Equal("Open", host.Read(Function() f.btn_OpenCloseCommPort.Text))
    End Sub

    <Fact>
    Public Sub Configure_EachButtonWritesItsFrame()
        host.Run(Sub()
                     f.TabControl1.SelectedTab = f.TabPage1
                     ' The expected frames echo these picks: WorkMode index 2 gives "=902:2" and
                     ' P2P 57600 gives "=910:57600"; fields not set here are sent with the values
                     ' the form already holds.
                     f.combo_WorkMode.SelectedIndex = 2
                     f.combo_NetMode.SelectedIndex = 1
                     f.combo_UpgradeMode.SelectedIndex = 1
                     f.combo_P2P_Baudrate.SelectedItem = "57600"
                     f.combo_DefaultBaudrate.SelectedItem = "9600"
                 End Sub)
        AssertFrames(f.btn_Write_UID, "=900:1", f.btn_Write_Local_Add, "=901:192.168.001",
                     f.bt_SetWorkMode, "=902:2", f.bt_SetNetMode, "=903:1,1",
                     f.bt_SetUpgradeMode, "=914:1,30", f.bt_SetP2PBaudrate, "=910:57600",
                     f.bt_SetDefaultBaudrate, "=911:9600", f.bt_SetBroadcastTime, "=913:5000",
                     f.bt_RXWaitMaxTime, "=912:10000", f.bt_SetAssertMaxTime, "=915:1000")
    End Sub

    <Fact>
    Public Sub Query_EachButtonWritesItsFrame()
        AssertFrames(f.btn_Read_ADD, "=801:", f.bt_GetVersion, "=807:", f.bt_ClearFifo, "=904:",
                     f.bt_ReadWorkMode, "=802:", f.bt_ReadNetMode, "=803:",
                     f.bt_GetP2PBaudrate, "=810:", f.bt_GetDefaultBaudrate, "=811:",
                     f.bt_GetBroadcastTime, "=813:", f.bt_GetRXWaitMaxTime, "=812:",
                     f.bt_GetAssertMaxTime, "=815:")
    End Sub

    <Fact>
    Public Sub DeviceListAndPairing_EachButtonWritesItsFrame()
        host.Run(Sub()
                     f.TabControl1.SelectedTab = f.TabPage3
                     f.tb_Pri_GroupIndex.Text = "7"
                     f.combo_Priority.SelectedIndex = 3
                     f.tb_SetBindListIndex.Text = "12"
                 End Sub)
        ' Group index "7" is sent zero-padded as "007", followed by priority index 3, and bind
        ' index "12" is sent as "012".
        AssertFrames(f.bt_SetPriority, "=905:007,3", f.bt_ClearAllBindList, "=906:",
                     f.bt_ClearBindList, "=907:1", f.bt_SetBindList, "=908:012,192.168.001.001",
                     f.bt_GetBindList, "=805:1", f.bt_GetBindListChangedCount, "=804:",
                     f.bt_GetBindMask, "=806:", f.btn_Read_PAIR_Change, "=808:",
                     f.btn_Enter_Pairing_Mode, "=909:1", f.bt_ExitPairingMode, "=909:0")

        stub.Clear()
        ' A non-numeric group index and an empty bind index must each send nothing; the 300 ms
        ' sleep gives any stray frame time to arrive before the empty check.
        host.Run(Sub()
                     f.tb_Pri_GroupIndex.Text = "x"
                     f.bt_SetPriority.PerformClick()
                     f.tb_SetBindListIndex.Text = ""
                     f.bt_SetBindList.PerformClick()
                 End Sub)
        Threading.Thread.Sleep(300)
        Assert.Empty(stub.Received())
    End Sub

    <Fact>
    Public Sub CommandWithPortClosed_AsksToOpenIt_AndSendsNothing()
        host.ClosePort()
        stub.Clear()
        ' The box has an empty caption, so the returned string starts with ": ".
        Assert.Equal(": Please open COM port frist !", host.ClickForMessage(f.bt_GetVersion))
        Threading.Thread.Sleep(300)
        Assert.Empty(stub.Received())
    End Sub

    ''' <summary>With the port closed, Send opens it first.</summary>
    <Fact>
    Public Sub SendData_UnicastAndBroadcast()
        ' Closing first lets the test show that Send opens the port itself.
        host.ClosePort()
        stub.Clear()
        host.Run(Sub()
                     f.comboPort.Text = ModuleStub.PortPath
                     f.tb_SendUID.Text = "5"
                     f.tb_SendData.Text = "hi"
                 End Sub)
        host.Click(f.bt_SendData)
        ' UID "5" is zero-padded to three digits, giving "=005:hi".
        Assert.True(stub.WaitFor("=005:hi" & vbCrLf), stub.ReceivedText())
        Assert.True(host.Read(Function() f.MSCOMM1.IsOpen))

        host.Run(Sub()
                     f.chk_BroadcastMode.CheckState = CheckState.Checked
                     f.tb_SendData.Text = "to all"
                 End Sub)
        Try
            host.Click(f.bt_SendData)
            ' In broadcast mode the UID is left out and code 809 takes its place.
            Assert.True(stub.WaitFor("=809:to all" & vbCrLf), stub.ReceivedText())
        Finally
            ' Unchecked again in Finally because the shared form carries broadcast mode into the
            ' other tests.
            host.Run(Sub() f.chk_BroadcastMode.CheckState = CheckState.Unchecked)
        End Try
    End Sub

    <Fact>
    Public Sub SendData_WithoutDataOrUnicastUid_SendsNothing()
        host.OpenPort()
        stub.Clear()
        ' Three clicks that must all send nothing: empty data, an empty UID, and the non-numeric
        ' UID "ab" with data present.
        host.Run(Sub()
                     f.tb_SendUID.Text = "5"
                     f.tb_SendData.Text = ""
                     f.bt_SendData.PerformClick()
                     f.tb_SendUID.Text = ""
                     f.tb_SendData.Text = "hi"
                     f.bt_SendData.PerformClick()
                     f.tb_SendUID.Text = "ab"
                     f.bt_SendData.PerformClick()
                 End Sub)
        Threading.Thread.Sleep(300)
        Assert.Empty(stub.Received())
    End Sub

    ''' <summary>
    ''' Interval and maximum are set with TabPage2 selected; the interval is 20 unless a caller
    ''' passes another.
    ''' </summary>
    Private Sub StartAutoRepeat(ByVal max As Integer, Optional ByVal interval As Integer = 20)
        host.OpenPort()
        host.Run(Sub()
                     f.TabControl1.SelectedTab = f.TabPage2
                     f.num_AutoRepeatInterval.Value = interval
                     f.num_MaxCount.Value = max
                 End Sub)
        stub.Clear()
        ' The module's bytes are cleared before the click, so Received holds only the bytes of
        ' this run.
        host.Click(f.bt_AutoRepeatSend)
    End Sub

    ''' <summary>At the interval's default, 0.</summary>
    <Fact>
    Public Sub AutoRepeatSend_SendsAllByteValuesEachTick_UntilMax()
        Dim block = Enumerable.Range(0, 256).Select(Function(b) CByte(b)).ToArray()
        StartAutoRepeat(3, interval:=0)
        ' The run is over once the button no longer reads "Stop"; three ticks of the 256-byte
        ' block 0..255 make 3 × 256 = 768 bytes.
        Poll.Until(Function() host.Read(Function() f.bt_AutoRepeatSend.Text) <> "Stop")
        Assert.Equal("768", host.Read(Function() f.tb_TotalSentCount.Text))
        Threading.Thread.Sleep(300)
        Assert.Equal(block.Concat(block).Concat(block).ToArray(), stub.Received())
    End Sub

    <Fact>
    Public Sub AutoRepeatSend_ButtonStopsItEarly()
        ' A maximum of 100000 cannot be reached in the time the test runs, so only the button can
        ' end the run.
        StartAutoRepeat(100000)
        Assert.Equal("Stop", host.Read(Function() f.bt_AutoRepeatSend.Text))
        Threading.Thread.Sleep(200)
        host.Click(f.bt_AutoRepeatSend)
        Assert.Equal("Auto Repeat Send", host.Read(Function() f.bt_AutoRepeatSend.Text))
        Dim sent = host.Read(Function() f.tb_TotalSentCount.Text)
        Threading.Thread.Sleep(300)
        ' Every byte counted before the stop must have arrived, and the count must not grow after
        ' it.
        Assert.Equal(CInt(sent), stub.Received().Length)
        Assert.Equal(sent, host.Read(Function() f.tb_TotalSentCount.Text))
    End Sub

    <Fact>
    Public Sub AutoRepeatSend_PortThatWillNotOpen_WarnsOnceAndStops()
        host.ClosePort()
        host.Run(Sub()
                     f.comboPort.Text = "/dev/ttyUSB-none"
                     f.TabControl1.SelectedTab = f.TabPage2
                     f.num_AutoRepeatInterval.Value = 20
                     f.num_MaxCount.Value = 100000
                 End Sub)
        Assert.StartsWith("Warning!: ", host.ClickForMessage(f.bt_AutoRepeatSend))
        Threading.Thread.Sleep(300)
        Assert.Equal("Auto Repeat Send", host.Read(Function() f.bt_AutoRepeatSend.Text))
        Assert.Equal("0", host.Read(Function() f.tb_TotalSentCount.Text))
        ' One open form means the warning box was closed and no second one appeared.
        Assert.Equal(1, host.Read(Function() Application.OpenForms.Count))
    End Sub
End Class
