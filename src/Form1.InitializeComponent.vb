Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Image
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.ExplorerTree = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_email = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.emailaccount_Delete = New System.Windows.Forms.Button
        Me.emailaccount_update = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.emailaccount_password = New System.Windows.Forms.TextBox
        Me.emailaccount_user = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.emailaccount_emailaddress = New System.Windows.Forms.TextBox
        Me.emailaccount_accountname = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.emailaccount_smtpport = New System.Windows.Forms.TextBox
        Me.emailaccount_popport = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.emailaccount_exchange = New System.Windows.Forms.TextBox
        Me.emailaccount_smtp = New System.Windows.Forms.TextBox
        Me.emailaccount_pop = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.emailaccount_Header = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.panel_network = New System.Windows.Forms.Panel
        Me.network_delete = New System.Windows.Forms.Button
        Me.network_update = New System.Windows.Forms.Button
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.network_header = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.network_password = New System.Windows.Forms.TextBox
        Me.network_user = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.network_company = New System.Windows.Forms.TextBox
        Me.network_accountname = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.network_accounttype = New System.Windows.Forms.TextBox
        Me.network_activedirectory = New System.Windows.Forms.TextBox
        Me.network_domain = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.panel_web = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.web_password = New System.Windows.Forms.TextBox
        Me.web_user = New System.Windows.Forms.TextBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.web_accountname = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.web_url3 = New System.Windows.Forms.TextBox
        Me.web_url2 = New System.Windows.Forms.TextBox
        Me.web_url1 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.web_delete = New System.Windows.Forms.Button
        Me.web_update = New System.Windows.Forms.Button
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.web_header = New System.Windows.Forms.Label
        Me.panel_windows = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.windows_password = New System.Windows.Forms.TextBox
        Me.windows_user = New System.Windows.Forms.TextBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.windows_company = New System.Windows.Forms.TextBox
        Me.windows_accountname = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.windows_domain = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.windows_ipaddress2 = New System.Windows.Forms.TextBox
        Me.windows_ipaddress1 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.windows_accounttype = New System.Windows.Forms.TextBox
        Me.windows_activedirectory = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.windows_delete = New System.Windows.Forms.Button
        Me.windows_update = New System.Windows.Forms.Button
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.windows_header = New System.Windows.Forms.Label
        Me.panel_server = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.server_password = New System.Windows.Forms.TextBox
        Me.server_user = New System.Windows.Forms.TextBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.server_company = New System.Windows.Forms.TextBox
        Me.server_accountname = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.server_domain = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.server_ipaddress2 = New System.Windows.Forms.TextBox
        Me.server_ipaddress1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.server_accounttype = New System.Windows.Forms.TextBox
        Me.server_activedirectory = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.server_delete = New System.Windows.Forms.Button
        Me.server_update = New System.Windows.Forms.Button
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.server_header = New System.Windows.Forms.Label
        Me.Panel_workstation = New System.Windows.Forms.Panel
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.workstation_password = New System.Windows.Forms.TextBox
        Me.workstation_user = New System.Windows.Forms.TextBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.workstation_company = New System.Windows.Forms.TextBox
        Me.workstation_accountname = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.workstation_domain = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.workstation_ipaddress2 = New System.Windows.Forms.TextBox
        Me.workstation_ipaddress1 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.workstation_accounttype = New System.Windows.Forms.TextBox
        Me.workstation_activedirectory = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.workstation_delete = New System.Windows.Forms.Button
        Me.workstation_update = New System.Windows.Forms.Button
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.workstation_header = New System.Windows.Forms.Label
        Me.Panel_remote = New System.Windows.Forms.Panel
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.remote_remotepassword = New System.Windows.Forms.TextBox
        Me.remote_remoteuser = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.remote_terminalpassword = New System.Windows.Forms.TextBox
        Me.remote_terminaluser = New System.Windows.Forms.TextBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.remote_company = New System.Windows.Forms.TextBox
        Me.remote_accountname = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.remote_ipaddress2 = New System.Windows.Forms.TextBox
        Me.remote_ipaddress1 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.remote_connectionapp = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.remote_delete = New System.Windows.Forms.Button
        Me.remote_update = New System.Windows.Forms.Button
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.remote_header = New System.Windows.Forms.Label
        Me.Panel_sql = New System.Windows.Forms.Panel
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.sql_sqlpassword = New System.Windows.Forms.TextBox
        Me.sql_sqluser = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.sql_serverpassword = New System.Windows.Forms.TextBox
        Me.sql_serveruser = New System.Windows.Forms.TextBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.sql_company = New System.Windows.Forms.TextBox
        Me.sql_accountname = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.sql_ipaddress = New System.Windows.Forms.TextBox
        Me.sql_servername = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.sql_databasename = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.sql_delete = New System.Windows.Forms.Button
        Me.sql_update = New System.Windows.Forms.Button
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.sql_header = New System.Windows.Forms.Label
        Me.Panel_access = New System.Windows.Forms.Panel
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.access_dbpassword = New System.Windows.Forms.TextBox
        Me.access_dbuser = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.access_serverpassword = New System.Windows.Forms.TextBox
        Me.access_serveruser = New System.Windows.Forms.TextBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.access_company = New System.Windows.Forms.TextBox
        Me.access_accountname = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.access_ipaddress = New System.Windows.Forms.TextBox
        Me.access_servername = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.access_databasepath = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.access_delete = New System.Windows.Forms.Button
        Me.access_update = New System.Windows.Forms.Button
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.access_header = New System.Windows.Forms.Label
        Me.MenuImage1 = New Chris.Beckett.MenuImageLib.MenuImage(Me.components)
        Me.access_transfer = New System.Windows.Forms.Button
        Me.access_rename = New System.Windows.Forms.Button
        Me.sql_rename = New System.Windows.Forms.Button
        Me.sql_transfer = New System.Windows.Forms.Button
        Me.remote_rename = New System.Windows.Forms.Button
        Me.remote_transfer = New System.Windows.Forms.Button
        Me.workstation_rename = New System.Windows.Forms.Button
        Me.workstation_transfer = New System.Windows.Forms.Button
        Me.network_rename = New System.Windows.Forms.Button
        Me.network_transfer = New System.Windows.Forms.Button
        Me.email_rename = New System.Windows.Forms.Button
        Me.email_transfer = New System.Windows.Forms.Button
        Me.web_rename = New System.Windows.Forms.Button
        Me.web_transfer = New System.Windows.Forms.Button
        Me.windows_rename = New System.Windows.Forms.Button
        Me.windows_transfer = New System.Windows.Forms.Button
        Me.server_rename = New System.Windows.Forms.Button
        Me.server_transfer = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel_email.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panel_network.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.panel_web.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.panel_windows.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.panel_server.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel_workstation.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel_remote.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel_sql.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Panel_access.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(806, 64)
        Me.Panel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(496, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 48)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Refresh Treeview"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(272, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 48)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "New Item..."
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 21.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 32)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "IP Keeper v1.0"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.Location = New System.Drawing.Point(384, 8)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(104, 48)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Options..."
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(670, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 48)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "About"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(734, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 48)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Exit"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ExplorerTree
        '
        Me.ExplorerTree.BackColor = System.Drawing.Color.White
        Me.ExplorerTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerTree.ImageList = Me.ImageList1
        Me.ExplorerTree.Location = New System.Drawing.Point(0, 64)
        Me.ExplorerTree.Name = "ExplorerTree"
        Me.ExplorerTree.Size = New System.Drawing.Size(240, 372)
        Me.ExplorerTree.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel_email
        '
        Me.Panel_email.Controls.Add(Me.email_rename)
        Me.Panel_email.Controls.Add(Me.email_transfer)
        Me.Panel_email.Controls.Add(Me.PictureBox3)
        Me.Panel_email.Controls.Add(Me.emailaccount_Delete)
        Me.Panel_email.Controls.Add(Me.emailaccount_update)
        Me.Panel_email.Controls.Add(Me.GroupBox3)
        Me.Panel_email.Controls.Add(Me.GroupBox2)
        Me.Panel_email.Controls.Add(Me.GroupBox1)
        Me.Panel_email.Controls.Add(Me.emailaccount_Header)
        Me.Panel_email.Location = New System.Drawing.Point(248, 72)
        Me.Panel_email.Name = "Panel_email"
        Me.Panel_email.Size = New System.Drawing.Size(560, 368)
        Me.Panel_email.TabIndex = 3
        Me.Panel_email.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'emailaccount_Delete
        '
        Me.emailaccount_Delete.Image = CType(resources.GetObject("emailaccount_Delete.Image"), System.Drawing.Image)
        Me.emailaccount_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.emailaccount_Delete.Location = New System.Drawing.Point(16, 336)
        Me.emailaccount_Delete.Name = "emailaccount_Delete"
        Me.emailaccount_Delete.Size = New System.Drawing.Size(80, 24)
        Me.emailaccount_Delete.TabIndex = 14
        Me.emailaccount_Delete.Text = "Delete"
        Me.emailaccount_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'emailaccount_update
        '
        Me.emailaccount_update.Image = CType(resources.GetObject("emailaccount_update.Image"), System.Drawing.Image)
        Me.emailaccount_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.emailaccount_update.Location = New System.Drawing.Point(472, 336)
        Me.emailaccount_update.Name = "emailaccount_update"
        Me.emailaccount_update.Size = New System.Drawing.Size(80, 24)
        Me.emailaccount_update.TabIndex = 13
        Me.emailaccount_update.Text = "Update"
        Me.emailaccount_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.emailaccount_password)
        Me.GroupBox3.Controls.Add(Me.emailaccount_user)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Secure Information"
        '
        'emailaccount_password
        '
        Me.emailaccount_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.emailaccount_password.Location = New System.Drawing.Point(88, 48)
        Me.emailaccount_password.Name = "emailaccount_password"
        Me.emailaccount_password.Size = New System.Drawing.Size(408, 20)
        Me.emailaccount_password.TabIndex = 5
        Me.emailaccount_password.Text = ""
        '
        'emailaccount_user
        '
        Me.emailaccount_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.emailaccount_user.Location = New System.Drawing.Point(88, 24)
        Me.emailaccount_user.Name = "emailaccount_user"
        Me.emailaccount_user.Size = New System.Drawing.Size(408, 20)
        Me.emailaccount_user.TabIndex = 4
        Me.emailaccount_user.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Password"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "User Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.emailaccount_emailaddress)
        Me.GroupBox2.Controls.Add(Me.emailaccount_accountname)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "General Information"
        '
        'emailaccount_emailaddress
        '
        Me.emailaccount_emailaddress.Location = New System.Drawing.Point(104, 48)
        Me.emailaccount_emailaddress.Name = "emailaccount_emailaddress"
        Me.emailaccount_emailaddress.Size = New System.Drawing.Size(432, 20)
        Me.emailaccount_emailaddress.TabIndex = 4
        Me.emailaccount_emailaddress.Text = ""
        '
        'emailaccount_accountname
        '
        Me.emailaccount_accountname.Location = New System.Drawing.Point(104, 24)
        Me.emailaccount_accountname.Name = "emailaccount_accountname"
        Me.emailaccount_accountname.Size = New System.Drawing.Size(432, 20)
        Me.emailaccount_accountname.TabIndex = 3
        Me.emailaccount_accountname.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Email Address"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Account Name"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.emailaccount_smtpport)
        Me.GroupBox1.Controls.Add(Me.emailaccount_popport)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.emailaccount_exchange)
        Me.GroupBox1.Controls.Add(Me.emailaccount_smtp)
        Me.GroupBox1.Controls.Add(Me.emailaccount_pop)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mail Server Information"
        '
        'emailaccount_smtpport
        '
        Me.emailaccount_smtpport.Location = New System.Drawing.Point(480, 48)
        Me.emailaccount_smtpport.Name = "emailaccount_smtpport"
        Me.emailaccount_smtpport.Size = New System.Drawing.Size(56, 20)
        Me.emailaccount_smtpport.TabIndex = 11
        Me.emailaccount_smtpport.Text = ""
        '
        'emailaccount_popport
        '
        Me.emailaccount_popport.Location = New System.Drawing.Point(480, 24)
        Me.emailaccount_popport.Name = "emailaccount_popport"
        Me.emailaccount_popport.Size = New System.Drawing.Size(56, 20)
        Me.emailaccount_popport.TabIndex = 10
        Me.emailaccount_popport.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(440, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Port"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(440, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Port"
        '
        'emailaccount_exchange
        '
        Me.emailaccount_exchange.Location = New System.Drawing.Point(176, 72)
        Me.emailaccount_exchange.Name = "emailaccount_exchange"
        Me.emailaccount_exchange.Size = New System.Drawing.Size(360, 20)
        Me.emailaccount_exchange.TabIndex = 7
        Me.emailaccount_exchange.Text = ""
        '
        'emailaccount_smtp
        '
        Me.emailaccount_smtp.Location = New System.Drawing.Point(176, 48)
        Me.emailaccount_smtp.Name = "emailaccount_smtp"
        Me.emailaccount_smtp.Size = New System.Drawing.Size(256, 20)
        Me.emailaccount_smtp.TabIndex = 6
        Me.emailaccount_smtp.Text = ""
        '
        'emailaccount_pop
        '
        Me.emailaccount_pop.Location = New System.Drawing.Point(176, 24)
        Me.emailaccount_pop.Name = "emailaccount_pop"
        Me.emailaccount_pop.Size = New System.Drawing.Size(256, 20)
        Me.emailaccount_pop.TabIndex = 5
        Me.emailaccount_pop.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Outgoing Mail Server (SMTP)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Incomming Mail Server (POP)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Exchange Server Name / IP"
        '
        'emailaccount_Header
        '
        Me.emailaccount_Header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailaccount_Header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.emailaccount_Header.Location = New System.Drawing.Point(48, 8)
        Me.emailaccount_Header.Name = "emailaccount_Header"
        Me.emailaccount_Header.Size = New System.Drawing.Size(480, 24)
        Me.emailaccount_Header.TabIndex = 9
        Me.emailaccount_Header.Text = "Email Account"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Gray
        Me.Splitter1.Location = New System.Drawing.Point(240, 64)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 372)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'panel_network
        '
        Me.panel_network.Controls.Add(Me.network_rename)
        Me.panel_network.Controls.Add(Me.network_transfer)
        Me.panel_network.Controls.Add(Me.network_delete)
        Me.panel_network.Controls.Add(Me.network_update)
        Me.panel_network.Controls.Add(Me.PictureBox4)
        Me.panel_network.Controls.Add(Me.network_header)
        Me.panel_network.Controls.Add(Me.GroupBox4)
        Me.panel_network.Controls.Add(Me.GroupBox5)
        Me.panel_network.Controls.Add(Me.GroupBox9)
        Me.panel_network.Location = New System.Drawing.Point(248, 72)
        Me.panel_network.Name = "panel_network"
        Me.panel_network.Size = New System.Drawing.Size(560, 368)
        Me.panel_network.TabIndex = 5
        Me.panel_network.Visible = False
        '
        'network_delete
        '
        Me.network_delete.Image = CType(resources.GetObject("network_delete.Image"), System.Drawing.Image)
        Me.network_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.network_delete.Location = New System.Drawing.Point(16, 336)
        Me.network_delete.Name = "network_delete"
        Me.network_delete.Size = New System.Drawing.Size(80, 24)
        Me.network_delete.TabIndex = 19
        Me.network_delete.Text = "Delete"
        Me.network_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'network_update
        '
        Me.network_update.Image = CType(resources.GetObject("network_update.Image"), System.Drawing.Image)
        Me.network_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.network_update.Location = New System.Drawing.Point(472, 336)
        Me.network_update.Name = "network_update"
        Me.network_update.Size = New System.Drawing.Size(80, 24)
        Me.network_update.TabIndex = 18
        Me.network_update.Text = "Update"
        Me.network_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'network_header
        '
        Me.network_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.network_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.network_header.Location = New System.Drawing.Point(64, 8)
        Me.network_header.Name = "network_header"
        Me.network_header.Size = New System.Drawing.Size(464, 24)
        Me.network_header.TabIndex = 16
        Me.network_header.Text = "Network Account"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.network_password)
        Me.GroupBox4.Controls.Add(Me.network_user)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Secure Information"
        '
        'network_password
        '
        Me.network_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.network_password.Location = New System.Drawing.Point(88, 48)
        Me.network_password.Name = "network_password"
        Me.network_password.Size = New System.Drawing.Size(408, 20)
        Me.network_password.TabIndex = 10
        Me.network_password.Text = ""
        '
        'network_user
        '
        Me.network_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.network_user.Location = New System.Drawing.Point(88, 24)
        Me.network_user.Name = "network_user"
        Me.network_user.Size = New System.Drawing.Size(408, 20)
        Me.network_user.TabIndex = 9
        Me.network_user.TabStop = False
        Me.network_user.Text = ""
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox5.TabIndex = 2
        Me.PictureBox5.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Password"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "User Name"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.network_company)
        Me.GroupBox5.Controls.Add(Me.network_accountname)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "General Information"
        '
        'network_company
        '
        Me.network_company.Location = New System.Drawing.Point(104, 48)
        Me.network_company.Name = "network_company"
        Me.network_company.Size = New System.Drawing.Size(432, 20)
        Me.network_company.TabIndex = 3
        Me.network_company.Text = ""
        '
        'network_accountname
        '
        Me.network_accountname.Location = New System.Drawing.Point(104, 24)
        Me.network_accountname.Name = "network_accountname"
        Me.network_accountname.Size = New System.Drawing.Size(432, 20)
        Me.network_accountname.TabIndex = 2
        Me.network_accountname.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Company"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Account Name"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.network_accounttype)
        Me.GroupBox9.Controls.Add(Me.network_activedirectory)
        Me.GroupBox9.Controls.Add(Me.network_domain)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Domain / Account Information"
        '
        'network_accounttype
        '
        Me.network_accounttype.Location = New System.Drawing.Point(176, 72)
        Me.network_accounttype.Name = "network_accounttype"
        Me.network_accounttype.Size = New System.Drawing.Size(360, 20)
        Me.network_accounttype.TabIndex = 8
        Me.network_accounttype.Text = ""
        '
        'network_activedirectory
        '
        Me.network_activedirectory.Location = New System.Drawing.Point(176, 48)
        Me.network_activedirectory.Name = "network_activedirectory"
        Me.network_activedirectory.Size = New System.Drawing.Size(360, 20)
        Me.network_activedirectory.TabIndex = 6
        Me.network_activedirectory.Text = ""
        '
        'network_domain
        '
        Me.network_domain.Location = New System.Drawing.Point(176, 24)
        Me.network_domain.Name = "network_domain"
        Me.network_domain.Size = New System.Drawing.Size(360, 20)
        Me.network_domain.TabIndex = 4
        Me.network_domain.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Active Directory"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(184, 16)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Domain"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 16)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Account Type"
        '
        'panel_web
        '
        Me.panel_web.Controls.Add(Me.web_rename)
        Me.panel_web.Controls.Add(Me.web_transfer)
        Me.panel_web.Controls.Add(Me.GroupBox7)
        Me.panel_web.Controls.Add(Me.GroupBox8)
        Me.panel_web.Controls.Add(Me.GroupBox12)
        Me.panel_web.Controls.Add(Me.web_delete)
        Me.panel_web.Controls.Add(Me.web_update)
        Me.panel_web.Controls.Add(Me.PictureBox7)
        Me.panel_web.Controls.Add(Me.web_header)
        Me.panel_web.Location = New System.Drawing.Point(248, 72)
        Me.panel_web.Name = "panel_web"
        Me.panel_web.Size = New System.Drawing.Size(560, 368)
        Me.panel_web.TabIndex = 20
        Me.panel_web.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.web_password)
        Me.GroupBox7.Controls.Add(Me.web_user)
        Me.GroupBox7.Controls.Add(Me.PictureBox8)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox7.TabIndex = 22
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Secure Information"
        '
        'web_password
        '
        Me.web_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.web_password.Location = New System.Drawing.Point(88, 48)
        Me.web_password.Name = "web_password"
        Me.web_password.Size = New System.Drawing.Size(408, 20)
        Me.web_password.TabIndex = 10
        Me.web_password.Text = ""
        '
        'web_user
        '
        Me.web_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.web_user.Location = New System.Drawing.Point(88, 24)
        Me.web_user.Name = "web_user"
        Me.web_user.Size = New System.Drawing.Size(408, 20)
        Me.web_user.TabIndex = 9
        Me.web_user.TabStop = False
        Me.web_user.Text = ""
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox8.TabIndex = 2
        Me.PictureBox8.TabStop = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Password"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "User Name"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.web_accountname)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(544, 56)
        Me.GroupBox8.TabIndex = 21
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "General Information"
        '
        'web_accountname
        '
        Me.web_accountname.Location = New System.Drawing.Point(104, 24)
        Me.web_accountname.Name = "web_accountname"
        Me.web_accountname.Size = New System.Drawing.Size(432, 20)
        Me.web_accountname.TabIndex = 2
        Me.web_accountname.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 16)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Account Name"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.web_url3)
        Me.GroupBox12.Controls.Add(Me.web_url2)
        Me.GroupBox12.Controls.Add(Me.web_url1)
        Me.GroupBox12.Controls.Add(Me.Label29)
        Me.GroupBox12.Controls.Add(Me.Label30)
        Me.GroupBox12.Controls.Add(Me.Label31)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox12.TabIndex = 20
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "URL Information"
        '
        'web_url3
        '
        Me.web_url3.Location = New System.Drawing.Point(72, 72)
        Me.web_url3.Name = "web_url3"
        Me.web_url3.Size = New System.Drawing.Size(464, 20)
        Me.web_url3.TabIndex = 8
        Me.web_url3.Text = ""
        '
        'web_url2
        '
        Me.web_url2.Location = New System.Drawing.Point(72, 48)
        Me.web_url2.Name = "web_url2"
        Me.web_url2.Size = New System.Drawing.Size(464, 20)
        Me.web_url2.TabIndex = 6
        Me.web_url2.Text = ""
        '
        'web_url1
        '
        Me.web_url1.Location = New System.Drawing.Point(72, 24)
        Me.web_url1.Name = "web_url1"
        Me.web_url1.Size = New System.Drawing.Size(464, 20)
        Me.web_url1.TabIndex = 4
        Me.web_url1.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(16, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 16)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "URL #2"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(184, 16)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "URL #1"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(16, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "URL #3"
        '
        'web_delete
        '
        Me.web_delete.Image = CType(resources.GetObject("web_delete.Image"), System.Drawing.Image)
        Me.web_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.web_delete.Location = New System.Drawing.Point(16, 336)
        Me.web_delete.Name = "web_delete"
        Me.web_delete.Size = New System.Drawing.Size(80, 24)
        Me.web_delete.TabIndex = 19
        Me.web_delete.Text = "Delete"
        Me.web_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'web_update
        '
        Me.web_update.Image = CType(resources.GetObject("web_update.Image"), System.Drawing.Image)
        Me.web_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.web_update.Location = New System.Drawing.Point(472, 336)
        Me.web_update.Name = "web_update"
        Me.web_update.Size = New System.Drawing.Size(80, 24)
        Me.web_update.TabIndex = 18
        Me.web_update.Text = "Update"
        Me.web_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.TabIndex = 17
        Me.PictureBox7.TabStop = False
        '
        'web_header
        '
        Me.web_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.web_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.web_header.Location = New System.Drawing.Point(64, 8)
        Me.web_header.Name = "web_header"
        Me.web_header.Size = New System.Drawing.Size(464, 24)
        Me.web_header.TabIndex = 16
        Me.web_header.Text = "Web Account"
        '
        'panel_windows
        '
        Me.panel_windows.Controls.Add(Me.windows_rename)
        Me.panel_windows.Controls.Add(Me.windows_transfer)
        Me.panel_windows.Controls.Add(Me.GroupBox10)
        Me.panel_windows.Controls.Add(Me.GroupBox11)
        Me.panel_windows.Controls.Add(Me.GroupBox15)
        Me.panel_windows.Controls.Add(Me.windows_delete)
        Me.panel_windows.Controls.Add(Me.windows_update)
        Me.panel_windows.Controls.Add(Me.PictureBox9)
        Me.panel_windows.Controls.Add(Me.windows_header)
        Me.panel_windows.Location = New System.Drawing.Point(248, 72)
        Me.panel_windows.Name = "panel_windows"
        Me.panel_windows.Size = New System.Drawing.Size(560, 368)
        Me.panel_windows.TabIndex = 20
        Me.panel_windows.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.windows_password)
        Me.GroupBox10.Controls.Add(Me.windows_user)
        Me.GroupBox10.Controls.Add(Me.PictureBox10)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 244)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox10.TabIndex = 22
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Secure Information"
        '
        'windows_password
        '
        Me.windows_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.windows_password.Location = New System.Drawing.Point(88, 48)
        Me.windows_password.Name = "windows_password"
        Me.windows_password.Size = New System.Drawing.Size(408, 20)
        Me.windows_password.TabIndex = 10
        Me.windows_password.Text = ""
        '
        'windows_user
        '
        Me.windows_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.windows_user.Location = New System.Drawing.Point(88, 24)
        Me.windows_user.Name = "windows_user"
        Me.windows_user.Size = New System.Drawing.Size(408, 20)
        Me.windows_user.TabIndex = 9
        Me.windows_user.TabStop = False
        Me.windows_user.Text = ""
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox10.TabIndex = 2
        Me.PictureBox10.TabStop = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Password"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "User Name"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.windows_company)
        Me.GroupBox11.Controls.Add(Me.windows_accountname)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 44)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox11.TabIndex = 21
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "General Information"
        '
        'windows_company
        '
        Me.windows_company.Location = New System.Drawing.Point(104, 48)
        Me.windows_company.Name = "windows_company"
        Me.windows_company.Size = New System.Drawing.Size(432, 20)
        Me.windows_company.TabIndex = 3
        Me.windows_company.Text = ""
        '
        'windows_accountname
        '
        Me.windows_accountname.Location = New System.Drawing.Point(104, 24)
        Me.windows_accountname.Name = "windows_accountname"
        Me.windows_accountname.Size = New System.Drawing.Size(432, 20)
        Me.windows_accountname.TabIndex = 2
        Me.windows_accountname.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, 16)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Company"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(16, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 16)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Account Name"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.windows_domain)
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Controls.Add(Me.windows_ipaddress2)
        Me.GroupBox15.Controls.Add(Me.windows_ipaddress1)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.Controls.Add(Me.windows_accounttype)
        Me.GroupBox15.Controls.Add(Me.windows_activedirectory)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 132)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox15.TabIndex = 20
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Domain / Account Information"
        '
        'windows_domain
        '
        Me.windows_domain.Location = New System.Drawing.Point(112, 48)
        Me.windows_domain.Name = "windows_domain"
        Me.windows_domain.Size = New System.Drawing.Size(168, 20)
        Me.windows_domain.TabIndex = 16
        Me.windows_domain.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(16, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 16)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "Domain"
        '
        'windows_ipaddress2
        '
        Me.windows_ipaddress2.Location = New System.Drawing.Point(368, 72)
        Me.windows_ipaddress2.Name = "windows_ipaddress2"
        Me.windows_ipaddress2.Size = New System.Drawing.Size(168, 20)
        Me.windows_ipaddress2.TabIndex = 14
        Me.windows_ipaddress2.Text = ""
        '
        'windows_ipaddress1
        '
        Me.windows_ipaddress1.Location = New System.Drawing.Point(112, 72)
        Me.windows_ipaddress1.Name = "windows_ipaddress1"
        Me.windows_ipaddress1.Size = New System.Drawing.Size(168, 20)
        Me.windows_ipaddress1.TabIndex = 12
        Me.windows_ipaddress1.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(288, 80)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 16)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "IP Address #2"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 16)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = "IP Address #1"
        '
        'windows_accounttype
        '
        Me.windows_accounttype.Location = New System.Drawing.Point(368, 48)
        Me.windows_accounttype.Name = "windows_accounttype"
        Me.windows_accounttype.Size = New System.Drawing.Size(168, 20)
        Me.windows_accounttype.TabIndex = 8
        Me.windows_accounttype.Text = ""
        '
        'windows_activedirectory
        '
        Me.windows_activedirectory.Location = New System.Drawing.Point(112, 24)
        Me.windows_activedirectory.Name = "windows_activedirectory"
        Me.windows_activedirectory.Size = New System.Drawing.Size(424, 20)
        Me.windows_activedirectory.TabIndex = 6
        Me.windows_activedirectory.Text = ""
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(88, 16)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Active Directory"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(288, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 16)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Account Type"
        '
        'windows_delete
        '
        Me.windows_delete.Image = CType(resources.GetObject("windows_delete.Image"), System.Drawing.Image)
        Me.windows_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.windows_delete.Location = New System.Drawing.Point(16, 336)
        Me.windows_delete.Name = "windows_delete"
        Me.windows_delete.Size = New System.Drawing.Size(80, 24)
        Me.windows_delete.TabIndex = 19
        Me.windows_delete.Text = "Delete"
        Me.windows_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'windows_update
        '
        Me.windows_update.Image = CType(resources.GetObject("windows_update.Image"), System.Drawing.Image)
        Me.windows_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.windows_update.Location = New System.Drawing.Point(472, 336)
        Me.windows_update.Name = "windows_update"
        Me.windows_update.Size = New System.Drawing.Size(80, 24)
        Me.windows_update.TabIndex = 18
        Me.windows_update.Text = "Update"
        Me.windows_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.TabIndex = 17
        Me.PictureBox9.TabStop = False
        '
        'windows_header
        '
        Me.windows_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.windows_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.windows_header.Location = New System.Drawing.Point(64, 8)
        Me.windows_header.Name = "windows_header"
        Me.windows_header.Size = New System.Drawing.Size(464, 24)
        Me.windows_header.TabIndex = 16
        Me.windows_header.Text = "Windows Account"
        '
        'panel_server
        '
        Me.panel_server.Controls.Add(Me.server_rename)
        Me.panel_server.Controls.Add(Me.server_transfer)
        Me.panel_server.Controls.Add(Me.GroupBox6)
        Me.panel_server.Controls.Add(Me.GroupBox16)
        Me.panel_server.Controls.Add(Me.GroupBox17)
        Me.panel_server.Controls.Add(Me.server_delete)
        Me.panel_server.Controls.Add(Me.server_update)
        Me.panel_server.Controls.Add(Me.PictureBox6)
        Me.panel_server.Controls.Add(Me.server_header)
        Me.panel_server.Location = New System.Drawing.Point(248, 72)
        Me.panel_server.Name = "panel_server"
        Me.panel_server.Size = New System.Drawing.Size(560, 368)
        Me.panel_server.TabIndex = 20
        Me.panel_server.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.server_password)
        Me.GroupBox6.Controls.Add(Me.server_user)
        Me.GroupBox6.Controls.Add(Me.PictureBox11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 244)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Secure Information"
        '
        'server_password
        '
        Me.server_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.server_password.Location = New System.Drawing.Point(88, 48)
        Me.server_password.Name = "server_password"
        Me.server_password.Size = New System.Drawing.Size(408, 20)
        Me.server_password.TabIndex = 10
        Me.server_password.Text = ""
        '
        'server_user
        '
        Me.server_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.server_user.Location = New System.Drawing.Point(88, 24)
        Me.server_user.Name = "server_user"
        Me.server_user.Size = New System.Drawing.Size(408, 20)
        Me.server_user.TabIndex = 9
        Me.server_user.TabStop = False
        Me.server_user.Text = ""
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox11.TabIndex = 2
        Me.PictureBox11.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Password"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "User Name"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.server_company)
        Me.GroupBox16.Controls.Add(Me.server_accountname)
        Me.GroupBox16.Controls.Add(Me.Label14)
        Me.GroupBox16.Controls.Add(Me.Label15)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 44)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox16.TabIndex = 21
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "General Information"
        '
        'server_company
        '
        Me.server_company.Location = New System.Drawing.Point(104, 48)
        Me.server_company.Name = "server_company"
        Me.server_company.Size = New System.Drawing.Size(432, 20)
        Me.server_company.TabIndex = 3
        Me.server_company.Text = ""
        '
        'server_accountname
        '
        Me.server_accountname.Location = New System.Drawing.Point(104, 24)
        Me.server_accountname.Name = "server_accountname"
        Me.server_accountname.Size = New System.Drawing.Size(432, 20)
        Me.server_accountname.TabIndex = 2
        Me.server_accountname.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Company"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Account Name"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.server_domain)
        Me.GroupBox17.Controls.Add(Me.Label18)
        Me.GroupBox17.Controls.Add(Me.server_ipaddress2)
        Me.GroupBox17.Controls.Add(Me.server_ipaddress1)
        Me.GroupBox17.Controls.Add(Me.Label19)
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.server_accounttype)
        Me.GroupBox17.Controls.Add(Me.server_activedirectory)
        Me.GroupBox17.Controls.Add(Me.Label44)
        Me.GroupBox17.Controls.Add(Me.Label45)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 132)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox17.TabIndex = 20
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Domain / Account Information"
        '
        'server_domain
        '
        Me.server_domain.Location = New System.Drawing.Point(112, 48)
        Me.server_domain.Name = "server_domain"
        Me.server_domain.Size = New System.Drawing.Size(168, 20)
        Me.server_domain.TabIndex = 16
        Me.server_domain.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Domain"
        '
        'server_ipaddress2
        '
        Me.server_ipaddress2.Location = New System.Drawing.Point(368, 72)
        Me.server_ipaddress2.Name = "server_ipaddress2"
        Me.server_ipaddress2.Size = New System.Drawing.Size(168, 20)
        Me.server_ipaddress2.TabIndex = 14
        Me.server_ipaddress2.Text = ""
        '
        'server_ipaddress1
        '
        Me.server_ipaddress1.Location = New System.Drawing.Point(112, 72)
        Me.server_ipaddress1.Name = "server_ipaddress1"
        Me.server_ipaddress1.Size = New System.Drawing.Size(168, 20)
        Me.server_ipaddress1.TabIndex = 12
        Me.server_ipaddress1.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(288, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "IP Address #2"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(16, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "IP Address #1"
        '
        'server_accounttype
        '
        Me.server_accounttype.Location = New System.Drawing.Point(368, 48)
        Me.server_accounttype.Name = "server_accounttype"
        Me.server_accounttype.Size = New System.Drawing.Size(168, 20)
        Me.server_accounttype.TabIndex = 8
        Me.server_accounttype.Text = ""
        '
        'server_activedirectory
        '
        Me.server_activedirectory.Location = New System.Drawing.Point(112, 24)
        Me.server_activedirectory.Name = "server_activedirectory"
        Me.server_activedirectory.Size = New System.Drawing.Size(424, 20)
        Me.server_activedirectory.TabIndex = 6
        Me.server_activedirectory.Text = ""
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 16)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Active Directory"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(288, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 16)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Account Type"
        '
        'server_delete
        '
        Me.server_delete.Image = CType(resources.GetObject("server_delete.Image"), System.Drawing.Image)
        Me.server_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.server_delete.Location = New System.Drawing.Point(16, 336)
        Me.server_delete.Name = "server_delete"
        Me.server_delete.Size = New System.Drawing.Size(80, 24)
        Me.server_delete.TabIndex = 19
        Me.server_delete.Text = "Delete"
        Me.server_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'server_update
        '
        Me.server_update.Image = CType(resources.GetObject("server_update.Image"), System.Drawing.Image)
        Me.server_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.server_update.Location = New System.Drawing.Point(472, 336)
        Me.server_update.Name = "server_update"
        Me.server_update.Size = New System.Drawing.Size(80, 24)
        Me.server_update.TabIndex = 18
        Me.server_update.Text = "Update"
        Me.server_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.TabIndex = 17
        Me.PictureBox6.TabStop = False
        '
        'server_header
        '
        Me.server_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.server_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.server_header.Location = New System.Drawing.Point(64, 8)
        Me.server_header.Name = "server_header"
        Me.server_header.Size = New System.Drawing.Size(464, 24)
        Me.server_header.TabIndex = 16
        Me.server_header.Text = "Server Account"
        '
        'Panel_workstation
        '
        Me.Panel_workstation.Controls.Add(Me.GroupBox18)
        Me.Panel_workstation.Controls.Add(Me.GroupBox19)
        Me.Panel_workstation.Controls.Add(Me.GroupBox20)
        Me.Panel_workstation.Controls.Add(Me.workstation_delete)
        Me.Panel_workstation.Controls.Add(Me.workstation_update)
        Me.Panel_workstation.Controls.Add(Me.PictureBox13)
        Me.Panel_workstation.Controls.Add(Me.workstation_header)
        Me.Panel_workstation.Controls.Add(Me.workstation_rename)
        Me.Panel_workstation.Controls.Add(Me.workstation_transfer)
        Me.Panel_workstation.Location = New System.Drawing.Point(248, 72)
        Me.Panel_workstation.Name = "Panel_workstation"
        Me.Panel_workstation.Size = New System.Drawing.Size(560, 368)
        Me.Panel_workstation.TabIndex = 21
        Me.Panel_workstation.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.workstation_password)
        Me.GroupBox18.Controls.Add(Me.workstation_user)
        Me.GroupBox18.Controls.Add(Me.PictureBox12)
        Me.GroupBox18.Controls.Add(Me.Label47)
        Me.GroupBox18.Controls.Add(Me.Label48)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 244)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox18.TabIndex = 22
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Secure Information"
        '
        'workstation_password
        '
        Me.workstation_password.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.workstation_password.Location = New System.Drawing.Point(88, 48)
        Me.workstation_password.Name = "workstation_password"
        Me.workstation_password.Size = New System.Drawing.Size(408, 20)
        Me.workstation_password.TabIndex = 10
        Me.workstation_password.Text = ""
        '
        'workstation_user
        '
        Me.workstation_user.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.workstation_user.Location = New System.Drawing.Point(88, 24)
        Me.workstation_user.Name = "workstation_user"
        Me.workstation_user.Size = New System.Drawing.Size(408, 20)
        Me.workstation_user.TabIndex = 9
        Me.workstation_user.TabStop = False
        Me.workstation_user.Text = ""
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox12.TabIndex = 2
        Me.PictureBox12.TabStop = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 48)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 16)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Password"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(16, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 16)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "User Name"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.workstation_company)
        Me.GroupBox19.Controls.Add(Me.workstation_accountname)
        Me.GroupBox19.Controls.Add(Me.Label49)
        Me.GroupBox19.Controls.Add(Me.Label50)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 44)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox19.TabIndex = 21
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "General Information"
        '
        'workstation_company
        '
        Me.workstation_company.Location = New System.Drawing.Point(104, 48)
        Me.workstation_company.Name = "workstation_company"
        Me.workstation_company.Size = New System.Drawing.Size(432, 20)
        Me.workstation_company.TabIndex = 3
        Me.workstation_company.Text = ""
        '
        'workstation_accountname
        '
        Me.workstation_accountname.Location = New System.Drawing.Point(104, 24)
        Me.workstation_accountname.Name = "workstation_accountname"
        Me.workstation_accountname.Size = New System.Drawing.Size(432, 20)
        Me.workstation_accountname.TabIndex = 2
        Me.workstation_accountname.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 16)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "Company"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 16)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "Account Name"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.workstation_domain)
        Me.GroupBox20.Controls.Add(Me.Label51)
        Me.GroupBox20.Controls.Add(Me.workstation_ipaddress2)
        Me.GroupBox20.Controls.Add(Me.workstation_ipaddress1)
        Me.GroupBox20.Controls.Add(Me.Label52)
        Me.GroupBox20.Controls.Add(Me.Label53)
        Me.GroupBox20.Controls.Add(Me.workstation_accounttype)
        Me.GroupBox20.Controls.Add(Me.workstation_activedirectory)
        Me.GroupBox20.Controls.Add(Me.Label54)
        Me.GroupBox20.Controls.Add(Me.Label55)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 132)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox20.TabIndex = 20
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Domain / Account Information"
        '
        'workstation_domain
        '
        Me.workstation_domain.Location = New System.Drawing.Point(112, 48)
        Me.workstation_domain.Name = "workstation_domain"
        Me.workstation_domain.Size = New System.Drawing.Size(168, 20)
        Me.workstation_domain.TabIndex = 16
        Me.workstation_domain.Text = ""
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(16, 48)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 16)
        Me.Label51.TabIndex = 15
        Me.Label51.Text = "Domain"
        '
        'workstation_ipaddress2
        '
        Me.workstation_ipaddress2.Location = New System.Drawing.Point(368, 72)
        Me.workstation_ipaddress2.Name = "workstation_ipaddress2"
        Me.workstation_ipaddress2.Size = New System.Drawing.Size(168, 20)
        Me.workstation_ipaddress2.TabIndex = 14
        Me.workstation_ipaddress2.Text = ""
        '
        'workstation_ipaddress1
        '
        Me.workstation_ipaddress1.Location = New System.Drawing.Point(112, 72)
        Me.workstation_ipaddress1.Name = "workstation_ipaddress1"
        Me.workstation_ipaddress1.Size = New System.Drawing.Size(168, 20)
        Me.workstation_ipaddress1.TabIndex = 12
        Me.workstation_ipaddress1.Text = ""
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(288, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 16)
        Me.Label52.TabIndex = 11
        Me.Label52.Text = "IP Address #2"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(16, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 16)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "IP Address #1"
        '
        'workstation_accounttype
        '
        Me.workstation_accounttype.Location = New System.Drawing.Point(368, 48)
        Me.workstation_accounttype.Name = "workstation_accounttype"
        Me.workstation_accounttype.Size = New System.Drawing.Size(168, 20)
        Me.workstation_accounttype.TabIndex = 8
        Me.workstation_accounttype.Text = ""
        '
        'workstation_activedirectory
        '
        Me.workstation_activedirectory.Location = New System.Drawing.Point(112, 24)
        Me.workstation_activedirectory.Name = "workstation_activedirectory"
        Me.workstation_activedirectory.Size = New System.Drawing.Size(424, 20)
        Me.workstation_activedirectory.TabIndex = 6
        Me.workstation_activedirectory.Text = ""
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(16, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(88, 16)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Active Directory"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(288, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(80, 16)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "Account Type"
        '
        'workstation_delete
        '
        Me.workstation_delete.Image = CType(resources.GetObject("workstation_delete.Image"), System.Drawing.Image)
        Me.workstation_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.workstation_delete.Location = New System.Drawing.Point(16, 336)
        Me.workstation_delete.Name = "workstation_delete"
        Me.workstation_delete.Size = New System.Drawing.Size(80, 24)
        Me.workstation_delete.TabIndex = 19
        Me.workstation_delete.Text = "Delete"
        Me.workstation_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'workstation_update
        '
        Me.workstation_update.Image = CType(resources.GetObject("workstation_update.Image"), System.Drawing.Image)
        Me.workstation_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.workstation_update.Location = New System.Drawing.Point(472, 336)
        Me.workstation_update.Name = "workstation_update"
        Me.workstation_update.Size = New System.Drawing.Size(80, 24)
        Me.workstation_update.TabIndex = 18
        Me.workstation_update.Text = "Update"
        Me.workstation_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox13.TabIndex = 17
        Me.PictureBox13.TabStop = False
        '
        'workstation_header
        '
        Me.workstation_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workstation_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.workstation_header.Location = New System.Drawing.Point(64, 8)
        Me.workstation_header.Name = "workstation_header"
        Me.workstation_header.Size = New System.Drawing.Size(464, 24)
        Me.workstation_header.TabIndex = 16
        Me.workstation_header.Text = "Workstation Account"
        '
        'Panel_remote
        '
        Me.Panel_remote.Controls.Add(Me.remote_rename)
        Me.Panel_remote.Controls.Add(Me.remote_transfer)
        Me.Panel_remote.Controls.Add(Me.GroupBox21)
        Me.Panel_remote.Controls.Add(Me.GroupBox22)
        Me.Panel_remote.Controls.Add(Me.GroupBox23)
        Me.Panel_remote.Controls.Add(Me.remote_delete)
        Me.Panel_remote.Controls.Add(Me.remote_update)
        Me.Panel_remote.Controls.Add(Me.PictureBox15)
        Me.Panel_remote.Controls.Add(Me.remote_header)
        Me.Panel_remote.Location = New System.Drawing.Point(248, 72)
        Me.Panel_remote.Name = "Panel_remote"
        Me.Panel_remote.Size = New System.Drawing.Size(560, 368)
        Me.Panel_remote.TabIndex = 22
        Me.Panel_remote.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.remote_remotepassword)
        Me.GroupBox21.Controls.Add(Me.remote_remoteuser)
        Me.GroupBox21.Controls.Add(Me.Label61)
        Me.GroupBox21.Controls.Add(Me.Label65)
        Me.GroupBox21.Controls.Add(Me.remote_terminalpassword)
        Me.GroupBox21.Controls.Add(Me.remote_terminaluser)
        Me.GroupBox21.Controls.Add(Me.PictureBox14)
        Me.GroupBox21.Controls.Add(Me.Label57)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox21.TabIndex = 22
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Secure Information"
        '
        'remote_remotepassword
        '
        Me.remote_remotepassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.remote_remotepassword.Location = New System.Drawing.Point(352, 48)
        Me.remote_remotepassword.Name = "remote_remotepassword"
        Me.remote_remotepassword.Size = New System.Drawing.Size(136, 20)
        Me.remote_remotepassword.TabIndex = 14
        Me.remote_remotepassword.TabStop = False
        Me.remote_remotepassword.Text = ""
        '
        'remote_remoteuser
        '
        Me.remote_remoteuser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.remote_remoteuser.Location = New System.Drawing.Point(104, 48)
        Me.remote_remoteuser.Name = "remote_remoteuser"
        Me.remote_remoteuser.Size = New System.Drawing.Size(136, 20)
        Me.remote_remoteuser.TabIndex = 13
        Me.remote_remoteuser.TabStop = False
        Me.remote_remoteuser.Text = ""
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(248, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(104, 16)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Remote Password"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(16, 48)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 16)
        Me.Label65.TabIndex = 11
        Me.Label65.Text = "Remote User"
        '
        'remote_terminalpassword
        '
        Me.remote_terminalpassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.remote_terminalpassword.Location = New System.Drawing.Point(352, 24)
        Me.remote_terminalpassword.Name = "remote_terminalpassword"
        Me.remote_terminalpassword.Size = New System.Drawing.Size(136, 20)
        Me.remote_terminalpassword.TabIndex = 10
        Me.remote_terminalpassword.TabStop = False
        Me.remote_terminalpassword.Text = ""
        '
        'remote_terminaluser
        '
        Me.remote_terminaluser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.remote_terminaluser.Location = New System.Drawing.Point(104, 24)
        Me.remote_terminaluser.Name = "remote_terminaluser"
        Me.remote_terminaluser.Size = New System.Drawing.Size(136, 20)
        Me.remote_terminaluser.TabIndex = 9
        Me.remote_terminaluser.TabStop = False
        Me.remote_terminaluser.Text = ""
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox14.TabIndex = 2
        Me.PictureBox14.TabStop = False
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(248, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 16)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Terminal Password"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(16, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 16)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Terminal User"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.remote_company)
        Me.GroupBox22.Controls.Add(Me.remote_accountname)
        Me.GroupBox22.Controls.Add(Me.Label59)
        Me.GroupBox22.Controls.Add(Me.Label60)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox22.TabIndex = 21
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "General Information"
        '
        'remote_company
        '
        Me.remote_company.Location = New System.Drawing.Point(104, 48)
        Me.remote_company.Name = "remote_company"
        Me.remote_company.Size = New System.Drawing.Size(432, 20)
        Me.remote_company.TabIndex = 3
        Me.remote_company.Text = ""
        '
        'remote_accountname
        '
        Me.remote_accountname.Location = New System.Drawing.Point(104, 24)
        Me.remote_accountname.Name = "remote_accountname"
        Me.remote_accountname.Size = New System.Drawing.Size(432, 20)
        Me.remote_accountname.TabIndex = 2
        Me.remote_accountname.Text = ""
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(16, 48)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(96, 16)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "Company"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(16, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(96, 16)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "Account Name"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.remote_ipaddress2)
        Me.GroupBox23.Controls.Add(Me.remote_ipaddress1)
        Me.GroupBox23.Controls.Add(Me.Label62)
        Me.GroupBox23.Controls.Add(Me.Label63)
        Me.GroupBox23.Controls.Add(Me.remote_connectionapp)
        Me.GroupBox23.Controls.Add(Me.Label64)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox23.TabIndex = 20
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Connection Information"
        '
        'remote_ipaddress2
        '
        Me.remote_ipaddress2.Location = New System.Drawing.Point(368, 48)
        Me.remote_ipaddress2.Name = "remote_ipaddress2"
        Me.remote_ipaddress2.Size = New System.Drawing.Size(168, 20)
        Me.remote_ipaddress2.TabIndex = 14
        Me.remote_ipaddress2.Text = ""
        '
        'remote_ipaddress1
        '
        Me.remote_ipaddress1.Location = New System.Drawing.Point(112, 48)
        Me.remote_ipaddress1.Name = "remote_ipaddress1"
        Me.remote_ipaddress1.Size = New System.Drawing.Size(168, 20)
        Me.remote_ipaddress1.TabIndex = 12
        Me.remote_ipaddress1.Text = ""
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(288, 56)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(80, 16)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "IP Address #2"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(16, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(80, 16)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "IP Address #1"
        '
        'remote_connectionapp
        '
        Me.remote_connectionapp.Location = New System.Drawing.Point(112, 24)
        Me.remote_connectionapp.Name = "remote_connectionapp"
        Me.remote_connectionapp.Size = New System.Drawing.Size(424, 20)
        Me.remote_connectionapp.TabIndex = 6
        Me.remote_connectionapp.Text = ""
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 24)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(88, 16)
        Me.Label64.TabIndex = 4
        Me.Label64.Text = "Connection App"
        '
        'remote_delete
        '
        Me.remote_delete.Image = CType(resources.GetObject("remote_delete.Image"), System.Drawing.Image)
        Me.remote_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.remote_delete.Location = New System.Drawing.Point(16, 336)
        Me.remote_delete.Name = "remote_delete"
        Me.remote_delete.Size = New System.Drawing.Size(80, 24)
        Me.remote_delete.TabIndex = 19
        Me.remote_delete.Text = "Delete"
        Me.remote_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'remote_update
        '
        Me.remote_update.Image = CType(resources.GetObject("remote_update.Image"), System.Drawing.Image)
        Me.remote_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.remote_update.Location = New System.Drawing.Point(472, 336)
        Me.remote_update.Name = "remote_update"
        Me.remote_update.Size = New System.Drawing.Size(80, 24)
        Me.remote_update.TabIndex = 18
        Me.remote_update.Text = "Update"
        Me.remote_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15.TabIndex = 17
        Me.PictureBox15.TabStop = False
        '
        'remote_header
        '
        Me.remote_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remote_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.remote_header.Location = New System.Drawing.Point(64, 8)
        Me.remote_header.Name = "remote_header"
        Me.remote_header.Size = New System.Drawing.Size(464, 24)
        Me.remote_header.TabIndex = 16
        Me.remote_header.Text = "Remote Account"
        '
        'Panel_sql
        '
        Me.Panel_sql.Controls.Add(Me.sql_rename)
        Me.Panel_sql.Controls.Add(Me.sql_transfer)
        Me.Panel_sql.Controls.Add(Me.GroupBox24)
        Me.Panel_sql.Controls.Add(Me.GroupBox25)
        Me.Panel_sql.Controls.Add(Me.GroupBox26)
        Me.Panel_sql.Controls.Add(Me.sql_delete)
        Me.Panel_sql.Controls.Add(Me.sql_update)
        Me.Panel_sql.Controls.Add(Me.PictureBox17)
        Me.Panel_sql.Controls.Add(Me.sql_header)
        Me.Panel_sql.Location = New System.Drawing.Point(248, 72)
        Me.Panel_sql.Name = "Panel_sql"
        Me.Panel_sql.Size = New System.Drawing.Size(560, 368)
        Me.Panel_sql.TabIndex = 23
        Me.Panel_sql.Visible = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.sql_sqlpassword)
        Me.GroupBox24.Controls.Add(Me.sql_sqluser)
        Me.GroupBox24.Controls.Add(Me.Label67)
        Me.GroupBox24.Controls.Add(Me.Label68)
        Me.GroupBox24.Controls.Add(Me.sql_serverpassword)
        Me.GroupBox24.Controls.Add(Me.sql_serveruser)
        Me.GroupBox24.Controls.Add(Me.PictureBox16)
        Me.GroupBox24.Controls.Add(Me.Label69)
        Me.GroupBox24.Controls.Add(Me.Label70)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox24.TabIndex = 22
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Secure Information"
        '
        'sql_sqlpassword
        '
        Me.sql_sqlpassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.sql_sqlpassword.Location = New System.Drawing.Point(352, 48)
        Me.sql_sqlpassword.Name = "sql_sqlpassword"
        Me.sql_sqlpassword.Size = New System.Drawing.Size(136, 20)
        Me.sql_sqlpassword.TabIndex = 14
        Me.sql_sqlpassword.TabStop = False
        Me.sql_sqlpassword.Text = ""
        '
        'sql_sqluser
        '
        Me.sql_sqluser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.sql_sqluser.Location = New System.Drawing.Point(104, 48)
        Me.sql_sqluser.Name = "sql_sqluser"
        Me.sql_sqluser.Size = New System.Drawing.Size(136, 20)
        Me.sql_sqluser.TabIndex = 13
        Me.sql_sqluser.TabStop = False
        Me.sql_sqluser.Text = ""
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(248, 48)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(104, 16)
        Me.Label67.TabIndex = 12
        Me.Label67.Text = "SQL Password"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(16, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(80, 16)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "SQL User"
        '
        'sql_serverpassword
        '
        Me.sql_serverpassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.sql_serverpassword.Location = New System.Drawing.Point(352, 24)
        Me.sql_serverpassword.Name = "sql_serverpassword"
        Me.sql_serverpassword.Size = New System.Drawing.Size(136, 20)
        Me.sql_serverpassword.TabIndex = 10
        Me.sql_serverpassword.TabStop = False
        Me.sql_serverpassword.Text = ""
        '
        'sql_serveruser
        '
        Me.sql_serveruser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.sql_serveruser.Location = New System.Drawing.Point(104, 24)
        Me.sql_serveruser.Name = "sql_serveruser"
        Me.sql_serveruser.Size = New System.Drawing.Size(136, 20)
        Me.sql_serveruser.TabIndex = 9
        Me.sql_serveruser.TabStop = False
        Me.sql_serveruser.Text = ""
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox16.TabIndex = 2
        Me.PictureBox16.TabStop = False
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(248, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(104, 16)
        Me.Label69.TabIndex = 1
        Me.Label69.Text = "Server Password"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(16, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(80, 16)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Server User"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.sql_company)
        Me.GroupBox25.Controls.Add(Me.sql_accountname)
        Me.GroupBox25.Controls.Add(Me.Label71)
        Me.GroupBox25.Controls.Add(Me.Label72)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox25.TabIndex = 21
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "General Information"
        '
        'sql_company
        '
        Me.sql_company.Location = New System.Drawing.Point(104, 48)
        Me.sql_company.Name = "sql_company"
        Me.sql_company.Size = New System.Drawing.Size(432, 20)
        Me.sql_company.TabIndex = 3
        Me.sql_company.Text = ""
        '
        'sql_accountname
        '
        Me.sql_accountname.Location = New System.Drawing.Point(104, 24)
        Me.sql_accountname.Name = "sql_accountname"
        Me.sql_accountname.Size = New System.Drawing.Size(432, 20)
        Me.sql_accountname.TabIndex = 2
        Me.sql_accountname.Text = ""
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(16, 48)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(96, 16)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "Company"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 24)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(96, 16)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = "Account Name"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.sql_ipaddress)
        Me.GroupBox26.Controls.Add(Me.sql_servername)
        Me.GroupBox26.Controls.Add(Me.Label73)
        Me.GroupBox26.Controls.Add(Me.Label74)
        Me.GroupBox26.Controls.Add(Me.sql_databasename)
        Me.GroupBox26.Controls.Add(Me.Label75)
        Me.GroupBox26.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox26.TabIndex = 20
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Connection Information"
        '
        'sql_ipaddress
        '
        Me.sql_ipaddress.Location = New System.Drawing.Point(368, 16)
        Me.sql_ipaddress.Name = "sql_ipaddress"
        Me.sql_ipaddress.Size = New System.Drawing.Size(168, 20)
        Me.sql_ipaddress.TabIndex = 14
        Me.sql_ipaddress.Text = ""
        '
        'sql_servername
        '
        Me.sql_servername.Location = New System.Drawing.Point(112, 16)
        Me.sql_servername.Name = "sql_servername"
        Me.sql_servername.Size = New System.Drawing.Size(168, 20)
        Me.sql_servername.TabIndex = 12
        Me.sql_servername.Text = ""
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(296, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(64, 16)
        Me.Label73.TabIndex = 11
        Me.Label73.Text = "IP Address"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(16, 24)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(80, 16)
        Me.Label74.TabIndex = 10
        Me.Label74.Text = "Server Name"
        '
        'sql_databasename
        '
        Me.sql_databasename.Location = New System.Drawing.Point(112, 48)
        Me.sql_databasename.Name = "sql_databasename"
        Me.sql_databasename.Size = New System.Drawing.Size(424, 20)
        Me.sql_databasename.TabIndex = 6
        Me.sql_databasename.Text = ""
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(16, 48)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(88, 16)
        Me.Label75.TabIndex = 4
        Me.Label75.Text = "Database Name"
        '
        'sql_delete
        '
        Me.sql_delete.Image = CType(resources.GetObject("sql_delete.Image"), System.Drawing.Image)
        Me.sql_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sql_delete.Location = New System.Drawing.Point(16, 336)
        Me.sql_delete.Name = "sql_delete"
        Me.sql_delete.Size = New System.Drawing.Size(80, 24)
        Me.sql_delete.TabIndex = 19
        Me.sql_delete.Text = "Delete"
        Me.sql_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sql_update
        '
        Me.sql_update.Image = CType(resources.GetObject("sql_update.Image"), System.Drawing.Image)
        Me.sql_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sql_update.Location = New System.Drawing.Point(472, 336)
        Me.sql_update.Name = "sql_update"
        Me.sql_update.Size = New System.Drawing.Size(80, 24)
        Me.sql_update.TabIndex = 18
        Me.sql_update.Text = "Update"
        Me.sql_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox17.TabIndex = 17
        Me.PictureBox17.TabStop = False
        '
        'sql_header
        '
        Me.sql_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sql_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.sql_header.Location = New System.Drawing.Point(64, 8)
        Me.sql_header.Name = "sql_header"
        Me.sql_header.Size = New System.Drawing.Size(464, 24)
        Me.sql_header.TabIndex = 16
        Me.sql_header.Text = "SQL Account"
        '
        'Panel_access
        '
        Me.Panel_access.Controls.Add(Me.access_rename)
        Me.Panel_access.Controls.Add(Me.access_transfer)
        Me.Panel_access.Controls.Add(Me.GroupBox27)
        Me.Panel_access.Controls.Add(Me.GroupBox28)
        Me.Panel_access.Controls.Add(Me.GroupBox29)
        Me.Panel_access.Controls.Add(Me.access_delete)
        Me.Panel_access.Controls.Add(Me.access_update)
        Me.Panel_access.Controls.Add(Me.PictureBox19)
        Me.Panel_access.Controls.Add(Me.access_header)
        Me.Panel_access.Location = New System.Drawing.Point(248, 72)
        Me.Panel_access.Name = "Panel_access"
        Me.Panel_access.Size = New System.Drawing.Size(560, 368)
        Me.Panel_access.TabIndex = 24
        Me.Panel_access.Visible = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.access_dbpassword)
        Me.GroupBox27.Controls.Add(Me.access_dbuser)
        Me.GroupBox27.Controls.Add(Me.Label77)
        Me.GroupBox27.Controls.Add(Me.Label11)
        Me.GroupBox27.Controls.Add(Me.access_serverpassword)
        Me.GroupBox27.Controls.Add(Me.access_serveruser)
        Me.GroupBox27.Controls.Add(Me.PictureBox18)
        Me.GroupBox27.Controls.Add(Me.Label79)
        Me.GroupBox27.Controls.Add(Me.Label80)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox27.TabIndex = 22
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Secure Information"
        '
        'access_dbpassword
        '
        Me.access_dbpassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.access_dbpassword.Location = New System.Drawing.Point(352, 48)
        Me.access_dbpassword.Name = "access_dbpassword"
        Me.access_dbpassword.Size = New System.Drawing.Size(136, 20)
        Me.access_dbpassword.TabIndex = 14
        Me.access_dbpassword.TabStop = False
        Me.access_dbpassword.Text = ""
        '
        'access_dbuser
        '
        Me.access_dbuser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.access_dbuser.Location = New System.Drawing.Point(104, 48)
        Me.access_dbuser.Name = "access_dbuser"
        Me.access_dbuser.Size = New System.Drawing.Size(136, 20)
        Me.access_dbuser.TabIndex = 13
        Me.access_dbuser.TabStop = False
        Me.access_dbuser.Text = ""
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(248, 48)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(104, 16)
        Me.Label77.TabIndex = 12
        Me.Label77.Text = "DB Password"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "DB User"
        '
        'access_serverpassword
        '
        Me.access_serverpassword.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.access_serverpassword.Location = New System.Drawing.Point(352, 24)
        Me.access_serverpassword.Name = "access_serverpassword"
        Me.access_serverpassword.Size = New System.Drawing.Size(136, 20)
        Me.access_serverpassword.TabIndex = 10
        Me.access_serverpassword.TabStop = False
        Me.access_serverpassword.Text = ""
        '
        'access_serveruser
        '
        Me.access_serveruser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.access_serveruser.Location = New System.Drawing.Point(104, 24)
        Me.access_serveruser.Name = "access_serveruser"
        Me.access_serveruser.Size = New System.Drawing.Size(136, 20)
        Me.access_serveruser.TabIndex = 9
        Me.access_serveruser.TabStop = False
        Me.access_serveruser.Text = ""
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(24, 40)
        Me.PictureBox18.TabIndex = 2
        Me.PictureBox18.TabStop = False
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(248, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(104, 16)
        Me.Label79.TabIndex = 1
        Me.Label79.Text = "Server Password"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(16, 24)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(80, 16)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Server User"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.access_company)
        Me.GroupBox28.Controls.Add(Me.access_accountname)
        Me.GroupBox28.Controls.Add(Me.Label81)
        Me.GroupBox28.Controls.Add(Me.Label82)
        Me.GroupBox28.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox28.TabIndex = 21
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "General Information"
        '
        'access_company
        '
        Me.access_company.Location = New System.Drawing.Point(104, 48)
        Me.access_company.Name = "access_company"
        Me.access_company.Size = New System.Drawing.Size(432, 20)
        Me.access_company.TabIndex = 3
        Me.access_company.Text = ""
        '
        'access_accountname
        '
        Me.access_accountname.Location = New System.Drawing.Point(104, 24)
        Me.access_accountname.Name = "access_accountname"
        Me.access_accountname.Size = New System.Drawing.Size(432, 20)
        Me.access_accountname.TabIndex = 2
        Me.access_accountname.Text = ""
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(16, 48)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(96, 16)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Company"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 24)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(96, 16)
        Me.Label82.TabIndex = 1
        Me.Label82.Text = "Account Name"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.access_ipaddress)
        Me.GroupBox29.Controls.Add(Me.access_servername)
        Me.GroupBox29.Controls.Add(Me.Label83)
        Me.GroupBox29.Controls.Add(Me.Label84)
        Me.GroupBox29.Controls.Add(Me.access_databasepath)
        Me.GroupBox29.Controls.Add(Me.Label85)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox29.TabIndex = 20
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Connection Information"
        '
        'access_ipaddress
        '
        Me.access_ipaddress.Location = New System.Drawing.Point(368, 16)
        Me.access_ipaddress.Name = "access_ipaddress"
        Me.access_ipaddress.Size = New System.Drawing.Size(168, 20)
        Me.access_ipaddress.TabIndex = 14
        Me.access_ipaddress.Text = ""
        '
        'access_servername
        '
        Me.access_servername.Location = New System.Drawing.Point(112, 16)
        Me.access_servername.Name = "access_servername"
        Me.access_servername.Size = New System.Drawing.Size(168, 20)
        Me.access_servername.TabIndex = 12
        Me.access_servername.Text = ""
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(296, 24)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(64, 16)
        Me.Label83.TabIndex = 11
        Me.Label83.Text = "IP Address"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(16, 24)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(80, 16)
        Me.Label84.TabIndex = 10
        Me.Label84.Text = "Server Name"
        '
        'access_databasepath
        '
        Me.access_databasepath.Location = New System.Drawing.Point(112, 48)
        Me.access_databasepath.Name = "access_databasepath"
        Me.access_databasepath.Size = New System.Drawing.Size(424, 20)
        Me.access_databasepath.TabIndex = 6
        Me.access_databasepath.Text = ""
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(16, 48)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(88, 16)
        Me.Label85.TabIndex = 4
        Me.Label85.Text = "Database Path"
        '
        'access_delete
        '
        Me.access_delete.Image = CType(resources.GetObject("access_delete.Image"), System.Drawing.Image)
        Me.access_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.access_delete.Location = New System.Drawing.Point(16, 336)
        Me.access_delete.Name = "access_delete"
        Me.access_delete.Size = New System.Drawing.Size(80, 24)
        Me.access_delete.TabIndex = 19
        Me.access_delete.Text = "Delete"
        Me.access_delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'access_update
        '
        Me.access_update.Image = CType(resources.GetObject("access_update.Image"), System.Drawing.Image)
        Me.access_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.access_update.Location = New System.Drawing.Point(472, 336)
        Me.access_update.Name = "access_update"
        Me.access_update.Size = New System.Drawing.Size(80, 24)
        Me.access_update.TabIndex = 18
        Me.access_update.Text = "Update"
        Me.access_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox19.TabIndex = 17
        Me.PictureBox19.TabStop = False
        '
        'access_header
        '
        Me.access_header.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.access_header.ForeColor = System.Drawing.Color.DodgerBlue
        Me.access_header.Location = New System.Drawing.Point(64, 8)
        Me.access_header.Name = "access_header"
        Me.access_header.Size = New System.Drawing.Size(464, 24)
        Me.access_header.TabIndex = 16
        Me.access_header.Text = "Access Account"
        '
        'MenuImage1
        '
        Me.MenuImage1.ImageList = Me.ImageList1
        '
        'access_transfer
        '
        Me.access_transfer.Image = CType(resources.GetObject("access_transfer.Image"), System.Drawing.Image)
        Me.access_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.access_transfer.Location = New System.Drawing.Point(296, 336)
        Me.access_transfer.Name = "access_transfer"
        Me.access_transfer.Size = New System.Drawing.Size(80, 24)
        Me.access_transfer.TabIndex = 23
        Me.access_transfer.Text = "Transfer"
        Me.access_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'access_rename
        '
        Me.access_rename.Image = CType(resources.GetObject("access_rename.Image"), System.Drawing.Image)
        Me.access_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.access_rename.Location = New System.Drawing.Point(384, 336)
        Me.access_rename.Name = "access_rename"
        Me.access_rename.Size = New System.Drawing.Size(80, 24)
        Me.access_rename.TabIndex = 24
        Me.access_rename.Text = "Rename"
        Me.access_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sql_rename
        '
        Me.sql_rename.Image = CType(resources.GetObject("sql_rename.Image"), System.Drawing.Image)
        Me.sql_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sql_rename.Location = New System.Drawing.Point(384, 336)
        Me.sql_rename.Name = "sql_rename"
        Me.sql_rename.Size = New System.Drawing.Size(80, 24)
        Me.sql_rename.TabIndex = 26
        Me.sql_rename.Text = "Rename"
        Me.sql_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sql_transfer
        '
        Me.sql_transfer.Image = CType(resources.GetObject("sql_transfer.Image"), System.Drawing.Image)
        Me.sql_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sql_transfer.Location = New System.Drawing.Point(296, 336)
        Me.sql_transfer.Name = "sql_transfer"
        Me.sql_transfer.Size = New System.Drawing.Size(80, 24)
        Me.sql_transfer.TabIndex = 25
        Me.sql_transfer.Text = "Transfer"
        Me.sql_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'remote_rename
        '
        Me.remote_rename.Image = CType(resources.GetObject("remote_rename.Image"), System.Drawing.Image)
        Me.remote_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.remote_rename.Location = New System.Drawing.Point(384, 336)
        Me.remote_rename.Name = "remote_rename"
        Me.remote_rename.Size = New System.Drawing.Size(80, 24)
        Me.remote_rename.TabIndex = 26
        Me.remote_rename.Text = "Rename"
        Me.remote_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'remote_transfer
        '
        Me.remote_transfer.Image = CType(resources.GetObject("remote_transfer.Image"), System.Drawing.Image)
        Me.remote_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.remote_transfer.Location = New System.Drawing.Point(296, 336)
        Me.remote_transfer.Name = "remote_transfer"
        Me.remote_transfer.Size = New System.Drawing.Size(80, 24)
        Me.remote_transfer.TabIndex = 25
        Me.remote_transfer.Text = "Transfer"
        Me.remote_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'workstation_rename
        '
        Me.workstation_rename.Image = CType(resources.GetObject("workstation_rename.Image"), System.Drawing.Image)
        Me.workstation_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.workstation_rename.Location = New System.Drawing.Point(384, 336)
        Me.workstation_rename.Name = "workstation_rename"
        Me.workstation_rename.Size = New System.Drawing.Size(80, 24)
        Me.workstation_rename.TabIndex = 26
        Me.workstation_rename.Text = "Rename"
        Me.workstation_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'workstation_transfer
        '
        Me.workstation_transfer.Image = CType(resources.GetObject("workstation_transfer.Image"), System.Drawing.Image)
        Me.workstation_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.workstation_transfer.Location = New System.Drawing.Point(296, 336)
        Me.workstation_transfer.Name = "workstation_transfer"
        Me.workstation_transfer.Size = New System.Drawing.Size(80, 24)
        Me.workstation_transfer.TabIndex = 25
        Me.workstation_transfer.Text = "Transfer"
        Me.workstation_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'network_rename
        '
        Me.network_rename.Image = CType(resources.GetObject("network_rename.Image"), System.Drawing.Image)
        Me.network_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.network_rename.Location = New System.Drawing.Point(384, 336)
        Me.network_rename.Name = "network_rename"
        Me.network_rename.Size = New System.Drawing.Size(80, 24)
        Me.network_rename.TabIndex = 26
        Me.network_rename.Text = "Rename"
        Me.network_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'network_transfer
        '
        Me.network_transfer.Image = CType(resources.GetObject("network_transfer.Image"), System.Drawing.Image)
        Me.network_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.network_transfer.Location = New System.Drawing.Point(296, 336)
        Me.network_transfer.Name = "network_transfer"
        Me.network_transfer.Size = New System.Drawing.Size(80, 24)
        Me.network_transfer.TabIndex = 25
        Me.network_transfer.Text = "Transfer"
        Me.network_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'email_rename
        '
        Me.email_rename.Image = CType(resources.GetObject("email_rename.Image"), System.Drawing.Image)
        Me.email_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.email_rename.Location = New System.Drawing.Point(384, 336)
        Me.email_rename.Name = "email_rename"
        Me.email_rename.Size = New System.Drawing.Size(80, 24)
        Me.email_rename.TabIndex = 26
        Me.email_rename.Text = "Rename"
        Me.email_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'email_transfer
        '
        Me.email_transfer.Image = CType(resources.GetObject("email_transfer.Image"), System.Drawing.Image)
        Me.email_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.email_transfer.Location = New System.Drawing.Point(296, 336)
        Me.email_transfer.Name = "email_transfer"
        Me.email_transfer.Size = New System.Drawing.Size(80, 24)
        Me.email_transfer.TabIndex = 25
        Me.email_transfer.Text = "Transfer"
        Me.email_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'web_rename
        '
        Me.web_rename.Image = CType(resources.GetObject("web_rename.Image"), System.Drawing.Image)
        Me.web_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.web_rename.Location = New System.Drawing.Point(384, 336)
        Me.web_rename.Name = "web_rename"
        Me.web_rename.Size = New System.Drawing.Size(80, 24)
        Me.web_rename.TabIndex = 26
        Me.web_rename.Text = "Rename"
        Me.web_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'web_transfer
        '
        Me.web_transfer.Image = CType(resources.GetObject("web_transfer.Image"), System.Drawing.Image)
        Me.web_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.web_transfer.Location = New System.Drawing.Point(296, 336)
        Me.web_transfer.Name = "web_transfer"
        Me.web_transfer.Size = New System.Drawing.Size(80, 24)
        Me.web_transfer.TabIndex = 25
        Me.web_transfer.Text = "Transfer"
        Me.web_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'windows_rename
        '
        Me.windows_rename.Image = CType(resources.GetObject("windows_rename.Image"), System.Drawing.Image)
        Me.windows_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.windows_rename.Location = New System.Drawing.Point(384, 336)
        Me.windows_rename.Name = "windows_rename"
        Me.windows_rename.Size = New System.Drawing.Size(80, 24)
        Me.windows_rename.TabIndex = 26
        Me.windows_rename.Text = "Rename"
        Me.windows_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'windows_transfer
        '
        Me.windows_transfer.Image = CType(resources.GetObject("windows_transfer.Image"), System.Drawing.Image)
        Me.windows_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.windows_transfer.Location = New System.Drawing.Point(296, 336)
        Me.windows_transfer.Name = "windows_transfer"
        Me.windows_transfer.Size = New System.Drawing.Size(80, 24)
        Me.windows_transfer.TabIndex = 25
        Me.windows_transfer.Text = "Transfer"
        Me.windows_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'server_rename
        '
        Me.server_rename.Image = CType(resources.GetObject("server_rename.Image"), System.Drawing.Image)
        Me.server_rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.server_rename.Location = New System.Drawing.Point(384, 336)
        Me.server_rename.Name = "server_rename"
        Me.server_rename.Size = New System.Drawing.Size(80, 24)
        Me.server_rename.TabIndex = 26
        Me.server_rename.Text = "Rename"
        Me.server_rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'server_transfer
        '
        Me.server_transfer.Image = CType(resources.GetObject("server_transfer.Image"), System.Drawing.Image)
        Me.server_transfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.server_transfer.Location = New System.Drawing.Point(296, 336)
        Me.server_transfer.Name = "server_transfer"
        Me.server_transfer.Size = New System.Drawing.Size(80, 24)
        Me.server_transfer.TabIndex = 25
        Me.server_transfer.Text = "Transfer"
        Me.server_transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(806, 436)
        Me.Controls.Add(Me.Panel_access)
        Me.Controls.Add(Me.Panel_sql)
        Me.Controls.Add(Me.Panel_remote)
        Me.Controls.Add(Me.Panel_workstation)
        Me.Controls.Add(Me.panel_network)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.ExplorerTree)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_email)
        Me.Controls.Add(Me.panel_web)
        Me.Controls.Add(Me.panel_windows)
        Me.Controls.Add(Me.panel_server)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Keeper"
        Me.Panel1.ResumeLayout(False)
        Me.Panel_email.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.panel_network.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.panel_web.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.panel_windows.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.panel_server.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.Panel_workstation.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.Panel_remote.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.Panel_sql.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.Panel_access.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
