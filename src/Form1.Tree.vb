Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml
Imports Chris.Beckett.MenuImageLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a mouse press on the explorer tree: it selects the node under the pointer, rebuilds
    ''' the shared tree context menu for that node and, for a child of a category node, shows one
    ''' detail panel and fills it from the stored account file. The menu depends on the node's own
    ''' ImageIndex or its parent's caption. The panel depends on the parent's ImageIndex, which nine
    ''' cases (2 and 4 to 11) map to one panel each. Every case rereads
    ''' Application.StartupPath\Secure.enc, runs the text through Decrypt and parses it as XML. It
    ''' then walks a fixed chain of ChildNodes indexes to one section and copies the positional
    ''' fields of the first entry whose first attribute equals the node's caption into that panel's
    ''' boxes. Nothing is cached between clicks, so each press shows the file as it is on disk at
    ''' that moment.
    ''' </summary>
    Private Sub ExplorerTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExplorerTree.MouseDown
        ' Selecting the node under the pointer first makes a right-click act on the node that was
        ' clicked rather than on the earlier selection; clicking empty space yields Nothing, which
        ' skips everything below and leaves the menu as it was.
        ExplorerTree.SelectedNode = ExplorerTree.GetNodeAt(e.X, e.Y)
        If Not IsNothing(ExplorerTree.SelectedNode) Then
            ' One menu object serves every node, so it is emptied before each rebuild; a root node
            ' then leaves through the exit below with that menu still empty.
            Menus.mnuTreeMenu.MenuItems.Clear()
            ' Root nodes have no parent; returning here means they get no menu items and never
            ' change which detail panel is shown.
            If IsNothing(MainForm.ExplorerTree.SelectedNode.Parent) Then Exit Sub
            ' The node's own ImageIndex is tested first, so an ImageIndex 3 node gets Delete,
            ' Rename, a separator and Transfer whatever category it sits in, and the parent
            ' caption is never looked at for it.
            Select Case ExplorerTree.SelectedNode.ImageIndex
                Case 3
                    MainForm.ExplorerTree.ContextMenu = Menus.mnuTreeMenu
                    Menus.mnuTreeMenu.MenuItems.AddRange(New MenuItem() {Menus.mnuDelete, Menus.mnuRename, Menus.mnuSeperator, Menus.mnuTransfer})
                ' Other nodes get only Add New, and only when the parent's caption is exactly one
                ' of the three literal names below; under any other parent the menu stays empty,
                ' so renaming a category node in the tree changes which nodes receive the item.
                Case Else
                    Select Case MainForm.ExplorerTree.SelectedNode.Parent.Text
                        Case "Password Objects"
                            MainForm.ExplorerTree.ContextMenu = Menus.mnuTreeMenu
                            Menus.mnuTreeMenu.MenuItems.AddRange(New MenuItem() {Menus.mnuAddNew})
                        Case "Hardware Objects"
                            MainForm.ExplorerTree.ContextMenu = Menus.mnuTreeMenu
                            Menus.mnuTreeMenu.MenuItems.AddRange(New MenuItem() {Menus.mnuAddNew})
                        Case "Database Objects"
                            MainForm.ExplorerTree.ContextMenu = Menus.mnuTreeMenu
                            Menus.mnuTreeMenu.MenuItems.AddRange(New MenuItem() {Menus.mnuAddNew})
                    End Select
            End Select

            If Not IsNothing(ExplorerTree.SelectedNode.Parent) Then
                ' The panel is chosen by the parent's icon, not the node's own, so every child of
                ' one category shows the same panel. A parent ImageIndex of 3 or outside 2 to 11
                ' matches no case and leaves the current panel and its contents unchanged.
                Select Case ExplorerTree.SelectedNode.Parent.ImageIndex
                    Case 2 'Email Account
                        ' Each case shows exactly one of the nine panels and hides the other
                        ' eight; a panel added to the form has to be hidden in every case too, or
                        ' it stays visible alongside the newly shown one.
                        Panel_email.Visible = True
                        panel_network.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        ' Refresh repaints the form at once, so the panel switch is drawn before
                        ' the file read, decryption and parsing that follow run on the same
                        ' thread.
                        Refresh()
                        ' The node caption is the only key used to find the entry, so two entries
                        ' with the same name cannot be told apart here.
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        ' The path is built from the executable's folder, not the working
                        ' directory; if the file is absent StreamReader throws
                        ' FileNotFoundException and the exception leaves this handler.
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument

                        ' The whole file is read as one string and passed to Decrypt; LoadXml then
                        ' throws XmlException if the decrypted text is not well-formed XML.
                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        ' The text is fully in memory at this point, and the XmlDocument keeps no
                        ' link to the file, so the reader can be closed before the search.
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        'get all nodes under EmailAccounts
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(0)
                        ' The count is taken once; the loop never adds or removes children, so it
                        ' stays valid throughout.
                        nCount = sectionNode.ChildNodes.Count
                        ' A plain index loop over the section's children; an empty section gives
                        ' nCount 0, and no box or header is touched.
                        While nI < nCount
                            ' The match uses the entry's first attribute by position, whatever its
                            ' name, so each child of the section must be an element whose first
                            ' attribute is the account name. A comment or text node among the
                            ' children has no attributes, and reading it ends the handler with an
                            ' exception.
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                emailaccount_Header.Text = "Email Account: " & sSectionName
                                ' Fields are read by position, not by element name: child 0 is the
                                ' account name and child 8 the password. Inserting or reordering
                                ' elements in a stored entry shifts every box after that point. An
                                ' entry with fewer than nine children makes Item return Nothing
                                ' and InnerText throw.
                                emailaccount_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                emailaccount_emailaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                emailaccount_pop.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                emailaccount_smtp.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                emailaccount_popport.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                emailaccount_smtpport.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                emailaccount_exchange.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                emailaccount_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                emailaccount_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                ' Stopping at the first match means a later duplicate name is
                                ' never shown. If nothing matches, the loop ends with the header
                                ' and boxes still showing the previously selected account.
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case 4 'Network Account
                        panel_network.Visible = True
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument

                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Network entries are section 1 of the same first group that holds email
                        ' at 0, and they are read as seven positional fields rather than nine.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(1)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                network_header.Text = "Network Account: " & sSectionName
                                ' Positions 0 to 6 feed name, company, domain, directory, type,
                                ' user and password; an entry with more children is accepted, and
                                ' the extra children are ignored.
                                network_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                network_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                network_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                network_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                network_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                network_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                network_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    ' This case hides and shows panels in a different order from the others; that
                    ' has no effect, because Refresh runs only after all nine assignments.
                    Case 5 'Web Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_windows.Visible = False
                        panel_web.Visible = True
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument

                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Web entries are section 2 of the first group and have six fields. The
                        ' three URL slots are always assigned, so an empty element clears a URL
                        ' left from the previous web entry.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(2)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                web_header.Text = "Web Account: " & sSectionName
                                web_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                web_url1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                web_url2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                web_url3.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                web_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                web_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case 6 'Windows Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        panel_windows.Visible = True
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument

                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Windows entries are section 3 of the first group. They use the same
                        ' nine-field order as the server and workstation entries, with the two IP
                        ' addresses at positions 5 and 6.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                windows_header.Text = "Windows Account: " & sSectionName
                                windows_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                windows_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                windows_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                windows_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                windows_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                windows_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                windows_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                windows_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                windows_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case 7 'Windows Server Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        Panel_workstation.Visible = False
                        panel_server.Visible = True
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument

                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Worked path for a parent with ImageIndex 7: document child 1, then its
                        ' child 1, then group child 1, then section child 0. Group 1 thus holds
                        ' the server, workstation and remote sections at indexes 0, 1 and 2.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                server_header.Text = "Server Account: " & sSectionName
                                server_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                server_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                server_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                server_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                server_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                server_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                server_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                server_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                server_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case 8 'Windows Workstation Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = True
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument
                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Workstation is section 1 of the second group. Its field order matches
                        ' the server case position for position, so one stored layout serves both
                        ' panels.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                workstation_header.Text = "Workstation Account: " & sSectionName
                                workstation_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                workstation_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                workstation_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                workstation_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                workstation_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                workstation_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                workstation_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                workstation_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                workstation_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case 9 'Remote Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = True
                        Panel_sql.Visible = False
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument
                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' Remote entries are section 2 of the second group, the last section of
                        ' that group.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                remote_header.Text = "Remote Account: " & sSectionName
                                remote_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                remote_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                remote_connectionapp.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                remote_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                remote_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                ' Remote entries hold two credential pairs: positions 5 and 6 fill
                                ' the terminal boxes and 7 and 8 the remote boxes. Swapping those
                                ' element pairs in the file swaps what the panel shows.
                                remote_terminaluser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                remote_terminalpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                remote_remoteuser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                remote_remotepassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    ' ImageIndex 10 leads to the third group, index 2, which holds the database
                    ' sections: SQL at 0 and Access at 1.
                    Case 10 'Sql Server Account
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = False
                        Panel_sql.Visible = True
                        Panel_access.Visible = False
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument
                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        ' For example, a node under a parent with ImageIndex 10 is searched for
                        ' along document child 1, child 1, child 2, child 0.
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                sql_header.Text = "SQL Account: " & sSectionName
                                sql_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                sql_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                sql_servername.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                sql_ipaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                sql_databasename.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                sql_serveruser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                ' SQL entries also carry two login pairs: server credentials at
                                ' positions 5 and 6 and database credentials at 7 and 8.
                                sql_serverpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                sql_sqluser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                sql_sqlpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    ' ImageIndex 11 selects the Access panel and runs the same load, walk and
                    ' match steps, against section 1 of the database group.
                    Case 11
                        panel_network.Visible = False
                        Panel_email.Visible = False
                        panel_web.Visible = False
                        panel_windows.Visible = False
                        panel_server.Visible = False
                        Panel_workstation.Visible = False
                        Panel_remote.Visible = False
                        Panel_sql.Visible = False
                        Panel_access.Visible = True
                        Refresh()
                        Dim sSectionName As String = ExplorerTree.SelectedNode.Text
                        Dim sPath As String = (Application.StartupPath & "\Secure.enc")
                        Dim entryFile As StreamReader = New StreamReader(sPath)
                        Dim xmlEntry As XmlDocument = New XmlDocument
                        xmlEntry.LoadXml(Decrypt(entryFile.ReadToEnd(), ""))
                        entryFile.Close()
                        Dim nI As Integer = 0
                        Dim nCount As Integer = 0
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1)
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                access_header.Text = "Access Account: " & sSectionName
                                access_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerText
                                access_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerText
                                access_servername.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerText
                                access_ipaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerText
                                ' The Access layout matches the SQL one except at position 4,
                                ' which holds a database path instead of a database name; it also
                                ' needs nine element children per entry.
                                access_databasepath.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerText
                                access_serveruser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerText
                                access_serverpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerText
                                access_dbuser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerText
                                access_dbpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerText
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                End Select

            End If
        End If


    End Sub

End Class
