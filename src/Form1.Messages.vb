Option Strict Off
Option Explicit On
Imports Chris.Beckett.MenuImageLib
Imports System.Net.Sockets

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each pass of the loop handles at most one incoming transfer. It opens a listener on the port
    ''' typed in the options form, waits for one sender, reads the whole packet and parses it as
    ''' XML. It then asks the user or accepts silently, and appends the received record to the
    ''' matching list in Secure.enc. The options checkbox is re-read on every pass, so turning
    ''' sockets off or on takes effect at the next iteration.
    ''' </summary>
    Public Sub GetMessages()

        While ContinueLoop
            ' Continue until the 'End Socket Broadcastion button is pressed    

            If StartUp.OptionsForm.EnableSockets.Checked = True Then
                Dim MessageOK As Boolean
                Dim incData, strtmp As String

                Dim rxbuffer() As Byte

                Dim myReceiver As System.Net.Sockets.TcpClient

                Dim myPortIn As Integer
                ' Under Option Strict Off the PortIn text is converted to Integer implicitly, so
                ' the port is whatever the box holds when this pass starts.
                myPortIn = StartUp.OptionsForm.PortIn.Text

                ' The Integer-only TcpListener constructor listens on every local address at that
                ' port. A new listener is created on each pass and stopped in the Finally block,
                ' so the port is free again before the next pass binds it.
                Dim registeredListener As New TcpListener(myPortIn)
                registeredListener.Start()

                ' This call blocks the thread running this loop until a sender connects, and only
                ' this one client is served in the pass.
                myReceiver = registeredListener.AcceptTcpClient

                Dim ns As NetworkStream = myReceiver.GetStream()
                ' ReDim takes an upper bound, so the array holds ReceiveBufferSize + 1 bytes. Each
                ' Read below asks for at most ReceiveBufferSize bytes, which always fits.
                ReDim rxbuffer(myReceiver.ReceiveBufferSize)
                Try
                    Dim received As New IO.MemoryStream
                    Dim bytesRead As Integer = ns.Read(rxbuffer, 0, myReceiver.ReceiveBufferSize)

                    '   --- Read Data, all of it: the sender closes the connection after the last byte
                    Do While bytesRead > 0
                        ' Only the bytesRead bytes just received are copied, because a Read can
                        ' fill just part of the buffer.
                        received.Write(rxbuffer, 0, bytesRead)
                        bytesRead = ns.Read(rxbuffer, 0, myReceiver.ReceiveBufferSize)
                    Loop
                    ' The packet is decoded as ASCII, so any byte above 127 becomes '?' in
                    ' incData.
                    incData = System.Text.ASCIIEncoding.ASCII.GetString(received.ToArray())

                    MessageOK = False
                    Dim destObject, destType As Integer
                    strtmp = ""
                    If incData.Length > 0 Then
                        Dim b As String = ""
                        Dim doc As New Xml.XmlDocument()
                        ' With no resolver, external DTDs or entities named in the received packet
                        ' are not fetched while loading.
                        doc.XmlResolver = Nothing
                        ' Text that is not well-formed XML throws here, and the Catch block drops
                        ' the packet.
                        doc.LoadXml(incData)

                        b = "Another copy of IPKeeper on another computer is trying to send you data. " &
                             vbCrLf & vbCrLf
                        b = b & "DETAIL ABOUT DATA BEING TRANSFERED:" & vbCrLf & vbCrLf
                        ' The packet fields are read by position from the first node's children: 0
                        ' name, 1 IP, 2 group index, 3 list index, 4 encrypted record.
                        b = b & "Source Computer Name:  " & doc.ChildNodes.Item(0).ChildNodes.Item(0).InnerXml & vbCrLf
                        b = b & "Source Computer IP:  " & doc.ChildNodes.Item(0).ChildNodes.Item(1).InnerXml & vbCrLf
                        ' CInt on non-numeric text throws, which drops the packet.
                        destObject = CInt(doc.ChildNodes.Item(0).ChildNodes.Item(2).InnerXml)
                        destType = CInt(doc.ChildNodes.Item(0).ChildNodes.Item(3).InnerXml)

                        ' The two integers are joined as text, so group 1 with type 2 gives "12"
                        ' and selects Hardware / Remote System. A pair not listed adds no group or
                        ' type lines, but the packet is still processed.
                        Select Case destObject & destType
                            Case "00" : b = b & "Object Group: Password Object" & vbCrLf & "Object Type: Email Account" & vbCrLf
                            Case "01" : b = b & "Object Group: Password Object" & vbCrLf & "Object Type: Network Account" & vbCrLf
                            Case "02" : b = b & "Object Group: Password Object" & vbCrLf & "Object Type: Web Account" & vbCrLf
                            Case "03" : b = b & "Object Group: Password Object" & vbCrLf & "Object Type: Windows Account" & vbCrLf
                            Case "10" : b = b & "Object Group: Hardwarae Object" & vbCrLf & "Object Type: Server Account" & vbCrLf
                            Case "11" : b = b & "Object Group: Hardwarae Object" & vbCrLf & "Object Type: Workstation Account" & vbCrLf
                            Case "12" : b = b & "Object Group: Hardwarae Object" & vbCrLf & "Object Type: Remote System Account" & vbCrLf
                            Case "20" : b = b & "Object Group: Database Object" & vbCrLf & "Object Type: SQL Server Account" & vbCrLf
                            Case "21" : b = b & "Object Group: Database Object" & vbCrLf & "Object Type: Access Account" & vbCrLf
                        End Select

                        b = b & vbCrLf
                        b = b & "Would you like to accept?"

                        ' The record is decrypted before any prompt, so a record that fails to
                        ' decrypt is dropped without asking the user.
                        strtmp = Decrypt(doc.ChildNodes.Item(0).ChildNodes.Item(4).InnerXml, "")

                        ' With PromptOn checked the user confirms the transfer; otherwise every
                        ' parsed packet is accepted.
                        If StartUp.OptionsForm.PromptOn.Checked Then
                            If MsgBox(b, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                MessageOK = True
                            Else
                                MessageOK = False
                            End If
                        Else
                            MessageOK = True
                        End If

                        If MessageOK Then
                            ' Append data to the file
                            Dim myFile As String = Application.StartupPath & "\Secure.enc"
                            Dim objReader As New System.IO.StreamReader(myFile)
                            ' The same doc object is reloaded with the decrypted store. This is
                            ' possible because the packet values it held were already copied into
                            ' destObject, destType and strtmp.
                            doc.LoadXml(Decrypt(objReader.ReadToEnd(), ""))
                            objReader.Close()

                            ' The indices follow the store layout used by LoadTree and DoDelete:
                            ' second top-level node, its second child, then group destObject and
                            ' list destType.
                            Dim nod As Xml.XmlNode = doc.ChildNodes(1).ChildNodes(1).ChildNodes(destObject).ChildNodes(destType)

                            ' The record joins the list as one parsed Item with its Name, never as raw markup
                            Dim record As New Xml.XmlDocument()
                            record.XmlResolver = Nothing
                            record.LoadXml(strtmp)
                            If record.DocumentElement.Name <> "Item" OrElse Not record.DocumentElement.HasAttribute("Name") Then Throw New Xml.XmlException("The data is not a record")
                            ' ImportNode makes a deep copy owned by doc, because a node from
                            ' another XmlDocument cannot be appended directly.
                            nod.AppendChild(doc.ImportNode(record.DocumentElement, True))

                            ' The whole store, including the new record, is re-encrypted and
                            ' written back as one string.
                            System.IO.File.Delete(myFile)
                            Dim sw As New System.IO.StreamWriter(myFile)

                            sw.Write(Encrypt(doc.InnerXml, ""))
                            sw.Flush()
                            sw.Close()

                            ' The tree is not rebuilt here, so the new record stays hidden until
                            ' the user refreshes. With prompting off, the user is not told at all.
                            If StartUp.OptionsForm.PromptOn.Checked Then
                                MsgBox("Press 'Refresh TreeView' button to see the newly added item")
                            End If

                        End If

                    End If
                Catch ex As Exception
                    ' A packet that can't be read, names no list of this store or carries no single record is dropped
                Finally
                    ' Closing the client and stopping the listener here releases the port even
                    ' when reading or parsing failed.
                    myReceiver.Close()
                    registeredListener.Stop()
                End Try

                ' The received bytes are wiped from the buffer before the next pass allocates a
                ' new one.
                Array.Clear(rxbuffer, 0, rxbuffer.Length)

            End If

        End While

    End Sub

    ''' <summary>
    ''' The message is sent as ASCII bytes and the connection is closed right after writing.
    ''' GetMessages reads until the sender closes, so this close marks the end of the packet. Port
    ''' is a String passed where Connect expects a number, which relies on Option Strict Off
    ''' conversion.
    ''' </summary>
    Public Sub SendMessage(Target As String, Port As String, Message As String)

        Dim myTranmitter As New System.Net.Sockets.TcpClient

        Try
            ' The exchange port Must be the same port as the receiving computer is using

            myTranmitter.Connect(Target, Port)
            Dim ns As NetworkStream = myTranmitter.GetStream

            ' `And` evaluates both properties. The stream must be both readable and writable
            ' before anything is sent.
            If ns.CanWrite And ns.CanRead Then
                Dim sndBytes() As Byte
                sndBytes = System.Text.Encoding.ASCII.GetBytes(Message)

                ns.Write(sndBytes, 0, sndBytes.Length)
                myTranmitter.Close()
            Else
                If ns.CanRead = False Then
                    MsgBox("Error Sending Message")
                    myTranmitter.Close()
                ElseIf ns.CanWrite = False Then
                    MsgBox("Error Sending Message")

                    myTranmitter.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox("Error Sending Message")
        Finally
            ' Finally closes the client on every path, including after the explicit closes above.
            myTranmitter.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Each transfer and rename menu handler opens the same shared dialog modally. These handlers
    ''' pass no information about which record type was clicked.
    ''' </summary>
    Private Sub access_transfer_Click(sender As Object, e As EventArgs) Handles access_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub access_rename_Click(sender As Object, e As EventArgs) Handles access_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub sql_rename_Click(sender As Object, e As EventArgs) Handles sql_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub sql_transfer_Click(sender As Object, e As EventArgs) Handles sql_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub remote_transfer_Click(sender As Object, e As EventArgs) Handles remote_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub remote_rename_Click(sender As Object, e As EventArgs) Handles remote_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub workstation_transfer_Click(sender As Object, e As EventArgs) Handles workstation_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub workstation_rename_Click(sender As Object, e As EventArgs) Handles workstation_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub network_transfer_Click(sender As Object, e As EventArgs) Handles network_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub network_rename_Click(sender As Object, e As EventArgs) Handles network_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub email_rename_Click(sender As Object, e As EventArgs) Handles email_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub email_transfer_Click(sender As Object, e As EventArgs) Handles email_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub web_transfer_Click(sender As Object, e As EventArgs) Handles web_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub web_rename_Click(sender As Object, e As EventArgs) Handles web_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub windows_transfer_Click(sender As Object, e As EventArgs) Handles windows_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub

    Private Sub windows_rename_Click(sender As Object, e As EventArgs) Handles windows_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub server_rename_Click(sender As Object, e As EventArgs) Handles server_rename.Click
        StartUp.ReNameForm.ShowDialog()
    End Sub

    Private Sub server_transfer_Click(sender As Object, e As EventArgs) Handles server_transfer.Click
        StartUp.TransferForm.ShowDialog()
    End Sub
End Class
