Option Strict Off
Option Explicit On
Public Class About

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copies the main form's Label1 text on each load, so StartUp.MainForm must already hold a
        ' form whose controls exist.
        Label1.Text = StartUp.MainForm.Label1.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
