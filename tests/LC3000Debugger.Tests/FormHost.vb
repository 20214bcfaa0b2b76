''' <summary>
''' Starts Form1 as the program does (My.Forms.Form1, run as the main form), on a UI thread of its
''' own, and lets the tests work its controls there. The form is never closed: Form1_FormClosing
''' ends the process with End.
''' </summary>
Public NotInheritable Class FormHost

    Public Shared ReadOnly SavedSendUid As String = "42"
    Public ReadOnly Form As Form1
    ''' <summary>The UID box as the start left it, before any test typed in it.</summary>
    Public ReadOnly UidAtStart As String

    Public Sub New()
        Dim settings = LC_3000_Debugger.My.MySettings.Default
        settings.SEND_UID = SavedSendUid
        settings.CHK_BROADCASTMODE = False
        settings.CHK_AUTOREPLY = False
        settings.Save()

        Dim shown As New Threading.ManualResetEvent(False)
        Dim created As Form1 = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                created = LC_3000_Debugger.My.MyProject.Forms.Form1
                AddHandler created.Shown, Sub() shown.Set()
                Application.Run(created)
            End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Assert.True(shown.WaitOne(30000), "Form1 was not shown")
        Form = created
        UidAtStart = Read(Function() Form.tb_SendUID.Text)
    End Sub

    Public Sub Run(ByVal action As Action)
        Form.Invoke(action)
    End Sub

    Public Function Read(Of T)(ByVal getter As Func(Of T)) As T
        Return CType(Form.Invoke(getter), T)
    End Function

    Public Function Log() As String
        Return Read(Function() Form.rtb_Log.Text)
    End Function

    Public Sub Click(ByVal button As Button)
        Run(Sub() button.PerformClick())
    End Sub

    ''' <summary>
    ''' Clicks a button that shows a message box, and closes the box. Returns its caption and text,
    ''' or Nothing when no box came.
    ''' </summary>
    Public Function ClickForMessage(ByVal button As Button) As String
        Form.BeginInvoke(New Action(Sub() button.PerformClick()))
        Dim box As Form = Nothing
        If Not Poll.Until(Function()
                              box = Read(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open.GetType().Name = "MessageBoxForm"))
                              Return box IsNot Nothing
                          End Function) Then Return Nothing
        Dim message = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        Run(Sub() box.Close())
        Return message
    End Function

    ''' <summary>Sets the port to the module stand-in at 115200 baud and opens it.</summary>
    Public Sub OpenPort()
        Run(Sub()
                Form.comboPort.Text = ModuleStub.PortPath
                Form.comboBaudRate.Text = "115200"
                If Not Form.MSCOMM1.IsOpen Then Form.btn_OpenCloseCommPort.PerformClick()
            End Sub)
        Assert.True(Read(Function() Form.MSCOMM1.IsOpen), "the port to the module stand-in did not open")
    End Sub

    ''' <summary>
    ''' Waits a moment first, so the receiver thread has read the stand-in's last echo: a read
    ''' that races the Close fails on the closed port and ends that thread.
    ''' </summary>
    Public Sub ClosePort()
        Threading.Thread.Sleep(50)
        Run(Sub()
                If Form.MSCOMM1.IsOpen Then Form.btn_OpenCloseCommPort.PerformClick()
            End Sub)
    End Sub
End Class

''' <summary>The tests' one wait: polls condition every 20 ms for up to five seconds.</summary>
Public Module Poll
    Public Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline = Date.Now.AddSeconds(5)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function
End Module

<CollectionDefinition("Form1")>
Public Class FormCollection
    Implements ICollectionFixture(Of FormHost), ICollectionFixture(Of ModuleStub)
End Class
