' Drives IPKeeper's forms in a test as a user would: a fresh set of forms in StartUp as Sub Main
' makes them, clicks through each control's own Click handlers, and answers to the message boxes
' that the code opens, which are closed here and their texts kept.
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
    End Sub

    Public Sub Click(ByVal Target As Object)
        Target.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Runs Action, answering each message box that it opens; returns their texts.</summary>
    Public Function Answering(ByVal Answer As DialogResult, ByVal Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick,
            Sub()
                Dim Open(Application.OpenForms.Count - 1) As Form
                CType(Application.OpenForms, Collections.ICollection).CopyTo(Open, 0)
                For Each Box As Form In Open
                    If Box.GetType().Name = "MessageBoxForm" AndAlso Box.Visible Then
                        Texts.Add(CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)))
                        Box.DialogResult = Answer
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

    Public Function SecureXml() As XmlDocument
        Dim Document As New XmlDocument
        Document.LoadXml(Tools.Decrypt(File.ReadAllText(SecureFile), ""))
        Return Document
    End Function

End Module
