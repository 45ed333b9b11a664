''' <summary>
''' Starts IPKeeper: creates one of each form, which the others reach through these fields, and
''' runs the main window.
''' </summary>
Module StartUp

    Public MainForm As Form1
    Public AddItemForm As AddItem
    Public OptionsForm As Options
    Public FirstTimeForm As FirstTime
    Public PromptForm As Prompt
    Public ReNameForm As ReName
    Public TransferForm As Transfer
    Public AboutForm As About

    Public Sub Main()
        MainForm = New Form1
        AddItemForm = New AddItem
        OptionsForm = New Options
        FirstTimeForm = New FirstTime
        PromptForm = New Prompt
        ReNameForm = New ReName
        TransferForm = New Transfer
        AboutForm = New About

        Application.Run(MainForm)
    End Sub

End Module
