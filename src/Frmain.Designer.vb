Partial Class Frmain
    Inherits System.Windows.Forms.Form

    '''REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    '''Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    '''Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmain))
        Me.Button1 = New System.Windows.Forms.Button
        Me.SaisieCBox = New System.Windows.Forms.ComboBox
        Me.PictureAide = New System.Windows.Forms.PictureBox
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureSite = New System.Windows.Forms.PictureBox
        Me.RCommand3 = New System.Windows.Forms.Button
        Me.RCommand2 = New System.Windows.Forms.Button
        Me._interdit_5 = New System.Windows.Forms.TextBox
        Me._interdit_4 = New System.Windows.Forms.TextBox
        Me._interdit_3 = New System.Windows.Forms.TextBox
        Me._interdit_2 = New System.Windows.Forms.TextBox
        Me._interdit_1 = New System.Windows.Forms.TextBox
        Me._interdit_0 = New System.Windows.Forms.TextBox
        Me._oblig_8 = New System.Windows.Forms.TextBox
        Me._oblig_7 = New System.Windows.Forms.TextBox
        Me._oblig_6 = New System.Windows.Forms.TextBox
        Me._txtNumber_8 = New System.Windows.Forms.TextBox
        Me._oblig_5 = New System.Windows.Forms.TextBox
        Me._oblig_4 = New System.Windows.Forms.TextBox
        Me._oblig_3 = New System.Windows.Forms.TextBox
        Me._oblig_2 = New System.Windows.Forms.TextBox
        Me._oblig_1 = New System.Windows.Forms.TextBox
        Me._oblig_0 = New System.Windows.Forms.TextBox
        Me._txtNumber_7 = New System.Windows.Forms.TextBox
        Me._txtNumber_6 = New System.Windows.Forms.TextBox
        Me._txtNumber_5 = New System.Windows.Forms.TextBox
        Me._txtNumber_4 = New System.Windows.Forms.TextBox
        Me._txtNumber_3 = New System.Windows.Forms.TextBox
        Me._txtNumber_2 = New System.Windows.Forms.TextBox
        Me._txtNumber_1 = New System.Windows.Forms.TextBox
        Me._txtNumber_0 = New System.Windows.Forms.TextBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.commander = New System.Windows.Forms.ToolStripMenuItem
        Me.FormulaireEnregistrement = New System.Windows.Forms.ToolStripMenuItem
        Me.Deverouillage = New System.Windows.Forms.ToolStripMenuItem
        Me.ContacteAuteur = New System.Windows.Forms.ToolStripMenuItem
        Me.options = New System.Windows.Forms.ToolStripMenuItem
        Me.LixiconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SOWPODSMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TWLMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ENABLEMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.couleur = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_4 = New System.Windows.Forms.ToolStripMenuItem
        Me._theme_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.inte = New System.Windows.Forms.ToolStripMenuItem
        Me.aide = New System.Windows.Forms.ToolStripMenuItem
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator
        Me.apropos = New System.Windows.Forms.ToolStripMenuItem
        Me.RCommand1 = New System.Windows.Forms.Button
        Me.RImp = New System.Windows.Forms.Button
        Me.RCommand9 = New System.Windows.Forms.Button
        Me.RCommand10 = New System.Windows.Forms.Button
        Me.RCommand11 = New System.Windows.Forms.Button
        Me.RCommand5 = New System.Windows.Forms.Button
        Me.RCommand7 = New System.Windows.Forms.Button
        Me.Rverifier = New System.Windows.Forms.Button
        Me.nblettre = New System.Windows.Forms.ComboBox
        Me.result = New System.Windows.Forms.ListBox
        Me.hidelist = New System.Windows.Forms.ListBox
        Me.saisie = New System.Windows.Forms.TextBox
        Me.nb_anag = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.theme = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.oblig1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.interdit1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtNumber1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureAide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oblig1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.interdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumber1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(393, 385)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 24)
        Me.Button1.TabIndex = 118
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SaisieCBox
        '
        Me.SaisieCBox.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaisieCBox.FormattingEnabled = True
        Me.SaisieCBox.Location = New System.Drawing.Point(6, 36)
        Me.SaisieCBox.MaxLength = 9
        Me.SaisieCBox.Name = "SaisieCBox"
        Me.SaisieCBox.Size = New System.Drawing.Size(106, 26)
        Me.SaisieCBox.TabIndex = 0
        '
        'PictureAide
        '
        Me.PictureAide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureAide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureAide.Image = CType(resources.GetObject("PictureAide.Image"), System.Drawing.Image)
        Me.PictureAide.Location = New System.Drawing.Point(514, 184)
        Me.PictureAide.Name = "PictureAide"
        Me.PictureAide.Size = New System.Drawing.Size(35, 38)
        Me.PictureAide.TabIndex = 116
        Me.PictureAide.TabStop = False
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Combo1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Combo1.ForeColor = System.Drawing.Color.Maroon
        Me.Combo1.Location = New System.Drawing.Point(439, 38)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(33, 22)
        Me.Combo1.TabIndex = 11
        Me.Combo1.Text = "2"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(412, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(59, 20)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Min"
        '
        'PictureSite
        '
        Me.PictureSite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureSite.Image = CType(resources.GetObject("PictureSite.Image"), System.Drawing.Image)
        Me.PictureSite.Location = New System.Drawing.Point(13, 230)
        Me.PictureSite.Name = "PictureSite"
        Me.PictureSite.Size = New System.Drawing.Size(29, 29)
        Me.PictureSite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureSite.TabIndex = 114
        Me.PictureSite.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureSite, "web site")
        '
        'RCommand3
        '
        Me.RCommand3.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.RCommand3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand3.Location = New System.Drawing.Point(474, 229)
        Me.RCommand3.Name = "RCommand3"
        Me.RCommand3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand3.Size = New System.Drawing.Size(72, 23)
        Me.RCommand3.TabIndex = 38
        Me.RCommand3.Text = "Clear"
        Me.RCommand3.UseVisualStyleBackColor = False
        '
        'RCommand2
        '
        Me.RCommand2.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.RCommand2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand2.Location = New System.Drawing.Point(342, 229)
        Me.RCommand2.Name = "RCommand2"
        Me.RCommand2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand2.Size = New System.Drawing.Size(112, 23)
        Me.RCommand2.TabIndex = 37
        Me.RCommand2.Text = "Go !"
        Me.RCommand2.UseVisualStyleBackColor = False
        '
        '_interdit_5
        '
        Me._interdit_5.AcceptsReturn = True
        Me._interdit_5.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_5, CType(5, Short))
        Me._interdit_5.Location = New System.Drawing.Point(453, 188)
        Me._interdit_5.MaxLength = 1
        Me._interdit_5.Name = "_interdit_5"
        Me._interdit_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_5.Size = New System.Drawing.Size(23, 23)
        Me._interdit_5.TabIndex = 36
        Me._interdit_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_interdit_4
        '
        Me._interdit_4.AcceptsReturn = True
        Me._interdit_4.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_4, CType(4, Short))
        Me._interdit_4.Location = New System.Drawing.Point(431, 188)
        Me._interdit_4.MaxLength = 1
        Me._interdit_4.Name = "_interdit_4"
        Me._interdit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_4.Size = New System.Drawing.Size(23, 23)
        Me._interdit_4.TabIndex = 35
        Me._interdit_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_interdit_3
        '
        Me._interdit_3.AcceptsReturn = True
        Me._interdit_3.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_3, CType(3, Short))
        Me._interdit_3.Location = New System.Drawing.Point(409, 188)
        Me._interdit_3.MaxLength = 1
        Me._interdit_3.Name = "_interdit_3"
        Me._interdit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_3.Size = New System.Drawing.Size(23, 23)
        Me._interdit_3.TabIndex = 34
        Me._interdit_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_interdit_2
        '
        Me._interdit_2.AcceptsReturn = True
        Me._interdit_2.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_2, CType(2, Short))
        Me._interdit_2.Location = New System.Drawing.Point(387, 188)
        Me._interdit_2.MaxLength = 1
        Me._interdit_2.Name = "_interdit_2"
        Me._interdit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_2.Size = New System.Drawing.Size(23, 23)
        Me._interdit_2.TabIndex = 33
        Me._interdit_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_interdit_1
        '
        Me._interdit_1.AcceptsReturn = True
        Me._interdit_1.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_1, CType(1, Short))
        Me._interdit_1.Location = New System.Drawing.Point(365, 188)
        Me._interdit_1.MaxLength = 1
        Me._interdit_1.Name = "_interdit_1"
        Me._interdit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_1.Size = New System.Drawing.Size(23, 23)
        Me._interdit_1.TabIndex = 32
        Me._interdit_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_interdit_0
        '
        Me._interdit_0.AcceptsReturn = True
        Me._interdit_0.BackColor = System.Drawing.SystemColors.Window
        Me._interdit_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._interdit_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.interdit1.SetIndex(Me._interdit_0, CType(0, Short))
        Me._interdit_0.Location = New System.Drawing.Point(343, 188)
        Me._interdit_0.MaxLength = 1
        Me._interdit_0.Name = "_interdit_0"
        Me._interdit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._interdit_0.Size = New System.Drawing.Size(23, 23)
        Me._interdit_0.TabIndex = 31
        Me._interdit_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_8
        '
        Me._oblig_8.AcceptsReturn = True
        Me._oblig_8.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_8, CType(8, Short))
        Me._oblig_8.Location = New System.Drawing.Point(518, 137)
        Me._oblig_8.MaxLength = 1
        Me._oblig_8.Name = "_oblig_8"
        Me._oblig_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_8.Size = New System.Drawing.Size(23, 23)
        Me._oblig_8.TabIndex = 30
        Me._oblig_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_7
        '
        Me._oblig_7.AcceptsReturn = True
        Me._oblig_7.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_7, CType(7, Short))
        Me._oblig_7.Location = New System.Drawing.Point(496, 137)
        Me._oblig_7.MaxLength = 1
        Me._oblig_7.Name = "_oblig_7"
        Me._oblig_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_7.Size = New System.Drawing.Size(23, 23)
        Me._oblig_7.TabIndex = 29
        Me._oblig_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_6
        '
        Me._oblig_6.AcceptsReturn = True
        Me._oblig_6.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_6, CType(6, Short))
        Me._oblig_6.Location = New System.Drawing.Point(474, 137)
        Me._oblig_6.MaxLength = 1
        Me._oblig_6.Name = "_oblig_6"
        Me._oblig_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_6.Size = New System.Drawing.Size(23, 23)
        Me._oblig_6.TabIndex = 28
        Me._oblig_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_8
        '
        Me._txtNumber_8.AcceptsReturn = True
        Me._txtNumber_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_8, CType(8, Short))
        Me._txtNumber_8.Location = New System.Drawing.Point(518, 87)
        Me._txtNumber_8.MaxLength = 1
        Me._txtNumber_8.Name = "_txtNumber_8"
        Me._txtNumber_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_8.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_8.TabIndex = 21
        Me._txtNumber_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_5
        '
        Me._oblig_5.AcceptsReturn = True
        Me._oblig_5.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_5, CType(5, Short))
        Me._oblig_5.Location = New System.Drawing.Point(452, 137)
        Me._oblig_5.MaxLength = 1
        Me._oblig_5.Name = "_oblig_5"
        Me._oblig_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_5.Size = New System.Drawing.Size(23, 23)
        Me._oblig_5.TabIndex = 27
        Me._oblig_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_4
        '
        Me._oblig_4.AcceptsReturn = True
        Me._oblig_4.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_4, CType(4, Short))
        Me._oblig_4.Location = New System.Drawing.Point(430, 137)
        Me._oblig_4.MaxLength = 1
        Me._oblig_4.Name = "_oblig_4"
        Me._oblig_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_4.Size = New System.Drawing.Size(23, 23)
        Me._oblig_4.TabIndex = 26
        Me._oblig_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_3
        '
        Me._oblig_3.AcceptsReturn = True
        Me._oblig_3.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_3, CType(3, Short))
        Me._oblig_3.Location = New System.Drawing.Point(408, 137)
        Me._oblig_3.MaxLength = 1
        Me._oblig_3.Name = "_oblig_3"
        Me._oblig_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_3.Size = New System.Drawing.Size(23, 23)
        Me._oblig_3.TabIndex = 25
        Me._oblig_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_2
        '
        Me._oblig_2.AcceptsReturn = True
        Me._oblig_2.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_2, CType(2, Short))
        Me._oblig_2.Location = New System.Drawing.Point(386, 137)
        Me._oblig_2.MaxLength = 1
        Me._oblig_2.Name = "_oblig_2"
        Me._oblig_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_2.Size = New System.Drawing.Size(23, 23)
        Me._oblig_2.TabIndex = 24
        Me._oblig_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_1
        '
        Me._oblig_1.AcceptsReturn = True
        Me._oblig_1.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_1, CType(1, Short))
        Me._oblig_1.Location = New System.Drawing.Point(364, 137)
        Me._oblig_1.MaxLength = 1
        Me._oblig_1.Name = "_oblig_1"
        Me._oblig_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_1.Size = New System.Drawing.Size(23, 23)
        Me._oblig_1.TabIndex = 23
        Me._oblig_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_oblig_0
        '
        Me._oblig_0.AcceptsReturn = True
        Me._oblig_0.BackColor = System.Drawing.SystemColors.Window
        Me._oblig_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._oblig_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oblig1.SetIndex(Me._oblig_0, CType(0, Short))
        Me._oblig_0.Location = New System.Drawing.Point(342, 137)
        Me._oblig_0.MaxLength = 1
        Me._oblig_0.Name = "_oblig_0"
        Me._oblig_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._oblig_0.Size = New System.Drawing.Size(23, 23)
        Me._oblig_0.TabIndex = 22
        Me._oblig_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_7
        '
        Me._txtNumber_7.AcceptsReturn = True
        Me._txtNumber_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_7, CType(7, Short))
        Me._txtNumber_7.Location = New System.Drawing.Point(496, 87)
        Me._txtNumber_7.MaxLength = 1
        Me._txtNumber_7.Name = "_txtNumber_7"
        Me._txtNumber_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_7.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_7.TabIndex = 20
        Me._txtNumber_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_6
        '
        Me._txtNumber_6.AcceptsReturn = True
        Me._txtNumber_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_6, CType(6, Short))
        Me._txtNumber_6.Location = New System.Drawing.Point(474, 87)
        Me._txtNumber_6.MaxLength = 1
        Me._txtNumber_6.Name = "_txtNumber_6"
        Me._txtNumber_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_6.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_6.TabIndex = 19
        Me._txtNumber_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_5
        '
        Me._txtNumber_5.AcceptsReturn = True
        Me._txtNumber_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_5, CType(5, Short))
        Me._txtNumber_5.Location = New System.Drawing.Point(452, 87)
        Me._txtNumber_5.MaxLength = 1
        Me._txtNumber_5.Name = "_txtNumber_5"
        Me._txtNumber_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_5.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_5.TabIndex = 18
        Me._txtNumber_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_4
        '
        Me._txtNumber_4.AcceptsReturn = True
        Me._txtNumber_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_4, CType(4, Short))
        Me._txtNumber_4.Location = New System.Drawing.Point(430, 87)
        Me._txtNumber_4.MaxLength = 1
        Me._txtNumber_4.Name = "_txtNumber_4"
        Me._txtNumber_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_4.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_4.TabIndex = 17
        Me._txtNumber_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_3
        '
        Me._txtNumber_3.AcceptsReturn = True
        Me._txtNumber_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_3, CType(3, Short))
        Me._txtNumber_3.Location = New System.Drawing.Point(408, 87)
        Me._txtNumber_3.MaxLength = 1
        Me._txtNumber_3.Name = "_txtNumber_3"
        Me._txtNumber_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_3.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_3.TabIndex = 16
        Me._txtNumber_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_2
        '
        Me._txtNumber_2.AcceptsReturn = True
        Me._txtNumber_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_2, CType(2, Short))
        Me._txtNumber_2.Location = New System.Drawing.Point(386, 87)
        Me._txtNumber_2.MaxLength = 1
        Me._txtNumber_2.Name = "_txtNumber_2"
        Me._txtNumber_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_2.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_2.TabIndex = 15
        Me._txtNumber_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_1
        '
        Me._txtNumber_1.AcceptsReturn = True
        Me._txtNumber_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_1, CType(1, Short))
        Me._txtNumber_1.Location = New System.Drawing.Point(364, 87)
        Me._txtNumber_1.MaxLength = 1
        Me._txtNumber_1.Name = "_txtNumber_1"
        Me._txtNumber_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_1.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_1.TabIndex = 14
        Me._txtNumber_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtNumber_0
        '
        Me._txtNumber_0.AcceptsReturn = True
        Me._txtNumber_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtNumber_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNumber_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumber1.SetIndex(Me._txtNumber_0, CType(0, Short))
        Me._txtNumber_0.Location = New System.Drawing.Point(342, 87)
        Me._txtNumber_0.MaxLength = 1
        Me._txtNumber_0.Name = "_txtNumber_0"
        Me._txtNumber_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNumber_0.Size = New System.Drawing.Size(23, 23)
        Me._txtNumber_0.TabIndex = 13
        Me._txtNumber_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Combo2.ForeColor = System.Drawing.Color.Maroon
        Me.Combo2.Location = New System.Drawing.Point(506, 38)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(33, 22)
        Me.Combo2.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(476, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(38, 17)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Max"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(340, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(147, 17)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Excluded letters"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label7.Location = New System.Drawing.Point(342, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(72, 18)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "Length"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(342, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(147, 17)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Required letters"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(342, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(147, 17)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Pattern"
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.White
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.commander, Me.options, Me.inte})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.MaximumSize = New System.Drawing.Size(0, 22)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(571, 22)
        Me.MainMenu1.TabIndex = 113
        '
        'commander
        '
        Me.commander.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormulaireEnregistrement, Me.Deverouillage, Me.ContacteAuteur})
        Me.commander.Name = "commander"
        Me.commander.Size = New System.Drawing.Size(49, 18)
        Me.commander.Text = "&Order"
        '
        'FormulaireEnregistrement
        '
        Me.FormulaireEnregistrement.Image = CType(resources.GetObject("FormulaireEnregistrement.Image"), System.Drawing.Image)
        Me.FormulaireEnregistrement.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FormulaireEnregistrement.Name = "FormulaireEnregistrement"
        Me.FormulaireEnregistrement.Size = New System.Drawing.Size(159, 46)
        Me.FormulaireEnregistrement.Text = "&Full Version"
        '
        'Deverouillage
        '
        Me.Deverouillage.Image = CType(resources.GetObject("Deverouillage.Image"), System.Drawing.Image)
        Me.Deverouillage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Deverouillage.Name = "Deverouillage"
        Me.Deverouillage.Size = New System.Drawing.Size(159, 46)
        Me.Deverouillage.Text = "&Unlock"
        '
        'ContacteAuteur
        '
        Me.ContacteAuteur.Image = CType(resources.GetObject("ContacteAuteur.Image"), System.Drawing.Image)
        Me.ContacteAuteur.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContacteAuteur.Name = "ContacteAuteur"
        Me.ContacteAuteur.Size = New System.Drawing.Size(159, 46)
        Me.ContacteAuteur.Text = "Contact"
        '
        'options
        '
        Me.options.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LixiconsToolStripMenuItem, Me.couleur})
        Me.options.Name = "options"
        Me.options.Size = New System.Drawing.Size(61, 18)
        Me.options.Text = "&Options"
        '
        'LixiconsToolStripMenuItem
        '
        Me.LixiconsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SOWPODSMenu, Me.TWLMenu, Me.ENABLEMenu})
        Me.LixiconsToolStripMenuItem.Image = CType(resources.GetObject("LixiconsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LixiconsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LixiconsToolStripMenuItem.Name = "LixiconsToolStripMenuItem"
        Me.LixiconsToolStripMenuItem.Size = New System.Drawing.Size(168, 38)
        Me.LixiconsToolStripMenuItem.Text = "Lexicon"
        '
        'SOWPODSMenu
        '
        Me.SOWPODSMenu.Name = "SOWPODSMenu"
        Me.SOWPODSMenu.Size = New System.Drawing.Size(152, 22)
        Me.SOWPODSMenu.Text = "SOWPODS"
        '
        'TWLMenu
        '
        Me.TWLMenu.Name = "TWLMenu"
        Me.TWLMenu.Size = New System.Drawing.Size(152, 22)
        Me.TWLMenu.Text = "TWL06"
        '
        'ENABLEMenu
        '
        Me.ENABLEMenu.Name = "ENABLEMenu"
        Me.ENABLEMenu.Size = New System.Drawing.Size(152, 22)
        Me.ENABLEMenu.Text = "ENABLE"
        '
        'couleur
        '
        Me.couleur.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._theme_0, Me._theme_1, Me._theme_2, Me._theme_3, Me._theme_4, Me._theme_5})
        Me.couleur.Image = CType(resources.GetObject("couleur.Image"), System.Drawing.Image)
        Me.couleur.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.couleur.Name = "couleur"
        Me.couleur.Size = New System.Drawing.Size(168, 38)
        Me.couleur.Text = "&Back color"
        '
        '_theme_0
        '
        Me.theme.SetIndex(Me._theme_0, CType(0, Short))
        Me._theme_0.Name = "_theme_0"
        Me._theme_0.Size = New System.Drawing.Size(152, 22)
        Me._theme_0.Text = "&Salmon"
        '
        '_theme_1
        '
        Me.theme.SetIndex(Me._theme_1, CType(1, Short))
        Me._theme_1.Name = "_theme_1"
        Me._theme_1.Size = New System.Drawing.Size(152, 22)
        Me._theme_1.Text = "&Light brown"
        '
        '_theme_2
        '
        Me.theme.SetIndex(Me._theme_2, CType(2, Short))
        Me._theme_2.Name = "_theme_2"
        Me._theme_2.Size = New System.Drawing.Size(152, 22)
        Me._theme_2.Text = "&Beige"
        '
        '_theme_3
        '
        Me.theme.SetIndex(Me._theme_3, CType(3, Short))
        Me._theme_3.Name = "_theme_3"
        Me._theme_3.Size = New System.Drawing.Size(152, 22)
        Me._theme_3.Text = "&Deep brown"
        '
        '_theme_4
        '
        Me.theme.SetIndex(Me._theme_4, CType(4, Short))
        Me._theme_4.Name = "_theme_4"
        Me._theme_4.Size = New System.Drawing.Size(152, 22)
        Me._theme_4.Text = "&Sea green"
        '
        '_theme_5
        '
        Me.theme.SetIndex(Me._theme_5, CType(5, Short))
        Me._theme_5.Name = "_theme_5"
        Me._theme_5.Size = New System.Drawing.Size(152, 22)
        Me._theme_5.Text = "&Blue"
        '
        'inte
        '
        Me.inte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aide, Me.sep1, Me.apropos})
        Me.inte.Name = "inte"
        Me.inte.Size = New System.Drawing.Size(24, 18)
        Me.inte.Text = "&?"
        '
        'aide
        '
        Me.aide.Image = CType(resources.GetObject("aide.Image"), System.Drawing.Image)
        Me.aide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.aide.Name = "aide"
        Me.aide.Size = New System.Drawing.Size(116, 34)
        Me.aide.Text = "&Help"
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(113, 6)
        '
        'apropos
        '
        Me.apropos.Image = CType(resources.GetObject("apropos.Image"), System.Drawing.Image)
        Me.apropos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.apropos.Name = "apropos"
        Me.apropos.Size = New System.Drawing.Size(116, 34)
        Me.apropos.Text = "About"
        '
        'RCommand1
        '
        Me.RCommand1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.RCommand1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand1.Location = New System.Drawing.Point(180, 204)
        Me.RCommand1.Name = "RCommand1"
        Me.RCommand1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand1.Size = New System.Drawing.Size(123, 23)
        Me.RCommand1.TabIndex = 9
        Me.RCommand1.Text = "Word Finder >>"
        Me.ToolTip2.SetToolTip(Me.RCommand1, "Help")
        Me.RCommand1.UseVisualStyleBackColor = False
        '
        'RImp
        '
        Me.RImp.BackColor = System.Drawing.SystemColors.Control
        Me.RImp.Cursor = System.Windows.Forms.Cursors.Default
        Me.RImp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RImp.Location = New System.Drawing.Point(118, 204)
        Me.RImp.Name = "RImp"
        Me.RImp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RImp.Size = New System.Drawing.Size(58, 23)
        Me.RImp.TabIndex = 8
        Me.RImp.Text = "Print"
        Me.RImp.UseVisualStyleBackColor = False
        '
        'RCommand9
        '
        Me.RCommand9.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand9.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand9.Location = New System.Drawing.Point(50, 204)
        Me.RCommand9.Name = "RCommand9"
        Me.RCommand9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand9.Size = New System.Drawing.Size(61, 23)
        Me.RCommand9.TabIndex = 7
        Me.RCommand9.Text = "letters"
        Me.RCommand9.UseVisualStyleBackColor = False
        '
        'RCommand10
        '
        Me.RCommand10.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand10.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand10.Location = New System.Drawing.Point(5, 148)
        Me.RCommand10.Name = "RCommand10"
        Me.RCommand10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand10.Size = New System.Drawing.Size(106, 23)
        Me.RCommand10.TabIndex = 4
        Me.RCommand10.Text = "Hooks"
        Me.RCommand10.UseVisualStyleBackColor = False
        '
        'RCommand11
        '
        Me.RCommand11.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand11.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand11.Location = New System.Drawing.Point(5, 175)
        Me.RCommand11.Name = "RCommand11"
        Me.RCommand11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand11.Size = New System.Drawing.Size(106, 24)
        Me.RCommand11.TabIndex = 5
        Me.RCommand11.Text = "Extensions"
        Me.RCommand11.UseVisualStyleBackColor = False
        '
        'RCommand5
        '
        Me.RCommand5.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand5.Location = New System.Drawing.Point(6, 120)
        Me.RCommand5.Name = "RCommand5"
        Me.RCommand5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand5.Size = New System.Drawing.Size(106, 23)
        Me.RCommand5.TabIndex = 3
        Me.RCommand5.Text = "N+1"
        Me.RCommand5.UseVisualStyleBackColor = False
        '
        'RCommand7
        '
        Me.RCommand7.BackColor = System.Drawing.SystemColors.Control
        Me.RCommand7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RCommand7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCommand7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RCommand7.Location = New System.Drawing.Point(6, 93)
        Me.RCommand7.Name = "RCommand7"
        Me.RCommand7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RCommand7.Size = New System.Drawing.Size(106, 24)
        Me.RCommand7.TabIndex = 2
        Me.RCommand7.Text = "Anagrams"
        Me.RCommand7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RCommand7.UseVisualStyleBackColor = False
        '
        'Rverifier
        '
        Me.Rverifier.BackColor = System.Drawing.Color.Transparent
        Me.Rverifier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Rverifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rverifier.FlatAppearance.BorderSize = 0
        Me.Rverifier.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Rverifier.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rverifier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rverifier.Location = New System.Drawing.Point(6, 66)
        Me.Rverifier.Name = "Rverifier"
        Me.Rverifier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rverifier.Size = New System.Drawing.Size(106, 23)
        Me.Rverifier.TabIndex = 1
        Me.Rverifier.Text = "Check"
        Me.Rverifier.UseVisualStyleBackColor = False
        '
        'nblettre
        '
        Me.nblettre.BackColor = System.Drawing.SystemColors.Window
        Me.nblettre.Cursor = System.Windows.Forms.Cursors.Default
        Me.nblettre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nblettre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nblettre.ItemHeight = 13
        Me.nblettre.Location = New System.Drawing.Point(6, 205)
        Me.nblettre.Name = "nblettre"
        Me.nblettre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nblettre.Size = New System.Drawing.Size(41, 21)
        Me.nblettre.TabIndex = 6
        Me.nblettre.Text = "n"
        '
        'result
        '
        Me.result.BackColor = System.Drawing.SystemColors.Window
        Me.result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.result.Cursor = System.Windows.Forms.Cursors.Default
        Me.result.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.result.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.result.IntegralHeight = False
        Me.result.ItemHeight = 18
        Me.result.Location = New System.Drawing.Point(118, 36)
        Me.result.Name = "result"
        Me.result.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.result.Size = New System.Drawing.Size(185, 162)
        Me.result.TabIndex = 97
        '
        'hidelist
        '
        Me.hidelist.BackColor = System.Drawing.SystemColors.Window
        Me.hidelist.Cursor = System.Windows.Forms.Cursors.Default
        Me.hidelist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.hidelist.ItemHeight = 16
        Me.hidelist.Location = New System.Drawing.Point(236, 97)
        Me.hidelist.Name = "hidelist"
        Me.hidelist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hidelist.Size = New System.Drawing.Size(19, 4)
        Me.hidelist.Sorted = True
        Me.hidelist.TabIndex = 92
        '
        'saisie
        '
        Me.saisie.AcceptsReturn = True
        Me.saisie.BackColor = System.Drawing.SystemColors.Window
        Me.saisie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.saisie.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.saisie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saisie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.saisie.Location = New System.Drawing.Point(365, 383)
        Me.saisie.MaxLength = 9
        Me.saisie.Name = "saisie"
        Me.saisie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.saisie.Size = New System.Drawing.Size(105, 26)
        Me.saisie.TabIndex = 64
        Me.saisie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nb_anag
        '
        Me.nb_anag.BackColor = System.Drawing.Color.Transparent
        Me.nb_anag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.nb_anag.Cursor = System.Windows.Forms.Cursors.Default
        Me.nb_anag.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb_anag.ForeColor = System.Drawing.Color.White
        Me.nb_anag.Location = New System.Drawing.Point(56, 233)
        Me.nb_anag.Name = "nb_anag"
        Me.nb_anag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nb_anag.Size = New System.Drawing.Size(233, 20)
        Me.nb_anag.TabIndex = 94
        Me.nb_anag.Text = "nb_anag"
        Me.nb_anag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.nb_anag.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(56, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(230, 22)
        Me.Label8.TabIndex = 93
        Me.Label8.Text = "Search in progress... please wait"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label8.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(309, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(4, 523)
        Me.Label13.TabIndex = 115
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line2.Location = New System.Drawing.Point(-1, 268)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(900, 4)
        Me.Line2.TabIndex = 112
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(138, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "Label1"
        '
        'Frmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 265)
        Me.Controls.Add(Me.SaisieCBox)
        Me.Controls.Add(Me.PictureAide)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureSite)
        Me.Controls.Add(Me.RCommand3)
        Me.Controls.Add(Me.RCommand2)
        Me.Controls.Add(Me._interdit_5)
        Me.Controls.Add(Me._interdit_4)
        Me.Controls.Add(Me._interdit_3)
        Me.Controls.Add(Me._interdit_2)
        Me.Controls.Add(Me._interdit_1)
        Me.Controls.Add(Me._interdit_0)
        Me.Controls.Add(Me._oblig_8)
        Me.Controls.Add(Me._oblig_7)
        Me.Controls.Add(Me._oblig_6)
        Me.Controls.Add(Me._txtNumber_8)
        Me.Controls.Add(Me._oblig_5)
        Me.Controls.Add(Me._oblig_4)
        Me.Controls.Add(Me._oblig_3)
        Me.Controls.Add(Me._oblig_2)
        Me.Controls.Add(Me._oblig_1)
        Me.Controls.Add(Me._oblig_0)
        Me.Controls.Add(Me._txtNumber_7)
        Me.Controls.Add(Me._txtNumber_6)
        Me.Controls.Add(Me._txtNumber_5)
        Me.Controls.Add(Me._txtNumber_4)
        Me.Controls.Add(Me._txtNumber_3)
        Me.Controls.Add(Me._txtNumber_2)
        Me.Controls.Add(Me._txtNumber_1)
        Me.Controls.Add(Me._txtNumber_0)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.RCommand1)
        Me.Controls.Add(Me.RImp)
        Me.Controls.Add(Me.RCommand9)
        Me.Controls.Add(Me.RCommand10)
        Me.Controls.Add(Me.RCommand11)
        Me.Controls.Add(Me.RCommand5)
        Me.Controls.Add(Me.RCommand7)
        Me.Controls.Add(Me.Rverifier)
        Me.Controls.Add(Me.nblettre)
        Me.Controls.Add(Me.result)
        Me.Controls.Add(Me.hidelist)
        Me.Controls.Add(Me.saisie)
        Me.Controls.Add(Me.nb_anag)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frmain"
        Me.Text = "Motamo"
        Me.ToolTip2.SetToolTip(Me, "Help")
        Me.TopMost = True
        CType(Me.PictureAide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.theme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oblig1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.interdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumber1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
