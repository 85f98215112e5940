Partial Class TeamInfo_Edit
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TeamInfo_Edit))
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.KitTextureID_tmp = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PL2_NameC = New System.Windows.Forms.NumericUpDown
        Me.Label90 = New System.Windows.Forms.Label
        Me.PL2_NameS = New System.Windows.Forms.NumericUpDown
        Me.Label91 = New System.Windows.Forms.Label
        Me.PL2_NameY = New System.Windows.Forms.NumericUpDown
        Me.Label92 = New System.Windows.Forms.Label
        Me.PL2_Name_OnOff = New System.Windows.Forms.CheckBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.PL2_KitModel_Numer = New System.Windows.Forms.NumericUpDown
        Me.Label94 = New System.Windows.Forms.Label
        Me.PL2_KitStyle_cmb = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.PL2_ShorNumX = New System.Windows.Forms.NumericUpDown
        Me.Label81 = New System.Windows.Forms.Label
        Me.PL2_ShorNumY = New System.Windows.Forms.NumericUpDown
        Me.Label82 = New System.Windows.Forms.Label
        Me.PL2_ShorNumS = New System.Windows.Forms.NumericUpDown
        Me.Label83 = New System.Windows.Forms.Label
        Me.PL2_ShorNum_Side = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.PL2_FrontNumberX = New System.Windows.Forms.NumericUpDown
        Me.Label85 = New System.Windows.Forms.Label
        Me.PL2_FrontNumberY = New System.Windows.Forms.NumericUpDown
        Me.Label86 = New System.Windows.Forms.Label
        Me.PL2_FrontNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label87 = New System.Windows.Forms.Label
        Me.PL2_FrontNumber_OnOff = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.PL2_BackNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label88 = New System.Windows.Forms.Label
        Me.PL2_BackNumberY = New System.Windows.Forms.NumericUpDown
        Me.Label89 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.PL1_KitStyle_cmb = New System.Windows.Forms.ComboBox
        Me.PL1_KitModel_Numer = New System.Windows.Forms.NumericUpDown
        Me.PL1_NameC = New System.Windows.Forms.NumericUpDown
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.PL1_Name_OnOff = New System.Windows.Forms.CheckBox
        Me.PL1_NameS = New System.Windows.Forms.NumericUpDown
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.PL1_NameY = New System.Windows.Forms.NumericUpDown
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.PL1_ShorNumX = New System.Windows.Forms.NumericUpDown
        Me.Label66 = New System.Windows.Forms.Label
        Me.PL1_ShorNumY = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.PL1_ShorNumS = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.PL1_ShorNum_Side = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.PL1_FrontNumberX = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.PL1_FrontNumberY = New System.Windows.Forms.NumericUpDown
        Me.Label71 = New System.Windows.Forms.Label
        Me.PL1_FrontNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label72 = New System.Windows.Forms.Label
        Me.PL1_FrontNumber_OnOff = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.PL1_BackNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.PL1_BackNumberY = New System.Windows.Forms.NumericUpDown
        Me.Label74 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.KitID_GKAway = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.KitID_GKHome = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.FontID_GKHome = New System.Windows.Forms.TextBox
        Me.NumID_GKHome = New System.Windows.Forms.TextBox
        Me.FontID_GKAway = New System.Windows.Forms.TextBox
        Me.NumID_GKAway = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GK_NameC = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.GK_NameS = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.GK_NameY = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.GK_Name_OnOff = New System.Windows.Forms.CheckBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.GK_KitModel_Numer = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.GK_KitStyle_cmb = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.GK_ShorNumX = New System.Windows.Forms.NumericUpDown
        Me.Label63 = New System.Windows.Forms.Label
        Me.GK_ShorNumY = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.GK_ShorNumS = New System.Windows.Forms.NumericUpDown
        Me.Label65 = New System.Windows.Forms.Label
        Me.GK_ShorNum_Side = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.GK_FrontNumberX = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.GK_FrontNumberY = New System.Windows.Forms.NumericUpDown
        Me.GK_FrontNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.GK_FrontNumber_OnOff = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GK_BackNumberS = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.GK_BackNumberY = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.KitID_PLHome = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.FontID_PLHome = New System.Windows.Forms.TextBox
        Me.NumID_PLHome = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.KitID_PLAway = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.FontID_PLAway = New System.Windows.Forms.TextBox
        Me.NumID_PLAway = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmd_ExportTeamSetting = New System.Windows.Forms.Button
        Me.cmd_ImportPLSetting = New System.Windows.Forms.Button
        Me.cmdApplyTeam = New System.Windows.Forms.Button
        Me.Refresh_Face_HairBox = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.KitTextureID = New System.Windows.Forms.ListBox
        Me.TeamList = New System.Windows.Forms.ListBox
        Me.Open = New System.Windows.Forms.OpenFileDialog
        Me.Save = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PL2_NameC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_NameS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_NameY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_KitModel_Numer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PL2_ShorNumX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_ShorNumY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_ShorNumS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        CType(Me.PL2_FrontNumberX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_FrontNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_FrontNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        CType(Me.PL2_BackNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL2_BackNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PL1_KitModel_Numer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_NameC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_NameS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_NameY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        CType(Me.PL1_ShorNumX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_ShorNumY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_ShorNumS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.PL1_FrontNumberX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_FrontNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_FrontNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PL1_BackNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1_BackNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GK_NameC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_NameS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_NameY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_KitModel_Numer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.GK_ShorNumX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_ShorNumY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_ShorNumS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.GK_FrontNumberX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_FrontNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_FrontNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.GK_BackNumberS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GK_BackNumberY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.KitTextureID_tmp)
        Me.GroupBox24.Controls.Add(Me.Label96)
        Me.GroupBox24.Location = New System.Drawing.Point(230, 12)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(462, 48)
        Me.GroupBox24.TabIndex = 85
        Me.GroupBox24.TabStop = False
        '
        'KitTextureID_tmp
        '
        Me.KitTextureID_tmp.BackColor = System.Drawing.Color.White
        Me.KitTextureID_tmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KitTextureID_tmp.ForeColor = System.Drawing.Color.Black
        Me.KitTextureID_tmp.FormattingEnabled = True
        Me.KitTextureID_tmp.Location = New System.Drawing.Point(94, 16)
        Me.KitTextureID_tmp.Name = "KitTextureID_tmp"
        Me.KitTextureID_tmp.Size = New System.Drawing.Size(362, 21)
        Me.KitTextureID_tmp.TabIndex = 5
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(9, 20)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(69, 13)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "Textures Id : "
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.GroupBox6)
        Me.GroupBox20.Controls.Add(Me.GroupBox4)
        Me.GroupBox20.Controls.Add(Me.GroupBox21)
        Me.GroupBox20.Controls.Add(Me.GroupBox22)
        Me.GroupBox20.Controls.Add(Me.GroupBox23)
        Me.GroupBox20.Location = New System.Drawing.Point(12, 434)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(908, 133)
        Me.GroupBox20.TabIndex = 84
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Away Players"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PL2_NameC)
        Me.GroupBox4.Controls.Add(Me.Label90)
        Me.GroupBox4.Controls.Add(Me.PL2_NameS)
        Me.GroupBox4.Controls.Add(Me.Label91)
        Me.GroupBox4.Controls.Add(Me.PL2_NameY)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.PL2_Name_OnOff)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.PL2_KitModel_Numer)
        Me.GroupBox4.Controls.Add(Me.Label94)
        Me.GroupBox4.Controls.Add(Me.PL2_KitStyle_cmb)
        Me.GroupBox4.Controls.Add(Me.Label95)
        Me.GroupBox4.Location = New System.Drawing.Point(210, 26)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(233, 98)
        Me.GroupBox4.TabIndex = 87
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Main Param"
        '
        'PL2_NameC
        '
        Me.PL2_NameC.Location = New System.Drawing.Point(187, 44)
        Me.PL2_NameC.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.PL2_NameC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PL2_NameC.Name = "PL2_NameC"
        Me.PL2_NameC.Size = New System.Drawing.Size(37, 20)
        Me.PL2_NameC.TabIndex = 37
        Me.PL2_NameC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(161, 47)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(23, 13)
        Me.Label90.TabIndex = 38
        Me.Label90.Text = "C : "
        '
        'PL2_NameS
        '
        Me.PL2_NameS.Location = New System.Drawing.Point(115, 45)
        Me.PL2_NameS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_NameS.Name = "PL2_NameS"
        Me.PL2_NameS.Size = New System.Drawing.Size(37, 20)
        Me.PL2_NameS.TabIndex = 36
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(87, 47)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 13)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "S : "
        '
        'PL2_NameY
        '
        Me.PL2_NameY.Location = New System.Drawing.Point(37, 44)
        Me.PL2_NameY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_NameY.Name = "PL2_NameY"
        Me.PL2_NameY.Size = New System.Drawing.Size(37, 20)
        Me.PL2_NameY.TabIndex = 34
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(11, 47)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(23, 13)
        Me.Label92.TabIndex = 33
        Me.Label92.Text = "Y : "
        '
        'PL2_Name_OnOff
        '
        Me.PL2_Name_OnOff.AutoSize = True
        Me.PL2_Name_OnOff.Location = New System.Drawing.Point(151, 22)
        Me.PL2_Name_OnOff.Name = "PL2_Name_OnOff"
        Me.PL2_Name_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.PL2_Name_OnOff.TabIndex = 32
        Me.PL2_Name_OnOff.Text = "On / Off"
        Me.PL2_Name_OnOff.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(103, 23)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(44, 13)
        Me.Label93.TabIndex = 31
        Me.Label93.Text = "Name : "
        '
        'PL2_KitModel_Numer
        '
        Me.PL2_KitModel_Numer.Location = New System.Drawing.Point(63, 20)
        Me.PL2_KitModel_Numer.Maximum = New Decimal(New Integer() {260, 0, 0, 0})
        Me.PL2_KitModel_Numer.Name = "PL2_KitModel_Numer"
        Me.PL2_KitModel_Numer.Size = New System.Drawing.Size(40, 20)
        Me.PL2_KitModel_Numer.TabIndex = 30
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(12, 23)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(42, 13)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "Model :"
        '
        'PL2_KitStyle_cmb
        '
        Me.PL2_KitStyle_cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PL2_KitStyle_cmb.FormattingEnabled = True
        Me.PL2_KitStyle_cmb.Items.AddRange(New Object() {"Standard", "Adidas TechFit", "Puma Fit"})
        Me.PL2_KitStyle_cmb.Location = New System.Drawing.Point(76, 69)
        Me.PL2_KitStyle_cmb.Name = "PL2_KitStyle_cmb"
        Me.PL2_KitStyle_cmb.Size = New System.Drawing.Size(151, 21)
        Me.PL2_KitStyle_cmb.TabIndex = 28
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(10, 72)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(54, 13)
        Me.Label95.TabIndex = 27
        Me.Label95.Text = "Kit Style : "
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.PL2_ShorNumX)
        Me.GroupBox21.Controls.Add(Me.Label81)
        Me.GroupBox21.Controls.Add(Me.PL2_ShorNumY)
        Me.GroupBox21.Controls.Add(Me.Label82)
        Me.GroupBox21.Controls.Add(Me.PL2_ShorNumS)
        Me.GroupBox21.Controls.Add(Me.Label83)
        Me.GroupBox21.Controls.Add(Me.PL2_ShorNum_Side)
        Me.GroupBox21.Controls.Add(Me.Label84)
        Me.GroupBox21.Location = New System.Drawing.Point(722, 26)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(172, 98)
        Me.GroupBox21.TabIndex = 29
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Short Number"
        '
        'PL2_ShorNumX
        '
        Me.PL2_ShorNumX.Location = New System.Drawing.Point(9, 62)
        Me.PL2_ShorNumX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_ShorNumX.Name = "PL2_ShorNumX"
        Me.PL2_ShorNumX.Size = New System.Drawing.Size(37, 20)
        Me.PL2_ShorNumX.TabIndex = 27
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 44)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(23, 13)
        Me.Label81.TabIndex = 26
        Me.Label81.Text = "X : "
        '
        'PL2_ShorNumY
        '
        Me.PL2_ShorNumY.Location = New System.Drawing.Point(68, 62)
        Me.PL2_ShorNumY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_ShorNumY.Name = "PL2_ShorNumY"
        Me.PL2_ShorNumY.Size = New System.Drawing.Size(37, 20)
        Me.PL2_ShorNumY.TabIndex = 25
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(130, 44)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(23, 13)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "S : "
        '
        'PL2_ShorNumS
        '
        Me.PL2_ShorNumS.Location = New System.Drawing.Point(126, 62)
        Me.PL2_ShorNumS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_ShorNumS.Name = "PL2_ShorNumS"
        Me.PL2_ShorNumS.Size = New System.Drawing.Size(37, 20)
        Me.PL2_ShorNumS.TabIndex = 23
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(74, 44)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 13)
        Me.Label83.TabIndex = 22
        Me.Label83.Text = "Y : "
        '
        'PL2_ShorNum_Side
        '
        Me.PL2_ShorNum_Side.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PL2_ShorNum_Side.FormattingEnabled = True
        Me.PL2_ShorNum_Side.Items.AddRange(New Object() {"On", "Left", "Right"})
        Me.PL2_ShorNum_Side.Location = New System.Drawing.Point(52, 18)
        Me.PL2_ShorNum_Side.Name = "PL2_ShorNum_Side"
        Me.PL2_ShorNum_Side.Size = New System.Drawing.Size(109, 21)
        Me.PL2_ShorNum_Side.TabIndex = 21
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 22)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(37, 13)
        Me.Label84.TabIndex = 20
        Me.Label84.Text = "Side : "
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.PL2_FrontNumberX)
        Me.GroupBox22.Controls.Add(Me.Label85)
        Me.GroupBox22.Controls.Add(Me.PL2_FrontNumberY)
        Me.GroupBox22.Controls.Add(Me.Label86)
        Me.GroupBox22.Controls.Add(Me.PL2_FrontNumberS)
        Me.GroupBox22.Controls.Add(Me.Label87)
        Me.GroupBox22.Controls.Add(Me.PL2_FrontNumber_OnOff)
        Me.GroupBox22.Location = New System.Drawing.Point(545, 26)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(172, 98)
        Me.GroupBox22.TabIndex = 28
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Front Number"
        '
        'PL2_FrontNumberX
        '
        Me.PL2_FrontNumberX.Location = New System.Drawing.Point(10, 64)
        Me.PL2_FrontNumberX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_FrontNumberX.Name = "PL2_FrontNumberX"
        Me.PL2_FrontNumberX.Size = New System.Drawing.Size(37, 20)
        Me.PL2_FrontNumberX.TabIndex = 19
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(13, 46)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(23, 13)
        Me.Label85.TabIndex = 18
        Me.Label85.Text = "X : "
        '
        'PL2_FrontNumberY
        '
        Me.PL2_FrontNumberY.Location = New System.Drawing.Point(69, 64)
        Me.PL2_FrontNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_FrontNumberY.Name = "PL2_FrontNumberY"
        Me.PL2_FrontNumberY.Size = New System.Drawing.Size(37, 20)
        Me.PL2_FrontNumberY.TabIndex = 17
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(131, 46)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(23, 13)
        Me.Label86.TabIndex = 16
        Me.Label86.Text = "S : "
        '
        'PL2_FrontNumberS
        '
        Me.PL2_FrontNumberS.Location = New System.Drawing.Point(127, 64)
        Me.PL2_FrontNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_FrontNumberS.Name = "PL2_FrontNumberS"
        Me.PL2_FrontNumberS.Size = New System.Drawing.Size(37, 20)
        Me.PL2_FrontNumberS.TabIndex = 15
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(75, 46)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(23, 13)
        Me.Label87.TabIndex = 14
        Me.Label87.Text = "Y : "
        '
        'PL2_FrontNumber_OnOff
        '
        Me.PL2_FrontNumber_OnOff.AutoSize = True
        Me.PL2_FrontNumber_OnOff.Location = New System.Drawing.Point(49, 22)
        Me.PL2_FrontNumber_OnOff.Name = "PL2_FrontNumber_OnOff"
        Me.PL2_FrontNumber_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.PL2_FrontNumber_OnOff.TabIndex = 6
        Me.PL2_FrontNumber_OnOff.Text = "On / Off"
        Me.PL2_FrontNumber_OnOff.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.PL2_BackNumberS)
        Me.GroupBox23.Controls.Add(Me.Label88)
        Me.GroupBox23.Controls.Add(Me.PL2_BackNumberY)
        Me.GroupBox23.Controls.Add(Me.Label89)
        Me.GroupBox23.Location = New System.Drawing.Point(446, 26)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(96, 98)
        Me.GroupBox23.TabIndex = 27
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "(B)Number"
        '
        'PL2_BackNumberS
        '
        Me.PL2_BackNumberS.Location = New System.Drawing.Point(43, 61)
        Me.PL2_BackNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_BackNumberS.Name = "PL2_BackNumberS"
        Me.PL2_BackNumberS.Size = New System.Drawing.Size(37, 20)
        Me.PL2_BackNumberS.TabIndex = 13
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(17, 63)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(23, 13)
        Me.Label88.TabIndex = 12
        Me.Label88.Text = "S : "
        '
        'PL2_BackNumberY
        '
        Me.PL2_BackNumberY.Location = New System.Drawing.Point(43, 29)
        Me.PL2_BackNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL2_BackNumberY.Name = "PL2_BackNumberY"
        Me.PL2_BackNumberY.Size = New System.Drawing.Size(37, 20)
        Me.PL2_BackNumberY.TabIndex = 11
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(17, 32)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 13)
        Me.Label89.TabIndex = 10
        Me.Label89.Text = "Y : "
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox5)
        Me.GroupBox16.Controls.Add(Me.GroupBox3)
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Controls.Add(Me.GroupBox18)
        Me.GroupBox16.Controls.Add(Me.GroupBox19)
        Me.GroupBox16.Location = New System.Drawing.Point(12, 297)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(908, 131)
        Me.GroupBox16.TabIndex = 83
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Home Players"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.PL1_KitStyle_cmb)
        Me.GroupBox3.Controls.Add(Me.PL1_KitModel_Numer)
        Me.GroupBox3.Controls.Add(Me.PL1_NameC)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.PL1_Name_OnOff)
        Me.GroupBox3.Controls.Add(Me.PL1_NameS)
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.PL1_NameY)
        Me.GroupBox3.Location = New System.Drawing.Point(210, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(233, 97)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Main Param"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(11, 21)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(42, 13)
        Me.Label79.TabIndex = 17
        Me.Label79.Text = "Model :"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(7, 73)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(54, 13)
        Me.Label80.TabIndex = 15
        Me.Label80.Text = "Kit Style : "
        '
        'PL1_KitStyle_cmb
        '
        Me.PL1_KitStyle_cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PL1_KitStyle_cmb.FormattingEnabled = True
        Me.PL1_KitStyle_cmb.Items.AddRange(New Object() {"Standard", "Adidas TechFit", "Puma Fit"})
        Me.PL1_KitStyle_cmb.Location = New System.Drawing.Point(73, 69)
        Me.PL1_KitStyle_cmb.Name = "PL1_KitStyle_cmb"
        Me.PL1_KitStyle_cmb.Size = New System.Drawing.Size(151, 21)
        Me.PL1_KitStyle_cmb.TabIndex = 16
        '
        'PL1_KitModel_Numer
        '
        Me.PL1_KitModel_Numer.Location = New System.Drawing.Point(60, 19)
        Me.PL1_KitModel_Numer.Maximum = New Decimal(New Integer() {260, 0, 0, 0})
        Me.PL1_KitModel_Numer.Name = "PL1_KitModel_Numer"
        Me.PL1_KitModel_Numer.Size = New System.Drawing.Size(40, 20)
        Me.PL1_KitModel_Numer.TabIndex = 18
        '
        'PL1_NameC
        '
        Me.PL1_NameC.Location = New System.Drawing.Point(183, 47)
        Me.PL1_NameC.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.PL1_NameC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PL1_NameC.Name = "PL1_NameC"
        Me.PL1_NameC.Size = New System.Drawing.Size(37, 20)
        Me.PL1_NameC.TabIndex = 25
        Me.PL1_NameC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(103, 21)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(44, 13)
        Me.Label78.TabIndex = 19
        Me.Label78.Text = "Name : "
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(157, 49)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 13)
        Me.Label75.TabIndex = 26
        Me.Label75.Text = "C : "
        '
        'PL1_Name_OnOff
        '
        Me.PL1_Name_OnOff.AutoSize = True
        Me.PL1_Name_OnOff.Location = New System.Drawing.Point(156, 20)
        Me.PL1_Name_OnOff.Name = "PL1_Name_OnOff"
        Me.PL1_Name_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.PL1_Name_OnOff.TabIndex = 20
        Me.PL1_Name_OnOff.Text = "On / Off"
        Me.PL1_Name_OnOff.UseVisualStyleBackColor = True
        '
        'PL1_NameS
        '
        Me.PL1_NameS.Location = New System.Drawing.Point(111, 46)
        Me.PL1_NameS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_NameS.Name = "PL1_NameS"
        Me.PL1_NameS.Size = New System.Drawing.Size(37, 20)
        Me.PL1_NameS.TabIndex = 24
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(7, 48)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(23, 13)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "Y : "
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(83, 49)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(23, 13)
        Me.Label76.TabIndex = 23
        Me.Label76.Text = "S : "
        '
        'PL1_NameY
        '
        Me.PL1_NameY.Location = New System.Drawing.Point(33, 45)
        Me.PL1_NameY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_NameY.Name = "PL1_NameY"
        Me.PL1_NameY.Size = New System.Drawing.Size(37, 20)
        Me.PL1_NameY.TabIndex = 22
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.PL1_ShorNumX)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Controls.Add(Me.PL1_ShorNumY)
        Me.GroupBox17.Controls.Add(Me.Label67)
        Me.GroupBox17.Controls.Add(Me.PL1_ShorNumS)
        Me.GroupBox17.Controls.Add(Me.Label68)
        Me.GroupBox17.Controls.Add(Me.PL1_ShorNum_Side)
        Me.GroupBox17.Controls.Add(Me.Label69)
        Me.GroupBox17.Location = New System.Drawing.Point(722, 29)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(172, 92)
        Me.GroupBox17.TabIndex = 29
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Short Number"
        '
        'PL1_ShorNumX
        '
        Me.PL1_ShorNumX.Location = New System.Drawing.Point(9, 60)
        Me.PL1_ShorNumX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_ShorNumX.Name = "PL1_ShorNumX"
        Me.PL1_ShorNumX.Size = New System.Drawing.Size(37, 20)
        Me.PL1_ShorNumX.TabIndex = 27
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 42)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(23, 13)
        Me.Label66.TabIndex = 26
        Me.Label66.Text = "X : "
        '
        'PL1_ShorNumY
        '
        Me.PL1_ShorNumY.Location = New System.Drawing.Point(68, 60)
        Me.PL1_ShorNumY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_ShorNumY.Name = "PL1_ShorNumY"
        Me.PL1_ShorNumY.Size = New System.Drawing.Size(37, 20)
        Me.PL1_ShorNumY.TabIndex = 25
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(130, 42)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(23, 13)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "S : "
        '
        'PL1_ShorNumS
        '
        Me.PL1_ShorNumS.Location = New System.Drawing.Point(126, 60)
        Me.PL1_ShorNumS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_ShorNumS.Name = "PL1_ShorNumS"
        Me.PL1_ShorNumS.Size = New System.Drawing.Size(37, 20)
        Me.PL1_ShorNumS.TabIndex = 23
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(74, 42)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(23, 13)
        Me.Label68.TabIndex = 22
        Me.Label68.Text = "Y : "
        '
        'PL1_ShorNum_Side
        '
        Me.PL1_ShorNum_Side.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PL1_ShorNum_Side.FormattingEnabled = True
        Me.PL1_ShorNum_Side.Items.AddRange(New Object() {"On", "Left", "Right"})
        Me.PL1_ShorNum_Side.Location = New System.Drawing.Point(52, 17)
        Me.PL1_ShorNum_Side.Name = "PL1_ShorNum_Side"
        Me.PL1_ShorNum_Side.Size = New System.Drawing.Size(109, 21)
        Me.PL1_ShorNum_Side.TabIndex = 21
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 21)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(37, 13)
        Me.Label69.TabIndex = 20
        Me.Label69.Text = "Side : "
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.PL1_FrontNumberX)
        Me.GroupBox18.Controls.Add(Me.Label70)
        Me.GroupBox18.Controls.Add(Me.PL1_FrontNumberY)
        Me.GroupBox18.Controls.Add(Me.Label71)
        Me.GroupBox18.Controls.Add(Me.PL1_FrontNumberS)
        Me.GroupBox18.Controls.Add(Me.Label72)
        Me.GroupBox18.Controls.Add(Me.PL1_FrontNumber_OnOff)
        Me.GroupBox18.Location = New System.Drawing.Point(545, 29)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(172, 92)
        Me.GroupBox18.TabIndex = 28
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Front Number"
        '
        'PL1_FrontNumberX
        '
        Me.PL1_FrontNumberX.Location = New System.Drawing.Point(12, 61)
        Me.PL1_FrontNumberX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_FrontNumberX.Name = "PL1_FrontNumberX"
        Me.PL1_FrontNumberX.Size = New System.Drawing.Size(37, 20)
        Me.PL1_FrontNumberX.TabIndex = 19
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(15, 43)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(23, 13)
        Me.Label70.TabIndex = 18
        Me.Label70.Text = "X : "
        '
        'PL1_FrontNumberY
        '
        Me.PL1_FrontNumberY.Location = New System.Drawing.Point(71, 61)
        Me.PL1_FrontNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_FrontNumberY.Name = "PL1_FrontNumberY"
        Me.PL1_FrontNumberY.Size = New System.Drawing.Size(37, 20)
        Me.PL1_FrontNumberY.TabIndex = 17
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(133, 43)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(23, 13)
        Me.Label71.TabIndex = 16
        Me.Label71.Text = "S : "
        '
        'PL1_FrontNumberS
        '
        Me.PL1_FrontNumberS.Location = New System.Drawing.Point(129, 61)
        Me.PL1_FrontNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_FrontNumberS.Name = "PL1_FrontNumberS"
        Me.PL1_FrontNumberS.Size = New System.Drawing.Size(37, 20)
        Me.PL1_FrontNumberS.TabIndex = 15
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(77, 43)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(23, 13)
        Me.Label72.TabIndex = 14
        Me.Label72.Text = "Y : "
        '
        'PL1_FrontNumber_OnOff
        '
        Me.PL1_FrontNumber_OnOff.AutoSize = True
        Me.PL1_FrontNumber_OnOff.Location = New System.Drawing.Point(55, 19)
        Me.PL1_FrontNumber_OnOff.Name = "PL1_FrontNumber_OnOff"
        Me.PL1_FrontNumber_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.PL1_FrontNumber_OnOff.TabIndex = 6
        Me.PL1_FrontNumber_OnOff.Text = "On / Off"
        Me.PL1_FrontNumber_OnOff.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.PL1_BackNumberS)
        Me.GroupBox19.Controls.Add(Me.Label73)
        Me.GroupBox19.Controls.Add(Me.PL1_BackNumberY)
        Me.GroupBox19.Controls.Add(Me.Label74)
        Me.GroupBox19.Location = New System.Drawing.Point(446, 25)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(96, 97)
        Me.GroupBox19.TabIndex = 27
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "(B)Number"
        '
        'PL1_BackNumberS
        '
        Me.PL1_BackNumberS.Location = New System.Drawing.Point(40, 62)
        Me.PL1_BackNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_BackNumberS.Name = "PL1_BackNumberS"
        Me.PL1_BackNumberS.Size = New System.Drawing.Size(37, 20)
        Me.PL1_BackNumberS.TabIndex = 13
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(14, 64)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(23, 13)
        Me.Label73.TabIndex = 12
        Me.Label73.Text = "S : "
        '
        'PL1_BackNumberY
        '
        Me.PL1_BackNumberY.Location = New System.Drawing.Point(40, 30)
        Me.PL1_BackNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.PL1_BackNumberY.Name = "PL1_BackNumberY"
        Me.PL1_BackNumberY.Size = New System.Drawing.Size(37, 20)
        Me.PL1_BackNumberY.TabIndex = 11
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(14, 33)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(23, 13)
        Me.Label74.TabIndex = 10
        Me.Label74.Text = "Y : "
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox2)
        Me.GroupBox12.Controls.Add(Me.GroupBox1)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(908, 228)
        Me.GroupBox12.TabIndex = 82
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Goal Keepers"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.KitID_GKAway)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.KitID_GKHome)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.FontID_GKHome)
        Me.GroupBox2.Controls.Add(Me.NumID_GKHome)
        Me.GroupBox2.Controls.Add(Me.FontID_GKAway)
        Me.GroupBox2.Controls.Add(Me.NumID_GKAway)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(119, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(688, 105)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Textures ID"
        '
        'KitID_GKAway
        '
        Me.KitID_GKAway.Location = New System.Drawing.Point(436, 18)
        Me.KitID_GKAway.Name = "KitID_GKAway"
        Me.KitID_GKAway.ReadOnly = True
        Me.KitID_GKAway.Size = New System.Drawing.Size(100, 20)
        Me.KitID_GKAway.TabIndex = 94
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(391, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "Kit Id : "
        '
        'KitID_GKHome
        '
        Me.KitID_GKHome.Location = New System.Drawing.Point(77, 18)
        Me.KitID_GKHome.Name = "KitID_GKHome"
        Me.KitID_GKHome.ReadOnly = True
        Me.KitID_GKHome.Size = New System.Drawing.Size(100, 20)
        Me.KitID_GKHome.TabIndex = 92
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Kit Id : "
        '
        'FontID_GKHome
        '
        Me.FontID_GKHome.Location = New System.Drawing.Point(77, 47)
        Me.FontID_GKHome.Name = "FontID_GKHome"
        Me.FontID_GKHome.ReadOnly = True
        Me.FontID_GKHome.Size = New System.Drawing.Size(100, 20)
        Me.FontID_GKHome.TabIndex = 17
        '
        'NumID_GKHome
        '
        Me.NumID_GKHome.Location = New System.Drawing.Point(76, 76)
        Me.NumID_GKHome.Name = "NumID_GKHome"
        Me.NumID_GKHome.ReadOnly = True
        Me.NumID_GKHome.Size = New System.Drawing.Size(100, 20)
        Me.NumID_GKHome.TabIndex = 18
        '
        'FontID_GKAway
        '
        Me.FontID_GKAway.Location = New System.Drawing.Point(436, 47)
        Me.FontID_GKAway.Name = "FontID_GKAway"
        Me.FontID_GKAway.ReadOnly = True
        Me.FontID_GKAway.Size = New System.Drawing.Size(100, 20)
        Me.FontID_GKAway.TabIndex = 19
        '
        'NumID_GKAway
        '
        Me.NumID_GKAway.Location = New System.Drawing.Point(436, 76)
        Me.NumID_GKAway.Name = "NumID_GKAway"
        Me.NumID_GKAway.ReadOnly = True
        Me.NumID_GKAway.Size = New System.Drawing.Size(100, 20)
        Me.NumID_GKAway.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(367, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Number Id : "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(382, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "Font Id : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Number Id : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Font Id : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(516, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "GK Away"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(154, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "GK Home"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(329, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 73)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "|"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GK_NameC)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.GK_NameS)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.GK_NameY)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.GK_Name_OnOff)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.GK_KitModel_Numer)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.GK_KitStyle_cmb)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Location = New System.Drawing.Point(119, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(231, 92)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Main Param"
        '
        'GK_NameC
        '
        Me.GK_NameC.Location = New System.Drawing.Point(183, 39)
        Me.GK_NameC.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.GK_NameC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GK_NameC.Name = "GK_NameC"
        Me.GK_NameC.Size = New System.Drawing.Size(37, 20)
        Me.GK_NameC.TabIndex = 22
        Me.GK_NameC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(157, 42)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 13)
        Me.Label56.TabIndex = 23
        Me.Label56.Text = "C : "
        '
        'GK_NameS
        '
        Me.GK_NameS.Location = New System.Drawing.Point(111, 39)
        Me.GK_NameS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_NameS.Name = "GK_NameS"
        Me.GK_NameS.Size = New System.Drawing.Size(37, 20)
        Me.GK_NameS.TabIndex = 21
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(83, 42)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 13)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "S : "
        '
        'GK_NameY
        '
        Me.GK_NameY.Location = New System.Drawing.Point(33, 39)
        Me.GK_NameY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_NameY.Name = "GK_NameY"
        Me.GK_NameY.Size = New System.Drawing.Size(37, 20)
        Me.GK_NameY.TabIndex = 19
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(7, 42)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 13)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "Y : "
        '
        'GK_Name_OnOff
        '
        Me.GK_Name_OnOff.AutoSize = True
        Me.GK_Name_OnOff.Location = New System.Drawing.Point(152, 18)
        Me.GK_Name_OnOff.Name = "GK_Name_OnOff"
        Me.GK_Name_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.GK_Name_OnOff.TabIndex = 17
        Me.GK_Name_OnOff.Text = "On / Off"
        Me.GK_Name_OnOff.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(99, 19)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(44, 13)
        Me.Label53.TabIndex = 16
        Me.Label53.Text = "Name : "
        '
        'GK_KitModel_Numer
        '
        Me.GK_KitModel_Numer.Location = New System.Drawing.Point(56, 17)
        Me.GK_KitModel_Numer.Maximum = New Decimal(New Integer() {260, 0, 0, 0})
        Me.GK_KitModel_Numer.Name = "GK_KitModel_Numer"
        Me.GK_KitModel_Numer.Size = New System.Drawing.Size(43, 20)
        Me.GK_KitModel_Numer.TabIndex = 15
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(8, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 13)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "Model :"
        '
        'GK_KitStyle_cmb
        '
        Me.GK_KitStyle_cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GK_KitStyle_cmb.FormattingEnabled = True
        Me.GK_KitStyle_cmb.Items.AddRange(New Object() {"Standard", "Adidas TechFit", "Puma Fit"})
        Me.GK_KitStyle_cmb.Location = New System.Drawing.Point(72, 62)
        Me.GK_KitStyle_cmb.Name = "GK_KitStyle_cmb"
        Me.GK_KitStyle_cmb.Size = New System.Drawing.Size(151, 21)
        Me.GK_KitStyle_cmb.TabIndex = 13
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(7, 65)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(54, 13)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "Kit Style : "
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.GK_ShorNumX)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.GK_ShorNumY)
        Me.GroupBox15.Controls.Add(Me.Label64)
        Me.GroupBox15.Controls.Add(Me.GK_ShorNumS)
        Me.GroupBox15.Controls.Add(Me.Label65)
        Me.GroupBox15.Controls.Add(Me.GK_ShorNum_Side)
        Me.GroupBox15.Controls.Add(Me.Label62)
        Me.GroupBox15.Location = New System.Drawing.Point(634, 126)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(172, 92)
        Me.GroupBox15.TabIndex = 14
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Short Number"
        '
        'GK_ShorNumX
        '
        Me.GK_ShorNumX.Location = New System.Drawing.Point(9, 59)
        Me.GK_ShorNumX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_ShorNumX.Name = "GK_ShorNumX"
        Me.GK_ShorNumX.Size = New System.Drawing.Size(37, 20)
        Me.GK_ShorNumX.TabIndex = 27
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(12, 41)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(23, 13)
        Me.Label63.TabIndex = 26
        Me.Label63.Text = "X : "
        '
        'GK_ShorNumY
        '
        Me.GK_ShorNumY.Location = New System.Drawing.Point(68, 59)
        Me.GK_ShorNumY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_ShorNumY.Name = "GK_ShorNumY"
        Me.GK_ShorNumY.Size = New System.Drawing.Size(37, 20)
        Me.GK_ShorNumY.TabIndex = 25
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(130, 41)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(23, 13)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "S : "
        '
        'GK_ShorNumS
        '
        Me.GK_ShorNumS.Location = New System.Drawing.Point(126, 59)
        Me.GK_ShorNumS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_ShorNumS.Name = "GK_ShorNumS"
        Me.GK_ShorNumS.Size = New System.Drawing.Size(37, 20)
        Me.GK_ShorNumS.TabIndex = 23
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(74, 41)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(23, 13)
        Me.Label65.TabIndex = 22
        Me.Label65.Text = "Y : "
        '
        'GK_ShorNum_Side
        '
        Me.GK_ShorNum_Side.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GK_ShorNum_Side.FormattingEnabled = True
        Me.GK_ShorNum_Side.Items.AddRange(New Object() {"On", "Left", "Right"})
        Me.GK_ShorNum_Side.Location = New System.Drawing.Point(52, 17)
        Me.GK_ShorNum_Side.Name = "GK_ShorNum_Side"
        Me.GK_ShorNum_Side.Size = New System.Drawing.Size(109, 21)
        Me.GK_ShorNum_Side.TabIndex = 21
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 21)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(37, 13)
        Me.Label62.TabIndex = 20
        Me.Label62.Text = "Side : "
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GK_FrontNumberX)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.Label59)
        Me.GroupBox14.Controls.Add(Me.GK_FrontNumberY)
        Me.GroupBox14.Controls.Add(Me.GK_FrontNumberS)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.GK_FrontNumber_OnOff)
        Me.GroupBox14.Location = New System.Drawing.Point(456, 125)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(172, 92)
        Me.GroupBox14.TabIndex = 13
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Front Number"
        '
        'GK_FrontNumberX
        '
        Me.GK_FrontNumberX.Location = New System.Drawing.Point(8, 59)
        Me.GK_FrontNumberX.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_FrontNumberX.Name = "GK_FrontNumberX"
        Me.GK_FrontNumberX.Size = New System.Drawing.Size(37, 20)
        Me.GK_FrontNumberX.TabIndex = 19
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(11, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(23, 13)
        Me.Label61.TabIndex = 18
        Me.Label61.Text = "X : "
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(129, 41)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 13)
        Me.Label59.TabIndex = 16
        Me.Label59.Text = "S : "
        '
        'GK_FrontNumberY
        '
        Me.GK_FrontNumberY.Location = New System.Drawing.Point(66, 59)
        Me.GK_FrontNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_FrontNumberY.Name = "GK_FrontNumberY"
        Me.GK_FrontNumberY.Size = New System.Drawing.Size(37, 20)
        Me.GK_FrontNumberY.TabIndex = 17
        '
        'GK_FrontNumberS
        '
        Me.GK_FrontNumberS.Location = New System.Drawing.Point(125, 59)
        Me.GK_FrontNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_FrontNumberS.Name = "GK_FrontNumberS"
        Me.GK_FrontNumberS.Size = New System.Drawing.Size(37, 20)
        Me.GK_FrontNumberS.TabIndex = 15
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(73, 41)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(23, 13)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "Y : "
        '
        'GK_FrontNumber_OnOff
        '
        Me.GK_FrontNumber_OnOff.AutoSize = True
        Me.GK_FrontNumber_OnOff.Location = New System.Drawing.Point(47, 17)
        Me.GK_FrontNumber_OnOff.Name = "GK_FrontNumber_OnOff"
        Me.GK_FrontNumber_OnOff.Size = New System.Drawing.Size(65, 17)
        Me.GK_FrontNumber_OnOff.TabIndex = 6
        Me.GK_FrontNumber_OnOff.Text = "On / Off"
        Me.GK_FrontNumber_OnOff.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GK_BackNumberS)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.GK_BackNumberY)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Location = New System.Drawing.Point(352, 124)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(96, 92)
        Me.GroupBox13.TabIndex = 12
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "(B)Number"
        '
        'GK_BackNumberS
        '
        Me.GK_BackNumberS.Location = New System.Drawing.Point(41, 57)
        Me.GK_BackNumberS.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_BackNumberS.Name = "GK_BackNumberS"
        Me.GK_BackNumberS.Size = New System.Drawing.Size(37, 20)
        Me.GK_BackNumberS.TabIndex = 13
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 59)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(23, 13)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "S : "
        '
        'GK_BackNumberY
        '
        Me.GK_BackNumberY.Location = New System.Drawing.Point(41, 25)
        Me.GK_BackNumberY.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.GK_BackNumberY.Name = "GK_BackNumberY"
        Me.GK_BackNumberY.Size = New System.Drawing.Size(37, 20)
        Me.GK_BackNumberY.TabIndex = 11
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(15, 28)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 13)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "Y : "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.KitID_PLHome)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.FontID_PLHome)
        Me.GroupBox5.Controls.Add(Me.NumID_PLHome)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Textures ID"
        '
        'KitID_PLHome
        '
        Me.KitID_PLHome.Location = New System.Drawing.Point(78, 16)
        Me.KitID_PLHome.Name = "KitID_PLHome"
        Me.KitID_PLHome.ReadOnly = True
        Me.KitID_PLHome.Size = New System.Drawing.Size(100, 20)
        Me.KitID_PLHome.TabIndex = 92
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(35, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "Kit Id : "
        '
        'FontID_PLHome
        '
        Me.FontID_PLHome.Location = New System.Drawing.Point(78, 45)
        Me.FontID_PLHome.Name = "FontID_PLHome"
        Me.FontID_PLHome.ReadOnly = True
        Me.FontID_PLHome.Size = New System.Drawing.Size(100, 20)
        Me.FontID_PLHome.TabIndex = 17
        '
        'NumID_PLHome
        '
        Me.NumID_PLHome.Location = New System.Drawing.Point(77, 74)
        Me.NumID_PLHome.Name = "NumID_PLHome"
        Me.NumID_PLHome.ReadOnly = True
        Me.NumID_PLHome.Size = New System.Drawing.Size(100, 20)
        Me.NumID_PLHome.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Number Id : "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Font Id : "
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.KitID_PLAway)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.FontID_PLAway)
        Me.GroupBox6.Controls.Add(Me.NumID_PLAway)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox6.TabIndex = 88
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Textures ID"
        '
        'KitID_PLAway
        '
        Me.KitID_PLAway.Location = New System.Drawing.Point(77, 18)
        Me.KitID_PLAway.Name = "KitID_PLAway"
        Me.KitID_PLAway.ReadOnly = True
        Me.KitID_PLAway.Size = New System.Drawing.Size(100, 20)
        Me.KitID_PLAway.TabIndex = 92
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(31, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "Kit Id : "
        '
        'FontID_PLAway
        '
        Me.FontID_PLAway.Location = New System.Drawing.Point(77, 47)
        Me.FontID_PLAway.Name = "FontID_PLAway"
        Me.FontID_PLAway.ReadOnly = True
        Me.FontID_PLAway.Size = New System.Drawing.Size(100, 20)
        Me.FontID_PLAway.TabIndex = 17
        '
        'NumID_PLAway
        '
        Me.NumID_PLAway.Location = New System.Drawing.Point(76, 76)
        Me.NumID_PLAway.Name = "NumID_PLAway"
        Me.NumID_PLAway.ReadOnly = True
        Me.NumID_PLAway.Size = New System.Drawing.Size(100, 20)
        Me.NumID_PLAway.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 13)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "Number Id : "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(24, 51)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 13)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Font Id : "
        '
        'cmd_ExportTeamSetting
        '
        Me.cmd_ExportTeamSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.cmd_ExportTeamSetting.Image = CType(resources.GetObject("cmd_ExportTeamSetting.Image"), System.Drawing.Image)
        Me.cmd_ExportTeamSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_ExportTeamSetting.Location = New System.Drawing.Point(482, 573)
        Me.cmd_ExportTeamSetting.Name = "cmd_ExportTeamSetting"
        Me.cmd_ExportTeamSetting.Size = New System.Drawing.Size(146, 35)
        Me.cmd_ExportTeamSetting.TabIndex = 93
        Me.cmd_ExportTeamSetting.Text = "  Export All Item's"
        Me.cmd_ExportTeamSetting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_ExportTeamSetting.UseVisualStyleBackColor = True
        '
        'cmd_ImportPLSetting
        '
        Me.cmd_ImportPLSetting.Image = CType(resources.GetObject("cmd_ImportPLSetting.Image"), System.Drawing.Image)
        Me.cmd_ImportPLSetting.Location = New System.Drawing.Point(634, 573)
        Me.cmd_ImportPLSetting.Name = "cmd_ImportPLSetting"
        Me.cmd_ImportPLSetting.Size = New System.Drawing.Size(146, 35)
        Me.cmd_ImportPLSetting.TabIndex = 94
        Me.cmd_ImportPLSetting.Text = "  Import All Item's"
        Me.cmd_ImportPLSetting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_ImportPLSetting.UseVisualStyleBackColor = True
        '
        'cmdApplyTeam
        '
        Me.cmdApplyTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdApplyTeam.Image = CType(resources.GetObject("cmdApplyTeam.Image"), System.Drawing.Image)
        Me.cmdApplyTeam.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdApplyTeam.Location = New System.Drawing.Point(173, 573)
        Me.cmdApplyTeam.Name = "cmdApplyTeam"
        Me.cmdApplyTeam.Size = New System.Drawing.Size(146, 35)
        Me.cmdApplyTeam.TabIndex = 92
        Me.cmdApplyTeam.Text = "  Save"
        Me.cmdApplyTeam.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdApplyTeam.UseVisualStyleBackColor = True
        '
        'Refresh_Face_HairBox
        '
        Me.Refresh_Face_HairBox.Image = CType(resources.GetObject("Refresh_Face_HairBox.Image"), System.Drawing.Image)
        Me.Refresh_Face_HairBox.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_Face_HairBox.Location = New System.Drawing.Point(173, 614)
        Me.Refresh_Face_HairBox.Name = "Refresh_Face_HairBox"
        Me.Refresh_Face_HairBox.Size = New System.Drawing.Size(607, 31)
        Me.Refresh_Face_HairBox.TabIndex = 86
        Me.Refresh_Face_HairBox.Text = "Refresh KitID Box"
        Me.Refresh_Face_HairBox.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Refresh_Face_HairBox.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.Location = New System.Drawing.Point(328, 573)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(146, 35)
        Me.cmdCancel.TabIndex = 95
        Me.cmdCancel.Text = "  Cancel"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'KitTextureID
        '
        Me.KitTextureID.FormattingEnabled = True
        Me.KitTextureID.Location = New System.Drawing.Point(982, 28)
        Me.KitTextureID.Name = "KitTextureID"
        Me.KitTextureID.Size = New System.Drawing.Size(291, 316)
        Me.KitTextureID.TabIndex = 96
        '
        'TeamList
        '
        Me.TeamList.FormattingEnabled = True
        Me.TeamList.Location = New System.Drawing.Point(967, 321)
        Me.TeamList.Name = "TeamList"
        Me.TeamList.Size = New System.Drawing.Size(291, 316)
        Me.TeamList.TabIndex = 97
        '
        'Open
        '
        Me.Open.FileName = "Open"
        Me.Open.Filter = "OF Manager Lib | *.om"
        '
        'Save
        '
        Me.Save.Filter = "OF Manager Lib | *.om"
        '
        'TeamInfo_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 656)
        Me.Controls.Add(Me.TeamList)
        Me.Controls.Add(Me.KitTextureID)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmd_ExportTeamSetting)
        Me.Controls.Add(Me.cmd_ImportPLSetting)
        Me.Controls.Add(Me.cmdApplyTeam)
        Me.Controls.Add(Me.Refresh_Face_HairBox)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(950, 694)
        Me.MaximumSize = New System.Drawing.Size(950, 694)
        Me.MinimumSize = New System.Drawing.Size(950, 694)
        Me.Name = "TeamInfo_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TeamInfo_Edit"
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PL2_NameC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_NameS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_NameY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_KitModel_Numer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PL2_ShorNumX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_ShorNumY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_ShorNumS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.PL2_FrontNumberX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_FrontNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_FrontNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.PL2_BackNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL2_BackNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PL1_KitModel_Numer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_NameC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_NameS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_NameY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.PL1_ShorNumX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_ShorNumY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_ShorNumS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.PL1_FrontNumberX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_FrontNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_FrontNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PL1_BackNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1_BackNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GK_NameC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_NameS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_NameY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_KitModel_Numer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.GK_ShorNumX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_ShorNumY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_ShorNumS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.GK_FrontNumberX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_FrontNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_FrontNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.GK_BackNumberS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GK_BackNumberY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
