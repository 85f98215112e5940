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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Open = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenOFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.lblPL2_NumID = New System.Windows.Forms.Label()
        Me.lblPL1_NumID = New System.Windows.Forms.Label()
        Me.lblGK2_NumID = New System.Windows.Forms.Label()
        Me.lblGK1_NumID = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lblPL2_FontID = New System.Windows.Forms.Label()
        Me.lblPL1_FontID = New System.Windows.Forms.Label()
        Me.lblGK2_FontID = New System.Windows.Forms.Label()
        Me.lblGK1_FontID = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.KitTextureID_temp = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Save = New System.Windows.Forms.SaveFileDialog()
        Me.KitTextureID = New System.Windows.Forms.ListBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TeamList = New System.Windows.Forms.ListBox()
        Me.lblINDEX = New System.Windows.Forms.Label()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GalteToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyFaceBookFanPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ModdingwayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KitRelink12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.SuspendLayout()
        '
        'Open
        '
        Me.Open.FileName = "Open"
        Me.Open.Filter = "EDIT.bin|EDIT.bin"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(535, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenOFToolStripMenuItem, Me.ReloadToolStripMenuItem, Me.SaveToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenOFToolStripMenuItem
        '
        Me.OpenOFToolStripMenuItem.Image = CType(resources.GetObject("OpenOFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenOFToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenOFToolStripMenuItem.Name = "OpenOFToolStripMenuItem"
        Me.OpenOFToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenOFToolStripMenuItem.Size = New System.Drawing.Size(209, 38)
        Me.OpenOFToolStripMenuItem.Text = "Open OF"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Image = CType(resources.GetObject("ReloadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReloadToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(209, 38)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Image = CType(resources.GetObject("SaveToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(209, 38)
        Me.SaveToolStripMenuItem1.Text = "Save"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(209, 38)
        Me.SaveToolStripMenuItem.Text = "Save as .."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(206, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(209, 38)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 556)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(535, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.IsLink = True
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel2.Text = "Galteto"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.IsLink = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel1.Text = "By LanreLin"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label110)
        Me.GroupBox24.Controls.Add(Me.Label109)
        Me.GroupBox24.Controls.Add(Me.Label108)
        Me.GroupBox24.Controls.Add(Me.Label107)
        Me.GroupBox24.Controls.Add(Me.lblPL2_NumID)
        Me.GroupBox24.Controls.Add(Me.lblPL1_NumID)
        Me.GroupBox24.Controls.Add(Me.lblGK2_NumID)
        Me.GroupBox24.Controls.Add(Me.lblGK1_NumID)
        Me.GroupBox24.Controls.Add(Me.Label102)
        Me.GroupBox24.Controls.Add(Me.lblPL2_FontID)
        Me.GroupBox24.Controls.Add(Me.lblPL1_FontID)
        Me.GroupBox24.Controls.Add(Me.lblGK2_FontID)
        Me.GroupBox24.Controls.Add(Me.lblGK1_FontID)
        Me.GroupBox24.Controls.Add(Me.Label97)
        Me.GroupBox24.Controls.Add(Me.KitTextureID_temp)
        Me.GroupBox24.Controls.Add(Me.Label96)
        Me.GroupBox24.Location = New System.Drawing.Point(704, 52)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(462, 130)
        Me.GroupBox24.TabIndex = 86
        Me.GroupBox24.TabStop = False
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(287, 41)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(51, 13)
        Me.Label110.TabIndex = 19
        Me.Label110.Text = "PL Home"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(375, 41)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(49, 13)
        Me.Label109.TabIndex = 18
        Me.Label109.Text = "PL Away"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(203, 41)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(51, 13)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "GK Away"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(117, 41)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(53, 13)
        Me.Label107.TabIndex = 16
        Me.Label107.Text = "GK Home"
        '
        'lblPL2_NumID
        '
        Me.lblPL2_NumID.AutoSize = True
        Me.lblPL2_NumID.Location = New System.Drawing.Point(376, 98)
        Me.lblPL2_NumID.Name = "lblPL2_NumID"
        Me.lblPL2_NumID.Size = New System.Drawing.Size(51, 13)
        Me.lblPL2_NumID.TabIndex = 15
        Me.lblPL2_NumID.Text = "Label103"
        '
        'lblPL1_NumID
        '
        Me.lblPL1_NumID.AutoSize = True
        Me.lblPL1_NumID.Location = New System.Drawing.Point(286, 98)
        Me.lblPL1_NumID.Name = "lblPL1_NumID"
        Me.lblPL1_NumID.Size = New System.Drawing.Size(51, 13)
        Me.lblPL1_NumID.TabIndex = 14
        Me.lblPL1_NumID.Text = "Label104"
        '
        'lblGK2_NumID
        '
        Me.lblGK2_NumID.AutoSize = True
        Me.lblGK2_NumID.Location = New System.Drawing.Point(205, 98)
        Me.lblGK2_NumID.Name = "lblGK2_NumID"
        Me.lblGK2_NumID.Size = New System.Drawing.Size(51, 13)
        Me.lblGK2_NumID.TabIndex = 13
        Me.lblGK2_NumID.Text = "Label105"
        '
        'lblGK1_NumID
        '
        Me.lblGK1_NumID.AutoSize = True
        Me.lblGK1_NumID.Location = New System.Drawing.Point(117, 98)
        Me.lblGK1_NumID.Name = "lblGK1_NumID"
        Me.lblGK1_NumID.Size = New System.Drawing.Size(51, 13)
        Me.lblGK1_NumID.TabIndex = 12
        Me.lblGK1_NumID.Text = "Label106"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(16, 98)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 13)
        Me.Label102.TabIndex = 11
        Me.Label102.Text = "Number Id : "
        '
        'lblPL2_FontID
        '
        Me.lblPL2_FontID.AutoSize = True
        Me.lblPL2_FontID.Location = New System.Drawing.Point(376, 66)
        Me.lblPL2_FontID.Name = "lblPL2_FontID"
        Me.lblPL2_FontID.Size = New System.Drawing.Size(51, 13)
        Me.lblPL2_FontID.TabIndex = 10
        Me.lblPL2_FontID.Text = "Label101"
        '
        'lblPL1_FontID
        '
        Me.lblPL1_FontID.AutoSize = True
        Me.lblPL1_FontID.Location = New System.Drawing.Point(286, 66)
        Me.lblPL1_FontID.Name = "lblPL1_FontID"
        Me.lblPL1_FontID.Size = New System.Drawing.Size(51, 13)
        Me.lblPL1_FontID.TabIndex = 9
        Me.lblPL1_FontID.Text = "Label100"
        '
        'lblGK2_FontID
        '
        Me.lblGK2_FontID.AutoSize = True
        Me.lblGK2_FontID.Location = New System.Drawing.Point(205, 66)
        Me.lblGK2_FontID.Name = "lblGK2_FontID"
        Me.lblGK2_FontID.Size = New System.Drawing.Size(45, 13)
        Me.lblGK2_FontID.TabIndex = 8
        Me.lblGK2_FontID.Text = "Label99"
        '
        'lblGK1_FontID
        '
        Me.lblGK1_FontID.AutoSize = True
        Me.lblGK1_FontID.Location = New System.Drawing.Point(117, 66)
        Me.lblGK1_FontID.Name = "lblGK1_FontID"
        Me.lblGK1_FontID.Size = New System.Drawing.Size(45, 13)
        Me.lblGK1_FontID.TabIndex = 7
        Me.lblGK1_FontID.Text = "Label98"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(16, 67)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(49, 13)
        Me.Label97.TabIndex = 6
        Me.Label97.Text = "Font Id : "
        '
        'KitTextureID_temp
        '
        Me.KitTextureID_temp.BackColor = System.Drawing.Color.White
        Me.KitTextureID_temp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KitTextureID_temp.ForeColor = System.Drawing.Color.Black
        Me.KitTextureID_temp.FormattingEnabled = True
        Me.KitTextureID_temp.Location = New System.Drawing.Point(94, 13)
        Me.KitTextureID_temp.Name = "KitTextureID_temp"
        Me.KitTextureID_temp.Size = New System.Drawing.Size(362, 21)
        Me.KitTextureID_temp.TabIndex = 5
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(9, 18)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(69, 13)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "Textures Id : "
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 24)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(535, 532)
        Me.ListView1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListView1, "Double Click The ID For More Info & Edit ")
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Team Name"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "GK Home"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "GK Away"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Player Home"
        Me.ColumnHeader5.Width = 72
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Player Away"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Slot Name"
        Me.ColumnHeader7.Width = 70
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Kit Relink 12"
        '
        'Save
        '
        Me.Save.Filter = "EDIT.bin|EDIT.bin"
        '
        'KitTextureID
        '
        Me.KitTextureID.FormattingEnabled = True
        Me.KitTextureID.Location = New System.Drawing.Point(704, 188)
        Me.KitTextureID.Name = "KitTextureID"
        Me.KitTextureID.Size = New System.Drawing.Size(291, 316)
        Me.KitTextureID.TabIndex = 20
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Kit Relink 12"
        Me.NotifyIcon1.Visible = True
        '
        'TeamList
        '
        Me.TeamList.FormattingEnabled = True
        Me.TeamList.Location = New System.Drawing.Point(848, 197)
        Me.TeamList.Name = "TeamList"
        Me.TeamList.Size = New System.Drawing.Size(291, 316)
        Me.TeamList.TabIndex = 98
        '
        'lblINDEX
        '
        Me.lblINDEX.AutoSize = True
        Me.lblINDEX.Location = New System.Drawing.Point(575, 523)
        Me.lblINDEX.Name = "lblINDEX"
        Me.lblINDEX.Size = New System.Drawing.Size(0, 13)
        Me.lblINDEX.TabIndex = 99
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KitRelink12ToolStripMenuItem, Me.GalteToToolStripMenuItem, Me.ModdingwayToolStripMenuItem, Me.MyFaceBookFanPageToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GalteToToolStripMenuItem
        '
        Me.GalteToToolStripMenuItem.Image = CType(resources.GetObject("GalteToToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GalteToToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GalteToToolStripMenuItem.Name = "GalteToToolStripMenuItem"
        Me.GalteToToolStripMenuItem.Size = New System.Drawing.Size(228, 54)
        Me.GalteToToolStripMenuItem.Text = "Galteto"
        '
        'MyFaceBookFanPageToolStripMenuItem
        '
        Me.MyFaceBookFanPageToolStripMenuItem.Image = CType(resources.GetObject("MyFaceBookFanPageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyFaceBookFanPageToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MyFaceBookFanPageToolStripMenuItem.Name = "MyFaceBookFanPageToolStripMenuItem"
        Me.MyFaceBookFanPageToolStripMenuItem.Size = New System.Drawing.Size(228, 54)
        Me.MyFaceBookFanPageToolStripMenuItem.Text = "My FaceBook Fan Page"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.IsLink = True
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel3.Text = "Moddingway"
        '
        'ModdingwayToolStripMenuItem
        '
        Me.ModdingwayToolStripMenuItem.Image = CType(resources.GetObject("ModdingwayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModdingwayToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModdingwayToolStripMenuItem.Name = "ModdingwayToolStripMenuItem"
        Me.ModdingwayToolStripMenuItem.Size = New System.Drawing.Size(228, 54)
        Me.ModdingwayToolStripMenuItem.Text = "Moddingway"
        '
        'KitRelink12ToolStripMenuItem
        '
        Me.KitRelink12ToolStripMenuItem.Image = CType(resources.GetObject("KitRelink12ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KitRelink12ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KitRelink12ToolStripMenuItem.Name = "KitRelink12ToolStripMenuItem"
        Me.KitRelink12ToolStripMenuItem.Size = New System.Drawing.Size(228, 54)
        Me.KitRelink12ToolStripMenuItem.Text = "Kit Relink 12"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 578)
        Me.Controls.Add(Me.lblINDEX)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TeamList)
        Me.Controls.Add(Me.KitTextureID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(551, 616)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kit Relink 12 By LanreLin"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenOFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents lblPL2_NumID As System.Windows.Forms.Label
    Friend WithEvents lblPL1_NumID As System.Windows.Forms.Label
    Friend WithEvents lblGK2_NumID As System.Windows.Forms.Label
    Friend WithEvents lblGK1_NumID As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents lblPL2_FontID As System.Windows.Forms.Label
    Friend WithEvents lblPL1_FontID As System.Windows.Forms.Label
    Friend WithEvents lblGK2_FontID As System.Windows.Forms.Label
    Friend WithEvents lblGK1_FontID As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents KitTextureID_temp As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KitTextureID As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TeamList As System.Windows.Forms.ListBox
    Friend WithEvents lblINDEX As System.Windows.Forms.Label
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GalteToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyFaceBookFanPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ModdingwayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KitRelink12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
