Imports System.Net
Imports System.IO
Imports System.Xml
''' <summary>
''' Form that takes the account entry currently shown on the main form, wraps it in an XML packet
''' with this machine's name and addresses, and sends it to the host typed into Target.
''' </summary>
Public Class Transfer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        StartUp.OptionsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both port boxes are filled from the options form each time this form loads, so later changes
    ''' made through Button1 are not reflected here until the form is reopened.
    ''' </summary>
    Private Sub Transfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Port1.Text = StartUp.OptionsForm.PortIn.Text
        Port2.Text = StartUp.OptionsForm.PortOut.Text
        Target.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the packet by string concatenation rather than through XmlDocument, sends it to
    ''' Target on the Port1 port, then closes the form.
    ''' </summary>
    Private Sub transferobject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles transferobject.Click

        Dim strHostName As String
        Dim ipEntry As IPHostEntry
        Dim iTel As Integer
        Dim ipAddresses() As IPAddress
        Dim ObjectName, ObjectFirst, ObjectSecond As String
        Dim Data As String = ""
        ' Fills the three ByRef values from whichever panel is visible; the two indices then pick
        ' the category node that GetXMLDataToTransfer searches.
        GetShownObject(ObjectFirst, ObjectSecond, ObjectName)
        Data = "<Packet>"
        Data += "<SoruceName>"
        Data += System.Net.Dns.GetHostName
        Data += "</SoruceName>"
        Data += "<SoruceIPAddress>"
        strHostName = System.Net.Dns.GetHostName()
        ipEntry = System.Net.Dns.GetHostByName(strHostName)
        ipAddresses = ipEntry.AddressList
        ' Every address of the local host is listed, comma-separated: with two addresses the
        ' element holds "a, b", with one it holds just "a".
        For iTel = 0 To ipAddresses.GetUpperBound(0)
            If iTel > 0 Then Data += ", "
            Data += ipAddresses(iTel).ToString
        Next
        Data += "</SoruceIPAddress>"
        Data += "<ObjectFirst>"
        Data += ObjectFirst
        Data += "</ObjectFirst>"
        Data += "<ObjectSecond>"
        Data += ObjectSecond
        Data += "</ObjectSecond>"
        Data += "<Data>"
        ' Holds the encrypted outer XML of the matching entry, or nothing between the tags when no
        ' entry matches the name.
        Data += Me.GetXMLDataToTransfer(ObjectFirst, ObjectSecond, ObjectName)
        Data += "</Data>"
        Data += "</Packet>"
        ' Port1 takes its value from the options form's PortIn box.
        StartUp.MainForm.SendMessage(Target.Text, Port1.Text, Data)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Panels are tested in a fixed order and each match overwrites the outputs, so if several
    ''' panels were visible the last one tested wins. The name is the header text minus its label,
    ''' trimmed, so "Web Account: Foo" yields "Foo". Index pairs run email (0,0), network (0,1), web
    ''' (0,2), windows (0,3), server (1,0), workstation (1,1), remote (1,2), sql (2,0), access
    ''' (2,1).
    ''' </summary>
    Sub GetShownObject(ByRef ObjectFirst As String, ByRef ObjectSecond As String, ByRef ObjectName As String)
        If StartUp.MainForm.Panel_email.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.emailaccount_Header.Text, "Email Account:", ""))
            ObjectFirst = 0
            ObjectSecond = 0
        End If
        If StartUp.MainForm.panel_network.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.network_header.Text, "Network Account:", ""))
            ObjectFirst = 0
            ObjectSecond = 1
        End If
        If StartUp.MainForm.panel_web.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.web_header.Text, "Web Account:", ""))
            ObjectFirst = 0
            ObjectSecond = 2
        End If
        If StartUp.MainForm.panel_windows.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.windows_header.Text, "Windows Account:", ""))
            ObjectFirst = 0
            ObjectSecond = 3
        End If
        If StartUp.MainForm.panel_server.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.server_header.Text, "Server Account:", ""))
            ObjectFirst = 1
            ObjectSecond = 0
        End If
        If StartUp.MainForm.Panel_workstation.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.workstation_header.Text, "Workstation Account:", ""))
            ObjectFirst = 1
            ObjectSecond = 1
        End If
        If StartUp.MainForm.Panel_remote.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.remote_header.Text, "Remote Account:", ""))
            ObjectFirst = 1
            ObjectSecond = 2
        End If
        If StartUp.MainForm.Panel_sql.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.sql_header.Text, "SQL Account:", ""))
            ObjectFirst = 2
            ObjectSecond = 0
        End If
        If StartUp.MainForm.Panel_access.Visible = True Then
            ObjectName = Trim(Replace(StartUp.MainForm.access_header.Text, "Access Account:", ""))
            ObjectFirst = 2
            ObjectSecond = 1
        End If
    End Sub
    ''' <summary>
    ''' Reads the whole Secure.enc file from the startup folder, decrypts it and parses it. It then
    ''' walks second child, second child, the First-th child and the Second-th child to reach a
    ''' category node, and compares each entry's first attribute with ObjectName.
    ''' </summary>
    Function GetXMLDataToTransfer(ByVal First As Integer, ByVal Second As Integer, ByVal ObjectName As String) As String
        Dim xmlc As XmlDocument
        Dim FileLoc As String = Application.StartupPath + "\Secure.enc"
        Dim objStreamReader As StreamReader
        objStreamReader = New StreamReader(FileLoc)
        xmlc = New XmlDocument
        xmlc.LoadXml(Tools.Decrypt(objStreamReader.ReadToEnd, ""))
        objStreamReader.Close()
        Dim i, aMax As Integer
        i = 0
        ' The entry count is taken once, before the loop starts.
        aMax = xmlc.ChildNodes(1).ChildNodes(1).ChildNodes(First).ChildNodes(Second).ChildNodes.Count
        Do While i < aMax
            Dim itemName As String
            itemName = xmlc.ChildNodes(1).ChildNodes(1).ChildNodes(First).ChildNodes(Second).ChildNodes(i).Attributes(0).Value
            If itemName = ObjectName Then
                Dim objects As String

                objects = xmlc.ChildNodes(1).ChildNodes(1).ChildNodes(First).ChildNodes(Second).ChildNodes(i).OuterXml
                ' The first entry whose name matches is re-encrypted and returned, so any later
                ' entry with the same name is never sent.
                Return (Tools.Encrypt(objects, ""))
            End If
            i = i + 1
        Loop
        ' Reached when no entry in the category has the requested name.
        Return ""
    End Function


End Class
