<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FanClub
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FanClub))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NumericMoney = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxMoney = New System.Windows.Forms.GroupBox()
        Me.TextBoxNEWMembers = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxAktuelleMembers = New System.Windows.Forms.TextBox()
        Me.LabelTeam = New System.Windows.Forms.Label()
        Me.TextBoxPfad = New System.Windows.Forms.TextBox()
        Me.TextBoxOffsetRangPOS = New System.Windows.Forms.TextBox()
        Me.TextBoxOffset16 = New System.Windows.Forms.TextBox()
        Me.TextBoxOffset15 = New System.Windows.Forms.TextBox()
        Me.TextBoxOffset14 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesonlinedeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModdingwaycomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PescornernetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMoney.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 139)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(298, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(154, 17)
        Me.ToolStripStatusLabel1.Text = "Copyright © 2010 by LorroTo"
        '
        'NumericMoney
        '
        Me.NumericMoney.BackColor = System.Drawing.Color.White
        Me.NumericMoney.Location = New System.Drawing.Point(423, 45)
        Me.NumericMoney.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericMoney.Name = "NumericMoney"
        Me.NumericMoney.Size = New System.Drawing.Size(99, 21)
        Me.NumericMoney.TabIndex = 10
        Me.NumericMoney.Tag = "10"
        Me.NumericMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxMoney
        '
        Me.GroupBoxMoney.Controls.Add(Me.TextBoxNEWMembers)
        Me.GroupBoxMoney.Controls.Add(Me.PictureBox1)
        Me.GroupBoxMoney.Controls.Add(Me.Label1)
        Me.GroupBoxMoney.Controls.Add(Me.TextBoxAktuelleMembers)
        Me.GroupBoxMoney.Controls.Add(Me.LabelTeam)
        Me.GroupBoxMoney.Location = New System.Drawing.Point(12, 26)
        Me.GroupBoxMoney.Name = "GroupBoxMoney"
        Me.GroupBoxMoney.Size = New System.Drawing.Size(278, 106)
        Me.GroupBoxMoney.TabIndex = 253
        Me.GroupBoxMoney.TabStop = False
        '
        'TextBoxNEWMembers
        '
        Me.TextBoxNEWMembers.Location = New System.Drawing.Point(160, 69)
        Me.TextBoxNEWMembers.MaxLength = 7
        Me.TextBoxNEWMembers.Name = "TextBoxNEWMembers"
        Me.TextBoxNEWMembers.Size = New System.Drawing.Size(99, 21)
        Me.TextBoxNEWMembers.TabIndex = 9
        Me.TextBoxNEWMembers.Tag = ""
        Me.TextBoxNEWMembers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(185, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 21)
        Me.PictureBox1.TabIndex = 268
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 269
        Me.Label1.Text = "Please enter current Fan Club Members:"
        '
        'TextBoxAktuelleMembers
        '
        Me.TextBoxAktuelleMembers.Location = New System.Drawing.Point(78, 38)
        Me.TextBoxAktuelleMembers.Name = "TextBoxAktuelleMembers"
        Me.TextBoxAktuelleMembers.Size = New System.Drawing.Size(99, 21)
        Me.TextBoxAktuelleMembers.TabIndex = 268
        Me.TextBoxAktuelleMembers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTeam
        '
        Me.LabelTeam.AutoSize = True
        Me.LabelTeam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeam.Location = New System.Drawing.Point(8, 76)
        Me.LabelTeam.Name = "LabelTeam"
        Me.LabelTeam.Size = New System.Drawing.Size(140, 13)
        Me.LabelTeam.TabIndex = 243
        Me.LabelTeam.Text = "NEW Fan Club Members:"
        '
        'TextBoxPfad
        '
        Me.TextBoxPfad.Location = New System.Drawing.Point(580, 16)
        Me.TextBoxPfad.Name = "TextBoxPfad"
        Me.TextBoxPfad.Size = New System.Drawing.Size(34, 21)
        Me.TextBoxPfad.TabIndex = 254
        Me.TextBoxPfad.Visible = False
        '
        'TextBoxOffsetRangPOS
        '
        Me.TextBoxOffsetRangPOS.Location = New System.Drawing.Point(639, 101)
        Me.TextBoxOffsetRangPOS.Name = "TextBoxOffsetRangPOS"
        Me.TextBoxOffsetRangPOS.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxOffsetRangPOS.TabIndex = 265
        '
        'TextBoxOffset16
        '
        Me.TextBoxOffset16.Location = New System.Drawing.Point(639, 74)
        Me.TextBoxOffset16.Name = "TextBoxOffset16"
        Me.TextBoxOffset16.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxOffset16.TabIndex = 264
        '
        'TextBoxOffset15
        '
        Me.TextBoxOffset15.Location = New System.Drawing.Point(639, 47)
        Me.TextBoxOffset15.Name = "TextBoxOffset15"
        Me.TextBoxOffset15.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxOffset15.TabIndex = 263
        '
        'TextBoxOffset14
        '
        Me.TextBoxOffset14.Location = New System.Drawing.Point(639, 16)
        Me.TextBoxOffset14.Name = "TextBoxOffset14"
        Me.TextBoxOffset14.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxOffset14.TabIndex = 262
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(548, 47)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(66, 82)
        Me.ListBox1.TabIndex = 267
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.ReadmeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(298, 24)
        Me.MenuStrip1.TabIndex = 268
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMLToolStripMenuItem, Me.SaveMLToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'OpenMLToolStripMenuItem
        '
        Me.OpenMLToolStripMenuItem.Image = CType(resources.GetObject("OpenMLToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenMLToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenMLToolStripMenuItem.Name = "OpenMLToolStripMenuItem"
        Me.OpenMLToolStripMenuItem.Size = New System.Drawing.Size(155, 38)
        Me.OpenMLToolStripMenuItem.Text = "Open ML ..."
        '
        'SaveMLToolStripMenuItem
        '
        Me.SaveMLToolStripMenuItem.Image = CType(resources.GetObject("SaveMLToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveMLToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveMLToolStripMenuItem.Name = "SaveMLToolStripMenuItem"
        Me.SaveMLToolStripMenuItem.Size = New System.Drawing.Size(155, 38)
        Me.SaveMLToolStripMenuItem.Text = "Save ML ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(155, 38)
        Me.CloseToolStripMenuItem.Text = "Close ..."
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesonlinedeToolStripMenuItem, Me.ModdingwaycomToolStripMenuItem, Me.PescornernetToolStripMenuItem})
        Me.ReadmeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.ReadmeToolStripMenuItem.Text = "Help"
        '
        'PesonlinedeToolStripMenuItem
        '
        Me.PesonlinedeToolStripMenuItem.Image = CType(resources.GetObject("PesonlinedeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PesonlinedeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PesonlinedeToolStripMenuItem.Name = "PesonlinedeToolStripMenuItem"
        Me.PesonlinedeToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.PesonlinedeToolStripMenuItem.Text = "pes-online.de"
        '
        'ModdingwaycomToolStripMenuItem
        '
        Me.ModdingwaycomToolStripMenuItem.Image = CType(resources.GetObject("ModdingwaycomToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModdingwaycomToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModdingwaycomToolStripMenuItem.Name = "ModdingwaycomToolStripMenuItem"
        Me.ModdingwaycomToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.ModdingwaycomToolStripMenuItem.Text = "moddingway.com"
        '
        'PescornernetToolStripMenuItem
        '
        Me.PescornernetToolStripMenuItem.Image = CType(resources.GetObject("PescornernetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PescornernetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PescornernetToolStripMenuItem.Name = "PescornernetToolStripMenuItem"
        Me.PescornernetToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.PescornernetToolStripMenuItem.Text = "pescorner.net"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(463, 72)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox1.TabIndex = 272
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'FanClub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 161)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.NumericMoney)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBoxOffsetRangPOS)
        Me.Controls.Add(Me.TextBoxOffset16)
        Me.Controls.Add(Me.TextBoxOffset15)
        Me.Controls.Add(Me.TextBoxOffset14)
        Me.Controls.Add(Me.TextBoxPfad)
        Me.Controls.Add(Me.GroupBoxMoney)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FanClub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES 2011 Fan Club"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericMoney, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMoney.ResumeLayout(False)
        Me.GroupBoxMoney.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NumericMoney As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBoxMoney As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTeam As System.Windows.Forms.Label
    Friend WithEvents TextBoxPfad As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOffsetRangPOS As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOffset16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOffset15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOffset14 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxAktuelleMembers As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesonlinedeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModdingwaycomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PescornernetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxNEWMembers As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
