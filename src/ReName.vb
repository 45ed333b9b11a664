Option Strict Off
Option Explicit On
Public Class ReName

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The name box starts with the shown object's current name, taken from the Transfer form.
    ''' </summary>
    Private Sub ReName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ObjectName, ObjectFirst, ObjectSecond As String
        StartUp.TransferForm.GetShownObject(ObjectFirst, ObjectSecond, ObjectName)
        NewName.Text = ObjectName
        NewName.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Renames the shown record by changing only its first attribute. That attribute is what the
    ''' update handlers match against panel headers.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty name is rejected before the file is opened.
        If NewName.Text = "" Then
            MsgBox("You MUST supply an Object Name before you can save your settings")
            NewName.Focus()
            Exit Sub
        End If

        Dim ObjectName, ObjectFirst, ObjectSecond As String
        StartUp.TransferForm.GetShownObject(ObjectFirst, ObjectSecond, ObjectName)

        Dim EncryptedFile As String = Application.StartupPath & "\Secure.enc"
        Dim ECFile As IO.StreamReader
        Dim xmlDoc As Xml.XmlDocument

        ECFile = New IO.StreamReader(EncryptedFile)
        xmlDoc = New Xml.XmlDocument
        xmlDoc.LoadXml(Decrypt(ECFile.ReadToEnd, ""))
        ECFile.Close()

        ' ObjectFirst and ObjectSecond pick the group and the list, as the update handlers' fixed
        ' indexes do. Being strings, they are converted to integer indexes under Option Strict
        ' Off. Only the first record with the old name is renamed. If no record matches, the same
        ' XML is written back.
        For Each xmlItem As Xml.XmlNode In xmlDoc.ChildNodes.Item(1).ChildNodes.Item(1).ChildNodes.Item(ObjectFirst).ChildNodes.Item(ObjectSecond).ChildNodes
            If xmlItem.Attributes.Item(0).Value = ObjectName Then
                xmlItem.Attributes.Item(0).Value = NewName.Text
                Exit For
            End If
        Next

        Dim ECFileWriter As New IO.StreamWriter(EncryptedFile)
        ECFileWriter.Write(Encrypt(xmlDoc.InnerXml, ""))
        ECFileWriter.Flush()
        ECFileWriter.Close()

        ' LoadTree runs after the write, so it reads the renamed record.
        StartUp.MainForm.LoadTree()
        Me.Close()
    End Sub

End Class
