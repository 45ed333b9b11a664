Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing the form raises Closed, which runs Form1_Closed and ends the process.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        StartUp.AddItemForm.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        StartUp.OptionsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The order matters. LoadDefaultStuff makes sure Secure.enc exists and the user is logged in.
    ''' LoadPasswordSettings and LoadTree both read that file, and the socket thread starts last,
    ''' after the options form's socket checkbox, ports and prompt setting have been filled from the
    ''' store.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDefaultStuff()
        LoadPasswordSettings()
        LoadTree()
        Menus.BuildMenuButtons()

        SocketThread.Start()
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' The socket thread is aborted first, then End stops the whole application immediately.
        SocketThread.Abort()

        End
    End Sub

    ''' <summary>
    ''' If Secure.enc is missing, the first-run setup dialog is shown, and the form closes if the
    ''' file still does not exist afterwards. Otherwise the password prompt dialog runs, and the
    ''' form closes unless IsLoggedIn was set.
    ''' </summary>
    Public Sub LoadDefaultStuff()
        Dim EncryptedFile As String
        EncryptedFile = Application.StartupPath & "\Secure.enc"

        If Not IO.File.Exists(EncryptedFile) Then
            StartUp.MainForm.IsFirstTime = True
            StartUp.FirstTimeForm.ShowDialog()
        End If

        If StartUp.MainForm.IsFirstTime = True Then
            If Not IO.File.Exists(EncryptedFile) Then
                MsgBox("You can not use IPKeeper unless you setup a Master Password")
                Me.Close()
            End If
        Else
            StartUp.PromptForm.ShowDialog()
            If StartUp.MainForm.IsLoggedIn = False Then Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The settings live in the first child of the store's second top-level node. Children 1 to 5
    ''' are read by position as: show passwords, sockets on, prompt on, incoming port, outgoing
    ''' port. A flag is on only when its text is exactly "Y"; any other value turns it off.
    ''' </summary>
    Public Sub LoadPasswordSettings()
        Dim ECFile As IO.StreamReader
        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        If xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(1).InnerXml = "Y" Then
            ' Showing passwords unmasks every password box on this form and on the add-item form,
            ' so both forms follow the same setting.
            StartUp.OptionsForm.Show.Checked = True

            emailaccount_password.PasswordChar = ""
            network_password.PasswordChar = ""
            web_password.PasswordChar = ""
            windows_password.PasswordChar = ""
            server_password.PasswordChar = ""
            workstation_password.PasswordChar = ""
            remote_remotepassword.PasswordChar = ""
            remote_terminalpassword.PasswordChar = ""
            sql_serverpassword.PasswordChar = ""
            sql_sqlpassword.PasswordChar = ""
            access_serverpassword.PasswordChar = ""
            access_dbpassword.PasswordChar = ""

            StartUp.AddItemForm.emailaccount_password.PasswordChar = ""
            StartUp.AddItemForm.network_password.PasswordChar = ""
            StartUp.AddItemForm.web_password.PasswordChar = ""
            StartUp.AddItemForm.windows_password.PasswordChar = ""
            StartUp.AddItemForm.server_password.PasswordChar = ""
            StartUp.AddItemForm.workstation_password.PasswordChar = ""
            StartUp.AddItemForm.remote_remotepassword.PasswordChar = ""
            StartUp.AddItemForm.remote_terminalpassword.PasswordChar = ""
            StartUp.AddItemForm.sql_serverpassword.PasswordChar = ""
            StartUp.AddItemForm.sql_sqlpassword.PasswordChar = ""
            StartUp.AddItemForm.access_serverpassword.PasswordChar = ""
            StartUp.AddItemForm.access_dbpassword.PasswordChar = ""
        Else
            ' Any value other than "Y" masks every password box on both forms with '*'.
            StartUp.OptionsForm.Show.Checked = False

            emailaccount_password.PasswordChar = "*"
            network_password.PasswordChar = "*"
            web_password.PasswordChar = "*"
            windows_password.PasswordChar = "*"
            server_password.PasswordChar = "*"
            workstation_password.PasswordChar = "*"
            remote_remotepassword.PasswordChar = "*"
            remote_terminalpassword.PasswordChar = "*"
            sql_serverpassword.PasswordChar = "*"
            sql_sqlpassword.PasswordChar = "*"
            access_serverpassword.PasswordChar = "*"
            access_dbpassword.PasswordChar = "*"

            StartUp.AddItemForm.network_password.PasswordChar = "*"
            StartUp.AddItemForm.emailaccount_password.PasswordChar = "*"
            StartUp.AddItemForm.web_password.PasswordChar = "*"
            StartUp.AddItemForm.windows_password.PasswordChar = "*"
            StartUp.AddItemForm.server_password.PasswordChar = "*"
            StartUp.AddItemForm.workstation_password.PasswordChar = "*"
            StartUp.AddItemForm.remote_remotepassword.PasswordChar = "*"
            StartUp.AddItemForm.remote_terminalpassword.PasswordChar = "*"
            StartUp.AddItemForm.sql_serverpassword.PasswordChar = "*"
            StartUp.AddItemForm.sql_sqlpassword.PasswordChar = "*"
            StartUp.AddItemForm.access_serverpassword.PasswordChar = "*"
            StartUp.AddItemForm.access_dbpassword.PasswordChar = "*"
        End If

        If xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(2).InnerXml = "Y" Then
            ' GetMessages checks EnableSockets on each pass, and the port and prompt controls are
            ' editable only while sockets are enabled.
            StartUp.OptionsForm.EnableSockets.Checked = True
            StartUp.OptionsForm.PortIn.Enabled = True
            StartUp.OptionsForm.PortOut.Enabled = True
            StartUp.OptionsForm.PromptOn.Enabled = True
            StartUp.OptionsForm.PromptOff.Enabled = True
            StartUp.OptionsForm.Label10.Enabled = True
            StartUp.OptionsForm.Label9.Enabled = True
        Else
            StartUp.OptionsForm.EnableSockets.Checked = False
            StartUp.OptionsForm.PortIn.Enabled = False
            StartUp.OptionsForm.PortOut.Enabled = False
            StartUp.OptionsForm.PromptOn.Enabled = False
            StartUp.OptionsForm.PromptOff.Enabled = False
            StartUp.OptionsForm.Label10.Enabled = False
            StartUp.OptionsForm.Label9.Enabled = False
        End If

        If xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(3).InnerXml = "Y" Then
            ' PromptOn and PromptOff are always set as opposites. GetMessages reads only PromptOn.
            StartUp.OptionsForm.PromptOn.Checked = True
            StartUp.OptionsForm.PromptOff.Checked = False
        Else
            StartUp.OptionsForm.PromptOn.Checked = False
            StartUp.OptionsForm.PromptOff.Checked = True
        End If

        ' Ports are stored and shown as text, and GetMessages converts PortIn to a number when it
        ' opens the listener.
        StartUp.OptionsForm.PortIn.Text = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(4).InnerXml
        StartUp.OptionsForm.PortOut.Text = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(5).InnerXml


    End Sub

    ''' <summary>
    ''' The tree is rebuilt from scratch out of the store. It has a root, three group nodes, and
    ''' under each group one node per record list, labelled with its record count. Each record
    ''' appears as a leaf labelled with its first attribute. Tree position
    ''' Nodes(0).Nodes(g).Nodes(t) matches store list ChildNodes(g).ChildNodes(t), the same indices
    ''' the delete handlers and GetMessages use.
    ''' </summary>
    Public Sub LoadTree()
        Dim ECFile As IO.StreamReader
        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()


        Dim xmlNodeList As Xml.XmlNode
        Dim xmlCount As Integer
        Dim xmlTotal As Integer

        ' BeginUpdate suspends repainting until EndUpdate, so the many Add calls are drawn once.
        ExplorerTree.BeginUpdate()
        ' Clearing first lets LoadTree be called again after a delete without duplicating nodes.
        ExplorerTree.Nodes.Clear()

        ExplorerTree.Nodes.Add(New TreeNode("Existing Secure Files", 0, 0))
        ExplorerTree.Nodes(0).Nodes.Add(New TreeNode("Password Objects", 1, 1))
        ExplorerTree.Nodes(0).Nodes.Add(New TreeNode("Hardware Objects", 1, 1))
        ExplorerTree.Nodes(0).Nodes.Add(New TreeNode("Database Objects", 1, 1))

