Option Strict Off
Option Explicit On
Public Class Options

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The ports, the prompt choice and their two labels are enabled only while sockets are on. The
    ''' tests check both states.
    ''' </summary>
    Private Sub EnableSockets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSockets.CheckedChanged
        PortIn.Enabled = EnableSockets.Checked
        PortOut.Enabled = EnableSockets.Checked
        PromptOn.Enabled = EnableSockets.Checked
        PromptOff.Enabled = EnableSockets.Checked
        Label9.Enabled = EnableSockets.Checked
        Label10.Enabled = EnableSockets.Checked
    End Sub

    ''' <summary>
    ''' Cancel closes without writing anything; Options_Closed still runs.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The two boxes are checked first, so a mismatch returns before the file is opened. Two
        ' empty boxes count as matching.
        If (Not pw1.Text = pw2.Text) Then
            MsgBox("The passwords do not match, please re-enter")
            pw1.Text = ""
            pw2.Text = ""
            pw1.Focus()
            Exit Sub
        End If

        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        ' General is the root's first child. Its six children are addressed by position: MasterPW,
        ' ShowPassword, EnableSockets, PromptUser, PortIn, PortOut.
        Dim General As Xml.XmlNode = xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0)
        ' An empty box keeps the stored master password. A new one is encrypted on its own, then
        ' again inside the document.
        If pw1.Text.Length > 0 Then General.ChildNodes.Item(0).InnerText = Encrypt(pw1.Text, "")
        ' The checkboxes are stored as "Y" or "N". PromptOff is not stored, so checking it saves
        ' PromptUser as "N".
        General.ChildNodes.Item(1).InnerText = IIf(Show.Checked, "Y", "N")
        General.ChildNodes.Item(2).InnerText = IIf(EnableSockets.Checked, "Y", "N")
        General.ChildNodes.Item(3).InnerText = IIf(PromptOn.Checked, "Y", "N")
        ' The ports are saved as typed, without any parsing.
        General.ChildNodes.Item(4).InnerText = PortIn.Text
        General.ChildNodes.Item(5).InnerText = PortOut.Text

        Dim ECFileWriter As New IO.StreamWriter(EncryptedFile)
        ECFileWriter.Write(Encrypt(xmlDoc.InnerXml, ""))
        ECFileWriter.Flush()
        ECFileWriter.Close()

        Me.Close()
    End Sub

    ' Save and Cancel both end here: the controls, which the listener thread reads while it runs,
    ' show again what Secure.enc holds, and the password boxes everywhere follow ShowPassword.
    Private Sub Options_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        pw1.Text = ""
        pw2.Text = ""
        StartUp.MainForm.LoadPasswordSettings()
    End Sub

End Class
