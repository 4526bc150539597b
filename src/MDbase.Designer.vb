Partial Class MDbase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDbase))
        Me.delbtn = New System.Windows.Forms.Button()
        Me.addbtn = New System.Windows.Forms.Button()
        Me.Cboxdir = New System.Windows.Forms.ComboBox()
        Me.MapBox1 = New System.Windows.Forms.GroupBox()
        Me.EDesc = New System.Windows.Forms.RichTextBox()
        Me.EMDate = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.nmapbtn = New System.Windows.Forms.Button()
        Me.SavBtn = New System.Windows.Forms.Button()
        Me.pmapbtn = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.entrt = New System.Windows.Forms.Label()
        Me.entrc = New System.Windows.Forms.Label()
        Me.herobrow = New System.Windows.Forms.Button()
        Me.imgbrow = New System.Windows.Forms.Button()
        Me.EMHero = New System.Windows.Forms.TextBox()
        Me.EMCps = New System.Windows.Forms.TextBox()
        Me.EMNShips = New System.Windows.Forms.TextBox()
        Me.EMImage = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EMType = New System.Windows.Forms.ComboBox()
        Me.EFilename = New System.Windows.Forms.TextBox()
        Me.ENebulas = New System.Windows.Forms.TextBox()
        Me.EStation = New System.Windows.Forms.TextBox()
        Me.EMSize = New System.Windows.Forms.TextBox()
        Me.EAuthor = New System.Windows.Forms.TextBox()
        Me.ELag = New System.Windows.Forms.TextBox()
        Me.EAIShips = New System.Windows.Forms.TextBox()
        Me.EPlayers = New System.Windows.Forms.TextBox()
        Me.EMName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mbasetab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.MapDirL = New System.Windows.Forms.Label()
        Me.lewcb = New System.Windows.Forms.CheckBox()
        Me.MapTabs = New System.Windows.Forms.TabControl()
        Me.ExistingTab = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.FltrBox = New System.Windows.Forms.ComboBox()
        Me.MLBox1 = New System.Windows.Forms.ListBox()
        Me.FilesTab = New System.Windows.Forms.TabPage()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.subdr = New System.Windows.Forms.ComboBox()
        Me.InvBox = New System.Windows.Forms.CheckBox()
        Me.hscBox = New System.Windows.Forms.CheckBox()
        Me.HFBox = New System.Windows.Forms.CheckBox()
        Me.lstfiles = New System.Windows.Forms.ListBox()
        Me.levcb = New System.Windows.Forms.CheckBox()
        Me.laubtn = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.strpbtn = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MDGb = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.SLPLabG = New System.Windows.Forms.Label()
        Me.CboxDirG = New System.Windows.Forms.ComboBox()
        Me.SGPLbl = New System.Windows.Forms.Label()
        Me.GenLoc = New System.Windows.Forms.Button()
        Me.XMLBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LXmlGb = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Datebx2 = New System.Windows.Forms.ComboBox()
        Me.XmlGg = New System.Windows.Forms.Button()
        Me.XMLFilen = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.rdbgcb = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RDNBox = New System.Windows.Forms.ListBox()
        Me.MRDefBtn = New System.Windows.Forms.Button()
        Me.ROFBox = New System.Windows.Forms.ListBox()
        Me.MRSavBtn = New System.Windows.Forms.Button()
        Me.SMTBox = New System.Windows.Forms.ListBox()
        Me.MMTBox = New System.Windows.Forms.ListBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Racel6 = New System.Windows.Forms.Label()
        Me.Raceo6 = New System.Windows.Forms.Label()
        Me.sing1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.mult1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.FExist = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.mdbread = New System.Windows.Forms.ComboBox()
        Me.Savefltb = New System.Windows.Forms.Button()
        Me.fltrmlstb = New System.Windows.Forms.TextBox()
        Me.fltrbrow = New System.Windows.Forms.Button()
        Me.mfltrsav = New System.Windows.Forms.Button()
        Me.fltrmlstt = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Savecsvb = New System.Windows.Forms.Button()
        Me.dbfile = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.MDIBox = New System.Windows.Forms.RichTextBox()
        Me.MDILB = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Legbrowfold = New System.Windows.Forms.FolderBrowserDialog()
        Me.EMRace = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.XRace = New System.Windows.Forms.ComboBox()
        Me.MapBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.mbasetab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MapTabs.SuspendLayout()
        Me.ExistingTab.SuspendLayout()
        Me.FilesTab.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'delbtn
        '
        Me.delbtn.ForeColor = System.Drawing.Color.Black
        Me.delbtn.Location = New System.Drawing.Point(483, 17)
        Me.delbtn.Name = "delbtn"
        Me.delbtn.Size = New System.Drawing.Size(72, 23)
        Me.delbtn.TabIndex = 27
        Me.delbtn.Text = "Delete Install"
        Me.delbtn.UseVisualStyleBackColor = True
        '
        'addbtn
        '
        Me.addbtn.ForeColor = System.Drawing.Color.Black
        Me.addbtn.Location = New System.Drawing.Point(402, 17)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(75, 23)
        Me.addbtn.TabIndex = 26
        Me.addbtn.Text = "Add Install"
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'Cboxdir
        '
        Me.Cboxdir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cboxdir.FormattingEnabled = True
        Me.Cboxdir.Location = New System.Drawing.Point(11, 19)
        Me.Cboxdir.Name = "Cboxdir"
        Me.Cboxdir.Size = New System.Drawing.Size(385, 21)
        Me.Cboxdir.TabIndex = 25
        '
        'MapBox1
        '
        Me.MapBox1.BackColor = System.Drawing.Color.Transparent
        Me.MapBox1.Controls.Add(Me.Label35)
        Me.MapBox1.Controls.Add(Me.EMRace)
        Me.MapBox1.Controls.Add(Me.EDesc)
        Me.MapBox1.Controls.Add(Me.EMDate)
        Me.MapBox1.Controls.Add(Me.GroupBox7)
        Me.MapBox1.Controls.Add(Me.herobrow)
        Me.MapBox1.Controls.Add(Me.imgbrow)
        Me.MapBox1.Controls.Add(Me.EMHero)
        Me.MapBox1.Controls.Add(Me.EMCps)
        Me.MapBox1.Controls.Add(Me.EMNShips)
        Me.MapBox1.Controls.Add(Me.EMImage)
        Me.MapBox1.Controls.Add(Me.Label18)
        Me.MapBox1.Controls.Add(Me.Label17)
        Me.MapBox1.Controls.Add(Me.Label16)
        Me.MapBox1.Controls.Add(Me.Label15)
        Me.MapBox1.Controls.Add(Me.Label14)
        Me.MapBox1.Controls.Add(Me.EMType)
        Me.MapBox1.Controls.Add(Me.EFilename)
        Me.MapBox1.Controls.Add(Me.ENebulas)
        Me.MapBox1.Controls.Add(Me.EStation)
        Me.MapBox1.Controls.Add(Me.EMSize)
        Me.MapBox1.Controls.Add(Me.EAuthor)
        Me.MapBox1.Controls.Add(Me.ELag)
        Me.MapBox1.Controls.Add(Me.EAIShips)
        Me.MapBox1.Controls.Add(Me.EPlayers)
        Me.MapBox1.Controls.Add(Me.EMName)
        Me.MapBox1.Controls.Add(Me.Label1)
        Me.MapBox1.Controls.Add(Me.Label13)
        Me.MapBox1.Controls.Add(Me.Label12)
        Me.MapBox1.Controls.Add(Me.Label11)
        Me.MapBox1.Controls.Add(Me.Label10)
        Me.MapBox1.Controls.Add(Me.Label9)
        Me.MapBox1.Controls.Add(Me.Label2)
        Me.MapBox1.Controls.Add(Me.Label3)
        Me.MapBox1.Controls.Add(Me.Label4)
        Me.MapBox1.Controls.Add(Me.Label5)
        Me.MapBox1.Controls.Add(Me.Label6)
        Me.MapBox1.ForeColor = System.Drawing.Color.SandyBrown
        Me.MapBox1.Location = New System.Drawing.Point(245, 27)
        Me.MapBox1.Name = "MapBox1"
        Me.MapBox1.Size = New System.Drawing.Size(509, 371)
        Me.MapBox1.TabIndex = 24
        Me.MapBox1.TabStop = False
        Me.MapBox1.Text = "Map Data"
        '
        'EDesc
        '
        Me.EDesc.Location = New System.Drawing.Point(10, 207)
        Me.EDesc.Name = "EDesc"
        Me.EDesc.Size = New System.Drawing.Size(490, 153)
        Me.EDesc.TabIndex = 18
        Me.EDesc.Text = Global.UUTool30.My.Resources.Resources.vlet
        '
        'EMDate
        '
        Me.EMDate.FormattingEnabled = True
        Me.EMDate.ItemHeight = 13
        Me.EMDate.Items.AddRange(New Object() {"", "2170", "2276", "2290", "2400"})
        Me.EMDate.Location = New System.Drawing.Point(313, 93)
        Me.EMDate.Name = "EMDate"
        Me.EMDate.Size = New System.Drawing.Size(57, 21)
        Me.EMDate.TabIndex = 15
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.nmapbtn)
        Me.GroupBox7.Controls.Add(Me.SavBtn)
        Me.GroupBox7.Controls.Add(Me.pmapbtn)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.entrt)
        Me.GroupBox7.Controls.Add(Me.entrc)
        Me.GroupBox7.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox7.Location = New System.Drawing.Point(381, 95)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(119, 99)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        '
        'nmapbtn
        '
        Me.nmapbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.nmapbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nmapbtn.ForeColor = System.Drawing.Color.Black
        Me.nmapbtn.Location = New System.Drawing.Point(84, 34)
        Me.nmapbtn.Name = "nmapbtn"
        Me.nmapbtn.Size = New System.Drawing.Size(25, 23)
        Me.nmapbtn.TabIndex = 3
        Me.nmapbtn.Text = ">"
        Me.nmapbtn.UseVisualStyleBackColor = True
        '
        'SavBtn
        '
        Me.SavBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SavBtn.Location = New System.Drawing.Point(63, 62)
        Me.SavBtn.Name = "SavBtn"
        Me.SavBtn.Size = New System.Drawing.Size(46, 23)
        Me.SavBtn.TabIndex = 5
        Me.SavBtn.Text = "Save"
        Me.SavBtn.UseVisualStyleBackColor = True
        '
        'pmapbtn
        '
        Me.pmapbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pmapbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pmapbtn.ForeColor = System.Drawing.Color.Black
        Me.pmapbtn.Location = New System.Drawing.Point(12, 34)
        Me.pmapbtn.Name = "pmapbtn"
        Me.pmapbtn.Size = New System.Drawing.Size(25, 23)
        Me.pmapbtn.TabIndex = 1
        Me.pmapbtn.Text = "<"
        Me.pmapbtn.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(72, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 13)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "of"
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(39, 34)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(42, 23)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "New"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "Entry"
        '
        'Button9
        '
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(12, 62)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(46, 23)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "Delete"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'entrt
        '
        Me.entrt.AutoSize = True
        Me.entrt.ForeColor = System.Drawing.Color.White
        Me.entrt.Location = New System.Drawing.Point(91, 14)
        Me.entrt.Name = "entrt"
        Me.entrt.Size = New System.Drawing.Size(13, 13)
        Me.entrt.TabIndex = 52
        Me.entrt.Text = "1"
        '
        'entrc
        '
        Me.entrc.AutoSize = True
        Me.entrc.ForeColor = System.Drawing.Color.White
        Me.entrc.Location = New System.Drawing.Point(46, 14)
        Me.entrc.Name = "entrc"
        Me.entrc.Size = New System.Drawing.Size(13, 13)
        Me.entrc.TabIndex = 51
        Me.entrc.Text = "1"
        '
        'herobrow
        '
        Me.herobrow.ForeColor = System.Drawing.Color.Black
        Me.herobrow.Location = New System.Drawing.Point(224, 115)
        Me.herobrow.Name = "herobrow"
        Me.herobrow.Size = New System.Drawing.Size(48, 23)
        Me.herobrow.TabIndex = 12
        Me.herobrow.Text = "Select"
        Me.herobrow.UseVisualStyleBackColor = True
        '
        'imgbrow
        '
        Me.imgbrow.ForeColor = System.Drawing.Color.Black
        Me.imgbrow.Location = New System.Drawing.Point(224, 91)
        Me.imgbrow.Name = "imgbrow"
        Me.imgbrow.Size = New System.Drawing.Size(48, 23)
        Me.imgbrow.TabIndex = 10
        Me.imgbrow.Text = "Select"
        Me.imgbrow.UseVisualStyleBackColor = True
        '
        'EMHero
        '
        Me.EMHero.Location = New System.Drawing.Point(65, 118)
        Me.EMHero.Name = "EMHero"
        Me.EMHero.Size = New System.Drawing.Size(153, 20)
        Me.EMHero.TabIndex = 11
        '
        'EMCps
        '
        Me.EMCps.Location = New System.Drawing.Point(164, 144)
        Me.EMCps.Name = "EMCps"
        Me.EMCps.Size = New System.Drawing.Size(54, 20)
        Me.EMCps.TabIndex = 14
        '
        'EMNShips
        '
        Me.EMNShips.Location = New System.Drawing.Point(65, 144)
        Me.EMNShips.Name = "EMNShips"
        Me.EMNShips.Size = New System.Drawing.Size(40, 20)
        Me.EMNShips.TabIndex = 13
        '
        'EMImage
        '
        Me.EMImage.Location = New System.Drawing.Point(65, 93)
        Me.EMImage.Name = "EMImage"
        Me.EMImage.Size = New System.Drawing.Size(153, 20)
        Me.EMImage.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "hero="
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(113, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "freeCPs="
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "#Ships="
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "image="
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(276, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Date="
        '
        'EMType
        '
        Me.EMType.FormattingEnabled = True
        Me.EMType.Location = New System.Drawing.Point(319, 18)
        Me.EMType.Name = "EMType"
        Me.EMType.Size = New System.Drawing.Size(115, 21)
        Me.EMType.TabIndex = 2
        '
        'EFilename
        '
        Me.EFilename.BackColor = System.Drawing.SystemColors.Window
        Me.EFilename.Location = New System.Drawing.Point(65, 43)
        Me.EFilename.Name = "EFilename"
        Me.EFilename.Size = New System.Drawing.Size(201, 20)
        Me.EFilename.TabIndex = 3
        '
        'ENebulas
        '
        Me.ENebulas.Location = New System.Drawing.Point(198, 170)
        Me.ENebulas.Name = "ENebulas"
        Me.ENebulas.Size = New System.Drawing.Size(60, 20)
        Me.ENebulas.TabIndex = 17
        '
        'EStation
        '
        Me.EStation.Location = New System.Drawing.Point(439, 67)
        Me.EStation.Name = "EStation"
        Me.EStation.Size = New System.Drawing.Size(62, 20)
        Me.EStation.TabIndex = 8
        '
        'EMSize
        '
        Me.EMSize.Location = New System.Drawing.Point(162, 68)
        Me.EMSize.Name = "EMSize"
        Me.EMSize.Size = New System.Drawing.Size(104, 20)
        Me.EMSize.TabIndex = 6
        '
        'EAuthor
        '
        Me.EAuthor.Location = New System.Drawing.Point(313, 43)
        Me.EAuthor.Name = "EAuthor"
        Me.EAuthor.Size = New System.Drawing.Size(121, 20)
        Me.EAuthor.TabIndex = 4
        '
        'ELag
        '
        Me.ELag.Location = New System.Drawing.Point(65, 170)
        Me.ELag.Name = "ELag"
        Me.ELag.Size = New System.Drawing.Size(75, 20)
        Me.ELag.TabIndex = 16
        '
        'EAIShips
        '
        Me.EAIShips.Location = New System.Drawing.Point(314, 68)
        Me.EAIShips.Name = "EAIShips"
        Me.EAIShips.Size = New System.Drawing.Size(62, 20)
        Me.EAIShips.TabIndex = 7
        '
        'EPlayers
        '
        Me.EPlayers.Location = New System.Drawing.Point(65, 68)
        Me.EPlayers.Name = "EPlayers"
        Me.EPlayers.Size = New System.Drawing.Size(40, 20)
        Me.EPlayers.TabIndex = 5
        '
        'EMName
        '
        Me.EMName.Location = New System.Drawing.Point(65, 19)
        Me.EMName.Name = "EMName"
        Me.EMName.Size = New System.Drawing.Size(217, 20)
        Me.EMName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "File Name"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 191)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Descripton"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(272, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Maker"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(287, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Type"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Lag"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(146, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Nebulas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(381, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "AI Stations"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(268, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "AI Ships"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Players"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(109, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Map Size"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Name"
        '
        'mbasetab
        '
        Me.mbasetab.Controls.Add(Me.TabPage1)
        Me.mbasetab.Controls.Add(Me.TabPage2)
        Me.mbasetab.Controls.Add(Me.TabPage5)
        Me.mbasetab.Controls.Add(Me.TabPage3)
        Me.mbasetab.Controls.Add(Me.TabPage4)
        Me.mbasetab.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mbasetab.Location = New System.Drawing.Point(0, 13)
        Me.mbasetab.Name = "mbasetab"
        Me.mbasetab.SelectedIndex = 0
        Me.mbasetab.Size = New System.Drawing.Size(770, 459)
        Me.mbasetab.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.MapDirL)
        Me.TabPage1.Controls.Add(Me.lewcb)
        Me.TabPage1.Controls.Add(Me.MapTabs)
        Me.TabPage1.Controls.Add(Me.levcb)
        Me.TabPage1.Controls.Add(Me.MapBox1)
        Me.TabPage1.Controls.Add(Me.laubtn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(762, 433)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Edit Map Data"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(590, 404)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "Test Map"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.SandyBrown
        Me.Label34.Location = New System.Drawing.Point(242, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 13)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "Viewing Maps In:"
        '
        'MapDirL
        '
        Me.MapDirL.AutoSize = True
        Me.MapDirL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MapDirL.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MapDirL.Location = New System.Drawing.Point(328, 11)
        Me.MapDirL.Name = "MapDirL"
        Me.MapDirL.Size = New System.Drawing.Size(22, 13)
        Me.MapDirL.TabIndex = 25
        Me.MapDirL.Text = "Sol"
        '
        'lewcb
        '
        Me.lewcb.AutoSize = True
        Me.lewcb.ForeColor = System.Drawing.Color.SandyBrown
        Me.lewcb.Location = New System.Drawing.Point(445, 408)
        Me.lewcb.Name = "lewcb"
        Me.lewcb.Size = New System.Drawing.Size(65, 17)
        Me.lewcb.TabIndex = 20
        Me.lewcb.Text = "Window"
        Me.lewcb.UseVisualStyleBackColor = True
        '
        'MapTabs
        '
        Me.MapTabs.Controls.Add(Me.ExistingTab)
        Me.MapTabs.Controls.Add(Me.FilesTab)
        Me.MapTabs.Location = New System.Drawing.Point(6, 6)
        Me.MapTabs.Name = "MapTabs"
        Me.MapTabs.SelectedIndex = 0
        Me.MapTabs.Size = New System.Drawing.Size(233, 419)
        Me.MapTabs.TabIndex = 1
        '
        'ExistingTab
        '
        Me.ExistingTab.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.ExistingTab.Controls.Add(Me.Label25)
        Me.ExistingTab.Controls.Add(Me.FltrBox)
        Me.ExistingTab.Controls.Add(Me.MLBox1)
        Me.ExistingTab.Location = New System.Drawing.Point(4, 22)
        Me.ExistingTab.Name = "ExistingTab"
        Me.ExistingTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ExistingTab.Size = New System.Drawing.Size(225, 393)
        Me.ExistingTab.TabIndex = 0
        Me.ExistingTab.Text = "Entries"
        Me.ExistingTab.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.SandyBrown
        Me.Label25.Location = New System.Drawing.Point(7, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Filter"
        '
        'FltrBox
        '
        Me.FltrBox.FormattingEnabled = True
        Me.FltrBox.Items.AddRange(New Object() {"All Valid", "Other", "Multiplayer", "Singleplayer"})
        Me.FltrBox.Location = New System.Drawing.Point(45, 6)
        Me.FltrBox.Name = "FltrBox"
        Me.FltrBox.Size = New System.Drawing.Size(177, 21)
        Me.FltrBox.TabIndex = 1
        '
        'MLBox1
        '
        Me.MLBox1.BackColor = System.Drawing.SystemColors.Window
        Me.MLBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MLBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MLBox1.FormattingEnabled = True
        Me.MLBox1.Location = New System.Drawing.Point(3, 35)
        Me.MLBox1.Name = "MLBox1"
        Me.MLBox1.Size = New System.Drawing.Size(219, 355)
        Me.MLBox1.TabIndex = 2
        '
        'FilesTab
        '
        Me.FilesTab.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.FilesTab.Controls.Add(Me.Label33)
        Me.FilesTab.Controls.Add(Me.subdr)
        Me.FilesTab.Controls.Add(Me.InvBox)
        Me.FilesTab.Controls.Add(Me.hscBox)
        Me.FilesTab.Controls.Add(Me.HFBox)
        Me.FilesTab.Controls.Add(Me.lstfiles)
        Me.FilesTab.Location = New System.Drawing.Point(4, 22)
        Me.FilesTab.Name = "FilesTab"
        Me.FilesTab.Padding = New System.Windows.Forms.Padding(3)
        Me.FilesTab.Size = New System.Drawing.Size(225, 393)
        Me.FilesTab.TabIndex = 1
        Me.FilesTab.Text = "Files List"
        Me.FilesTab.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.SandyBrown
        Me.Label33.Location = New System.Drawing.Point(3, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 13)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "Sub Dirs"
        '
        'subdr
        '
        Me.subdr.FormattingEnabled = True
        Me.subdr.Items.AddRange(New Object() {"All Maps", "\Sol Only"})
        Me.subdr.Location = New System.Drawing.Point(56, 31)
        Me.subdr.Name = "subdr"
        Me.subdr.Size = New System.Drawing.Size(166, 21)
        Me.subdr.TabIndex = 8
        '
        'InvBox
        '
        Me.InvBox.AutoSize = True
        Me.InvBox.ForeColor = System.Drawing.Color.SandyBrown
        Me.InvBox.Location = New System.Drawing.Point(174, 8)
        Me.InvBox.Name = "InvBox"
        Me.InvBox.Size = New System.Drawing.Size(53, 17)
        Me.InvBox.TabIndex = 7
        Me.InvBox.Text = "Invert"
        Me.InvBox.UseVisualStyleBackColor = True
        '
        'hscBox
        '
        Me.hscBox.AutoSize = True
        Me.hscBox.ForeColor = System.Drawing.Color.SandyBrown
        Me.hscBox.Location = New System.Drawing.Point(92, 8)
        Me.hscBox.Name = "hscBox"
        Me.hscBox.Size = New System.Drawing.Size(79, 17)
        Me.hscBox.TabIndex = 5
        Me.hscBox.Text = "Hide Stock"
        Me.hscBox.UseVisualStyleBackColor = True
        '
        'HFBox
        '
        Me.HFBox.AutoSize = True
        Me.HFBox.ForeColor = System.Drawing.Color.SandyBrown
        Me.HFBox.Location = New System.Drawing.Point(4, 8)
        Me.HFBox.Name = "HFBox"
        Me.HFBox.Size = New System.Drawing.Size(85, 17)
        Me.HFBox.TabIndex = 4
        Me.HFBox.Text = "Hide Filtered"
        Me.HFBox.UseVisualStyleBackColor = True
        '
        'lstfiles
        '
        Me.lstfiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstfiles.FormattingEnabled = True
        Me.lstfiles.Location = New System.Drawing.Point(3, 61)
        Me.lstfiles.Name = "lstfiles"
        Me.lstfiles.Size = New System.Drawing.Size(219, 329)
        Me.lstfiles.Sorted = True
        Me.lstfiles.TabIndex = 6
        '
        'levcb
        '
        Me.levcb.AutoSize = True
        Me.levcb.ForeColor = System.Drawing.Color.SandyBrown
        Me.levcb.Location = New System.Drawing.Point(516, 408)
        Me.levcb.Name = "levcb"
        Me.levcb.Size = New System.Drawing.Size(62, 17)
        Me.levcb.TabIndex = 21
        Me.levcb.Text = "Leg 1.0"
        Me.levcb.UseVisualStyleBackColor = True
        '
        'laubtn
        '
        Me.laubtn.Location = New System.Drawing.Point(671, 404)
        Me.laubtn.Name = "laubtn"
        Me.laubtn.Size = New System.Drawing.Size(86, 23)
        Me.laubtn.TabIndex = 22
        Me.laubtn.Text = "Launch Editor"
        Me.laubtn.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(762, 433)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Generate Xmls"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.strpbtn)
        Me.GroupBox9.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox9.Location = New System.Drawing.Point(16, 231)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(154, 62)
        Me.GroupBox9.TabIndex = 16
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = """Full"" UUMaps.csv"
        '
        'strpbtn
        '
        Me.strpbtn.ForeColor = System.Drawing.Color.Black
        Me.strpbtn.Location = New System.Drawing.Point(42, 22)
        Me.strpbtn.Name = "strpbtn"
        Me.strpbtn.Size = New System.Drawing.Size(75, 23)
        Me.strpbtn.TabIndex = 0
        Me.strpbtn.Text = "Sort/Repair"
        Me.strpbtn.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox3.Location = New System.Drawing.Point(366, 160)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(388, 120)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.SandyBrown
        Me.Label24.Location = New System.Drawing.Point(363, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 13)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Instructions / Notes"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(366, 31)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(388, 114)
        Me.TextBox1.TabIndex = 13
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.MDGb)
        Me.GroupBox8.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox8.Location = New System.Drawing.Point(189, 156)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(154, 102)
        Me.GroupBox8.TabIndex = 12
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = """End User"" UUMaps.CSV"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(29, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 39)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Skips:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Maptype = Hide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Maker     = 1on1"
        '
        'MDGb
        '
        Me.MDGb.ForeColor = System.Drawing.Color.Black
        Me.MDGb.Location = New System.Drawing.Point(42, 19)
        Me.MDGb.Name = "MDGb"
        Me.MDGb.Size = New System.Drawing.Size(75, 23)
        Me.MDGb.TabIndex = 0
        Me.MDGb.Text = "Generate"
        Me.MDGb.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.SLPLabG)
        Me.GroupBox6.Controls.Add(Me.CboxDirG)
        Me.GroupBox6.Controls.Add(Me.SGPLbl)
        Me.GroupBox6.Controls.Add(Me.GenLoc)
        Me.GroupBox6.Controls.Add(Me.XMLBox)
        Me.GroupBox6.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox6.Location = New System.Drawing.Point(16, 298)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(489, 128)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Selected Paths"
        '
        'SLPLabG
        '
        Me.SLPLabG.AutoSize = True
        Me.SLPLabG.Location = New System.Drawing.Point(12, 22)
        Me.SLPLabG.Name = "SLPLabG"
        Me.SLPLabG.Size = New System.Drawing.Size(218, 13)
        Me.SLPLabG.TabIndex = 17
        Me.SLPLabG.Text = "Selected Legacy Path (Doubleclick to Open)"
        '
        'CboxDirG
        '
        Me.CboxDirG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboxDirG.FormattingEnabled = True
        Me.CboxDirG.Location = New System.Drawing.Point(15, 40)
        Me.CboxDirG.Name = "CboxDirG"
        Me.CboxDirG.Size = New System.Drawing.Size(382, 21)
        Me.CboxDirG.TabIndex = 16
        '
        'SGPLbl
        '
        Me.SGPLbl.AutoSize = True
        Me.SGPLbl.Location = New System.Drawing.Point(11, 71)
        Me.SGPLbl.Name = "SGPLbl"
        Me.SGPLbl.Size = New System.Drawing.Size(283, 13)
        Me.SGPLbl.TabIndex = 15
        Me.SGPLbl.Text = "Create Generated Files in this Folder (Doubleclick to Open)"
        '
        'GenLoc
        '
        Me.GenLoc.ForeColor = System.Drawing.Color.Black
        Me.GenLoc.Location = New System.Drawing.Point(403, 89)
        Me.GenLoc.Name = "GenLoc"
        Me.GenLoc.Size = New System.Drawing.Size(75, 23)
        Me.GenLoc.TabIndex = 13
        Me.GenLoc.Text = "Select Path"
        Me.GenLoc.UseVisualStyleBackColor = True
        '
        'XMLBox
        '
        Me.XMLBox.Location = New System.Drawing.Point(15, 91)
        Me.XMLBox.Name = "XMLBox"
        Me.XMLBox.Size = New System.Drawing.Size(382, 20)
        Me.XMLBox.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LXmlGb)
        Me.GroupBox2.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox2.Location = New System.Drawing.Point(16, 155)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(156, 62)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "LabelMap_EN.xml Generate"
        '
        'LXmlGb
        '
        Me.LXmlGb.ForeColor = System.Drawing.Color.Black
        Me.LXmlGb.Location = New System.Drawing.Point(42, 21)
        Me.LXmlGb.Name = "LXmlGb"
        Me.LXmlGb.Size = New System.Drawing.Size(75, 23)
        Me.LXmlGb.TabIndex = 0
        Me.LXmlGb.Text = "Generate"
        Me.LXmlGb.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.XRace)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Datebx2)
        Me.GroupBox1.Controls.Add(Me.XmlGg)
        Me.GroupBox1.Controls.Add(Me.XMLFilen)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.MType)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox1.Location = New System.Drawing.Point(18, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(339, 135)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menu Xml Generate"
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(250, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Select File"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Datebx2
        '
        Me.Datebx2.FormattingEnabled = True
        Me.Datebx2.Items.AddRange(New Object() {"", "2170", "2276", "2290", "2400"})
        Me.Datebx2.Location = New System.Drawing.Point(92, 73)
        Me.Datebx2.Name = "Datebx2"
        Me.Datebx2.Size = New System.Drawing.Size(75, 21)
        Me.Datebx2.TabIndex = 5
        '
        'XmlGg
        '
        Me.XmlGg.ForeColor = System.Drawing.Color.Black
        Me.XmlGg.Location = New System.Drawing.Point(250, 76)
        Me.XmlGg.Name = "XmlGg"
        Me.XmlGg.Size = New System.Drawing.Size(75, 23)
        Me.XmlGg.TabIndex = 6
        Me.XmlGg.Text = "Generate"
        Me.XmlGg.UseVisualStyleBackColor = True
        '
        'XMLFilen
        '
        Me.XMLFilen.Location = New System.Drawing.Point(92, 21)
        Me.XMLFilen.Name = "XMLFilen"
        Me.XMLFilen.Size = New System.Drawing.Size(152, 20)
        Me.XMLFilen.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "XML Filename"
        '
        'MType
        '
        Me.MType.FormattingEnabled = True
        Me.MType.Location = New System.Drawing.Point(92, 46)
        Me.MType.Name = "MType"
        Me.MType.Size = New System.Drawing.Size(152, 21)
        Me.MType.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Map Type"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Date"
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.TabPage5.Controls.Add(Me.rdbgcb)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(762, 433)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Map Type & Race Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'rdbgcb
        '
        Me.rdbgcb.AutoSize = True
        Me.rdbgcb.ForeColor = System.Drawing.Color.SandyBrown
        Me.rdbgcb.Location = New System.Drawing.Point(566, 402)
        Me.rdbgcb.Name = "rdbgcb"
        Me.rdbgcb.Size = New System.Drawing.Size(168, 17)
        Me.rdbgcb.TabIndex = 35
        Me.rdbgcb.Text = "Show Race Debug Messages"
        Me.rdbgcb.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button15)
        Me.GroupBox11.Controls.Add(Me.Button14)
        Me.GroupBox11.Controls.Add(Me.Button13)
        Me.GroupBox11.Controls.Add(Me.Button12)
        Me.GroupBox11.Controls.Add(Me.Button11)
        Me.GroupBox11.Controls.Add(Me.Button10)
        Me.GroupBox11.Controls.Add(Me.Button7)
        Me.GroupBox11.Controls.Add(Me.Button6)
        Me.GroupBox11.Controls.Add(Me.Label32)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.RDNBox)
        Me.GroupBox11.Controls.Add(Me.MRDefBtn)
        Me.GroupBox11.Controls.Add(Me.ROFBox)
        Me.GroupBox11.Controls.Add(Me.MRSavBtn)
        Me.GroupBox11.Controls.Add(Me.SMTBox)
        Me.GroupBox11.Controls.Add(Me.MMTBox)
        Me.GroupBox11.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox11.Location = New System.Drawing.Point(30, 215)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(702, 177)
        Me.GroupBox11.TabIndex = 23
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Change Registry Settings"
        '
        'Button15
        '
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(551, 139)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(66, 23)
        Me.Button15.TabIndex = 34
        Me.Button15.Text = "Add"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(474, 139)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(70, 23)
        Me.Button14.TabIndex = 33
        Me.Button14.Text = "Delete"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(397, 137)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(66, 23)
        Me.Button13.TabIndex = 32
        Me.Button13.Text = "Add"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(320, 137)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(70, 23)
        Me.Button12.TabIndex = 31
        Me.Button12.Text = "Delete"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(243, 139)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(66, 23)
        Me.Button11.TabIndex = 30
        Me.Button11.Text = "Add"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(166, 139)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(70, 23)
        Me.Button10.TabIndex = 29
        Me.Button10.Text = "Delete"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(89, 139)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 23)
        Me.Button7.TabIndex = 28
        Me.Button7.Text = "Add"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(12, 139)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 23)
        Me.Button6.TabIndex = 27
        Me.Button6.Text = "Delete"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(471, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 13)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "Multiplayer Map Types"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(317, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 13)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "Singleplayer Map Types"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(163, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Race ODF Filename"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Race Display Name"
        '
        'RDNBox
        '
        Me.RDNBox.FormattingEnabled = True
        Me.RDNBox.Location = New System.Drawing.Point(12, 36)
        Me.RDNBox.Name = "RDNBox"
        Me.RDNBox.Size = New System.Drawing.Size(143, 95)
        Me.RDNBox.TabIndex = 17
        '
        'MRDefBtn
        '
        Me.MRDefBtn.ForeColor = System.Drawing.Color.Black
        Me.MRDefBtn.Location = New System.Drawing.Point(629, 108)
        Me.MRDefBtn.Name = "MRDefBtn"
        Me.MRDefBtn.Size = New System.Drawing.Size(64, 23)
        Me.MRDefBtn.TabIndex = 22
        Me.MRDefBtn.Text = "Default"
        Me.MRDefBtn.UseVisualStyleBackColor = True
        '
        'ROFBox
        '
        Me.ROFBox.FormattingEnabled = True
        Me.ROFBox.Location = New System.Drawing.Point(166, 36)
        Me.ROFBox.Name = "ROFBox"
        Me.ROFBox.Size = New System.Drawing.Size(143, 95)
        Me.ROFBox.TabIndex = 18
        '
        'MRSavBtn
        '
        Me.MRSavBtn.ForeColor = System.Drawing.Color.Black
        Me.MRSavBtn.Location = New System.Drawing.Point(629, 139)
        Me.MRSavBtn.Name = "MRSavBtn"
        Me.MRSavBtn.Size = New System.Drawing.Size(64, 23)
        Me.MRSavBtn.TabIndex = 21
        Me.MRSavBtn.Text = "Save"
        Me.MRSavBtn.UseVisualStyleBackColor = True
        '
        'SMTBox
        '
        Me.SMTBox.FormattingEnabled = True
        Me.SMTBox.Location = New System.Drawing.Point(320, 36)
        Me.SMTBox.Name = "SMTBox"
        Me.SMTBox.Size = New System.Drawing.Size(143, 95)
        Me.SMTBox.Sorted = True
        Me.SMTBox.TabIndex = 19
        '
        'MMTBox
        '
        Me.MMTBox.FormattingEnabled = True
        Me.MMTBox.Location = New System.Drawing.Point(474, 36)
        Me.MMTBox.Name = "MMTBox"
        Me.MMTBox.Size = New System.Drawing.Size(143, 95)
        Me.MMTBox.Sorted = True
        Me.MMTBox.TabIndex = 20
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Racel6)
        Me.GroupBox10.Controls.Add(Me.Raceo6)
        Me.GroupBox10.Controls.Add(Me.sing1)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.mult1)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox10.Location = New System.Drawing.Point(30, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(702, 183)
        Me.GroupBox10.TabIndex = 16
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Current Registry Settings"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(25, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 13)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Multiplayer Map Types"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(25, 98)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 13)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Singleplayer Map Types"
        '
        'Racel6
        '
        Me.Racel6.AutoSize = True
        Me.Racel6.ForeColor = System.Drawing.Color.Transparent
        Me.Racel6.Location = New System.Drawing.Point(25, 36)
        Me.Racel6.Name = "Racel6"
        Me.Racel6.Size = New System.Drawing.Size(45, 13)
        Me.Racel6.TabIndex = 8
        Me.Racel6.Text = "Racen6"
        '
        'Raceo6
        '
        Me.Raceo6.AutoSize = True
        Me.Raceo6.ForeColor = System.Drawing.Color.White
        Me.Raceo6.Location = New System.Drawing.Point(25, 73)
        Me.Raceo6.Name = "Raceo6"
        Me.Raceo6.Size = New System.Drawing.Size(45, 13)
        Me.Raceo6.TabIndex = 9
        Me.Raceo6.Text = "Raceo6"
        '
        'sing1
        '
        Me.sing1.AutoSize = True
        Me.sing1.ForeColor = System.Drawing.Color.White
        Me.sing1.Location = New System.Drawing.Point(25, 113)
        Me.sing1.Name = "sing1"
        Me.sing1.Size = New System.Drawing.Size(32, 13)
        Me.sing1.TabIndex = 13
        Me.sing1.Text = "sing1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(25, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(118, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Displayed Race Names"
        '
        'mult1
        '
        Me.mult1.AutoSize = True
        Me.mult1.ForeColor = System.Drawing.Color.White
        Me.mult1.Location = New System.Drawing.Point(25, 150)
        Me.mult1.Name = "mult1"
        Me.mult1.Size = New System.Drawing.Size(32, 13)
        Me.mult1.TabIndex = 12
        Me.mult1.Text = "mult1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(25, 58)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(113, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Race ODF File Names"
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(762, 433)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(484, 128)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(255, 297)
        Me.TextBox4.TabIndex = 6
        Me.TextBox4.Text = resources.GetString("TextBox4.Text")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Cboxdir)
        Me.GroupBox5.Controls.Add(Me.delbtn)
        Me.GroupBox5.Controls.Add(Me.addbtn)
        Me.GroupBox5.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox5.Location = New System.Drawing.Point(17, 68)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(563, 54)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Selected Legacy Path to use for Editor and Populate Map Xmls"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.FExist)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.mdbread)
        Me.GroupBox4.Controls.Add(Me.Savefltb)
        Me.GroupBox4.Controls.Add(Me.fltrmlstb)
        Me.GroupBox4.Controls.Add(Me.fltrbrow)
        Me.GroupBox4.Controls.Add(Me.mfltrsav)
        Me.GroupBox4.Controls.Add(Me.fltrmlstt)
        Me.GroupBox4.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox4.Location = New System.Drawing.Point(17, 124)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(442, 296)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Map Filelist Filter Options"
        '
        'FExist
        '
        Me.FExist.AutoSize = True
        Me.FExist.ForeColor = System.Drawing.Color.GreenYellow
        Me.FExist.Location = New System.Drawing.Point(216, 49)
        Me.FExist.Name = "FExist"
        Me.FExist.Size = New System.Drawing.Size(53, 13)
        Me.FExist.TabIndex = 8
        Me.FExist.Text = "File Exists"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(214, 96)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(216, 94)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'mdbread
        '
        Me.mdbread.FormattingEnabled = True
        Me.mdbread.Location = New System.Drawing.Point(214, 211)
        Me.mdbread.Name = "mdbread"
        Me.mdbread.Size = New System.Drawing.Size(216, 21)
        Me.mdbread.Sorted = True
        Me.mdbread.TabIndex = 6
        Me.mdbread.Visible = False
        '
        'Savefltb
        '
        Me.Savefltb.ForeColor = System.Drawing.Color.Black
        Me.Savefltb.Location = New System.Drawing.Point(373, 44)
        Me.Savefltb.Name = "Savefltb"
        Me.Savefltb.Size = New System.Drawing.Size(57, 23)
        Me.Savefltb.TabIndex = 5
        Me.Savefltb.Text = "&Save"
        Me.Savefltb.UseVisualStyleBackColor = True
        '
        'fltrmlstb
        '
        Me.fltrmlstb.Location = New System.Drawing.Point(11, 20)
        Me.fltrmlstb.Name = "fltrmlstb"
        Me.fltrmlstb.Size = New System.Drawing.Size(419, 20)
        Me.fltrmlstb.TabIndex = 2
        '
        'fltrbrow
        '
        Me.fltrbrow.ForeColor = System.Drawing.Color.Black
        Me.fltrbrow.Location = New System.Drawing.Point(310, 44)
        Me.fltrbrow.Name = "fltrbrow"
        Me.fltrbrow.Size = New System.Drawing.Size(57, 23)
        Me.fltrbrow.TabIndex = 3
        Me.fltrbrow.Text = "&Browse"
        Me.fltrbrow.UseVisualStyleBackColor = True
        '
        'mfltrsav
        '
        Me.mfltrsav.ForeColor = System.Drawing.Color.Black
        Me.mfltrsav.Location = New System.Drawing.Point(214, 260)
        Me.mfltrsav.Name = "mfltrsav"
        Me.mfltrsav.Size = New System.Drawing.Size(75, 23)
        Me.mfltrsav.TabIndex = 4
        Me.mfltrsav.Text = "&Save"
        Me.mfltrsav.UseVisualStyleBackColor = True
        '
        'fltrmlstt
        '
        Me.fltrmlstt.Location = New System.Drawing.Point(11, 46)
        Me.fltrmlstt.Multiline = True
        Me.fltrmlstt.Name = "fltrmlstt"
        Me.fltrmlstt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fltrmlstt.Size = New System.Drawing.Size(197, 237)
        Me.fltrmlstt.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Savecsvb)
        Me.GroupBox3.Controls.Add(Me.dbfile)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.SandyBrown
        Me.GroupBox3.Location = New System.Drawing.Point(17, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(737, 54)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Selected Full UUMaps.csv Full Path and Filename"
        '
        'Savecsvb
        '
        Me.Savecsvb.ForeColor = System.Drawing.Color.Black
        Me.Savecsvb.Location = New System.Drawing.Point(677, 17)
        Me.Savecsvb.Name = "Savecsvb"
        Me.Savecsvb.Size = New System.Drawing.Size(54, 23)
        Me.Savecsvb.TabIndex = 2
        Me.Savecsvb.Text = "&Save"
        Me.Savecsvb.UseVisualStyleBackColor = True
        '
        'dbfile
        '
        Me.dbfile.Location = New System.Drawing.Point(11, 19)
        Me.dbfile.Name = "dbfile"
        Me.dbfile.Size = New System.Drawing.Size(599, 20)
        Me.dbfile.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(616, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.TabPage4.Controls.Add(Me.MDIBox)
        Me.TabPage4.Controls.Add(Me.MDILB)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(762, 433)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Instructions"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'MDIBox
        '
        Me.MDIBox.Location = New System.Drawing.Point(126, 13)
        Me.MDIBox.Name = "MDIBox"
        Me.MDIBox.ReadOnly = True
        Me.MDIBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.MDIBox.Size = New System.Drawing.Size(630, 412)
        Me.MDIBox.TabIndex = 1
        Me.MDIBox.TabStop = False
        Me.MDIBox.Text = Global.UUTool30.My.Resources.Resources.vlet
        '
        'MDILB
        '
        Me.MDILB.FormattingEnabled = True
        Me.MDILB.Items.AddRange(New Object() {"General Info", "Version History", "Map Tab", "Generate Xml Tab", "MapType/ Race Tab", "Settings Tab"})
        Me.MDILB.Location = New System.Drawing.Point(6, 13)
        Me.MDILB.Name = "MDILB"
        Me.MDILB.Size = New System.Drawing.Size(114, 82)
        Me.MDILB.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
        Me.OpenFileDialog1.InitialDirectory = "c:\"
        Me.OpenFileDialog1.Title = "Select your UUMaps.csv file"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(685, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "Close"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Legbrowfold
        '
        Me.Legbrowfold.Description = "Select Legacy Folder"
        Me.Legbrowfold.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.Legbrowfold.ShowNewFolderButton = False
        '
        'EMRace
        '
        Me.EMRace.FormattingEnabled = True
        Me.EMRace.Location = New System.Drawing.Point(264, 144)
        Me.EMRace.Name = "EMRace"
        Me.EMRace.Size = New System.Drawing.Size(111, 21)
        Me.EMRace.TabIndex = 42
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(225, 147)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 13)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "Race"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 103)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 13)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "Race"
        '
        'XRace
        '
        Me.XRace.FormattingEnabled = True
        Me.XRace.Location = New System.Drawing.Point(92, 100)
        Me.XRace.Name = "XRace"
        Me.XRace.Size = New System.Drawing.Size(111, 21)
        Me.XRace.TabIndex = 44
        '
        'MDbase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.UUTool30.My.Resources.Resources.boxback1
        Me.ClientSize = New System.Drawing.Size(770, 472)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.mbasetab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MDbase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Map Database Editor"
        Me.MapBox1.ResumeLayout(False)
        Me.MapBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.mbasetab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.MapTabs.ResumeLayout(False)
        Me.ExistingTab.ResumeLayout(False)
        Me.ExistingTab.PerformLayout()
        Me.FilesTab.ResumeLayout(False)
        Me.FilesTab.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MapBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EMHero As System.Windows.Forms.TextBox
    Friend WithEvents EMCps As System.Windows.Forms.TextBox
    Friend WithEvents EMNShips As System.Windows.Forms.TextBox
    Friend WithEvents EMImage As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents EMType As System.Windows.Forms.ComboBox
    Friend WithEvents EFilename As System.Windows.Forms.TextBox
    Friend WithEvents ENebulas As System.Windows.Forms.TextBox
    Friend WithEvents EStation As System.Windows.Forms.TextBox
    Friend WithEvents EMSize As System.Windows.Forms.TextBox
    Friend WithEvents EAuthor As System.Windows.Forms.TextBox
    Friend WithEvents ELag As System.Windows.Forms.TextBox
    Friend WithEvents EAIShips As System.Windows.Forms.TextBox
    Friend WithEvents EPlayers As System.Windows.Forms.TextBox
    Friend WithEvents EMName As System.Windows.Forms.TextBox
    Friend WithEvents SavBtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents delbtn As System.Windows.Forms.Button
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents Cboxdir As System.Windows.Forms.ComboBox
    Friend WithEvents mbasetab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents MapTabs As System.Windows.Forms.TabControl
    Friend WithEvents ExistingTab As System.Windows.Forms.TabPage
    Friend WithEvents FltrBox As System.Windows.Forms.ComboBox
    Friend WithEvents MLBox1 As System.Windows.Forms.ListBox
    Friend WithEvents FilesTab As System.Windows.Forms.TabPage
    Friend WithEvents lstfiles As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dbfile As System.Windows.Forms.TextBox
    Friend WithEvents Datebx2 As System.Windows.Forms.ComboBox
    Friend WithEvents MType As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents XMLFilen As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents XmlGg As System.Windows.Forms.Button
    Friend WithEvents LXmlGb As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents hscBox As System.Windows.Forms.CheckBox
    Friend WithEvents HFBox As System.Windows.Forms.CheckBox
    Friend WithEvents lewcb As System.Windows.Forms.CheckBox
    Friend WithEvents levcb As System.Windows.Forms.CheckBox
    Friend WithEvents laubtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents fltrmlstt As System.Windows.Forms.TextBox
    Friend WithEvents mfltrsav As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Legbrowfold As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents nmapbtn As System.Windows.Forms.Button
    Friend WithEvents pmapbtn As System.Windows.Forms.Button
    Friend WithEvents entrt As System.Windows.Forms.Label
    Friend WithEvents entrc As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents fltrmlstb As System.Windows.Forms.TextBox
    Friend WithEvents fltrbrow As System.Windows.Forms.Button
    Friend WithEvents herobrow As System.Windows.Forms.Button
    Friend WithEvents imgbrow As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents EMDate As System.Windows.Forms.ComboBox
    Friend WithEvents GenLoc As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents XMLBox As System.Windows.Forms.TextBox
    Friend WithEvents CboxDirG As System.Windows.Forms.ComboBox
    Friend WithEvents SGPLbl As System.Windows.Forms.Label
    Friend WithEvents SLPLabG As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents MDGb As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Savefltb As System.Windows.Forms.Button
    Friend WithEvents Savecsvb As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents mdbread As System.Windows.Forms.ComboBox
    Friend WithEvents EDesc As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents InvBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents strpbtn As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents FExist As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents MDIBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MDILB As System.Windows.Forms.ListBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents sing1 As System.Windows.Forms.Label
    Friend WithEvents mult1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Raceo6 As System.Windows.Forms.Label
    Friend WithEvents Racel6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RDNBox As System.Windows.Forms.ListBox
    Friend WithEvents MRDefBtn As System.Windows.Forms.Button
    Friend WithEvents ROFBox As System.Windows.Forms.ListBox
    Friend WithEvents MRSavBtn As System.Windows.Forms.Button
    Friend WithEvents SMTBox As System.Windows.Forms.ListBox
    Friend WithEvents MMTBox As System.Windows.Forms.ListBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
End Class
