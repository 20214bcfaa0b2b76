''' <summary>
''' The receive log and Auto Reply, with the module stand-in playing the module. At 115200 baud
''' the quiet timeout is 100 ms.
''' </summary>
<Collection("Form1")>
Public Class ReceiveTests
    Implements IDisposable

    Private ReadOnly host As FormHost
    Private ReadOnly stub As ModuleStub
    Private ReadOnly f As Form1

    Public Sub New(ByVal host As FormHost, ByVal stub As ModuleStub)
        Me.host = host
        Me.stub = stub
        f = host.Form
    End Sub

    ''' <summary>
    ''' Auto Reply is left off: the stand-in echoes every frame the other tests send, and an
    ''' answer that races a test's Close would fail on the closed port.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        host.Run(Sub() f.chk_AutoReply.Checked = False)
    End Sub

    Private Sub Start(ByVal autoReply As Boolean)
        host.OpenPort()
        host.Run(Sub()
                     f.chk_AutoReply.Checked = autoReply
                     f.rtb_Log.ResetText()
                 End Sub)
        stub.Clear()
    End Sub

    Private Function Count(ByVal text As String, ByVal part As String) As Integer
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    ''' <summary>Waits up to five seconds for the log to contain part, then 300 ms more.</summary>
    Private Function LogWith(ByVal part As String) As String
        Poll.Until(Function() host.Log().Contains(part))
        Threading.Thread.Sleep(300)
        Return host.Log()
    End Function

    Private Function ColourOf(ByVal part As String) As Color
        Return host.Read(Function()
                             f.rtb_Log.Find(part)
                             Return f.rtb_Log.SelectionColor
                         End Function)
    End Function

    <Fact>
    Public Sub ReceiveLog_LogsOnceWhenQuiet_UnansweredWithoutAutoReply_70InRed()
        Start(autoReply:=False)
        stub.Send("=015:X" & vbLf)
        Dim text = LogWith("Recv: =015:X")
        Assert.Equal(1, Count(text, "Recv: =015:X"))
        Assert.Equal(Color.DarkGreen, ColourOf("Recv: =015:X"))
        Assert.Empty(stub.Received())

        stub.Send("=701:fail" & vbLf)
        LogWith("Recv: =701:fail")
        Assert.Equal(Color.Red, ColourOf("Recv: =701:fail"))
    End Sub

    <Fact>
    Public Sub AutoReply_LogsThePacketOnce_AndAcknowledgesIt()
        Start(autoReply:=True)
        stub.Send("=012:AB" & vbLf)
        Assert.True(stub.WaitFor("#012:" & vbCrLf), stub.ReceivedText())
        Dim text = LogWith("ACK: #012:")
        Assert.Equal(1, Count(text, "Recv: =012:AB" & vbCrLf))
        Assert.True(text.IndexOf("Recv: =012:AB") < text.IndexOf("ACK: #012:" & vbCrLf), text)
    End Sub

    <Fact>
    Public Sub AutoReply_LogsStrayTextBeforeAndAfter_AndWaitsForTheCrLf()
        Start(autoReply:=True)
        stub.Send("xyz=013:CD" & vbLf)
        Assert.True(stub.WaitFor("#013:" & vbCrLf), stub.ReceivedText())
        Dim text = LogWith("Recv: =013:CD")
        Assert.True(text.IndexOf("Recv: xyz") >= 0 AndAlso text.IndexOf("Recv: xyz") < text.IndexOf("Recv: =013:CD"), text)

        stub.Clear()
        stub.Send("=014:EF")
        Threading.Thread.Sleep(40)
        Assert.DoesNotContain("#014:", stub.ReceivedText())
        stub.Send("GH" & vbLf)
        Assert.True(stub.WaitFor("#014:" & vbCrLf), stub.ReceivedText())
        Assert.Contains("Recv: =014:EFGH" & vbCrLf, LogWith("ACK: #014:"))

        stub.Send("=016:IJ" & vbLf & "trailing text" & vbLf)
        Assert.Contains("Recv: trailing text" & vbCrLf, LogWith("Recv: trailing text"))
    End Sub
End Class
