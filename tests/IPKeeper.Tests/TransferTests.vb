''' <summary>
''' Checks GetMessages, the listener that receives records over TCP and stores them in the secure
''' file. StartReceiver runs it on a background thread on a free loopback port. Records arrive
''' either from the Transfer dialog or from Send, which writes a Packet built by hand. WaitForItems
''' then polls the decrypted store until the expected number of SQL Server records appears. The port
''' must be listening before any send. Each Send also waits for the listener to close the connection
''' before the next one starts.
''' </summary>
Public Class TransferTests

    <Fact>
    Public Sub TransferSendsTheRecordToTheCopyListeningOnTheTargetPort()
        NewProgram()
        ' Kind 8 is the SQL Server list, Category(2, 0). The listener stores into the same file,
        ' so the received copy becomes a second record there.
        AddRecord(8, "Panel_sql", RecordTests.Markup)
        Dim Receiver As Threading.Thread = Nothing
        Dim Port As Integer = StartReceiver(Receiver)

        Dim PortShown As String = Nothing
        MouseDownOn(Category(2, 0).Nodes(0), MouseButtons.Left)
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.sql_transfer),
            Sub(Dialog)
                PortShown = StartUp.TransferForm.Port1.Text
                ' A loopback target makes the program send the record to its own listener.
                StartUp.TransferForm.Target.Text = "127.0.0.1"
                Click(StartUp.TransferForm.transferobject)
            End Sub)

        ' The original and the received copy must match in OuterXml, so the name and every field,
        ' Markup included, survive the transfer.
        Dim Items As XmlNodeList = WaitForItems(2)
        Receiver.Abort()

        Assert.Equal(CStr(Port), PortShown)
        Assert.Equal(2, Items.Count)
        Assert.Equal(Items(0).OuterXml, Items(1).OuterXml)
    End Sub

    <Fact>
    Public Sub TheListenerTakesAPacketThatArrivesInPieces()
        NewProgram()
        Dim Receiver As Threading.Thread = Nothing
        Dim Port As Integer = StartReceiver(Receiver)

        ' The listener must join two writes made 300 ms apart into one packet; Group "2" and Kind
        ' "0" name the SQL Server list.
        Send(Port, Packet("2", "0", "<Item Name=""Payroll""><AccountName>sa</AccountName></Item>"), True)

        Dim Items As XmlNodeList = WaitForItems(1)
        Receiver.Abort()
        Assert.Equal(1, Items.Count)
        Assert.Equal("Payroll", Items(0).Attributes("Name").Value)
    End Sub

    <Fact>
    Public Sub TheListenerDropsWhatIsNotOneRecordOfAKnownListAndGoesOn()
        NewProgram()
        Dim Receiver As Threading.Thread = Nothing
        Dim Port As Integer = StartReceiver(Receiver)

        ' Group "7" names no list, and the next two packets carry two Items or none. Each must be
        ' dropped without stopping the listener.
        Send(Port, Packet("7", "0", "<Item Name=""Nowhere"" />"), False)
        Send(Port, Packet("2", "0", "<Item Name=""First"" /><Item Name=""Second"" />"), False)
        Send(Port, Packet("2", "0", "<Files />"), False)
        Send(Port, Packet("2", "0", "<Item Name=""Last"" />"), False)

        ' Each Send waits for its connection to close, so once "Last" is stored the three earlier
        ' packets have already been handled.
        WaitForItems(1)
        Receiver.Abort()
        Dim List As XmlNode = SecureXml().SelectSingleNode("//SQLServerDatabase")
        Assert.Equal(1, List.ChildNodes.Count)
        Assert.Equal("Last", List.ChildNodes(0).Attributes("Name").Value)
    End Sub

    ''' <summary>
    ''' Starts the listener thread that Form1_Load starts, with PromptOff, on a free loopback port;
    ''' returns once the port listens.
    ''' </summary>
    Private Function StartReceiver(ByRef Receiver As Threading.Thread) As Integer
        ' Port 0 lets the system choose a free port; the listener is stopped right away so that
        ' GetMessages can bind that port.
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()

        StartUp.OptionsForm.PortIn.Text = CStr(Port)
        ' Both settings go on OptionsForm before the thread starts, so they are in place from the
        ' listener's start.
        StartUp.OptionsForm.PromptOff.Checked = True
        ' A background thread can't keep the test process alive while it waits for connections.
        Receiver = New Threading.Thread(AddressOf StartUp.MainForm.GetMessages) With {.IsBackground = True}
        Receiver.Start()
        WaitForListener(Port)
        Return Port
    End Function

    Private Sub WaitForListener(ByVal Port As Integer)
        Dim Listeners As Net.NetworkInformation.IPGlobalProperties = Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()
        Dim Waited As Integer = 0
        ' Checks the system's active TCP listeners every 50 ms and gives up after about 5 s
        ' without an error.
        Do Until Listeners.GetActiveTcpListeners().Any(Function(Point) Point.Port = Port) OrElse Waited > 5000
            Threading.Thread.Sleep(50)
            Waited += 50
        Loop
    End Sub

    ''' <summary>A packet as the Transfer dialog builds it, for the list Group/Kind of the store.</summary>
    Private Function Packet(ByVal Group As String, ByVal Kind As String, ByVal Record As String) As String
        ' Only the record in Data is encrypted; the group and kind travel as plain text.
        Return "<Packet><SoruceName>test</SoruceName><SoruceIPAddress>127.0.0.1</SoruceIPAddress>" &
            "<ObjectFirst>" & Group & "</ObjectFirst><ObjectSecond>" & Kind & "</ObjectSecond>" &
            "<Data>" & Tools.Encrypt(Record, "") & "</Data></Packet>"
    End Function

    ''' <summary>
    ''' Sends Message and closes, as SendMessage does, then waits until the listener has closed the
    ''' connection; InPieces sends it in two writes with a pause between them.
    ''' </summary>
    Private Sub Send(ByVal Port As Integer, ByVal Message As String, ByVal InPieces As Boolean)
        WaitForListener(Port)
        Dim Bytes() As Byte = Text.Encoding.ASCII.GetBytes(Message)
        ' When InPieces is False, Half is the whole length, so the second write sends zero bytes.
        Dim Half As Integer = If(InPieces, Bytes.Length \ 2, Bytes.Length)
        Using Client As New Net.Sockets.TcpClient("127.0.0.1", Port) With {.NoDelay = True}
            Client.GetStream().Write(Bytes, 0, Half)
            If InPieces Then Threading.Thread.Sleep(300)
            Client.GetStream().Write(Bytes, Half, Bytes.Length - Half)
            ' Closing the send side marks the end of the message. The one-byte Read then blocks
            ' until the listener closes its end of the connection.
            Client.Client.Shutdown(Net.Sockets.SocketShutdown.Send)
            Client.GetStream().Read(New Byte(0) {}, 0, 1)
        End Using
        Threading.Thread.Sleep(200)
    End Sub

    ''' <summary>
    ''' The SQL Server records of Secure.enc once there are Count of them, or after 10 s; a read that
    ''' meets the file while the listener writes it is tried again.
    ''' </summary>
    Private Function WaitForItems(ByVal Count As Integer) As XmlNodeList
        Dim Items As XmlNodeList = Nothing
        ' Up to 101 reads are made, 100 ms apart. If the count is never reached, the last list
        ' read is returned, or Nothing if every read failed.
        For Waited As Integer = 0 To 10000 Step 100
            ' A read that fails while the listener is writing the file is caught and tried again
            ' on the next pass.
            Try
                Items = SecureXml().SelectNodes("//SQLServerDatabase/Item")
                If Items.Count = Count Then Exit For
            Catch WrittenMeanwhile As Exception
            End Try
            Threading.Thread.Sleep(100)
        Next
        Return Items
    End Function

End Class
