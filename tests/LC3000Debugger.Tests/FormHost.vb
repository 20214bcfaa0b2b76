''' <summary>
''' Starts Form1 as the program does, on a UI thread of its own, and lets the tests work its
''' controls there. The form is never closed: Form1_FormClosing ends the process with End.
''' </summary>
Public NotInheritable Class FormHost

    Public Shared ReadOnly SavedSendUid As String = "42"
    Public ReadOnly Form As Form1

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
                created = New Form1()
                AddHandler created.Shown, Sub() shown.Set()
                Application.Run(created)
            End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Assert.True(shown.WaitOne(30000), "Form1 was not shown")
        Form = created
    End Sub

    Public Sub Run(ByVal action As Action)
        Form.Invoke(action)
    End Sub

    Public Function Read(Of T)(ByVal getter As Func(Of T)) As T
        Return CType(Form.Invoke(getter), T)
    End Function

    Public Sub Click(ByVal button As Button)
        Run(Sub() button.PerformClick())
    End Sub
End Class

<CollectionDefinition("Form1")>
Public Class FormCollection
    Implements ICollectionFixture(Of FormHost)
End Class
