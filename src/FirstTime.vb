Option Strict Off
Option Explicit On
''' <summary>
''' Collects a master password typed twice and, once both entries are filled and match, writes a
''' starting configuration and closes the form. The settings are built as XML in a temporary file
''' beside the executable, then read back whole, passed through Encrypt and saved as Secure.enc,
''' after which the temporary file is deleted. The master password goes through Encrypt before it is
''' placed in the XML, so it passes through Encrypt twice before it reaches the saved file. Setting
''' StartUp.MainForm.IsFirstTime is the only result signalled back before the form closes.
''' </summary>
Public Class FirstTime

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order, emptiness first and then equality, so only a matching non-empty pair
    ''' reaches BuildXMLFile; a mismatch clears both boxes so both must be retyped.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (pw1.Text.Length = 0 Or pw2.Text.Length = 0) Then
            MsgBox("You MUST fill out both password fields")
            Exit Sub
        Else
            If (Not pw1.Text = pw2.Text) Then
                MsgBox("The passwords do not match, please re-enter")
                pw1.Text = ""
                pw2.Text = ""
                pw1.Focus()
                Exit Sub
            Else
                BuildXMLFile()
            End If
        End If

    End Sub

    Private Sub BuildXMLFile()
        Dim xmtr As System.Xml.XmlWriter
        Dim sr As System.IO.StreamReader
        Dim sw As System.IO.StreamWriter
        Dim contents As String
        Dim l_filename As String = Application.StartupPath & "\Tmp.xml"

        ' Closing this writer at the end flushes the whole document to disk, which the read
        ' further down depends on.
        xmtr = New System.Xml.XmlTextWriter(l_filename, System.Text.Encoding.UTF8)
        xmtr.WriteStartDocument()
        xmtr.WriteStartElement("Configurataion")

        xmtr.WriteStartElement("General")

        xmtr.WriteStartElement("MasterPW")
        xmtr.WriteString(Encrypt(pw1.Text, ""))
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("ShowPassword")
        xmtr.WriteString("Y")
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("EnableSockets")
        xmtr.WriteString("Y")
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("PromptUser")
        xmtr.WriteString("Y")
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("PortIn")
        xmtr.WriteString("8080")
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("PortOut")
        xmtr.WriteString("8081")
        xmtr.WriteEndElement()

        xmtr.WriteEndElement()

        ' Each of the three groups under Files starts with empty category elements, and every
        ' WriteEndElement must pair with one start so the nesting closes correctly.
        xmtr.WriteStartElement("Files")
        xmtr.WriteStartElement("PasswordObjects")
        xmtr.WriteStartElement("EmailAccounts")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("NetworkAccounts")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("WebSiteAccounts")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("WindowsAccounts")
        xmtr.WriteEndElement()
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("HardwareObjects")
        xmtr.WriteStartElement("Servers")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("Workstations")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("RemoteSystems")
        xmtr.WriteEndElement()
        xmtr.WriteEndElement()

        xmtr.WriteStartElement("DatabaseObjects")
        xmtr.WriteStartElement("SQLServerDatabase")
        xmtr.WriteEndElement()
        xmtr.WriteStartElement("AccessDatabase")
        xmtr.WriteEndElement()
        xmtr.WriteEndElement()

        xmtr.WriteEndElement()
        xmtr.WriteEndElement()
        xmtr.WriteEndDocument()
        xmtr.Close()

        ' The XML is read back and written out as one string, and the temporary file is deleted
        ' only after both streams are closed.
        sr = New System.IO.StreamReader(l_filename)
        sw = New System.IO.StreamWriter(Application.StartupPath & "\Secure.enc")

        contents = Encrypt(sr.ReadToEnd(), "") ' encrypt a string 

        sw.Write(contents)
        sw.Flush()
        sw.Close()

        sr.Close()

        System.IO.File.Delete(l_filename)

        StartUp.MainForm.IsFirstTime = True

        Me.Close()

    End Sub

End Class