#Region "Load the Passwords Object"
        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(0)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ' The count is taken before the loop, so a list holding 3 records is labelled "Email
        ' Accounts (3)" and gets 3 leaves.
        ExplorerTree.Nodes(0).Nodes(0).Nodes.Add(New TreeNode("Email Accounts (" & xmlTotal & ")", 2, 2))
        Do While xmlCount < xmlTotal
            ' Every record leaf uses image index 3, and the label is the record's first attribute,
            ' whatever its name.
            ExplorerTree.Nodes(0).Nodes(0).Nodes(0).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(1)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(0).Nodes.Add(New TreeNode("Network Accounts (" & xmlTotal & ")", 4, 4))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(0).Nodes(1).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(2)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(0).Nodes.Add(New TreeNode("Web Site Accounts (" & xmlTotal & ")", 5, 5))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(0).Nodes(2).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(3)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(0).Nodes.Add(New TreeNode("Windows Accounts (" & xmlTotal & ")", 6, 6))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(0).Nodes(3).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop
#End Region

#Region "Load the Hardware Object"
        ' Hardware lists are read from group 1 of the store: 0 servers, 1 workstations, 2 remote
        ' systems.
        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(0)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(1).Nodes.Add(New TreeNode("Servers (" & xmlTotal & ")", 7, 7))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(1).Nodes(0).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(1)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(1).Nodes.Add(New TreeNode("Workstations (" & xmlTotal & ")", 8, 8))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(1).Nodes(1).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(2)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(1).Nodes.Add(New TreeNode("Remote Systems (" & xmlTotal & ")", 9, 9))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(1).Nodes(2).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop
