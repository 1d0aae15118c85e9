<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class menual
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menual))
        Me.MemoryBox = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.memamount = New System.Windows.Forms.TextBox()
        Me.memmen = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mem = New System.Windows.Forms.TrackBar()
        Me.Server_Settings = New System.Windows.Forms.GroupBox()
        Me.Structures = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Monsters = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Build_Height = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Spawn_NPC = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Seed = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Spawn_Animals = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.World_Name = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Server_Settings_2 = New System.Windows.Forms.GroupBox()
        Me.View_Distance = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Command_blocks = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PvP_Setting = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Nether = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Players_max = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Port = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Motd = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Premium = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AllowFlight = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Protection = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.WhiteListButton = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Status_Text = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TopicLink = New System.Windows.Forms.LinkLabel()
        Me.Information = New System.Windows.Forms.Button()
        Me.StatusRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.MemoryBox.SuspendLayout()
        CType(Me.mem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Server_Settings.SuspendLayout()
        Me.Server_Settings_2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MemoryBox
        '
        Me.MemoryBox.Controls.Add(Me.Button2)
        Me.MemoryBox.Controls.Add(Me.memamount)
        Me.MemoryBox.Controls.Add(Me.memmen)
        Me.MemoryBox.Controls.Add(Me.Label10)
        Me.MemoryBox.Controls.Add(Me.Label9)
        Me.MemoryBox.Controls.Add(Me.Label8)
        Me.MemoryBox.Controls.Add(Me.Label7)
        Me.MemoryBox.Controls.Add(Me.Label6)
        Me.MemoryBox.Controls.Add(Me.Label5)
        Me.MemoryBox.Controls.Add(Me.Label4)
        Me.MemoryBox.Controls.Add(Me.Label3)
        Me.MemoryBox.Controls.Add(Me.Label2)
        Me.MemoryBox.Controls.Add(Me.Label1)
        Me.MemoryBox.Controls.Add(Me.mem)
        Me.MemoryBox.Location = New System.Drawing.Point(3, 3)
        Me.MemoryBox.Name = "MemoryBox"
        Me.MemoryBox.Size = New System.Drawing.Size(388, 92)
        Me.MemoryBox.TabIndex = 0
        Me.MemoryBox.TabStop = False
        Me.MemoryBox.Text = "Memory"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(286, 66)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 23)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Memory Calc."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'memamount
        '
        Me.memamount.AcceptsReturn = True
        Me.memamount.Enabled = False
        Me.memamount.Location = New System.Drawing.Point(73, 67)
        Me.memamount.MaxLength = 5
        Me.memamount.Name = "memamount"
        Me.memamount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.memamount.Size = New System.Drawing.Size(41, 20)
        Me.memamount.TabIndex = 12
        '
        'memmen
        '
        Me.memmen.AutoSize = True
        Me.memmen.Location = New System.Drawing.Point(52, 73)
        Me.memmen.Name = "memmen"
        Me.memmen.Size = New System.Drawing.Size(15, 14)
        Me.memmen.TabIndex = 11
        Me.memmen.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Manual:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(340, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "4608MB"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(298, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "4096MB"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(256, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "3584MB"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(213, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "3072MB"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(169, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "2560MB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(125, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "2048MB"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(81, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "1536MB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "1024MB"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "512MB"
        '
        'mem
        '
        Me.mem.LargeChange = 1
        Me.mem.Location = New System.Drawing.Point(6, 19)
        Me.mem.Maximum = 8
        Me.mem.Name = "mem"
        Me.mem.Size = New System.Drawing.Size(376, 45)
        Me.mem.TabIndex = 0
        Me.mem.Value = 2
        '
        'Server_Settings
        '
        Me.Server_Settings.Controls.Add(Me.Structures)
        Me.Server_Settings.Controls.Add(Me.Label18)
        Me.Server_Settings.Controls.Add(Me.Monsters)
        Me.Server_Settings.Controls.Add(Me.Label17)
        Me.Server_Settings.Controls.Add(Me.ComboBox1)
        Me.Server_Settings.Controls.Add(Me.Label16)
        Me.Server_Settings.Controls.Add(Me.Build_Height)
        Me.Server_Settings.Controls.Add(Me.Label15)
        Me.Server_Settings.Controls.Add(Me.Spawn_NPC)
        Me.Server_Settings.Controls.Add(Me.Label14)
        Me.Server_Settings.Controls.Add(Me.Seed)
        Me.Server_Settings.Controls.Add(Me.Label13)
        Me.Server_Settings.Controls.Add(Me.Spawn_Animals)
        Me.Server_Settings.Controls.Add(Me.Label12)
        Me.Server_Settings.Controls.Add(Me.World_Name)
        Me.Server_Settings.Controls.Add(Me.Label11)
        Me.Server_Settings.Location = New System.Drawing.Point(3, 101)
        Me.Server_Settings.Name = "Server_Settings"
        Me.Server_Settings.Size = New System.Drawing.Size(183, 185)
        Me.Server_Settings.TabIndex = 1
        Me.Server_Settings.TabStop = False
        Me.Server_Settings.Text = "World"
        '
        'Structures
        '
        Me.Structures.AutoSize = True
        Me.Structures.Checked = True
        Me.Structures.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Structures.Location = New System.Drawing.Point(113, 163)
        Me.Structures.Name = "Structures"
        Me.Structures.Size = New System.Drawing.Size(15, 14)
        Me.Structures.TabIndex = 15
        Me.Structures.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Generate structures:"
        '
        'Monsters
        '
        Me.Monsters.AutoSize = True
        Me.Monsters.Checked = True
        Me.Monsters.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Monsters.Location = New System.Drawing.Point(99, 142)
        Me.Monsters.Name = "Monsters"
        Me.Monsters.Size = New System.Drawing.Size(15, 14)
        Me.Monsters.TabIndex = 13
        Me.Monsters.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Spawn Monsters:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Normal", "Flat"})
        Me.ComboBox1.Location = New System.Drawing.Point(72, 117)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(105, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "Normal"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "World Type:"
        '
        'Build_Height
        '
        Me.Build_Height.Location = New System.Drawing.Point(93, 95)
        Me.Build_Height.MaxLength = 3
        Me.Build_Height.Name = "Build_Height"
        Me.Build_Height.Size = New System.Drawing.Size(24, 20)
        Me.Build_Height.TabIndex = 9
        Me.Build_Height.Text = "256"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Max build height:"
        '
        'Spawn_NPC
        '
        Me.Spawn_NPC.AutoSize = True
        Me.Spawn_NPC.Checked = True
        Me.Spawn_NPC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Spawn_NPC.Location = New System.Drawing.Point(84, 75)
        Me.Spawn_NPC.Name = "Spawn_NPC"
        Me.Spawn_NPC.Size = New System.Drawing.Size(15, 14)
        Me.Spawn_NPC.TabIndex = 7
        Me.Spawn_NPC.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Spawn npc's:"
        '
        'Seed
        '
        Me.Seed.Location = New System.Drawing.Point(72, 53)
        Me.Seed.MaxLength = 17
        Me.Seed.Name = "Seed"
        Me.Seed.Size = New System.Drawing.Size(105, 20)
        Me.Seed.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Level seed:"
        '
        'Spawn_Animals
        '
        Me.Spawn_Animals.AutoSize = True
        Me.Spawn_Animals.Checked = True
        Me.Spawn_Animals.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Spawn_Animals.Location = New System.Drawing.Point(94, 37)
        Me.Spawn_Animals.Name = "Spawn_Animals"
        Me.Spawn_Animals.Size = New System.Drawing.Size(15, 14)
        Me.Spawn_Animals.TabIndex = 3
        Me.Spawn_Animals.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Spawn Animals:"
        '
        'World_Name
        '
        Me.World_Name.Location = New System.Drawing.Point(75, 14)
        Me.World_Name.MaxLength = 15
        Me.World_Name.Name = "World_Name"
        Me.World_Name.Size = New System.Drawing.Size(102, 20)
        Me.World_Name.TabIndex = 1
        Me.World_Name.Text = "world"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Level Name:"
        '
        'Server_Settings_2
        '
        Me.Server_Settings_2.Controls.Add(Me.View_Distance)
        Me.Server_Settings_2.Controls.Add(Me.Label23)
        Me.Server_Settings_2.Controls.Add(Me.Command_blocks)
        Me.Server_Settings_2.Controls.Add(Me.Label22)
        Me.Server_Settings_2.Controls.Add(Me.ComboBox2)
        Me.Server_Settings_2.Controls.Add(Me.Label21)
        Me.Server_Settings_2.Controls.Add(Me.PvP_Setting)
        Me.Server_Settings_2.Controls.Add(Me.Label20)
        Me.Server_Settings_2.Controls.Add(Me.Nether)
        Me.Server_Settings_2.Controls.Add(Me.Label19)
        Me.Server_Settings_2.Location = New System.Drawing.Point(192, 101)
        Me.Server_Settings_2.Name = "Server_Settings_2"
        Me.Server_Settings_2.Size = New System.Drawing.Size(200, 115)
        Me.Server_Settings_2.TabIndex = 2
        Me.Server_Settings_2.TabStop = False
        Me.Server_Settings_2.Text = "Other World Settings"
        '
        'View_Distance
        '
        Me.View_Distance.Location = New System.Drawing.Point(86, 91)
        Me.View_Distance.Name = "View_Distance"
        Me.View_Distance.Size = New System.Drawing.Size(20, 20)
        Me.View_Distance.TabIndex = 9
        Me.View_Distance.Text = "10"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "View Distance:"
        '
        'Command_blocks
        '
        Me.Command_blocks.AutoSize = True
        Me.Command_blocks.Location = New System.Drawing.Point(133, 76)
        Me.Command_blocks.Name = "Command_blocks"
        Me.Command_blocks.Size = New System.Drawing.Size(15, 14)
        Me.Command_blocks.TabIndex = 7
        Me.Command_blocks.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Enable Commandblocks:"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Peacefull", "Easy", "Normal", "Hard"})
        Me.ComboBox2.Location = New System.Drawing.Point(63, 52)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox2.TabIndex = 5
        Me.ComboBox2.Text = "Easy"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Difficulty:"
        '
        'PvP_Setting
        '
        Me.PvP_Setting.AutoSize = True
        Me.PvP_Setting.Checked = True
        Me.PvP_Setting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PvP_Setting.Location = New System.Drawing.Point(124, 38)
        Me.PvP_Setting.Name = "PvP_Setting"
        Me.PvP_Setting.Size = New System.Drawing.Size(15, 14)
        Me.PvP_Setting.TabIndex = 3
        Me.PvP_Setting.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "PvP (Player vs Player):"
        '
        'Nether
        '
        Me.Nether.AutoSize = True
        Me.Nether.Checked = True
        Me.Nether.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Nether.Location = New System.Drawing.Point(79, 19)
        Me.Nether.Name = "Nether"
        Me.Nether.Size = New System.Drawing.Size(15, 14)
        Me.Nether.TabIndex = 1
        Me.Nether.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Allow Nether:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Players_max)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Port)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Motd)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Location = New System.Drawing.Point(192, 222)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 113)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server Settings:"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Survival", "Creative", "Adventure"})
        Me.ComboBox3.Location = New System.Drawing.Point(97, 82)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox3.TabIndex = 9
        Me.ComboBox3.Text = "Survival"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(9, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Auto Gamemode:"
        '
        'Players_max
        '
        Me.Players_max.Location = New System.Drawing.Point(76, 61)
        Me.Players_max.MaxLength = 5
        Me.Players_max.Name = "Players_max"
        Me.Players_max.Size = New System.Drawing.Size(38, 20)
        Me.Players_max.TabIndex = 5
        Me.Players_max.Text = "20"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Max Players:"
        '
        'Port
        '
        Me.Port.Location = New System.Drawing.Point(70, 39)
        Me.Port.MaxLength = 5
        Me.Port.Name = "Port"
        Me.Port.Size = New System.Drawing.Size(36, 20)
        Me.Port.TabIndex = 3
        Me.Port.Text = "25565"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Server Port:"
        '
        'Motd
        '
        Me.Motd.Location = New System.Drawing.Point(45, 18)
        Me.Motd.MaxLength = 28
        Me.Motd.Name = "Motd"
        Me.Motd.Size = New System.Drawing.Size(142, 20)
        Me.Motd.TabIndex = 1
        Me.Motd.Text = "A Minecraft Server"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Motd:"
        '
        'Premium
        '
        Me.Premium.AutoSize = True
        Me.Premium.Checked = True
        Me.Premium.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Premium.Location = New System.Drawing.Point(80, 19)
        Me.Premium.Name = "Premium"
        Me.Premium.Size = New System.Drawing.Size(15, 14)
        Me.Premium.TabIndex = 7
        Me.Premium.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Premium Only:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AllowFlight)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Protection)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Premium)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 292)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 80)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Security Settings:"
        '
        'AllowFlight
        '
        Me.AllowFlight.AutoSize = True
        Me.AllowFlight.Location = New System.Drawing.Point(106, 57)
        Me.AllowFlight.Name = "AllowFlight"
        Me.AllowFlight.Size = New System.Drawing.Size(15, 14)
        Me.AllowFlight.TabIndex = 11
        Me.AllowFlight.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 55)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Allow Flight (Cheat):"
        '
        'Protection
        '
        Me.Protection.Location = New System.Drawing.Point(99, 33)
        Me.Protection.MaxLength = 2
        Me.Protection.Name = "Protection"
        Me.Protection.Size = New System.Drawing.Size(19, 20)
        Me.Protection.TabIndex = 9
        Me.Protection.Text = "16"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(94, 13)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "Spawn Protection:"
        '
        'WhiteListButton
        '
        Me.WhiteListButton.Location = New System.Drawing.Point(192, 339)
        Me.WhiteListButton.Name = "WhiteListButton"
        Me.WhiteListButton.Size = New System.Drawing.Size(104, 23)
        Me.WhiteListButton.TabIndex = 5
        Me.WhiteListButton.Text = "Whitelist: Disabled"
        Me.WhiteListButton.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(5, 378)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(108, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Copyright solvafen 2012"
        '
        'Status_Text
        '
        Me.Status_Text.AutoSize = True
        Me.Status_Text.ForeColor = System.Drawing.Color.Red
        Me.Status_Text.Location = New System.Drawing.Point(3, 396)
        Me.Status_Text.Name = "Status_Text"
        Me.Status_Text.Size = New System.Drawing.Size(40, 13)
        Me.Status_Text.TabIndex = 7
        Me.Status_Text.Text = "Status:"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(301, 340)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Generate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(191, 364)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Operators"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TopicLink
        '
        Me.TopicLink.AutoSize = True
        Me.TopicLink.Enabled = False
        Me.TopicLink.Location = New System.Drawing.Point(272, 370)
        Me.TopicLink.Name = "TopicLink"
        Me.TopicLink.Size = New System.Drawing.Size(67, 13)
        Me.TopicLink.TabIndex = 10
        Me.TopicLink.TabStop = True
        Me.TopicLink.Text = "Offcial Topic"
        '
        'Information
        '
        Me.Information.Enabled = False
        Me.Information.Location = New System.Drawing.Point(376, 342)
        Me.Information.Name = "Information"
        Me.Information.Size = New System.Drawing.Size(18, 20)
        Me.Information.TabIndex = 11
        Me.Information.Text = "?"
        Me.Information.UseVisualStyleBackColor = True
        '
        'StatusRefresh
        '
        Me.StatusRefresh.Interval = 50
        '
        'menual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 413)
        Me.Controls.Add(Me.Information)
        Me.Controls.Add(Me.TopicLink)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Status_Text)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.WhiteListButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Server_Settings_2)
        Me.Controls.Add(Me.Server_Settings)
        Me.Controls.Add(Me.MemoryBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "menual"
        Me.Text = "Bukkit Configurator Version_Unknown"
        Me.MemoryBox.ResumeLayout(False)
        Me.MemoryBox.PerformLayout()
        CType(Me.mem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Server_Settings.ResumeLayout(False)
        Me.Server_Settings.PerformLayout()
        Me.Server_Settings_2.ResumeLayout(False)
        Me.Server_Settings_2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MemoryBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mem As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents memmen As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents memamount As System.Windows.Forms.TextBox
    Friend WithEvents Server_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents World_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Spawn_Animals As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Seed As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Spawn_NPC As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Build_Height As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Structures As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Monsters As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Server_Settings_2 As System.Windows.Forms.GroupBox
    Friend WithEvents Nether As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Command_blocks As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PvP_Setting As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents View_Distance As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Motd As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Premium As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Players_max As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Port As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Protection As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents AllowFlight As System.Windows.Forms.CheckBox
    Friend WithEvents WhiteListButton As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Status_Text As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TopicLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Information As System.Windows.Forms.Button
    Friend WithEvents StatusRefresh As System.Windows.Forms.Timer

End Class
