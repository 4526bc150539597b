<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.racedd = New System.Windows.Forms.ComboBox()
        Me.AvailableInstalls = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Race0 = New System.Windows.Forms.ComboBox()
        Me.Race1 = New System.Windows.Forms.ComboBox()
        Me.Race2 = New System.Windows.Forms.ComboBox()
        Me.Race3 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeamEditorFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapdataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUControlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUToolHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUReadmesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUReadmesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUControlKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegBrowFold = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SSkirm = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LSkirm = New System.Windows.Forms.Button()
        Me.RSkirm = New System.Windows.Forms.Button()
        Me.SMap = New System.Windows.Forms.ComboBox()
        Me.ST2 = New System.Windows.Forms.ComboBox()
        Me.ST1 = New System.Windows.Forms.ComboBox()
        Me.LaunchBox = New System.Windows.Forms.GroupBox()
        Me.Leg10c = New System.Windows.Forms.CheckBox()
        Me.LLegBtn = New System.Windows.Forms.Button()
        Me.Installsbox = New System.Windows.Forms.GroupBox()
        Me.adinbtn = New System.Windows.Forms.Button()
        Me.OneOnBox = New System.Windows.Forms.GroupBox()
        Me.Default2 = New System.Windows.Forms.Button()
        Me.Multibox = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.EditBtn = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.LaunchBox.SuspendLayout()
        Me.Installsbox.SuspendLayout()
        Me.OneOnBox.SuspendLayout()
        Me.Multibox.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(616, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(63, 23)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "Close"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(12, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "&Multi Select"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'racedd
        '
        Me.racedd.FormattingEnabled = True
        Me.racedd.Location = New System.Drawing.Point(39, 39)
        Me.racedd.MaxDropDownItems = 16
        Me.racedd.Name = "racedd"
        Me.racedd.Size = New System.Drawing.Size(162, 21)
        Me.racedd.TabIndex = 5
        '
        'AvailableInstalls
        '
        Me.AvailableInstalls.FormattingEnabled = True
        Me.AvailableInstalls.Location = New System.Drawing.Point(7, 16)
        Me.AvailableInstalls.Name = "AvailableInstalls"
        Me.AvailableInstalls.Size = New System.Drawing.Size(375, 82)
        Me.AvailableInstalls.Sorted = True
        Me.AvailableInstalls.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(128, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Delete"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(200, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 15)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(94, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 15)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Unknown"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Aqua
        Me.Label8.Location = New System.Drawing.Point(12, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Current Race:"
        '
        'Race0
        '
        Me.Race0.FormattingEnabled = True
        Me.Race0.Location = New System.Drawing.Point(12, 20)
        Me.Race0.Name = "Race0"
        Me.Race0.Size = New System.Drawing.Size(147, 21)
        Me.Race0.TabIndex = 7
        '
        'Race1
        '
        Me.Race1.FormattingEnabled = True
        Me.Race1.Location = New System.Drawing.Point(12, 47)
        Me.Race1.Name = "Race1"
        Me.Race1.Size = New System.Drawing.Size(147, 21)
        Me.Race1.TabIndex = 8
        '
        'Race2
        '
        Me.Race2.FormattingEnabled = True
        Me.Race2.Location = New System.Drawing.Point(12, 74)
        Me.Race2.Name = "Race2"
        Me.Race2.Size = New System.Drawing.Size(147, 21)
        Me.Race2.TabIndex = 9
        '
        'Race3
        '
        Me.Race3.FormattingEnabled = True
        Me.Race3.Location = New System.Drawing.Point(12, 101)
        Me.Race3.Name = "Race3"
        Me.Race3.Size = New System.Drawing.Size(147, 21)
        Me.Race3.TabIndex = 10
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(39, 68)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "&1on1 Select"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(95, 129)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 23)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "&Default"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem1, Me.MapdataToolStripMenuItem, Me.UUControlsToolStripMenuItem, Me.HelpToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(688, 24)
        Me.MenuStrip1.TabIndex = 45
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TeamEditorFormToolStripMenuItem, Me.ExitToolStripMenuItem2})
        Me.ExitToolStripMenuItem1.ForeColor = System.Drawing.Color.Gainsboro
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem1.Text = "&File"
        '
        'TeamEditorFormToolStripMenuItem
        '
        Me.TeamEditorFormToolStripMenuItem.Name = "TeamEditorFormToolStripMenuItem"
        Me.TeamEditorFormToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.TeamEditorFormToolStripMenuItem.Text = "&Team Editor Form"
        Me.TeamEditorFormToolStripMenuItem.Visible = False
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(169, 22)
        Me.ExitToolStripMenuItem2.Text = "&Exit"
        '
        'MapdataToolStripMenuItem
        '
        Me.MapdataToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.MapdataToolStripMenuItem.Name = "MapdataToolStripMenuItem"
        Me.MapdataToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.MapdataToolStripMenuItem.Text = "Map Database"
        '
        'UUControlsToolStripMenuItem
        '
        Me.UUControlsToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.UUControlsToolStripMenuItem.Name = "UUControlsToolStripMenuItem"
        Me.UUControlsToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.UUControlsToolStripMenuItem.Text = "UU Controls"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UUToolHelpToolStripMenuItem, Me.UUReadmesToolStripMenuItem1, Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem2.ForeColor = System.Drawing.Color.Gainsboro
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'UUToolHelpToolStripMenuItem
        '
        Me.UUToolHelpToolStripMenuItem.Name = "UUToolHelpToolStripMenuItem"
        Me.UUToolHelpToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.UUToolHelpToolStripMenuItem.Text = "UUTool &Help"
        '
        'UUReadmesToolStripMenuItem1
        '
        Me.UUReadmesToolStripMenuItem1.Name = "UUReadmesToolStripMenuItem1"
        Me.UUReadmesToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.UUReadmesToolStripMenuItem1.Text = "UU &Readmes"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'UUReadmesToolStripMenuItem
        '
        Me.UUReadmesToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.UUReadmesToolStripMenuItem.Name = "UUReadmesToolStripMenuItem"
        Me.UUReadmesToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.UUReadmesToolStripMenuItem.Text = "UU &Readmes"
        '
        'MapDatabaseToolStripMenuItem
        '
        Me.MapDatabaseToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.MapDatabaseToolStripMenuItem.Name = "MapDatabaseToolStripMenuItem"
        Me.MapDatabaseToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.MapDatabaseToolStripMenuItem.Text = "&Map Database"
        '
        'UUControlKeysToolStripMenuItem
        '
        Me.UUControlKeysToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.UUControlKeysToolStripMenuItem.Name = "UUControlKeysToolStripMenuItem"
        Me.UUControlKeysToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.UUControlKeysToolStripMenuItem.Text = "UU Control &Keys"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadmeMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ReadmeMenuItem
        '
        Me.ReadmeMenuItem.Name = "ReadmeMenuItem"
        Me.ReadmeMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.ReadmeMenuItem.Text = "&Readmes"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(119, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'LegBrowFold
        '
        Me.LegBrowFold.Description = "Select the Folder with your UU Modded Legacy"
        Me.LegBrowFold.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.LegBrowFold.SelectedPath = "C:\Program Files\Bethesda Softworks"
        Me.LegBrowFold.ShowNewFolderButton = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(0, 22)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(688, 426)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BackgroundImage = My.Resources.Resources.back680
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.LaunchBox)
        Me.TabPage1.Controls.Add(Me.Installsbox)
        Me.TabPage1.Controls.Add(Me.OneOnBox)
        Me.TabPage1.Controls.Add(Me.Multibox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(680, 400)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "UU Settings"
        Me.TabPage1.ToolTipText = "UU Settings and Launcher"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SSkirm)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LSkirm)
        Me.GroupBox1.Controls.Add(Me.RSkirm)
        Me.GroupBox1.Controls.Add(Me.SMap)
        Me.GroupBox1.Controls.Add(Me.ST2)
        Me.GroupBox1.Controls.Add(Me.ST1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Cyan
        Me.GroupBox1.Location = New System.Drawing.Point(433, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 134)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Skirmish Function"
        Me.GroupBox1.Visible = False
        '
        'SSkirm
        '
        Me.SSkirm.ForeColor = System.Drawing.Color.Black
        Me.SSkirm.Location = New System.Drawing.Point(88, 101)
        Me.SSkirm.Name = "SSkirm"
        Me.SSkirm.Size = New System.Drawing.Size(60, 23)
        Me.SSkirm.TabIndex = 8
        Me.SSkirm.Text = "Set"
        Me.SSkirm.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Map"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Team 2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Team 1"
        '
        'LSkirm
        '
        Me.LSkirm.ForeColor = System.Drawing.Color.Black
        Me.LSkirm.Location = New System.Drawing.Point(151, 101)
        Me.LSkirm.Name = "LSkirm"
        Me.LSkirm.Size = New System.Drawing.Size(75, 23)
        Me.LSkirm.TabIndex = 4
        Me.LSkirm.Text = "Launch"
        Me.LSkirm.UseVisualStyleBackColor = True
        '
        'RSkirm
        '
        Me.RSkirm.ForeColor = System.Drawing.Color.Black
        Me.RSkirm.Location = New System.Drawing.Point(31, 101)
        Me.RSkirm.Name = "RSkirm"
        Me.RSkirm.Size = New System.Drawing.Size(54, 23)
        Me.RSkirm.TabIndex = 3
        Me.RSkirm.Text = "Reset"
        Me.RSkirm.UseVisualStyleBackColor = True
        '
        'SMap
        '
        Me.SMap.FormattingEnabled = True
        Me.SMap.Items.AddRange(New Object() {"Mars.sol", "pcquvat.sol", "pcsigma.sol", "pctiburon.sol"})
        Me.SMap.Location = New System.Drawing.Point(55, 74)
        Me.SMap.Name = "SMap"
        Me.SMap.Size = New System.Drawing.Size(168, 21)
        Me.SMap.Sorted = True
        Me.SMap.TabIndex = 2
        '
        'ST2
        '
        Me.ST2.FormattingEnabled = True
        Me.ST2.Items.AddRange(New Object() {"F_Akira", "F_Galaxy", "F_Delta"})
        Me.ST2.Location = New System.Drawing.Point(55, 47)
        Me.ST2.Name = "ST2"
        Me.ST2.Size = New System.Drawing.Size(168, 21)
        Me.ST2.TabIndex = 1
        '
        'ST1
        '
        Me.ST1.FormattingEnabled = True
        Me.ST1.Items.AddRange(New Object() {"F_Galaxy", "F_Akria", "F_Delta"})
        Me.ST1.Location = New System.Drawing.Point(55, 20)
        Me.ST1.Name = "ST1"
        Me.ST1.Size = New System.Drawing.Size(168, 21)
        Me.ST1.TabIndex = 0
        '
        'LaunchBox
        '
        Me.LaunchBox.Controls.Add(Me.Leg10c)
        Me.LaunchBox.Controls.Add(Me.LLegBtn)
        Me.LaunchBox.ForeColor = System.Drawing.Color.Cyan
        Me.LaunchBox.Location = New System.Drawing.Point(556, 334)
        Me.LaunchBox.Name = "LaunchBox"
        Me.LaunchBox.Size = New System.Drawing.Size(114, 50)
        Me.LaunchBox.TabIndex = 5
        Me.LaunchBox.TabStop = False
        Me.LaunchBox.Text = "Start Legacy"
        '
        'Leg10c
        '
        Me.Leg10c.AutoSize = True
        Me.Leg10c.ForeColor = System.Drawing.Color.White
        Me.Leg10c.Location = New System.Drawing.Point(80, 0)
        Me.Leg10c.Name = "Leg10c"
        Me.Leg10c.Size = New System.Drawing.Size(15, 14)
        Me.Leg10c.TabIndex = 14
        Me.Leg10c.UseVisualStyleBackColor = True
        Me.Leg10c.Visible = False
        '
        'LLegBtn
        '
        Me.LLegBtn.ForeColor = System.Drawing.Color.Black
        Me.LLegBtn.Location = New System.Drawing.Point(16, 17)
        Me.LLegBtn.Name = "LLegBtn"
        Me.LLegBtn.Size = New System.Drawing.Size(84, 23)
        Me.LLegBtn.TabIndex = 15
        Me.LLegBtn.Text = "&Engage"
        Me.LLegBtn.UseVisualStyleBackColor = True
        '
        'Installsbox
        '
        Me.Installsbox.Controls.Add(Me.adinbtn)
        Me.Installsbox.Controls.Add(Me.AvailableInstalls)
        Me.Installsbox.Controls.Add(Me.Label7)
        Me.Installsbox.Controls.Add(Me.Button1)
        Me.Installsbox.ForeColor = System.Drawing.Color.Cyan
        Me.Installsbox.Location = New System.Drawing.Point(14, 14)
        Me.Installsbox.Name = "Installsbox"
        Me.Installsbox.Size = New System.Drawing.Size(392, 135)
        Me.Installsbox.TabIndex = 1
        Me.Installsbox.TabStop = False
        Me.Installsbox.Text = "Select Your UU Legacy"
        '
        'adinbtn
        '
        Me.adinbtn.ForeColor = System.Drawing.Color.Black
        Me.adinbtn.Location = New System.Drawing.Point(8, 104)
        Me.adinbtn.Name = "adinbtn"
        Me.adinbtn.Size = New System.Drawing.Size(114, 23)
        Me.adinbtn.TabIndex = 3
        Me.adinbtn.Text = "&Add Another Install"
        Me.adinbtn.UseVisualStyleBackColor = True
        '
        'OneOnBox
        '
        Me.OneOnBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OneOnBox.Controls.Add(Me.Default2)
        Me.OneOnBox.Controls.Add(Me.Label8)
        Me.OneOnBox.Controls.Add(Me.Button4)
        Me.OneOnBox.Controls.Add(Me.Label6)
        Me.OneOnBox.Controls.Add(Me.racedd)
        Me.OneOnBox.ForeColor = System.Drawing.Color.Cyan
        Me.OneOnBox.Location = New System.Drawing.Point(446, 14)
        Me.OneOnBox.Name = "OneOnBox"
        Me.OneOnBox.Size = New System.Drawing.Size(219, 105)
        Me.OneOnBox.TabIndex = 2
        Me.OneOnBox.TabStop = False
        Me.OneOnBox.Text = "1on1 / Singleplayer Mission Race Select"
        '
        'Default2
        '
        Me.Default2.ForeColor = System.Drawing.Color.Black
        Me.Default2.Location = New System.Drawing.Point(137, 68)
        Me.Default2.Name = "Default2"
        Me.Default2.Size = New System.Drawing.Size(64, 23)
        Me.Default2.TabIndex = 36
        Me.Default2.Text = "&Default"
        Me.Default2.UseVisualStyleBackColor = True
        '
        'Multibox
        '
        Me.Multibox.BackColor = System.Drawing.Color.Transparent
        Me.Multibox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Multibox.Controls.Add(Me.Button5)
        Me.Multibox.Controls.Add(Me.Race3)
        Me.Multibox.Controls.Add(Me.Race2)
        Me.Multibox.Controls.Add(Me.Race1)
        Me.Multibox.Controls.Add(Me.Race0)
        Me.Multibox.Controls.Add(Me.Button2)
        Me.Multibox.ForeColor = System.Drawing.Color.Cyan
        Me.Multibox.Location = New System.Drawing.Point(14, 160)
        Me.Multibox.Name = "Multibox"
        Me.Multibox.Size = New System.Drawing.Size(169, 165)
        Me.Multibox.TabIndex = 3
        Me.Multibox.TabStop = False
        Me.Multibox.Text = "Multiplayer Race Selection"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.WebBrowser1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(680, 400)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "UU Multiplayer Chat Room"
        Me.TabPage2.ToolTipText = "UU Multiplayer Chat Room Window"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(588, 356)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Back"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(676, 396)
        Me.WebBrowser1.TabIndex = 3
        Me.WebBrowser1.Url = New System.Uri(My.Settings.ChatUrl, System.UriKind.Absolute)
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(11, 15)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(84, 23)
        Me.Button8.TabIndex = 45
        Me.Button8.Text = "&Engage"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'EditBtn
        '
        Me.EditBtn.Location = New System.Drawing.Point(521, 12)
        Me.EditBtn.Name = "EditBtn"
        Me.EditBtn.Size = New System.Drawing.Size(86, 23)
        Me.EditBtn.TabIndex = 6
        Me.EditBtn.Text = "Editors"
        Me.EditBtn.UseVisualStyleBackColor = True
        Me.EditBtn.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.boxback1
        Me.ClientSize = New System.Drawing.Size(688, 448)
        Me.Controls.Add(Me.EditBtn)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.LaunchBox.ResumeLayout(False)
        Me.LaunchBox.PerformLayout()
        Me.Installsbox.ResumeLayout(False)
        Me.Installsbox.PerformLayout()
        Me.OneOnBox.ResumeLayout(False)
        Me.OneOnBox.PerformLayout()
        Me.Multibox.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents racedd As System.Windows.Forms.ComboBox
    Friend WithEvents AvailableInstalls As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Race0 As System.Windows.Forms.ComboBox
    Friend WithEvents Race1 As System.Windows.Forms.ComboBox
    Friend WithEvents Race2 As System.Windows.Forms.ComboBox
    Friend WithEvents Race3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadmeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegBrowFold As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents UUReadmesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UUControlKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents LLegBtn As System.Windows.Forms.Button
    Friend WithEvents adinbtn As System.Windows.Forms.Button
    Friend WithEvents OneOnBox As System.Windows.Forms.GroupBox
    Friend WithEvents Multibox As System.Windows.Forms.GroupBox
    Friend WithEvents Installsbox As System.Windows.Forms.GroupBox
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapdataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UUControlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UUReadmesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UUToolHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchBox As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Leg10c As System.Windows.Forms.CheckBox
    Friend WithEvents EditBtn As System.Windows.Forms.Button
    Friend WithEvents TeamEditorFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Default2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LSkirm As System.Windows.Forms.Button
    Friend WithEvents RSkirm As System.Windows.Forms.Button
    Friend WithEvents SMap As System.Windows.Forms.ComboBox
    Friend WithEvents ST2 As System.Windows.Forms.ComboBox
    Friend WithEvents ST1 As System.Windows.Forms.ComboBox
    Friend WithEvents SSkirm As System.Windows.Forms.Button

End Class
