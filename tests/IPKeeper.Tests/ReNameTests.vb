''' <summary>
''' Checks renaming a record through the ReName dialog, once from the server panel's button and once
''' from the tree's menu. Each test adds one record with AddRecord and selects its node with a mouse
''' press. It then opens the dialog inside Answering, whose callback edits the dialog while it is
''' open. The results are read back through SecureXml, so they check what was written to the secure
''' file and not only the tree.
''' </summary>
Public Class ReNameTests

    <Fact>
    Public Sub RenameOnThePanelChangesTheNameAndKeepsTheFields()
        NewProgram()
        AddRecord(5, "panel_server")
        Dim Before As String = SecureXml().SelectSingleNode("//Servers/Item").InnerXml
        MouseDownOn(Category(1, 0).Nodes(0), MouseButtons.Left)
        Dim Shown As String = Nothing

        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.server_rename),
            Sub(Dialog)
                ' The dialog opens holding the current name, which AddRecord set to the object
                ' name box's own name.
                Shown = StartUp.ReNameForm.NewName.Text
                StartUp.ReNameForm.NewName.Text = "DC01"
                Click(StartUp.ReNameForm.Button1)
            End Sub)

        Assert.Equal("server_objectname", Shown)
        Dim Renamed As XmlNode = SecureXml().SelectSingleNode("//Servers/Item")
        Assert.Equal("DC01", Renamed.Attributes("Name").Value)
        Assert.Equal(Before, Renamed.InnerXml)
        Assert.Equal("DC01", Category(1, 0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub RenameFromTheTreeMenuRefusesAnEmptyNameAndCancelKeepsTheOld()
        NewProgram()
        AddRecord(9, "Panel_access")
        Dim Messages As List(Of String) = Nothing
        MouseDownOn(Category(2, 1).Nodes(0), MouseButtons.Right)

        Answering(DialogResult.OK, Sub() Menus.mnuRename.PerformClick(),
            Sub(Dialog)
                StartUp.ReNameForm.NewName.Text = ""
                Messages = Answering(DialogResult.OK, Sub() Click(StartUp.ReNameForm.Button1))
                ' Button2 leaves without saving, so the stored name stays the one AddRecord gave.
                Click(StartUp.ReNameForm.Button2)
            End Sub)

        Assert.Equal({"You MUST supply an Object Name before you can save your settings"}, Messages)
        Assert.Equal("access_objectname", SecureXml().SelectSingleNode("//AccessDatabase/Item/@Name").Value)
    End Sub

End Class
