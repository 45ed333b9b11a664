''' <summary>
''' Runs add, update and delete once for each row of Kinds, then checks AddItem's refusals, its
''' Clear button and the tree's menu. A row's Panel, Update and Delete names become controls through
''' Field, which ignores letter case. Group and Index pick the tree category through Category. Every
''' test begins with NewProgram, so it works on a new secure file with a master password and no
''' records. Results are checked in the tree and in the document that SecureXml decrypts.
''' </summary>
Public Class RecordTests

    ' Each kind: its index in AddItem's list, its panel, its Update and Delete buttons on the main
    ' window, its label in the panel header, and its category in the tree.
    Public Shared ReadOnly Kinds As New TheoryData(Of Integer, String, String, String, String, Integer, Integer) From {
        {1, "Panel_email", "emailaccount_update", "emailaccount_Delete", "Email Account", 0, 0},
        {2, "panel_network", "network_update", "network_delete", "Network Account", 0, 1},
        {3, "panel_web", "web_update", "web_delete", "Web Account", 0, 2},
        {4, "panel_windows", "windows_update", "windows_delete", "Windows Account", 0, 3},
        {5, "panel_server", "server_update", "server_delete", "Server Account", 1, 0},
        {6, "Panel_workstation", "workstation_update", "workstation_delete", "Workstation Account", 1, 1},
        {7, "Panel_remote", "remote_update", "remote_delete", "Remote Account", 1, 2},
        {8, "Panel_sql", "sql_update", "sql_delete", "SQL Account", 2, 0},
        {9, "Panel_access", "access_update", "access_delete", "Access Account", 2, 1}}

    ' Text as a password or a URL may hold it, which the store must keep as text, not as markup.
    Public Const Markup As String = " <&amp;> & ""'"

    ''' <summary>
    ''' Each field is saved holding its own box name plus Markup, so that every field is unique and
    ''' any lost or escaped markup shows.
    ''' </summary>
    <Theory, MemberData(NameOf(Kinds))>
    Public Sub NewItemSavesEachKindAndTheTreeShowsItWithAllItsFields(ByVal Kind As Integer, ByVal Panel As String, ByVal Update As String, ByVal Delete As String, ByVal Header As String, ByVal Group As Integer, ByVal Index As Integer)
        NewProgram()
        ' This one message, and no other, means that Save passed its checks and stored the record.
        Assert.Equal({"Your new object has been saved"}, AddRecord(Kind, Panel, Markup))

        Dim Node As TreeNode = Category(Group, Index)
        ' A category's text ends with its record count in parentheses, so one save gives "(1)".
        Assert.EndsWith("(1)", Node.Text)
        Dim Name As String = Node.Nodes(0).Text
        ' "_objectname" ends the name box of every kind, so the node text is that box's name plus
        ' Markup, kept whole.
        Assert.EndsWith("_objectname" & Markup, Name)
        MouseDownOn(Node.Nodes(0), MouseButtons.Left)

        Dim Shown As Control = Field(StartUp.MainForm, Panel)
        Assert.True(Shown.Visible)
        ' The panel's only label named "..._header" reads the kind's label, ": " and the record
        ' name, for example "Server Account: server_objectname" followed by Markup.
        Assert.Equal(Header & ": " & Name, Shown.Controls.OfType(Of Label)().Single(Function(Label) Label.Name.ToLower().EndsWith("_header")).Text)
        For Each Box As TextBox In TextBoxesIn(Shown)
            ' Each main-window box must show the value that the AddItem box of the same name,
            ' letter case aside, was given.
            Assert.Equal((Box.Name & Markup).ToLower(), Box.Text.ToLower())
        Next
    End Sub

    <Theory, MemberData(NameOf(Kinds))>
    Public Sub UpdateSavesEveryFieldOfEachKind(ByVal Kind As Integer, ByVal Panel As String, ByVal Update As String, ByVal Delete As String, ByVal Header As String, ByVal Group As Integer, ByVal Index As Integer)
        NewProgram()
        AddRecord(Kind, Panel, Markup)
        MouseDownOn(Category(Group, Index).Nodes(0), MouseButtons.Left)
        For Each Box As TextBox In TextBoxesIn(Field(StartUp.MainForm, Panel))
            Box.Text = "new " & Box.Name & Markup
        Next
        Click(Field(StartUp.MainForm, Update))

        ' Button2 must hide the panel. Selecting the node again must then show the updated values,
        ' not only text typed moments before.
        Click(StartUp.MainForm.Button2)
        Assert.False(Field(StartUp.MainForm, Panel).Visible)
        MouseDownOn(Category(Group, Index).Nodes(0), MouseButtons.Left)
        For Each Box As TextBox In TextBoxesIn(Field(StartUp.MainForm, Panel))
            Assert.Equal("new " & Box.Name & Markup, Box.Text)
        Next
    End Sub

    <Theory, MemberData(NameOf(Kinds))>
    Public Sub DeleteOnThePanelRemovesEachKindOnlyAfterYes(ByVal Kind As Integer, ByVal Panel As String, ByVal Update As String, ByVal Delete As String, ByVal Header As String, ByVal Group As Integer, ByVal Index As Integer)
        NewProgram()
        ' With no Suffix the node text is plain, for example "server_objectname", and the
        ' confirmation names it as such.
        AddRecord(Kind, Panel)
        Dim Name As String = Category(Group, Index).Nodes(0).Text
        MouseDownOn(Category(Group, Index).Nodes(0), MouseButtons.Left)

        ' Answering No must show the confirmation text and leave the one Item in the store.
        Assert.Equal({"Are you sure you want to delete " & Name}, Answering(DialogResult.No, Sub() Click(Field(StartUp.MainForm, Delete))))
        Assert.Equal(1, SecureXml().SelectNodes("//Item").Count)

        ' Only Yes removes the record, and the category count drops to "(0)".
        Answering(DialogResult.Yes, Sub() Click(Field(StartUp.MainForm, Delete)))
        Assert.Equal(0, SecureXml().SelectNodes("//Item").Count)
        Assert.EndsWith("(0)", Category(Group, Index).Text)
    End Sub

    <Fact>
    Public Sub SaveRefusesNoKindAndAnEmptyObjectName()
        NewProgram()
        ' The encrypted file is kept as text, and both refused saves must leave it exactly as it
        ' was.
        Dim Before As String = File.ReadAllText(SecureFile)
        ' Index 0 of SaveType is the entry with no kind, which Save refuses before it looks at any
        ' field.
        StartUp.AddItemForm.SaveType.SelectedIndex = 0
        Assert.Equal({"Please select an object type."}, Answering(DialogResult.OK, Sub() Click(StartUp.AddItemForm.Save)))

        ' A filled account name doesn't get past the check for an empty object name.
        StartUp.AddItemForm.SaveType.SelectedIndex = 5
        StartUp.AddItemForm.server_accountname.Text = "admin"
        Assert.Equal({"You MUST supply an Object Name before you can save your settings"}, Answering(DialogResult.OK, Sub() Click(StartUp.AddItemForm.Save)))
        Assert.Equal(Before, File.ReadAllText(SecureFile))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheEmailPanel()
        NewProgram()
        StartUp.AddItemForm.SaveType.SelectedIndex = 1
        StartUp.AddItemForm.emailaccount_objectname.Text = "Mail"
        StartUp.AddItemForm.emailaccount_password.Text = "secret"
        Click(StartUp.AddItemForm.Clear)
        ' Clear resets the kind to index 0 as well as emptying the fields.
        Assert.Equal(0, StartUp.AddItemForm.SaveType.SelectedIndex)
        Assert.Equal("", StartUp.AddItemForm.emailaccount_objectname.Text & StartUp.AddItemForm.emailaccount_password.Text)
    End Sub

    <Fact>
    Public Sub TheTreeMenuAddsToACategoryAndDeletesARecord()
        NewProgram()
        Dim Preset As String = Nothing
        ' A right press on a category node, not on a record, gives a menu with only the add item.
        MouseDownOn(Category(1, 2), MouseButtons.Right)
        Assert.Equal({"Add New Object"}, Menus.mnuTreeMenu.MenuItems.Cast(Of MenuItem)().Select(Function(Item) Item.Text))
        Answering(DialogResult.OK, Sub() Menus.mnuAddNew.PerformClick(),
            Sub(Dialog)
                ' AddItem opens with its kind preset to the category pressed: Remote Systems under
                ' Hardware Objects.
                Preset = StartUp.AddItemForm.SaveType.Text
                Click(StartUp.AddItemForm.Button2)
            End Sub)
        Assert.Equal("Hardware Objects - Remote Systems", Preset)
        ' Once the dialog closes through Button2, the preset index is back at 0.
        Assert.Equal(0, StartUp.MainForm.AddFormPreSetIndex)

        AddRecord(7, "Panel_remote")
        MouseDownOn(Category(1, 2).Nodes(0), MouseButtons.Right)
        ' On a record node the menu holds the record actions, with "-" as the separator.
        Assert.Equal({"Delete Object", "Rename Object", "-", "Transfer Object"}, Menus.mnuTreeMenu.MenuItems.Cast(Of MenuItem)().Select(Function(Item) Item.Text))
        Answering(DialogResult.No, Sub() Menus.mnuDelete.PerformClick())
        Assert.Equal(1, SecureXml().SelectNodes("//Item").Count)
        Answering(DialogResult.Yes, Sub() Menus.mnuDelete.PerformClick())
        Assert.Equal(0, SecureXml().SelectNodes("//Item").Count)
        Assert.Equal("Remote Systems (0)", Category(1, 2).Text)
    End Sub

End Class
