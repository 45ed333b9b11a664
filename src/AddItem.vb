Imports System.IO
Imports System.Xml

Partial Public Class AddItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancels the form without writing anything: it runs every Clear routine so no typed values or
    ''' visible panel carry over to the next time this form instance is shown, then closes it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ClearEmail()
        ClearNetwork()
        ClearWeb()
        ClearWindows()
        ClearServer()
        ClearWorkstation()
        ClearRemote()
        ClearSQL()
        ClearAccess()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps exactly one detail panel on screen at a time. It matches the combo's current text
    ''' against the nine type captions, shows the matching panel, hides the other eight, and moves
    ''' the caret to that panel's object-name box. Save_Click switches on the same captions, so a
    ''' caption changed here must be changed there too.
    ''' </summary>
    Private Sub SaveType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveType.SelectedIndexChanged
        ' Len returns 0 for both an empty string and Nothing, so either one falls through to the
        ' Else branch, which hides every panel.
        If Len(SaveType.Text) > 0 Then
            ' There is no Case Else, so text that matches none of the nine captions leaves the
            ' panels exactly as they were before the selection changed.
            Select Case SaveType.Text
                Case "Password Objects - Email Account"
                    panel_email.Visible = True
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    ' Focus goes to the object name because it is the one field Save_Click
                    ' requires before it will write anything.
                    emailaccount_objectname.Focus()
                Case "Password Objects - Network Account"
                    panel_email.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_network.Visible = True
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    network_objectname.Focus()
                Case "Password Objects - Web Site Accounts"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_web.Visible = True
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    web_objectname.Focus()
                Case "Password Objects - Windows Accounts"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_windows.Visible = True
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    windows_objectname.Focus()
                Case "Hardware Objects - Servers"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_workstation.Visible = False
                    panel_server.Visible = True
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    server_objectname.Focus()
                Case "Hardware Objects - Workstations"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_remote.Visible = False
                    panel_workstation.Visible = True
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    workstation_objectname.Focus()
                Case "Hardware Objects - Remote Systems"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_remote.Visible = True
                    panel_sql.Visible = False
                    panel_access.Visible = False
                    remote_objectname.Focus()
                Case "Database Objects - SQL Server Database"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_remote.Visible = False
                    panel_sql.Visible = True
                    panel_access.Visible = False
                    sql_objectname.Focus()
                Case "Database Objects - Access Database"
                    panel_email.Visible = False
                    panel_network.Visible = False
                    panel_web.Visible = False
                    panel_windows.Visible = False
                    panel_server.Visible = False
                    panel_workstation.Visible = False
                    panel_remote.Visible = False
                    panel_sql.Visible = False
                    panel_access.Visible = True
                    access_objectname.Focus()
            End Select
        Else
            ' Blank combo text means no type is chosen, so no data-entry panel is offered.
            panel_email.Visible = False
            panel_network.Visible = False
            panel_web.Visible = False
            panel_windows.Visible = False
            panel_server.Visible = False
            panel_workstation.Visible = False
            panel_remote.Visible = False
            panel_sql.Visible = False
            panel_access.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Adds one new Item element to the decrypted XML store and writes the whole store back. The
    ''' steps are: check that a type is selected, read and decrypt the file, check the type's object
    ''' name, build the Item markup from that panel's text boxes, append it to the matching list
    ''' node, re-encrypt and rewrite the file, refresh the main form, then reset and close this
    ''' form.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        ' With no selection, SelectedItem is Nothing, and VB's comparison treats Nothing as equal
        ' to an empty string. This test therefore also stops the save when nothing has been
        ' picked, before the file is touched.
        If SaveType.SelectedItem = "" Then
            MsgBox("Please select an object type.")
            SaveType.Focus()
            Exit Sub
        End If
        ' The store is a single file named Secure.enc in the folder the executable started from.
        ' Every save re-reads it in full, so edits made elsewhere since this form opened are kept.
        Dim db_path As String = Application.StartupPath & "\Secure.enc"
        Dim sr As New StreamReader(db_path)
        Dim xmlDS As XmlDocument
        xmlDS = New XmlDocument
        ' The whole file is read as text, decrypted by Tools.Decrypt and parsed into a DOM.
        ' LoadXml throws if the decrypted text is not well-formed XML, and the method then ends
        ' before anything is written.
        xmlDS.LoadXml(Tools.Decrypt(sr.ReadToEnd, ""))
        sr.Close()
        ' li accumulates the markup for one Item element. If the type text matches none of the
        ' cases below, li stays empty, no node is changed, and the document is written back as it
        ' was loaded.
        Dim li As String = ""
        ' The object name is checked inside each case rather than up front because every type has
        ' its own name box. A missing name exits after the file has been read and closed but
        ' before it is deleted or rewritten.
        Select Case SaveType.Text
            Case "Password Objects - Email Account"
                If emailaccount_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    emailaccount_objectname.Focus()
                    Exit Sub
                End If
                ' Target lists are found purely by position: the document's second top-level
                ' child, then that node's second child, then a category index, then a list index.
                ' The category index is 0 for the Password Objects types, 1 for Hardware and 2 for
                ' Database, and the list index follows the order of the captions within that
                ' category. Email Account is therefore category 0, list 0. Reordering or inserting
                ' nodes in the stored XML would send items to the wrong list.
                Dim EmailAccount As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(0)
                ' SecurityElement.Escape turns <, >, &, " and ' into entities, so typed text
                ' cannot close the quoted Name attribute or the element. For example, the name A&B
                ' "x" is stored as Name="A&amp;B &quot;x&quot;".
                li = li & "<Item Name=""" & SecurityElement.Escape(emailaccount_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(emailaccount_accountname.Text) & "</AccountName>"
                li = li & "<EmailAddress>" & SecurityElement.Escape(emailaccount_emailaddress.Text) & "</EmailAddress>"
                li = li & "<POP>" & SecurityElement.Escape(emailaccount_pop.Text) & "</POP>"
                li = li & "<SMTP>" & SecurityElement.Escape(emailaccount_smtp.Text) & "</SMTP>"
                li = li & "<POPPort>" & SecurityElement.Escape(emailaccount_popport.Text) & "</POPPort>"
                li = li & "<SMTPPort>" & SecurityElement.Escape(emailaccount_smtpport.Text) & "</SMTPPort>"
                li = li & "<Exchange>" & SecurityElement.Escape(emailaccount_exchange.Text) & "</Exchange>"
                li = li & "<User>" & SecurityElement.Escape(emailaccount_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(emailaccount_password.Text) & "</Password>"
                li = li & "</Item>"
                ' Assigning InnerXml re-parses the list's existing children plus the new markup,
                ' so the new Item lands after all existing ones. Names are not checked against
                ' existing Items, so saving the same name twice produces two Item elements.
                EmailAccount.InnerXml = EmailAccount.InnerXml & li
            Case "Password Objects - Network Account"
                If network_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    network_objectname.Focus()
                    Exit Sub
                End If
                ' Network Account is the second list in the password category: category 0, list 1.
                Dim NetworkAccount As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(1)
                li = li & "<Item Name=""" & SecurityElement.Escape(network_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(network_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(network_company.Text) & "</Company>"
                li = li & "<Domain>" & SecurityElement.Escape(network_domain.Text) & "</Domain>"
                li = li & "<ActiveDirectory>" & SecurityElement.Escape(network_activedirectory.Text) & "</ActiveDirectory>"
                li = li & "<AccountType>" & SecurityElement.Escape(network_accounttype.Text) & "</AccountType>"
                li = li & "<User>" & SecurityElement.Escape(network_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(network_password.Text) & "</Password>"
                li = li & "</Item>"
                NetworkAccount.InnerXml = NetworkAccount.InnerXml & li
            Case "Password Objects - Web Site Accounts"
                If web_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    web_objectname.Focus()
                    Exit Sub
                End If
                ' Web Site Accounts is password category 0, list 2. This item stores up to three
                ' URLs, each escaped like the other fields.
                Dim WebSiteAccount As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(2)
                li = li & "<Item Name=""" & SecurityElement.Escape(web_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(web_accountname.Text) & "</AccountName>"
                li = li & "<URL1>" & SecurityElement.Escape(web_url1.Text) & "</URL1>"
                li = li & "<URL2>" & SecurityElement.Escape(web_url2.Text) & "</URL2>"
                li = li & "<URL3>" & SecurityElement.Escape(web_url3.Text) & "</URL3>"
                li = li & "<User>" & SecurityElement.Escape(web_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(web_password.Text) & "</Password>"
                li = li & "</Item>"
                WebSiteAccount.InnerXml = WebSiteAccount.InnerXml & li
            Case "Password Objects - Windows Accounts"
                If windows_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    windows_objectname.Focus()
                    Exit Sub
                End If
                ' Windows Accounts is password category 0, list 3, which is the last password list
                ' addressed here.
                Dim WindowsAccount As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3)
                li = li & "<Item Name=""" & SecurityElement.Escape(windows_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(windows_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(windows_company.Text) & "</Company>"
                li = li & "<Domain>" & SecurityElement.Escape(windows_domain.Text) & "</Domain>"
                li = li & "<ActiveDirectory>" & SecurityElement.Escape(windows_activedirectory.Text) & "</ActiveDirectory>"
                li = li & "<AccountType>" & SecurityElement.Escape(windows_accounttype.Text) & "</AccountType>"
                li = li & "<IPAddress1>" & SecurityElement.Escape(windows_ipaddress1.Text) & "</IPAddress1>"
                li = li & "<IPAddress2>" & SecurityElement.Escape(windows_ipaddress2.Text) & "</IPAddress2>"
                li = li & "<User>" & SecurityElement.Escape(windows_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(windows_password.Text) & "</Password>"
                li = li & "</Item>"
                WindowsAccount.InnerXml = WindowsAccount.InnerXml & li
            Case "Hardware Objects - Servers"
                If server_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    server_objectname.Focus()
                    Exit Sub
                End If
                ' The hardware category is index 1, and Servers is its first list, giving the path
                ' 1, 1, 1, 0. Server items carry the same child elements as Windows account items,
                ' in the same order.
                Dim ServersList As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0)
                li = li & "<Item Name=""" & SecurityElement.Escape(server_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(server_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(server_company.Text) & "</Company>"
                li = li & "<Domain>" & SecurityElement.Escape(server_domain.Text) & "</Domain>"
                li = li & "<ActiveDirectory>" & SecurityElement.Escape(server_activedirectory.Text) & "</ActiveDirectory>"
                li = li & "<AccountType>" & SecurityElement.Escape(server_accounttype.Text) & "</AccountType>"
                li = li & "<IPAddress1>" & SecurityElement.Escape(server_ipaddress1.Text) & "</IPAddress1>"
                li = li & "<IPAddress2>" & SecurityElement.Escape(server_ipaddress2.Text) & "</IPAddress2>"
                li = li & "<User>" & SecurityElement.Escape(server_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(server_password.Text) & "</Password>"
                li = li & "</Item>"
                ServersList.InnerXml = ServersList.InnerXml & li
            Case "Hardware Objects - Workstations"
                If workstation_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    workstation_objectname.Focus()
                    Exit Sub
                End If
                ' Workstations is hardware category 1, list 1. Its fields mirror the Servers
                ' layout element for element.
                Dim WorkstationsList As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1)
                li = li & "<Item Name=""" & SecurityElement.Escape(workstation_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(workstation_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(workstation_company.Text) & "</Company>"
                li = li & "<Domain>" & SecurityElement.Escape(workstation_domain.Text) & "</Domain>"
                li = li & "<ActiveDirectory>" & SecurityElement.Escape(workstation_activedirectory.Text) & "</ActiveDirectory>"
                li = li & "<AccountType>" & SecurityElement.Escape(workstation_accounttype.Text) & "</AccountType>"
                li = li & "<IPAddress1>" & SecurityElement.Escape(workstation_ipaddress1.Text) & "</IPAddress1>"
                li = li & "<IPAddress2>" & SecurityElement.Escape(workstation_ipaddress2.Text) & "</IPAddress2>"
                li = li & "<User>" & SecurityElement.Escape(workstation_user.Text) & "</User>"
                li = li & "<Password>" & SecurityElement.Escape(workstation_password.Text) & "</Password>"
                li = li & "</Item>"
                WorkstationsList.InnerXml = WorkstationsList.InnerXml & li
            Case "Hardware Objects - Remote Systems"
                If remote_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    remote_objectname.Focus()
                    Exit Sub
                End If
                ' Remote Systems is hardware category 1, list 2, giving the path 1, 1, 1, 2. These
                ' items hold two credential pairs, terminal and remote, in place of a single User
                ' and Password.
                Dim RemoteList As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2)
                li = li & "<Item Name=""" & SecurityElement.Escape(remote_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(remote_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(remote_company.Text) & "</Company>"
                li = li & "<ConnectionApp>" & SecurityElement.Escape(remote_connectionapp.Text) & "</ConnectionApp>"
                li = li & "<IPAddress1>" & SecurityElement.Escape(remote_ipaddress1.Text) & "</IPAddress1>"
                li = li & "<IPAddress2>" & SecurityElement.Escape(remote_ipaddress2.Text) & "</IPAddress2>"
                li = li & "<TerminalUser>" & SecurityElement.Escape(remote_terminaluser.Text) & "</TerminalUser>"
                li = li & "<TerminalPassword>" & SecurityElement.Escape(remote_terminalpassword.Text) & "</TerminalPassword>"
                li = li & "<RemoteUser>" & SecurityElement.Escape(remote_remoteuser.Text) & "</RemoteUser>"
                li = li & "<RemotePassword>" & SecurityElement.Escape(remote_remotepassword.Text) & "</RemotePassword>"
                li = li & "</Item>"
                RemoteList.InnerXml = RemoteList.InnerXml & li
            Case "Database Objects - SQL Server Database"
                If sql_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    sql_objectname.Focus()
                    Exit Sub
                End If
                ' The database category is index 2, and SQL Server is its first list, giving the
                ' path 1, 1, 2, 0. Each item stores both server credentials and SQL credentials.
                Dim SQLServer As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0)
                li = li & "<Item Name=""" & SecurityElement.Escape(sql_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(sql_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(sql_company.Text) & "</Company>"
                li = li & "<ServerName>" & SecurityElement.Escape(sql_servername.Text) & "</ServerName>"
                li = li & "<IPAddress>" & SecurityElement.Escape(sql_ipaddress.Text) & "</IPAddress>"
                li = li & "<DatabaseName>" & SecurityElement.Escape(sql_databasename.Text) & "</DatabaseName>"
                li = li & "<ServerUser>" & SecurityElement.Escape(sql_serveruser.Text) & "</ServerUser>"
                li = li & "<ServerPassword>" & SecurityElement.Escape(sql_serverpassword.Text) & "</ServerPassword>"
                li = li & "<SQLUser>" & SecurityElement.Escape(sql_sqluser.Text) & "</SQLUser>"
                li = li & "<SQLPassword>" & SecurityElement.Escape(sql_sqlpassword.Text) & "</SQLPassword>"
                li = li & "</Item>"
                SQLServer.InnerXml = SQLServer.InnerXml & li
            Case "Database Objects - Access Database"
                If access_objectname.Text = "" Then
                    MsgBox("You MUST supply an Object Name before you can save your settings")
                    access_objectname.Focus()
                    Exit Sub
                End If
                ' Access Database is database category 2, list 1. It stores a DatabasePath where
                ' the SQL Server entry stores a DatabaseName, and DBUser and DBPassword where that
                ' entry stores SQLUser and SQLPassword.
                Dim AccessDB As XmlNode = xmlDS.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1)
                li = li & "<Item Name=""" & SecurityElement.Escape(access_objectname.Text) & """>"
                li = li & "<AccountName>" & SecurityElement.Escape(access_accountname.Text) & "</AccountName>"
                li = li & "<Company>" & SecurityElement.Escape(access_company.Text) & "</Company>"
                li = li & "<ServerName>" & SecurityElement.Escape(access_servername.Text) & "</ServerName>"
                li = li & "<IPAddress>" & SecurityElement.Escape(access_ipaddress.Text) & "</IPAddress>"
                li = li & "<DatabasePath>" & SecurityElement.Escape(access_databasepath.Text) & "</DatabasePath>"
                li = li & "<ServerUser>" & SecurityElement.Escape(access_serveruser.Text) & "</ServerUser>"
                li = li & "<ServerPassword>" & SecurityElement.Escape(access_serverpassword.Text) & "</ServerPassword>"
                li = li & "<DBUser>" & SecurityElement.Escape(access_dbuser.Text) & "</DBUser>"
                li = li & "<DBPassword>" & SecurityElement.Escape(access_dbpassword.Text) & "</DBPassword>"
                li = li & "</Item>"
                AccessDB.InnerXml = AccessDB.InnerXml & li

        End Select

        ' The file is only deleted after the new Item has been added in memory, so every early
        ' exit above leaves the existing file untouched.
        File.Delete(db_path)
        Dim sw As New StreamWriter(db_path)
        ' xmlDS.InnerXml is the markup of the entire document, so the file is rewritten in full
        ' with every list, including the new item, encrypted by Tools.Encrypt.
        sw.Write(Tools.Encrypt(xmlDS.InnerXml, ""))
        sw.Flush()
        sw.Close()
        MsgBox("Your new object has been saved")
        ' This runs only after the writer has been closed, so the file is already fully written
        ' when the main form rebuilds its tree.
        StartUp.MainForm.LoadTree()
        ' The fields are reset before Close so that a reused instance of this form opens empty.
        ClearEmail()
        ClearNetwork()
        ClearWeb()
        ClearWindows()
        ClearServer()
        ClearWorkstation()
        ClearRemote()
        ClearSQL()
        ClearAccess()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets every panel and the type selector but keeps the form open for a new entry, unlike
    ''' Button2 and Save.
    ''' </summary>
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        ClearEmail()
        ClearNetwork()
        ClearWeb()
        ClearWindows()
        ClearServer()
        ClearWorkstation()
        ClearRemote()
        ClearSQL()
        ClearAccess()
    End Sub
    ''' <summary>
    ''' The Clear routines are Public, so other code can call them. Each one resets the selector to
    ''' index 0, blanks its own panel's text boxes and hides its panel. Calling all nine therefore
    ''' leaves SelectedIndex at 0 and every panel hidden.
    ''' </summary>
    Public Sub ClearEmail()
        ' Each of the nine routines repeats this assignment, so any one of them can be called
        ' alone and still leave the selector in its reset position.
        SaveType.SelectedIndex = 0
        emailaccount_objectname.Text = ""
        emailaccount_accountname.Text = ""
        emailaccount_emailaddress.Text = ""
        emailaccount_pop.Text = ""
        emailaccount_popport.Text = ""
        emailaccount_smtp.Text = ""
        emailaccount_smtpport.Text = ""
        emailaccount_exchange.Text = ""
        emailaccount_user.Text = ""
        emailaccount_password.Text = ""
        panel_email.Visible = False
    End Sub
    ''' <summary>
    ''' Same pattern as ClearEmail for the network panel: it resets the selector, blanks each
    ''' network text box and hides the panel.
    ''' </summary>
    Public Sub ClearNetwork()
        SaveType.SelectedIndex = 0
        network_objectname.Text = ""
        network_accountname.Text = ""
        network_company.Text = ""
        network_domain.Text = ""
        network_activedirectory.Text = ""
        network_accounttype.Text = ""
        network_user.Text = ""
        network_password.Text = ""
        panel_network.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks the web-account text boxes, including all three URL fields, and hides the web panel.
    ''' </summary>
    Public Sub ClearWeb()
        SaveType.SelectedIndex = 0
        web_accountname.Text = ""
        web_url1.Text = ""
        web_url2.Text = ""
        web_url3.Text = ""
        web_user.Text = ""
        web_password.Text = ""
        panel_web.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks the Windows-account text boxes and hides the Windows panel.
    ''' </summary>
    Public Sub ClearWindows()
        SaveType.SelectedIndex = 0
        windows_accountname.Text = ""
        windows_company.Text = ""
        windows_domain.Text = ""
        windows_activedirectory.Text = ""
        windows_accounttype.Text = ""
        windows_ipaddress1.Text = ""
        windows_ipaddress2.Text = ""
        windows_user.Text = ""
        windows_password.Text = ""
        panel_windows.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks the server text boxes, which are the same set as the Windows ones, and hides the
    ''' server panel.
    ''' </summary>
    Public Sub ClearServer()
        SaveType.SelectedIndex = 0
        server_accountname.Text = ""
        server_company.Text = ""
        server_domain.Text = ""
        server_activedirectory.Text = ""
        server_accounttype.Text = ""
        server_ipaddress1.Text = ""
        server_ipaddress2.Text = ""
        server_user.Text = ""
        server_password.Text = ""
        panel_server.Visible = False
    End Sub
    Public Sub ClearWorkstation()
        SaveType.SelectedIndex = 0
        workstation_accountname.Text = ""
        workstation_company.Text = ""
        workstation_domain.Text = ""
        workstation_activedirectory.Text = ""
        workstation_accounttype.Text = ""
        workstation_ipaddress1.Text = ""
        workstation_ipaddress2.Text = ""
        workstation_user.Text = ""
        workstation_password.Text = ""
        panel_workstation.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks both the terminal and remote credential pairs along with the other remote fields, and
    ''' hides the remote panel.
    ''' </summary>
    Public Sub ClearRemote()
        SaveType.SelectedIndex = 0
        remote_accountname.Text = ""
        remote_company.Text = ""
        remote_connectionapp.Text = ""
        remote_ipaddress1.Text = ""
        remote_ipaddress2.Text = ""
        remote_terminaluser.Text = ""
        remote_terminalpassword.Text = ""
        remote_remoteuser.Text = ""
        remote_remotepassword.Text = ""
        panel_remote.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks the SQL Server text boxes, covering both the server and SQL credential pairs, and
    ''' hides the SQL panel.
    ''' </summary>
    Public Sub ClearSQL()
        SaveType.SelectedIndex = 0
        sql_accountname.Text = ""
        sql_company.Text = ""
        sql_servername.Text = ""
        sql_ipaddress.Text = ""
        sql_databasename.Text = ""
        sql_serveruser.Text = ""
        sql_serverpassword.Text = ""
        sql_sqluser.Text = ""
        sql_sqlpassword.Text = ""
        panel_sql.Visible = False
    End Sub
    ''' <summary>
    ''' Blanks the Access database text boxes, covering both the server and DB credential pairs, and
    ''' hides the Access panel.
    ''' </summary>
    Public Sub ClearAccess()
        SaveType.SelectedIndex = 0
        access_accountname.Text = ""
        access_company.Text = ""
        access_servername.Text = ""
        access_ipaddress.Text = ""
        access_databasepath.Text = ""
        access_serveruser.Text = ""
        access_serverpassword.Text = ""
        access_dbuser.Text = ""
        access_dbpassword.Text = ""
        panel_access.Visible = False
    End Sub

    ''' <summary>
    ''' Lets the main form choose which type the form opens with. The shared AddFormPreSetIndex is
    ''' copied into the selector, and that assignment raises SelectedIndexChanged, which shows the
    ''' matching panel.
    ''' </summary>
    Private Sub AddItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the values 0 through 9 are handled. Any other value leaves the selector as it was
        ' before Load, and the preset is still reset below. For example, a preset of 5 selects
        ' entry 5, and the change handler then shows whichever panel that entry's caption names.
        Select Case StartUp.MainForm.AddFormPreSetIndex
            Case 0
                SaveType.SelectedIndex = 0
            Case 1
                SaveType.SelectedIndex = 1
            Case 2
                SaveType.SelectedIndex = 2
            Case 3
                SaveType.SelectedIndex = 3
            Case 4
                SaveType.SelectedIndex = 4
            Case 5
                SaveType.SelectedIndex = 5
            Case 6
                SaveType.SelectedIndex = 6
            Case 7
                SaveType.SelectedIndex = 7
            Case 8
                SaveType.SelectedIndex = 8
            Case 9
                SaveType.SelectedIndex = 9
        End Select
        ' The preset is consumed here, so a later opening of the form starts at index 0 unless the
        ' caller sets AddFormPreSetIndex again beforehand.
        StartUp.MainForm.AddFormPreSetIndex = 0
    End Sub
End Class