#End Region

#Region "Load the Database Object"
        ' Database lists are read from group 2 of the store: 0 SQL Server, 1 Access.
        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(2).ChildNodes.Item(0)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(2).Nodes.Add(New TreeNode("SQL Server Database (" & xmlTotal & ")", 10, 10))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(2).Nodes(0).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop

        xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(2).ChildNodes.Item(1)
        xmlCount = 0
        xmlTotal = xmlNodeList.ChildNodes.Count
        ExplorerTree.Nodes(0).Nodes(2).Nodes.Add(New TreeNode("Access Database (" & xmlTotal & ")", 11, 11))
        Do While xmlCount < xmlTotal
            ExplorerTree.Nodes(0).Nodes(2).Nodes(1).Nodes.Add(New TreeNode(xmlNodeList.ChildNodes.Item(xmlCount).Attributes.Item(0).Value, 3, 3))
            xmlCount = xmlCount + 1
        Loop
#End Region

        ExplorerTree.EndUpdate()
        ExplorerTree.Refresh()

        ' The root and the three groups are expanded; the per-type lists stay collapsed.
        ExplorerTree.Nodes(0).Expand()
        ExplorerTree.Nodes(0).Nodes(0).Expand()
        ExplorerTree.Nodes(0).Nodes(1).Expand()
        ExplorerTree.Nodes(0).Nodes(2).Expand()

        ' All detail panels are hidden, so no panel keeps showing a record that may have just been
        ' deleted or changed.
        Panel_email.Visible = False
        panel_network.Visible = False
        panel_web.Visible = False
        panel_windows.Visible = False
        panel_server.Visible = False
        Panel_workstation.Visible = False
        Panel_remote.Visible = False
        Panel_sql.Visible = False
        Panel_access.Visible = False
    End Sub

    Private Sub emailaccount_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailaccount_Delete.Click
        ' The header prefix is stripped to recover the record name, so "Email Account: Home" gives
        ' "Home". The two numbers are the group and list indices used by LoadTree, from 0,0 for
        ' email through 2,1 for Access.
        DoDelete(Replace(emailaccount_Header.Text, "Email Account: ", ""), 0, 0)
    End Sub

    Private Sub network_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles network_delete.Click
        DoDelete(Replace(network_header.Text, "Network Account: ", ""), 0, 1)
    End Sub

    Private Sub web_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles web_delete.Click
        DoDelete(Replace(web_header.Text, "Web Account: ", ""), 0, 2)
    End Sub

    Private Sub windows_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windows_delete.Click
        DoDelete(Replace(windows_header.Text, "Windows Account: ", ""), 0, 3)
    End Sub

    Private Sub server_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles server_delete.Click
        DoDelete(Replace(server_header.Text, "Server Account: ", ""), 1, 0)
    End Sub

    Private Sub workstation_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workstation_delete.Click
        DoDelete(Replace(workstation_header.Text, "Workstation Account: ", ""), 1, 1)
    End Sub

    Private Sub remote_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remote_delete.Click
        DoDelete(Replace(remote_header.Text, "Remote Account: ", ""), 1, 2)
    End Sub

    Private Sub sql_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sql_delete.Click
        DoDelete(Replace(sql_header.Text, "SQL Account: ", ""), 2, 0)
    End Sub

    Private Sub access_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles access_delete.Click
        DoDelete(Replace(access_header.Text, "Access Account: ", ""), 2, 1)
    End Sub

    ''' <summary>
    ''' After the user confirms, the store is decrypted and the list at ChildNode1/ChildNode2 is
    ''' scanned for the first record whose first attribute equals Header. Only that record is
    ''' removed, the store is rewritten and the tree is rebuilt. Answering No leaves both the file
    ''' and the tree untouched.
    ''' </summary>
    Public Sub DoDelete(ByVal Header As String, ByVal ChildNode1 As Integer, ByVal ChildNode2 As Integer)

        If MsgBox("Are you sure you want to delete " & Header, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
            Dim ECFile As IO.StreamReader
            Dim xmlDoc As Xml.XmlDocument

            ECFile = New IO.StreamReader(EncryptedFile)
            xmlDoc = New Xml.XmlDocument
            xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
            ECFile.Close()

            Dim xmlNodeList As Xml.XmlNode
            Dim xmlCount As Integer
            Dim xmlTotal As Integer
            Dim xmlItem As String

            xmlItem = Header

            xmlCount = 0
            ' The count is fixed before the loop. This holds because the loop exits right after
            ' the one removal it can make.
            xmlTotal = xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2).ChildNodes.Count

            Do While xmlCount < xmlTotal


                If xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2).ChildNodes.Item(xmlCount).Attributes.Item(0).Value = xmlItem Then
                    xmlNodeList = xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2)

                    xmlNodeList.RemoveChild(xmlNodeList.ChildNodes.Item(xmlCount))

                    Dim ECFileWriter As IO.StreamWriter
                    ' This StreamWriter constructor overwrites the existing file with the full
                    ' re-encrypted store.
                    ECFileWriter = New IO.StreamWriter(EncryptedFile)
                    ECFileWriter.Write(Tools.Encrypt(xmlDoc.InnerXml, ""))
                    ECFileWriter.Flush()
                    ECFileWriter.Close()
                    ' Rebuilding the tree also hides the detail panels, so the deleted record is
                    ' no longer displayed.
                    LoadTree()

                    Exit Sub
                End If

                xmlCount = xmlCount + 1
            Loop

            ' When no record matches, the file is left unchanged but the tree is still rebuilt.
            LoadTree()

        End If
    End Sub

    ''' <summary>
    ''' The first email record whose first attribute equals the header name is located, and its
    ''' child elements 0 to 8 are overwritten by position from the text boxes before the store is
    ''' rewritten. The name attribute itself is not changed, so the tree label stays the same, and
    ''' the tree is not reloaded. With no match, nothing is written.
    ''' </summary>
    Private Sub emailaccount_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailaccount_update.Click
        Dim xmlItem As String = Replace(emailaccount_Header.Text, "Email Account: ", "")

        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        Dim xmlCount As Integer
        Dim xmlTotal As Integer

        xmlCount = 0
        xmlTotal = xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Count

        Do While xmlCount < xmlTotal
            If xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).Attributes.Item(0).Value = xmlItem Then
                ' Fields are matched purely by child position. The order here decides which
                ' element holds which value, so a record needs at least nine children.
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(0).InnerText = emailaccount_accountname.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(1).InnerText = emailaccount_emailaddress.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(2).InnerText = emailaccount_pop.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(3).InnerText = emailaccount_smtp.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(4).InnerText = emailaccount_popport.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(5).InnerText = emailaccount_smtpport.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(6).InnerText = emailaccount_exchange.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(7).InnerText = emailaccount_user.Text
                ' Assigning InnerText stores the box text as plain text, with any markup
                ' characters escaped rather than parsed.
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(xmlCount).ChildNodes.Item(8).InnerText = emailaccount_password.Text

                Dim ECFileWriter As IO.StreamWriter
                ECFileWriter = New IO.StreamWriter(EncryptedFile)
                ECFileWriter.Write(Tools.Encrypt(xmlDoc.InnerXml, ""))
                ECFileWriter.Flush()
                ECFileWriter.Close()

                Exit Do
            End If
            xmlCount = xmlCount + 1
        Loop
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the email update, for network records in list 0,1. Children
    ''' 0 to 6 are written by position, and the name attribute and tree stay as they were.
    ''' </summary>
    Private Sub network_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles network_update.Click
        Dim xmlItem As String = Replace(network_header.Text, "Network Account: ", "")

        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        Dim xmlCount As Integer
        Dim xmlTotal As Integer

        xmlCount = 0
        xmlTotal = xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Count

        Do While xmlCount < xmlTotal
            If xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).Attributes.Item(0).Value = xmlItem Then
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(0).InnerText = network_accountname.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(1).InnerText = network_company.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(2).InnerText = network_domain.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(3).InnerText = network_activedirectory.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(4).InnerText = network_accounttype.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(5).InnerText = network_user.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(1).ChildNodes.Item(xmlCount).ChildNodes.Item(6).InnerText = network_password.Text

                Dim ECFileWriter As IO.StreamWriter
                ECFileWriter = New IO.StreamWriter(EncryptedFile)
                ECFileWriter.Write(Tools.Encrypt(xmlDoc.InnerXml, ""))
                ECFileWriter.Flush()
                ECFileWriter.Close()

                Exit Do
            End If
            xmlCount = xmlCount + 1
        Loop
    End Sub


    ''' <summary>
    ''' This follows the same pattern for web records in list 0,2. Children 0 to 5 are written by
    ''' position, and nothing is saved when no record carries the header name.
    ''' </summary>
    Private Sub web_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles web_update.Click
        Dim xmlItem As String = Replace(web_header.Text, "Web Account: ", "")

        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Tools.Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        Dim xmlCount As Integer
        Dim xmlTotal As Integer

        xmlCount = 0
        xmlTotal = xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Count

        Do While xmlCount < xmlTotal
            If xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).Attributes.Item(0).Value = xmlItem Then
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(0).InnerText = web_accountname.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(1).InnerText = web_url1.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(2).InnerText = web_url2.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(3).InnerText = web_url3.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(4).InnerText = web_user.Text
                xmlDoc.ChildNodes.Item(1).ChildNodes(1).ChildNodes(0).ChildNodes(2).ChildNodes.Item(xmlCount).ChildNodes.Item(5).InnerText = web_password.Text

                Dim ECFileWriter As IO.StreamWriter
                ECFileWriter = New IO.StreamWriter(EncryptedFile)
                ECFileWriter.Write(Tools.Encrypt(xmlDoc.InnerXml, ""))
                ECFileWriter.Flush()
                ECFileWriter.Close()

                Exit Do
            End If
            xmlCount = xmlCount + 1
        Loop
    End Sub

End Class
