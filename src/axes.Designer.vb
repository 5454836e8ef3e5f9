<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class axes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MenuStrip2 As System.Windows.Forms.MenuStrip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(axes))
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadROMToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestLevelsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StalfosBossRoom12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BambooGrassTest117ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestRoom119ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByteSwapperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActorReplacementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnvironmentModificationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadROMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestLevelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StalfosBossRoom121ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IngameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.x = New System.Windows.Forms.Label()
        Me.z = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.zLh = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xLh = New System.Windows.Forms.Label()
        Me.xL = New System.Windows.Forms.Label()
        Me.zL = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.z1 = New System.Windows.Forms.Label()
        Me.x1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button7 = New System.Windows.Forms.Button()
        MenuStrip2 = New System.Windows.Forms.MenuStrip()
        MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        MenuStrip2.BackColor = System.Drawing.SystemColors.ControlLight
        MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.LevelsToolStripMenuItem1, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        MenuStrip2.Location = New System.Drawing.Point(0, 0)
        MenuStrip2.Name = "MenuStrip2"
        MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        MenuStrip2.Size = New System.Drawing.Size(591, 24)
        MenuStrip2.TabIndex = 10
        MenuStrip2.Text = "MenuStrip2"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadROMToolStripMenuItem1, Me.QuitToolStripMenuItem, Me.RecentToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'LoadROMToolStripMenuItem1
        '
        Me.LoadROMToolStripMenuItem1.Image = My.Resources.Resources.folder
        Me.LoadROMToolStripMenuItem1.Name = "LoadROMToolStripMenuItem1"
        Me.LoadROMToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.LoadROMToolStripMenuItem1.Text = "Load ROM"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Image = My.Resources.Resources.quit
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'RecentToolStripMenuItem
        '
        Me.RecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NaToolStripMenuItem})
        Me.RecentToolStripMenuItem.Name = "RecentToolStripMenuItem"
        Me.RecentToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.RecentToolStripMenuItem.Text = "Recent"
        '
        'NaToolStripMenuItem
        '
        Me.NaToolStripMenuItem.Name = "NaToolStripMenuItem"
        Me.NaToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.NaToolStripMenuItem.Text = "n/a"
        '
        'LevelsToolStripMenuItem1
        '
        Me.LevelsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLevelsToolStripMenuItem1})
        Me.LevelsToolStripMenuItem1.Name = "LevelsToolStripMenuItem1"
        Me.LevelsToolStripMenuItem1.Size = New System.Drawing.Size(49, 20)
        Me.LevelsToolStripMenuItem1.Text = "Levels"
        '
        'TestLevelsToolStripMenuItem1
        '
        Me.TestLevelsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StalfosBossRoom12ToolStripMenuItem, Me.BambooGrassTest117ToolStripMenuItem, Me.TestRoom119ToolStripMenuItem})
        Me.TestLevelsToolStripMenuItem1.Name = "TestLevelsToolStripMenuItem1"
        Me.TestLevelsToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.TestLevelsToolStripMenuItem1.Text = "Test Levels"
        '
        'StalfosBossRoom12ToolStripMenuItem
        '
        Me.StalfosBossRoom12ToolStripMenuItem.Name = "StalfosBossRoom12ToolStripMenuItem"
        Me.StalfosBossRoom12ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.StalfosBossRoom12ToolStripMenuItem.Text = "Stalfos Boss Room (121)"
        '
        'BambooGrassTest117ToolStripMenuItem
        '
        Me.BambooGrassTest117ToolStripMenuItem.Name = "BambooGrassTest117ToolStripMenuItem"
        Me.BambooGrassTest117ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.BambooGrassTest117ToolStripMenuItem.Text = "Bamboo Grass Test (117)"
        '
        'TestRoom119ToolStripMenuItem
        '
        Me.TestRoom119ToolStripMenuItem.Name = "TestRoom119ToolStripMenuItem"
        Me.TestRoom119ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.TestRoom119ToolStripMenuItem.Text = "Test Room (119)"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByteSwapperToolStripMenuItem, Me.ActorReplacementToolStripMenuItem, Me.EnvironmentModificationToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ByteSwapperToolStripMenuItem
        '
        Me.ByteSwapperToolStripMenuItem.Image = My.Resources.Resources.reg_dword_big_endian2
        Me.ByteSwapperToolStripMenuItem.Name = "ByteSwapperToolStripMenuItem"
        Me.ByteSwapperToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ByteSwapperToolStripMenuItem.Text = "Byte Swapper"
        '
        'ActorReplacementToolStripMenuItem
        '
        Me.ActorReplacementToolStripMenuItem.Image = My.Resources.Resources.buttonswapcells
        Me.ActorReplacementToolStripMenuItem.Name = "ActorReplacementToolStripMenuItem"
        Me.ActorReplacementToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ActorReplacementToolStripMenuItem.Text = "Actor Replacement"
        '
        'EnvironmentModificationToolStripMenuItem
        '
        Me.EnvironmentModificationToolStripMenuItem.Image = My.Resources.Resources.buttonswapcells
        Me.EnvironmentModificationToolStripMenuItem.Name = "EnvironmentModificationToolStripMenuItem"
        Me.EnvironmentModificationToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.EnvironmentModificationToolStripMenuItem.Text = "Environment Modification"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActorToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ActorToolStripMenuItem
        '
        Me.ActorToolStripMenuItem.Image = My.Resources.Resources.help
        Me.ActorToolStripMenuItem.Name = "ActorToolStripMenuItem"
        Me.ActorToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ActorToolStripMenuItem.Text = "Actor Positioner Help"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadROMToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadROMToolStripMenuItem
        '
        Me.LoadROMToolStripMenuItem.Name = "LoadROMToolStripMenuItem"
        Me.LoadROMToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.LoadROMToolStripMenuItem.Text = "Load ROM"
        '
        'LevelsToolStripMenuItem
        '
        Me.LevelsToolStripMenuItem.Name = "LevelsToolStripMenuItem"
        Me.LevelsToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.LevelsToolStripMenuItem.Text = "Levels"
        '
        'TestLevelsToolStripMenuItem
        '
        Me.TestLevelsToolStripMenuItem.Name = "TestLevelsToolStripMenuItem"
        Me.TestLevelsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TestLevelsToolStripMenuItem.Text = "Test Levels"
        '
        'StalfosBossRoom121ToolStripMenuItem
        '
        Me.StalfosBossRoom121ToolStripMenuItem.Name = "StalfosBossRoom121ToolStripMenuItem"
        Me.StalfosBossRoom121ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.StalfosBossRoom121ToolStripMenuItem.Text = "Stalfos Boss Room (121)"
        '
        'IngameToolStripMenuItem
        '
        Me.IngameToolStripMenuItem.Name = "IngameToolStripMenuItem"
        Me.IngameToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IngameToolStripMenuItem.Text = "Ingame"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "N64 ROMs (*.*64, *.rom, *.bin)|*.*64;*.n64;*.rom;*.bin"
        Me.OpenFileDialog1.Title = "Open ROM"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Choose a level!"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(338, 258)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Save &Changes"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'x
        '
        Me.x.AutoSize = True
        Me.x.Location = New System.Drawing.Point(87, 17)
        Me.x.Name = "x"
        Me.x.Size = New System.Drawing.Size(13, 13)
        Me.x.TabIndex = 14
        Me.x.Text = "0"
        '
        'z
        '
        Me.z.AutoSize = True
        Me.z.Location = New System.Drawing.Point(87, 40)
        Me.z.Name = "z"
        Me.z.Size = New System.Drawing.Size(13, 13)
        Me.z.TabIndex = 15
        Me.z.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "X Actor Int16:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Z Actor Int16:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(425, 258)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 23)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "&Reset Grid"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.zLh)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.xLh)
        Me.GroupBox1.Controls.Add(Me.xL)
        Me.GroupBox1.Controls.Add(Me.zL)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.z1)
        Me.GroupBox1.Controls.Add(Me.x1)
        Me.GroupBox1.Controls.Add(Me.x)
        Me.GroupBox1.Controls.Add(Me.z)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(291, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 182)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DEBUG INFO"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(228, 107)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(147, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Link Spin:"
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.blackdownarrow
        Me.Button5.Location = New System.Drawing.Point(240, 147)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(21, 18)
        Me.Button5.TabIndex = 44
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.blackuparrow
        Me.Button6.Location = New System.Drawing.Point(261, 147)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(21, 18)
        Me.Button6.TabIndex = 43
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(194, 147)
        Me.TextBox2.MaxLength = 6
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(41, 20)
        Me.TextBox2.TabIndex = 42
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(147, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Y Link:"
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.blackdownarrow
        Me.Button4.Location = New System.Drawing.Point(99, 147)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(21, 18)
        Me.Button4.TabIndex = 36
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(147, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Z Link Hex16:"
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.blackuparrow
        Me.Button3.Location = New System.Drawing.Point(120, 147)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(21, 18)
        Me.Button3.TabIndex = 35
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(147, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "X Link Hex16:"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(53, 147)
        Me.TextBox1.MaxLength = 6
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(41, 20)
        Me.TextBox1.TabIndex = 34
        '
        'zLh
        '
        Me.zLh.AutoSize = True
        Me.zLh.Location = New System.Drawing.Point(228, 84)
        Me.zLh.Name = "zLh"
        Me.zLh.Size = New System.Drawing.Size(13, 13)
        Me.zLh.TabIndex = 40
        Me.zLh.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Y Actor:"
        '
        'xLh
        '
        Me.xLh.AutoSize = True
        Me.xLh.Location = New System.Drawing.Point(228, 62)
        Me.xLh.Name = "xLh"
        Me.xLh.Size = New System.Drawing.Size(13, 13)
        Me.xLh.TabIndex = 39
        Me.xLh.Text = "0"
        '
        'xL
        '
        Me.xL.AutoSize = True
        Me.xL.Location = New System.Drawing.Point(228, 17)
        Me.xL.Name = "xL"
        Me.xL.Size = New System.Drawing.Size(13, 13)
        Me.xL.TabIndex = 33
        Me.xL.Text = "0"
        '
        'zL
        '
        Me.zL.AutoSize = True
        Me.zL.Location = New System.Drawing.Point(228, 40)
        Me.zL.Name = "zL"
        Me.zL.Size = New System.Drawing.Size(13, 13)
        Me.zL.TabIndex = 34
        Me.zL.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(147, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "X Link Int16:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(147, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Z Link Int16:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Z Actor Hex16:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "X Actor Hex16:"
        '
        'z1
        '
        Me.z1.AutoSize = True
        Me.z1.Location = New System.Drawing.Point(87, 84)
        Me.z1.Name = "z1"
        Me.z1.Size = New System.Drawing.Size(13, 13)
        Me.z1.TabIndex = 28
        Me.z1.Text = "0"
        '
        'x1
        '
        Me.x1.AutoSize = True
        Me.x1.Location = New System.Drawing.Point(87, 62)
        Me.x1.Name = "x1"
        Me.x1.Size = New System.Drawing.Size(13, 13)
        Me.x1.TabIndex = 27
        Me.x1.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(391, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 16)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Load a ROM!"
        Me.Label6.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = "w"
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.warptile_frame_002
        Me.PictureBox2.Location = New System.Drawing.Point(129, 165)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Location = New System.Drawing.Point(24, 162)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 30
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(4, 53)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(284, 10)
        Me.PictureBox6.TabIndex = 29
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(4, 279)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(284, 10)
        Me.PictureBox5.TabIndex = 28
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(278, 61)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 220)
        Me.PictureBox4.TabIndex = 27
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(4, 61)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 220)
        Me.PictureBox3.TabIndex = 26
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.ErrorImage = My.Resources.Resources.kutaragicry
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(12, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(268, 220)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Enabled = False
        Me.Button7.Image = My.Resources.Resources.PJIco1
        Me.Button7.Location = New System.Drawing.Point(542, 241)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(37, 40)
        Me.Button7.TabIndex = 33
        Me.Button7.UseVisualStyleBackColor = False
        '
        'axes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(591, 290)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(MenuStrip2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "axes"
        Me.Text = "Zelda Edit - Actor Positioner"
        MenuStrip2.ResumeLayout(False)
        MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadROMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LevelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestLevelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IngameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StalfosBossRoom121ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadROMToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LevelsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestLevelsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StalfosBossRoom12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents x As System.Windows.Forms.Label
    Friend WithEvents z As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByteSwapperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents z1 As System.Windows.Forms.Label
    Friend WithEvents x1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ActorReplacementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestRoom119ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BambooGrassTest117ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnvironmentModificationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents zLh As System.Windows.Forms.Label
    Friend WithEvents xLh As System.Windows.Forms.Label
    Friend WithEvents xL As System.Windows.Forms.Label
    Friend WithEvents zL As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents RecentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
