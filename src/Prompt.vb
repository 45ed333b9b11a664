Option Strict Off
Option Explicit On
Public Class Prompt

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file is reread on each attempt, so a master password changed in Options applies at once.
    ''' The stored value is encrypted inside the already encrypted file, so it is decrypted a second
    ''' time before the exact comparison.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(Application.StartupPath & "\Secure.enc")
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        If pw1.Text = Decrypt(xmlDoc.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(0).InnerXml, "") Then
            StartUp.MainForm.IsLoggedIn = True
            Me.Close()
        Else
            MsgBox("The Master Password is not correct, please re-enter")
            pw1.Text = ""
            pw1.Focus()
        End If
    End Sub

End Class
