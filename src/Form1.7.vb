Imports System.IO
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub windows_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windows_update.Click
        Dim winlabel As String
        winlabel = Replace(windows_header.Text, "Windows Account: ", "")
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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).Attributes.Item(0).Value = winlabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = windows_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = windows_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = windows_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = windows_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = windows_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = windows_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = windows_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = windows_user.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes(3).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = windows_password.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    Private Sub server_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles server_update.Click
        Dim serverlabel As String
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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).Attributes.Item(0).Value = serverlabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = server_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = server_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = server_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = server_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = server_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = server_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = server_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = server_user.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = server_password.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).Attributes.Item(0).Value = workstationlabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = workstation_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = workstation_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = workstation_domain.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = workstation_activedirectory.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = workstation_accounttype.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = workstation_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = workstation_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = workstation_user.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = workstation_password.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).Attributes.Item(0).Value = remotelabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = remote_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = remote_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = remote_connectionapp.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = remote_ipaddress1.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = remote_ipaddress2.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = remote_terminaluser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = remote_terminalpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = remote_remoteuser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = remote_remotepassword.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).Attributes.Item(0).Value = sqllabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = sql_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = sql_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = sql_servername.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = sql_ipaddress.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = sql_databasename.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = sql_serveruser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = sql_serverpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = sql_sqluser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(0).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = sql_sqlpassword.Text

                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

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
        child1count = 0
        j = 0
        child1count = xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Count
        Do While j < child1count
            If xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).Attributes.Item(0).Value = accesslabel Then
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(0).InnerXml = access_accountname.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(1).InnerXml = access_company.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(2).InnerXml = access_servername.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(3).InnerXml = access_ipaddress.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(4).InnerXml = access_databasepath.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(5).InnerXml = access_serveruser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(6).InnerXml = access_serverpassword.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(7).InnerXml = access_dbuser.Text
                xmlSec.ChildNodes(1).ChildNodes(1).ChildNodes(2).ChildNodes(1).ChildNodes.Item(j).ChildNodes.Item(8).InnerXml = access_dbpassword.Text
                Dim sw As New StreamWriter(srSecFile)
                sw.Write(Encrypt(xmlSec.InnerXml, ""))
                sw.Flush()
                sw.Close()
                Exit Do
            End If
            j = j + 1
        Loop
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        StartUp.AboutForm.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LoadTree()
    End Sub
End Class
