' Drives IPKeeper's forms in a test as a user would: a fresh set of forms in StartUp as Sub Main
' makes them, clicks and mouse presses through each control's own handlers, and answers to the
' message boxes and dialogs that the code opens, which are closed here and their texts kept.
Module Ui

    Public ReadOnly SecureFile As String = Path.Combine(Application.StartupPath, "Secure.enc")

    Public Sub NewProgram(Optional ByVal MasterPassword As String = "master")
        File.Delete(SecureFile)
        StartUp.MainForm = New Form1
        StartUp.AddItemForm = New AddItem
        StartUp.OptionsForm = New Options
        StartUp.FirstTimeForm = New FirstTime
        StartUp.PromptForm = New Prompt
        StartUp.ReNameForm = New ReName
        StartUp.TransferForm = New Transfer
        StartUp.AboutForm = New About
        If MasterPassword Is Nothing Then Exit Sub

        StartUp.FirstTimeForm.pw1.Text = MasterPassword
        StartUp.FirstTimeForm.pw2.Text = MasterPassword
        Click(StartUp.FirstTimeForm.Button1)
        StartUp.MainForm.LoadPasswordSettings()
        StartUp.MainForm.LoadTree()
        Menus.BuildMenuButtons()
        ' The main window counts as shown, as after Form1_Load, so that a panel's Visible is what
        ' the code set; Mono keeps this in Control.is_visible. No window opens.
        GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(StartUp.MainForm, True)
    End Sub

    Public Sub Click(ByVal Target As Object)
        Target.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>A category of the tree, such as Servers, opened as a click on its "+" does.</summary>
    Public Function Category(ByVal Group As Integer, ByVal Index As Integer) As TreeNode
        Dim Node As TreeNode = StartUp.MainForm.ExplorerTree.Nodes(0).Nodes(Group).Nodes(Index)
        Node.Expand()
        Return Node
    End Function

    Public Sub MouseDownOn(ByVal Node As TreeNode, ByVal Button As MouseButtons)
        Dim Press As New MouseEventArgs(Button, 1, Node.Bounds.X + 2, Node.Bounds.Y + 2, 0)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Node.TreeView, New Object() {Press})
    End Sub

    ''' <summary>
    ''' Runs Action, answering each message box that it opens; returns their texts. Each other
    ''' dialog that it opens goes to OnDialog, which closes it.
    ''' </summary>
    Public Function Answering(ByVal Answer As DialogResult, ByVal Action As Action, Optional ByVal OnDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Busy As Boolean = False
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick,
            Sub()
                Dim Open(Application.OpenForms.Count - 1) As Form
                CType(Application.OpenForms, Collections.ICollection).CopyTo(Open, 0)
                For Each Box As Form In Open
                    If Box.GetType().Name = "MessageBoxForm" AndAlso Box.Visible Then
                        Texts.Add(CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)))
                        Box.DialogResult = Answer
                    ElseIf Box.Modal AndAlso Loaded(Box) AndAlso OnDialog IsNot Nothing AndAlso Not Busy Then
                        Busy = True
                        OnDialog(Box)
                        Busy = False
                    End If
                Next
            End Sub
        Watch.Start()
        Try
            Action()
        Finally
            Watch.Dispose()
        End Try
        Return Texts
    End Function

    ''' <summary>A dialog is shown, with its Load handler run, once Mono sets Form.is_loaded.</summary>
    Private Function Loaded(ByVal Dialog As Form) As Boolean
        Return Dialog.Visible AndAlso CBool(GetType(Form).GetField("is_loaded", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog))
    End Function

    ''' <summary>The control of that name on the form, whatever the case of its letters.</summary>
    Public Function Field(ByVal Owner As Form, ByVal Name As String) As Control
        Return CType(Owner.GetType().GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(Owner), Control)
    End Function

    Public Function TextBoxesIn(ByVal Container As Control) As List(Of TextBox)
        Dim Boxes As New List(Of TextBox)
        For Each Child As Control In Container.Controls
            If TypeOf Child Is TextBox Then Boxes.Add(CType(Child, TextBox))
            Boxes.AddRange(TextBoxesIn(Child))
        Next
        Return Boxes
    End Function

    ''' <summary>
    ''' Adds a record of the kind at that index of AddItem's list through "New Item...", each field
    ''' holding its text box's name and Suffix; returns the messages that Save gave.
    ''' </summary>
    Public Function AddRecord(ByVal Kind As Integer, ByVal Panel As String, Optional ByVal Suffix As String = "") As List(Of String)
        Dim Saved As List(Of String) = Nothing
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.Button1),
            Sub(Dialog)
                StartUp.AddItemForm.SaveType.SelectedIndex = Kind
                For Each Box As TextBox In TextBoxesIn(Field(StartUp.AddItemForm, Panel))
                    Box.Text = Box.Name & Suffix
                Next
                Saved = Answering(DialogResult.OK, Sub() Click(StartUp.AddItemForm.Save))
            End Sub)
        Return Saved
    End Function

    Public Function SecureXml() As XmlDocument
        Dim Document As New XmlDocument
        Document.LoadXml(Tools.Decrypt(File.ReadAllText(SecureFile), ""))
        Return Document
    End Function

End Module
