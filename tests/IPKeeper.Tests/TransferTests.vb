Public Class TransferTests

    <Fact>
    Public Sub TransferSendsTheRecordToTheCopyListeningOnTheTargetPort()
        NewProgram()
        AddRecord(8, "Panel_sql")
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()

        ' The receiving side: the listener thread that Form1_Load starts, with PromptOff.
        StartUp.OptionsForm.PortIn.Text = CStr(Port)
        StartUp.OptionsForm.PromptOff.Checked = True
        Dim Receiver As New Threading.Thread(AddressOf StartUp.MainForm.GetMessages) With {.IsBackground = True}
        Receiver.Start()
        Dim Listeners As Net.NetworkInformation.IPGlobalProperties = Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()
        Dim Waited As Integer = 0
        Do Until Listeners.GetActiveTcpListeners().Any(Function(Point) Point.Port = Port) OrElse Waited > 5000
            Threading.Thread.Sleep(50)
            Waited += 50
        Loop

        Dim PortShown As String = Nothing
        MouseDownOn(Category(2, 0).Nodes(0), MouseButtons.Left)
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.sql_transfer),
            Sub(Dialog)
                PortShown = StartUp.TransferForm.Port1.Text
                StartUp.TransferForm.Target.Text = "127.0.0.1"
                Click(StartUp.TransferForm.transferobject)
            End Sub)

        Dim Items As XmlNodeList = Nothing
        For Waited = 0 To 10000 Step 100
            Try
                Items = SecureXml().SelectNodes("//SQLServerDatabase/Item")
                If Items.Count = 2 Then Exit For
            Catch Reading As Exception When TypeOf Reading Is IOException OrElse TypeOf Reading Is FormatException OrElse TypeOf Reading Is Security.Cryptography.CryptographicException
            End Try
            Threading.Thread.Sleep(100)
        Next
        Receiver.Abort()

        Assert.Equal(CStr(Port), PortShown)
        Assert.Equal(2, Items.Count)
        Assert.Equal(Items(0).OuterXml, Items(1).OuterXml)
    End Sub

End Class
