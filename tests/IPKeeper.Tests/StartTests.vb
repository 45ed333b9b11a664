<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub FirstRunWritesTheSecureFileThatTheMainWindowReads()
        ' Nothing skips the first-run setup, so no secure file exists until the form below is
        ' filled in.
        NewProgram(Nothing)
        StartUp.FirstTimeForm.pw1.Text = "master"
        StartUp.FirstTimeForm.pw2.Text = "master"
        Click(StartUp.FirstTimeForm.Button1)

        Assert.True(StartUp.MainForm.IsFirstTime)
        ' MasterPW is decrypted a second time inside the already decrypted document; the element
        ' names are written as the code writes them.
        Assert.Equal("master", Tools.Decrypt(SecureXml().SelectSingleNode("/Configurataion/General/MasterPW").InnerText, ""))
        ' Loading after the first run must give its defaults: Show checked, passwords shown
        ' unmasked (PasswordChar ChrW(0)) and port 8080.
        StartUp.MainForm.LoadPasswordSettings()
        StartUp.MainForm.LoadTree()
        Assert.True(StartUp.OptionsForm.Show.Checked)
        Assert.Equal(ChrW(0), StartUp.MainForm.server_password.PasswordChar)
        Assert.Equal(ChrW(0), StartUp.AddItemForm.access_dbpassword.PasswordChar)
        Assert.Equal("8080", StartUp.OptionsForm.PortIn.Text)
        Dim Groups As TreeNodeCollection = StartUp.MainForm.ExplorerTree.Nodes(0).Nodes
        ' The root holds three groups, and each category's text ends with its record count.
        Assert.Equal({"Password Objects", "Hardware Objects", "Database Objects"}, {Groups(0).Text, Groups(1).Text, Groups(2).Text})
        Assert.Equal("Email Accounts (0)", Groups(0).Nodes(0).Text)
        Assert.Equal("Access Database (0)", Groups(2).Nodes(1).Text)
    End Sub

    <Fact>
    Public Sub FirstRunRefusesEmptyAndMismatchedPasswords()
        NewProgram(Nothing)
        StartUp.FirstTimeForm.pw1.Text = "master"
        ' With only one field filled in, the form refuses before it compares the two passwords.
        Assert.Equal({"You MUST fill out both password fields"}, Answering(DialogResult.OK, Sub() Click(StartUp.FirstTimeForm.Button1)))

        StartUp.FirstTimeForm.pw2.Text = "other"
        Assert.Equal({"The passwords do not match, please re-enter"}, Answering(DialogResult.OK, Sub() Click(StartUp.FirstTimeForm.Button1)))
        ' A mismatch clears pw1, writes no file and leaves IsFirstTime False.
        Assert.Equal("", StartUp.FirstTimeForm.pw1.Text)
        Assert.False(File.Exists(SecureFile))
        Assert.False(StartUp.MainForm.IsFirstTime)
    End Sub

    <Fact>
    Public Sub LoginAcceptsOnlyTheMasterPassword()
        ' With a master password, NewProgram runs the first-run setup, so the prompt checks
        ' against the stored password.
        NewProgram("master")
        StartUp.PromptForm.pw1.Text = "wrong"
        Assert.Equal({"The Master Password is not correct, please re-enter"}, Answering(DialogResult.OK, Sub() Click(StartUp.PromptForm.Button1)))
        Assert.False(StartUp.MainForm.IsLoggedIn)
        ' A wrong entry clears the box and doesn't log in.
        Assert.Equal("", StartUp.PromptForm.pw1.Text)

        StartUp.PromptForm.pw1.Text = "master"
        Click(StartUp.PromptForm.Button1)
        Assert.True(StartUp.MainForm.IsLoggedIn)
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersionOfTheHeader()
        NewProgram()
        Dim Shown As String = Nothing
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.Button5),
            Sub(Dialog)
                Shown = StartUp.AboutForm.Label1.Text
                Click(StartUp.AboutForm.Button1)
            End Sub)
        Assert.Equal("IP Keeper v1.0", Shown)
        Assert.False(StartUp.AboutForm.Visible)
    End Sub

    <Fact>
    Public Sub DecryptReversesEncryptAndEachTextGetsItsOwnIV()
        Dim Text As String = "<Item Name=""Mail"">Pässwörd €</Item>"
        ' Text with markup and non-ASCII characters must come back unchanged.
        Assert.Equal(Text, Tools.Decrypt(Tools.Encrypt(Text, ""), ""))
        ' Two encryptions of one text differ, so the output doesn't depend on the text alone.
        Assert.NotEqual(Tools.Encrypt(Text, ""), Tools.Encrypt(Text, ""))
        ' A key other than the one used for encryption makes Decrypt throw, rather than return
        ' wrong text.
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() Tools.Decrypt(Tools.Encrypt(Text, "other key"), ""))
    End Sub

End Class
