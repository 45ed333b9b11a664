Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml
Imports MenuImageLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ExplorerTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExplorerTree.MouseDown
        ExplorerTree.SelectedNode = ExplorerTree.GetNodeAt(e.X, e.Y)
        If Not IsNothing(ExplorerTree.SelectedNode) Then
            Menus.mnuTreeMenu.MenuItems.Clear()
            If IsNothing(MainForm.ExplorerTree.SelectedNode.Parent) Then Exit Sub
            Select Case ExplorerTree.SelectedNode.ImageIndex
                Case 3
                    MainForm.ExplorerTree.ContextMenu = Menus.mnuTreeMenu
                    Menus.mnuTreeMenu.MenuItems.AddRange(New MenuItem() {Menus.mnuDelete, Menus.mnuRename, Menus.mnuSeperator, Menus.mnuTransfer})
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
                Select Case ExplorerTree.SelectedNode.Parent.ImageIndex
                    Case "2" 'Email Account
                        Panel_email.Visible = True
                        panel_network.Visible = False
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
                        'get all nodes under EmailAccounts
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(0)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                emailaccount_Header.Text = "Email Account: " & sSectionName
                                emailaccount_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                emailaccount_emailaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                emailaccount_pop.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                emailaccount_smtp.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                emailaccount_popport.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                emailaccount_smtpport.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                emailaccount_exchange.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                emailaccount_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                emailaccount_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "4" 'Network Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(1)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                network_header.Text = "Network Account: " & sSectionName
                                network_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                network_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                network_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                network_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                network_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                network_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                network_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "5" 'Web Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(2)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                web_header.Text = "Web Account: " & sSectionName
                                web_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                web_url1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                web_url2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                web_url3.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                web_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                web_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "6" 'Windows Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                windows_header.Text = "Windows Account: " & sSectionName
                                windows_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                windows_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                windows_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                windows_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                windows_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                windows_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                windows_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                windows_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                windows_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "7" 'Windows Server Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                server_header.Text = "Server Account: " & sSectionName
                                server_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                server_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                server_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                server_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                server_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                server_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                server_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                server_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                server_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "8" 'Windows Workstation Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                workstation_header.Text = "Workstation Account: " & sSectionName
                                workstation_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                workstation_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                workstation_domain.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                workstation_activedirectory.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                workstation_accounttype.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                workstation_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                workstation_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                workstation_user.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                workstation_password.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "9" 'Remote Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                remote_header.Text = "Remote Account: " & sSectionName
                                remote_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                remote_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                remote_connectionapp.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                remote_ipaddress1.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                remote_ipaddress2.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                remote_terminaluser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                remote_terminalpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                remote_remoteuser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                remote_remotepassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "10" 'Sql Server Account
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
                        Dim sectionNode As XmlNode = xmlEntry.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0)
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                sql_header.Text = "SQL Account: " & sSectionName
                                sql_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                sql_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                sql_servername.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                sql_ipaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                sql_databasename.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                sql_serveruser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                sql_serverpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                sql_sqluser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                sql_sqlpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                    Case "11"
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
                        nI = 0
                        nCount = sectionNode.ChildNodes.Count
                        While nI < nCount
                            If sectionNode.ChildNodes.Item(nI).Attributes.Item(0).Value = sSectionName Then
                                access_header.Text = "Access Account: " & sSectionName
                                access_accountname.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(0).InnerXml
                                access_company.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(1).InnerXml
                                access_servername.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(2).InnerXml
                                access_ipaddress.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(3).InnerXml
                                access_databasepath.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(4).InnerXml
                                access_serveruser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(5).InnerXml
                                access_serverpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(6).InnerXml
                                access_dbuser.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(7).InnerXml
                                access_dbpassword.Text = sectionNode.ChildNodes.Item(nI).ChildNodes.Item(8).InnerXml
                                Exit While
                            End If
                            nI = nI + 1
                        End While
                End Select

            End If
        End If


    End Sub

End Class
