''' <summary>
''' Drives the shared Options dialog through the forms StartUp creates and checks the settings that
''' land in Secure.enc. Each test begins with NewProgram. Answering runs the click that opens a
''' dialog, runs the callback inside it, and returns the text of any message boxes raised. The tests
''' cover five behaviours: saving writes every General setting, the socket controls follow
''' EnableSockets, a mismatch or Cancel leaves the file unchanged, password masking spreads to other
''' forms, and a new master password replaces the old one at the Prompt login.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Reads a General setting by element name through XPath, so the assertions do not depend on
    ''' the positions Options writes by.
    ''' </summary>
    Private Shared Function General(ByVal Setting As String) As String
        Return SecureXml().SelectSingleNode("/Configurataion/General/" & Setting).InnerText
    End Function

    <Fact>
    Public Sub SaveWritesTheSettingsAndSwitchesThePasswordBoxes()
        NewProgram()
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.Button8),
            Sub(Dialog)
                StartUp.OptionsForm.Show.Checked = False
                StartUp.OptionsForm.PortIn.Text = "9090"
                StartUp.OptionsForm.PortOut.Text = "9091"
                StartUp.OptionsForm.PromptOff.Checked = True
                Click(StartUp.OptionsForm.Button1)
            End Sub)

        ' Only PromptOn is saved, so checking PromptOff yields "N" for PromptUser.
        Assert.Equal({"N", "Y", "N", "9090", "9091"}, {General("ShowPassword"), General("EnableSockets"), General("PromptUser"), General("PortIn"), General("PortOut")})
        ' With both password boxes left blank, MasterPW still decrypts to the starting password.
        Assert.Equal("master", Tools.Decrypt(General("MasterPW"), ""))
        ' Turning Show off masks the password boxes on both the main form and AddItem once the
        ' dialog closes.
        Assert.Equal("*"c, StartUp.MainForm.windows_password.PasswordChar)
        Assert.Equal("*"c, StartUp.AddItemForm.remote_terminalpassword.PasswordChar)
        Assert.False(StartUp.OptionsForm.Visible)
    End Sub

    <Fact>
    Public Sub SocketSettingsAreEnabledOnlyWithSockets()
        NewProgram()
        StartUp.OptionsForm.EnableSockets.Checked = False
        Assert.False(StartUp.OptionsForm.PortIn.Enabled Or StartUp.OptionsForm.PortOut.Enabled Or StartUp.OptionsForm.PromptOn.Enabled Or StartUp.OptionsForm.PromptOff.Enabled Or StartUp.OptionsForm.Label9.Enabled Or StartUp.OptionsForm.Label10.Enabled)
        StartUp.OptionsForm.EnableSockets.Checked = True
        Assert.True(StartUp.OptionsForm.PortIn.Enabled And StartUp.OptionsForm.PortOut.Enabled And StartUp.OptionsForm.PromptOn.Enabled And StartUp.OptionsForm.PromptOff.Enabled And StartUp.OptionsForm.Label9.Enabled And StartUp.OptionsForm.Label10.Enabled)
    End Sub

    <Fact>
    Public Sub CancelAndMismatchedPasswordsChangeNothing()
        NewProgram()
        Dim Before As String = File.ReadAllText(SecureFile)
        Dim Messages As List(Of String) = Nothing
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.Button8),
            Sub(Dialog)
                StartUp.OptionsForm.Show.Checked = False
                StartUp.OptionsForm.pw1.Text = "new"
                StartUp.OptionsForm.pw2.Text = "other"
                Messages = Answering(DialogResult.OK, Sub() Click(StartUp.OptionsForm.Button1))
                Click(StartUp.OptionsForm.Button2)
            End Sub)

        Assert.Equal({"The passwords do not match, please re-enter"}, Messages)
        ' The mismatch returns before any write and Cancel writes nothing, so the file text is
        ' identical.
        Assert.Equal(Before, File.ReadAllText(SecureFile))
        Assert.True(StartUp.OptionsForm.Show.Checked)
        ' Show is checked again after closing, and the main form's masking character stays 0.
        Assert.Equal(ChrW(0), StartUp.MainForm.windows_password.PasswordChar)
    End Sub

    <Fact>
    Public Sub ANewMasterPasswordReplacesTheOldAtLogin()
        NewProgram()
        Answering(DialogResult.OK, Sub() Click(StartUp.MainForm.Button8),
            Sub(Dialog)
                StartUp.OptionsForm.pw1.Text = "new master"
                StartUp.OptionsForm.pw2.Text = "new master"
                Click(StartUp.OptionsForm.Button1)
            End Sub)

        StartUp.PromptForm.pw1.Text = "master"
        ' Prompt rereads the file, so the old password is refused right after the change.
        Assert.Equal({"The Master Password is not correct, please re-enter"}, Answering(DialogResult.OK, Sub() Click(StartUp.PromptForm.Button1)))
        StartUp.PromptForm.pw1.Text = "new master"
        Click(StartUp.PromptForm.Button1)
        Assert.True(StartUp.MainForm.IsLoggedIn)
    End Sub

End Class
