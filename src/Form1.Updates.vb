Imports System.IO
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the Windows account panel back into Secure.enc. It reads and decrypts the whole file,
    ''' finds the record whose name matches the panel header, and overwrites that record's nine
    ''' fields from the text boxes. It then encrypts the whole document again and rewrites the file.
    ''' Every other node goes back exactly as it was loaded.
    ''' </summary>
    Private Sub windows_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windows_update.Click
        Dim winlabel As String
        ' The header shows the record's name after a fixed prefix, so removing the prefix gives
        ' the key to match. For example, "Windows Account: Mail" yields "Mail". Replace removes
        ' the prefix wherever it occurs, and a header without the prefix is used whole.
        winlabel = Replace(windows_header.Text, "Windows Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        ' With no resolver set, LoadXml fetches no external DTDs or entities while it parses the
        ' decrypted text.
        xmlSec.XmlResolver = Nothing
        ' The file holds a single cipher text, and the whole document is decrypted at once.
        ' Decrypt must accept the key argument that Encrypt is given below, or the handler throws
        ' here before anything is written.
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' ChildNodes(1) is the Configurataion root; Options reads General at its child 0, and the
        ' tests reach the same nodes by name. Child 1 of the root holds the account groups, and
        ' Windows records sit at group 0, list 3. The count is read once, which is enough because
        ' the loop adds and removes no nodes.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Count
        Do While j < child1count
            ' Each record keeps its name in its first attribute, so every child of this list must
            ' be an element carrying that attribute. The comparison is exact and case-sensitive.
            ' Only the first match is updated, so when names are duplicated the later records keep
            ' their old values.
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).Attributes.Item(0).Value = winlabel Then
                ' Fields are written by position, not by element name: child 0 takes the account
                ' name, 1 the company, and so on through 8, the password. The record's children
                ' must stay in this order, or values land in the wrong elements.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = windows_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = windows_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = windows_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = windows_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = windows_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = windows_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = windows_ipaddress2.Text
                ' The name attribute is not among the fields written, so the header still matches
                ' this record after saving, and ReName stays the only path that changes it.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = windows_user.Text
                ' The password is stored in the XML as typed. It is protected only by the
                ' encryption of the whole document on write.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = windows_password.Text

                ' The file is written only when a record matches. If no record has the header's
                ' name, the loop runs out and Secure.enc is left untouched. StreamWriter replaces
                ' the file's contents, so the new cipher text is all the file holds afterwards.
                Dim sw As New StreamWriter(srSecFile)
                ' InnerXml serializes every child node of the document, including whatever sits
                ' before the root at index 0. This keeps the node order that these fixed indexes,
                ' and every other reader of the file, depend on.
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                ' Leaving the loop after the save means one click writes the file at most once.
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Runs the same load, match and save cycle as the Windows handler, for server accounts. The
    ''' field layout is the Windows one: name, company, domain, Active Directory, account type, two
    ''' IP addresses, then user and password.
    ''' </summary>
    Private Sub server_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles server_update.Click
        Dim serverlabel As String
        ' The server panel header carries its own prefix, which is removed the same way to recover
        ' the record name.
        serverlabel = Replace(server_header.Text, "Server Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        xmlSec.XmlResolver = Nothing
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' Server records sit at group 1, list 0 of the accounts node. Groups and lists are counted
        ' from 0 in document order, so inserting a node ahead of them would redirect this path.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).Attributes.Item(0).Value = serverlabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = server_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = server_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = server_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = server_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = server_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = server_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = server_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = server_user.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = server_password.Text

                ' As in the Windows handler, the write stays inside the match branch, so an
                ' unmatched header changes nothing on disk.
                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Saves the workstation panel. It uses the same cycle and the same nine-field order as the
    ''' Windows and server handlers.
    ''' </summary>
    Private Sub workstation_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workstation_update.Click
        Dim workstationlabel As String
        workstationlabel = Replace(workstation_header.Text, "Workstation Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        xmlSec.XmlResolver = Nothing
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' Workstation records sit at group 1, list 1, next to the server list in the same group.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Count
        Do While j < child1count
            ' The name comes from the workstation header with "Workstation Account: " removed. The
            ' first record whose first attribute equals that name is the one overwritten.
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).Attributes.Item(0).Value = workstationlabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = workstation_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = workstation_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = workstation_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = workstation_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = workstation_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = workstation_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = workstation_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = workstation_user.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = workstation_password.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Saves the remote-access panel. It uses the same cycle as the other handlers, but its nine
    ''' fields follow a different layout.
    ''' </summary>
    Private Sub remote_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remote_update.Click
        Dim remotelabel As String
        remotelabel = Replace(remote_header.Text, "Remote Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        xmlSec.XmlResolver = Nothing
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' Remote records sit at group 1, list 2, the third list of the group that also holds
        ' servers and workstations.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).Attributes.Item(0).Value = remotelabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = remote_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = remote_company.Text
                ' From here the layout departs from the Windows one: child 2 takes the connection
                ' application, 3 and 4 the two IP addresses, 5 and 6 the terminal login, and 7 and
                ' 8 the remote login.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = remote_connectionapp.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = remote_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = remote_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = remote_terminaluser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = remote_terminalpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = remote_remoteuser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = remote_remotepassword.Text

                ' Only a matched remote record leads to a write. The whole document is encrypted
                ' and replaces the file, as in the other handlers.
                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Saves the SQL panel. It uses the same read, match and rewrite cycle, with a
    ''' database-oriented field layout.
    ''' </summary>
    Private Sub sql_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sql_update.Click
        Dim sqllabel As String
        sqllabel = Replace(sql_header.Text, "SQL Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        xmlSec.XmlResolver = Nothing
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' SQL records sit at group 2, list 0.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).Attributes.Item(0).Value = sqllabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = sql_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = sql_company.Text
                ' For SQL, child 2 takes the server name, 3 the single IP address, and 4 the
                ' database name. Children 5 and 6 take the server login, and 7 and 8 the SQL
                ' login.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = sql_servername.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = sql_ipaddress.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = sql_databasename.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = sql_serveruser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = sql_serverpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = sql_sqluser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = sql_sqlpassword.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Saves the Access panel. It uses the same cycle as the SQL handler, with the same nine-field
    ''' shape.
    ''' </summary>
    Private Sub access_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles access_update.Click
        Dim accesslabel As String
        accesslabel = Replace(access_header.Text, "Access Account: ", "")
        Dim srSecFile As String = Application.StartupPath & "\Secure.enc"
        Dim srReadSecureFile As New StreamReader(srSecFile)
        Dim xmlSec As New XmlDocument 'Create New XmlDocument type object
        xmlSec.XmlResolver = Nothing
        xmlSec.LoadXml(Decrypt(srReadSecureFile.ReadToEnd, "")) 'Load XML from Readfile routine (uses Decryption routine too)
        srReadSecureFile.Close() 'Close file
        'End of load and encrypted XML file stuff 


        Dim j As Integer
        Dim child1count As Integer
        j = 0
        ' Access records sit at group 2, list 1, beside the SQL list.
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).Attributes.Item(0).Value = accesslabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(0).InnerText = access_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(1).InnerText = access_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(2).InnerText = access_servername.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(3).InnerText = access_ipaddress.Text
                ' Child 4 takes a database path where the SQL layout stores a database name, and
                ' children 7 and 8 take the database login.
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(4).InnerText = access_databasepath.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(5).InnerText = access_serveruser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(6).InnerText = access_serverpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(7).InnerText = access_dbuser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(8).InnerText = access_dbpassword.Text
                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    ''' <summary>
    ''' Opens the About form that StartUp created once at launch. It opens modally, so the main
    ''' window waits until the dialog closes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        StartUp.AboutForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Calls LoadTree, the same routine ReName calls after it rewrites Secure.enc.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LoadTree()
    End Sub
End Class
