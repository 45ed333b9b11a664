Option Strict Off
Option Explicit On
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend Shadows WithEvents Show As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EnableSockets As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PortIn As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PortOut As System.Windows.Forms.TextBox
    Friend WithEvents PromptOn As System.Windows.Forms.RadioButton
    Friend WithEvents PromptOff As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pw1 As System.Windows.Forms.TextBox
    Friend WithEvents pw2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Show = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.EnableSockets = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PortIn = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.PortOut = New System.Windows.Forms.TextBox
        Me.PromptOn = New System.Windows.Forms.RadioButton
        Me.PromptOff = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.pw1 = New System.Windows.Forms.TextBox
        Me.pw2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Show)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Password Options"
        '
        'Show
        '
        Me.Show.Location = New System.Drawing.Point(8, 20)
        Me.Show.Name = "Show"
        Me.Show.Size = New System.Drawing.Size(336, 20)
        Me.Show.TabIndex = 0
        Me.Show.Text = "Show passwords in plain text"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EnableSockets)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.PortIn)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.PortOut)
        Me.GroupBox2.Controls.Add(Me.PromptOn)
        Me.GroupBox2.Controls.Add(Me.PromptOff)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 144)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Socket Options"
        '
        'EnableSockets
        '
        Me.EnableSockets.Location = New System.Drawing.Point(8, 20)
        Me.EnableSockets.Name = "EnableSockets"
        Me.EnableSockets.Size = New System.Drawing.Size(336, 20)
        Me.EnableSockets.TabIndex = 0
        Me.EnableSockets.Text = "Receive objects from other copies of IP Keeper"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Listening Port"
        '
        'PortIn
        '
        Me.PortIn.Location = New System.Drawing.Point(152, 48)
        Me.PortIn.Name = "PortIn"
        Me.PortIn.Size = New System.Drawing.Size(64, 20)
        Me.PortIn.TabIndex = 2
        Me.PortIn.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(24, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 16)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Transmit Port"
        '
        'PortOut
        '
        Me.PortOut.Location = New System.Drawing.Point(152, 72)
        Me.PortOut.Name = "PortOut"
        Me.PortOut.Size = New System.Drawing.Size(64, 20)
        Me.PortOut.TabIndex = 4
        Me.PortOut.Text = ""
        '
        'PromptOn
        '
        Me.PromptOn.Location = New System.Drawing.Point(24, 96)
        Me.PromptOn.Name = "PromptOn"
        Me.PromptOn.Size = New System.Drawing.Size(320, 20)
        Me.PromptOn.TabIndex = 5
        Me.PromptOn.Text = "Ask me before a received object is accepted"
        '
        'PromptOff
        '
        Me.PromptOff.Location = New System.Drawing.Point(24, 116)
        Me.PromptOff.Name = "PromptOff"
        Me.PromptOff.Size = New System.Drawing.Size(320, 20)
        Me.PromptOff.TabIndex = 6
        Me.PromptOff.Text = "Accept received objects without asking"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.pw1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.pw2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(352, 72)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Master Password (leave empty to keep the current one)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Password"
        '
        'pw1
        '
        Me.pw1.Location = New System.Drawing.Point(72, 20)
        Me.pw1.Name = "pw1"
        Me.pw1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pw1.Size = New System.Drawing.Size(144, 20)
        Me.pw1.TabIndex = 1
        Me.pw1.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Confirm"
        '
        'pw2
        '
        Me.pw2.Location = New System.Drawing.Point(72, 44)
        Me.pw2.Name = "pw2"
        Me.pw2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pw2.Size = New System.Drawing.Size(144, 20)
        Me.pw2.TabIndex = 3
        Me.pw2.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 296)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Save"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(224, 296)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Cancel"
        '
        'Options
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 328)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Keeper - Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
