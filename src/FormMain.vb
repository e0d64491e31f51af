Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Init"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.HomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LernvideoAnsehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NachUpdatesSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportanfrageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelVisitenkarte = New System.Windows.Forms.Panel
        Me.PanelMitte = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelRechts = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.ButtonSchriftart = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonBild = New System.Windows.Forms.Button
        Me.ButtonHintergrund = New System.Windows.Forms.Button
        Me.ButtonA6 = New System.Windows.Forms.Button
        Me.ButtonGröße = New System.Windows.Forms.Button
        Me.ButtonA5 = New System.Windows.Forms.Button
        Me.ButtonSchriftartKlein = New System.Windows.Forms.Button
        Me.ButtonA4 = New System.Windows.Forms.Button
        Me.ButtonA3 = New System.Windows.Forms.Button
        Me.ButtonA1 = New System.Windows.Forms.Button
        Me.ButtonA2 = New System.Windows.Forms.Button
        Me.PanelLinks = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelUnten = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.ButtonBestellen = New System.Windows.Forms.Button
        Me.ButtonLernvideo = New System.Windows.Forms.Button
        Me.LabelTransparenz = New System.Windows.Forms.Label
        Me.LabelHelligkeit = New System.Windows.Forms.Label
        Me.TrackBarHelligkeit = New System.Windows.Forms.TrackBar
        Me.ButtonVorschau = New System.Windows.Forms.Button
        Me.ButtonDrucken = New System.Windows.Forms.Button
        Me.TrackBarTransparenz = New System.Windows.Forms.TrackBar
        Me.TrackBarFarbverschiebung = New System.Windows.Forms.TrackBar
        Me.PanelMusterSchnitt = New System.Windows.Forms.Panel
        Me.ButtonSchnittVor = New System.Windows.Forms.Button
        Me.ButtonSchnittZurück = New System.Windows.Forms.Button
        Me.PanelMusterBild = New System.Windows.Forms.Panel
        Me.LinkLabelMusterladen = New System.Windows.Forms.LinkLabel
        Me.ButtonMusterZurück = New System.Windows.Forms.Button
        Me.ButtonMusterVor = New System.Windows.Forms.Button
        Me.TimerMuster = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxFirma = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.TextBoxZusatz = New System.Windows.Forms.TextBox
        Me.TextBoxStraße = New System.Windows.Forms.TextBox
        Me.TextBoxOrt = New System.Windows.Forms.TextBox
        Me.TextBoxTelefon = New System.Windows.Forms.TextBox
        Me.TextBoxMobil = New System.Windows.Forms.TextBox
        Me.TextBoxHomepage = New System.Windows.Forms.TextBox
        Me.TextBoxFax = New System.Windows.Forms.TextBox
        Me.TextBoxMail = New System.Windows.Forms.TextBox
        Me.MenuStrip1.SuspendLayout()
        Me.PanelVisitenkarte.SuspendLayout()
        Me.PanelMitte.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRechts.SuspendLayout()
        Me.PanelLinks.SuspendLayout()
        Me.PanelUnten.SuspendLayout()
        CType(Me.TrackBarHelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFarbverschiebung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMusterSchnitt.SuspendLayout()
        Me.PanelMusterBild.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LadenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.ToolStripSeparator1, Me.DruckenToolStripMenuItem, Me.ToolStripSeparator2, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.Image = CType(resources.GetObject("LadenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LadenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.LadenToolStripMenuItem.Text = "Load"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Image = CType(resources.GetObject("SpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SpeichernToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(97, 6)
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Image = CType(resources.GetObject("DruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.DruckenToolStripMenuItem.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(97, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.BeendenToolStripMenuItem.Text = "Exit"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.ToolStripSeparator3, Me.HomepageToolStripMenuItem, Me.LernvideoAnsehenToolStripMenuItem, Me.NachUpdatesSuchenToolStripMenuItem, Me.SupportanfrageToolStripMenuItem, Me.ToolStripSeparator4, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HilfeToolStripMenuItem.Text = "Info"
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Image = CType(resources.GetObject("HilfeToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HilfeToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.HilfeToolStripMenuItem1.Text = "Hilfe"
        Me.HilfeToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'HomepageToolStripMenuItem
        '
        Me.HomepageToolStripMenuItem.Image = CType(resources.GetObject("HomepageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HomepageToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HomepageToolStripMenuItem.Name = "HomepageToolStripMenuItem"
        Me.HomepageToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.HomepageToolStripMenuItem.Text = "Homepage"
        Me.HomepageToolStripMenuItem.Visible = False
        '
        'LernvideoAnsehenToolStripMenuItem
        '
        Me.LernvideoAnsehenToolStripMenuItem.Image = CType(resources.GetObject("LernvideoAnsehenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LernvideoAnsehenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LernvideoAnsehenToolStripMenuItem.Name = "LernvideoAnsehenToolStripMenuItem"
        Me.LernvideoAnsehenToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.LernvideoAnsehenToolStripMenuItem.Text = "Lernvideo ansehen"
        Me.LernvideoAnsehenToolStripMenuItem.Visible = False
        '
        'NachUpdatesSuchenToolStripMenuItem
        '
        Me.NachUpdatesSuchenToolStripMenuItem.Image = CType(resources.GetObject("NachUpdatesSuchenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NachUpdatesSuchenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NachUpdatesSuchenToolStripMenuItem.Name = "NachUpdatesSuchenToolStripMenuItem"
        Me.NachUpdatesSuchenToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.NachUpdatesSuchenToolStripMenuItem.Text = "Nach Updates suchen"
        Me.NachUpdatesSuchenToolStripMenuItem.Visible = False
        '
        'SupportanfrageToolStripMenuItem
        '
        Me.SupportanfrageToolStripMenuItem.Image = CType(resources.GetObject("SupportanfrageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupportanfrageToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SupportanfrageToolStripMenuItem.Name = "SupportanfrageToolStripMenuItem"
        Me.SupportanfrageToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SupportanfrageToolStripMenuItem.Text = "Supportanfrage"
        Me.SupportanfrageToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Image = CType(resources.GetObject("InfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InfoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'PanelVisitenkarte
        '
        Me.PanelVisitenkarte.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.PanelVisitenkarte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVisitenkarte.Controls.Add(Me.PanelMitte)
        Me.PanelVisitenkarte.Controls.Add(Me.PanelRechts)
        Me.PanelVisitenkarte.Controls.Add(Me.PanelLinks)
        Me.PanelVisitenkarte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelVisitenkarte.Location = New System.Drawing.Point(0, 24)
        Me.PanelVisitenkarte.Name = "PanelVisitenkarte"
        Me.PanelVisitenkarte.Size = New System.Drawing.Size(1008, 303)
        Me.PanelVisitenkarte.TabIndex = 1
        '
        'PanelMitte
        '
        Me.PanelMitte.Controls.Add(Me.PictureBox1)
        Me.PanelMitte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMitte.Location = New System.Drawing.Point(265, 0)
        Me.PanelMitte.Name = "PanelMitte"
        Me.PanelMitte.Size = New System.Drawing.Size(600, 301)
        Me.PanelMitte.TabIndex = 38
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(600, 301)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PanelRechts
        '
        Me.PanelRechts.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelRechts.BackgroundImage = CType(resources.GetObject("PanelRechts.BackgroundImage"), System.Drawing.Image)
        Me.PanelRechts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRechts.Controls.Add(Me.Label11)
        Me.PanelRechts.Controls.Add(Me.ButtonSchriftart)
        Me.PanelRechts.Controls.Add(Me.ButtonBild)
        Me.PanelRechts.Controls.Add(Me.ButtonHintergrund)
        Me.PanelRechts.Controls.Add(Me.ButtonA6)
        Me.PanelRechts.Controls.Add(Me.ButtonGröße)
        Me.PanelRechts.Controls.Add(Me.ButtonA5)
        Me.PanelRechts.Controls.Add(Me.ButtonSchriftartKlein)
        Me.PanelRechts.Controls.Add(Me.ButtonA4)
        Me.PanelRechts.Controls.Add(Me.ButtonA3)
        Me.PanelRechts.Controls.Add(Me.ButtonA1)
        Me.PanelRechts.Controls.Add(Me.ButtonA2)
        Me.PanelRechts.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelRechts.Location = New System.Drawing.Point(865, 0)
        Me.PanelRechts.Name = "PanelRechts"
        Me.PanelRechts.Size = New System.Drawing.Size(141, 301)
        Me.PanelRechts.TabIndex = 37
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(6, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Text align"
        '
        'ButtonSchriftart
        '
        Me.ButtonSchriftart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSchriftart.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSchriftart.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSchriftart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSchriftart.ImageIndex = 10
        Me.ButtonSchriftart.ImageList = Me.ImageList1
        Me.ButtonSchriftart.Location = New System.Drawing.Point(9, 16)
        Me.ButtonSchriftart.Name = "ButtonSchriftart"
        Me.ButtonSchriftart.Size = New System.Drawing.Size(121, 24)
        Me.ButtonSchriftart.TabIndex = 23
        Me.ButtonSchriftart.Text = "Big Font"
        Me.ButtonSchriftart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonSchriftart, "Ändert die Schriftart von der Firma bzw. vom Namen")
        Me.ButtonSchriftart.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "Print.bmp")
        Me.ImageList1.Images.SetKeyName(1, "PrintPreview.bmp")
        Me.ImageList1.Images.SetKeyName(2, "eps_open_large.bmp")
        Me.ImageList1.Images.SetKeyName(3, "AlignTableCellMiddleLeftJust.bmp")
        Me.ImageList1.Images.SetKeyName(4, "AlignTableCellMiddleRight.bmp")
        Me.ImageList1.Images.SetKeyName(5, "AlignTableCellMiddleCenter.bmp")
        Me.ImageList1.Images.SetKeyName(6, "GoLtr.bmp")
        Me.ImageList1.Images.SetKeyName(7, "GoRtl.bmp")
        Me.ImageList1.Images.SetKeyName(8, "CanvasScale.bmp")
        Me.ImageList1.Images.SetKeyName(9, "ChooseColor.bmp")
        Me.ImageList1.Images.SetKeyName(10, "Font.bmp")
        Me.ImageList1.Images.SetKeyName(11, "Color_linecolor.bmp")
        Me.ImageList1.Images.SetKeyName(12, "InsertPhotos.bmp")
        Me.ImageList1.Images.SetKeyName(13, "Run.bmp")
        '
        'ButtonBild
        '
        Me.ButtonBild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBild.BackColor = System.Drawing.Color.Transparent
        Me.ButtonBild.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBild.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonBild.ImageIndex = 12
        Me.ButtonBild.ImageList = Me.ImageList1
        Me.ButtonBild.Location = New System.Drawing.Point(9, 128)
        Me.ButtonBild.Name = "ButtonBild"
        Me.ButtonBild.Size = New System.Drawing.Size(121, 24)
        Me.ButtonBild.TabIndex = 35
        Me.ButtonBild.Text = "Image"
        Me.ButtonBild.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonBild, "Lädt ein Bild ein und stellte es dar. Mit Abbruch wird das Bild wieder gelöscht. " & _
                "Unter Größe lässt sich die Bildgröße einstellen.")
        Me.ButtonBild.UseVisualStyleBackColor = False
        '
        'ButtonHintergrund
        '
        Me.ButtonHintergrund.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonHintergrund.BackColor = System.Drawing.Color.Transparent
        Me.ButtonHintergrund.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHintergrund.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonHintergrund.ImageIndex = 9
        Me.ButtonHintergrund.ImageList = Me.ImageList1
        Me.ButtonHintergrund.Location = New System.Drawing.Point(9, 98)
        Me.ButtonHintergrund.Name = "ButtonHintergrund"
        Me.ButtonHintergrund.Size = New System.Drawing.Size(121, 24)
        Me.ButtonHintergrund.TabIndex = 25
        Me.ButtonHintergrund.Text = "Background"
        Me.ButtonHintergrund.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonHintergrund, "Ändert die Hintergrundfarbe der Visitenkarte")
        Me.ButtonHintergrund.UseVisualStyleBackColor = False
        '
        'ButtonA6
        '
        Me.ButtonA6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA6.ImageIndex = 5
        Me.ButtonA6.ImageList = Me.ImageList1
        Me.ButtonA6.Location = New System.Drawing.Point(53, 246)
        Me.ButtonA6.Name = "ButtonA6"
        Me.ButtonA6.Size = New System.Drawing.Size(36, 24)
        Me.ButtonA6.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.ButtonA6, "Zentriert oben und unten ausgerichtet")
        Me.ButtonA6.UseVisualStyleBackColor = False
        '
        'ButtonGröße
        '
        Me.ButtonGröße.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonGröße.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGröße.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGröße.ImageIndex = 8
        Me.ButtonGröße.ImageList = Me.ImageList1
        Me.ButtonGröße.Location = New System.Drawing.Point(8, 158)
        Me.ButtonGröße.Name = "ButtonGröße"
        Me.ButtonGröße.Size = New System.Drawing.Size(121, 24)
        Me.ButtonGröße.TabIndex = 26
        Me.ButtonGröße.Text = "Size"
        Me.ButtonGröße.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonGröße, "Ändert die Größe der Visitenkarte, des Bildes und den Abstand des Textes vom Rand" & _
                ".")
        Me.ButtonGröße.UseVisualStyleBackColor = False
        '
        'ButtonA5
        '
        Me.ButtonA5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA5.ImageIndex = 4
        Me.ButtonA5.ImageList = Me.ImageList1
        Me.ButtonA5.Location = New System.Drawing.Point(95, 247)
        Me.ButtonA5.Name = "ButtonA5"
        Me.ButtonA5.Size = New System.Drawing.Size(35, 24)
        Me.ButtonA5.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.ButtonA5, "Rechts- und Linksbündig ausgerichtet")
        Me.ButtonA5.UseVisualStyleBackColor = False
        '
        'ButtonSchriftartKlein
        '
        Me.ButtonSchriftartKlein.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSchriftartKlein.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSchriftartKlein.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSchriftartKlein.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSchriftartKlein.ImageIndex = 10
        Me.ButtonSchriftartKlein.ImageList = Me.ImageList1
        Me.ButtonSchriftartKlein.Location = New System.Drawing.Point(9, 46)
        Me.ButtonSchriftartKlein.Name = "ButtonSchriftartKlein"
        Me.ButtonSchriftartKlein.Size = New System.Drawing.Size(121, 24)
        Me.ButtonSchriftartKlein.TabIndex = 27
        Me.ButtonSchriftartKlein.Text = "Small Font"
        Me.ButtonSchriftartKlein.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonSchriftartKlein, "Ändert die Schriftart vom restlichen Text")
        Me.ButtonSchriftartKlein.UseVisualStyleBackColor = False
        '
        'ButtonA4
        '
        Me.ButtonA4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA4.ImageIndex = 3
        Me.ButtonA4.ImageList = Me.ImageList1
        Me.ButtonA4.Location = New System.Drawing.Point(9, 246)
        Me.ButtonA4.Name = "ButtonA4"
        Me.ButtonA4.Size = New System.Drawing.Size(38, 24)
        Me.ButtonA4.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.ButtonA4, "Links- und Rechtsbündig ausgerichtet")
        Me.ButtonA4.UseVisualStyleBackColor = False
        '
        'ButtonA3
        '
        Me.ButtonA3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA3.ImageIndex = 5
        Me.ButtonA3.ImageList = Me.ImageList1
        Me.ButtonA3.Location = New System.Drawing.Point(53, 218)
        Me.ButtonA3.Name = "ButtonA3"
        Me.ButtonA3.Size = New System.Drawing.Size(36, 24)
        Me.ButtonA3.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.ButtonA3, "Zentriert ausgerichtet")
        Me.ButtonA3.UseVisualStyleBackColor = False
        '
        'ButtonA1
        '
        Me.ButtonA1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA1.ImageIndex = 3
        Me.ButtonA1.ImageList = Me.ImageList1
        Me.ButtonA1.Location = New System.Drawing.Point(9, 218)
        Me.ButtonA1.Name = "ButtonA1"
        Me.ButtonA1.Size = New System.Drawing.Size(38, 23)
        Me.ButtonA1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.ButtonA1, "Links ausgerichtet")
        Me.ButtonA1.UseVisualStyleBackColor = False
        '
        'ButtonA2
        '
        Me.ButtonA2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonA2.ImageIndex = 4
        Me.ButtonA2.ImageList = Me.ImageList1
        Me.ButtonA2.Location = New System.Drawing.Point(94, 218)
        Me.ButtonA2.Name = "ButtonA2"
        Me.ButtonA2.Size = New System.Drawing.Size(35, 24)
        Me.ButtonA2.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.ButtonA2, "Rechstsbündig ausgerichtet")
        Me.ButtonA2.UseVisualStyleBackColor = False
        '
        'PanelLinks
        '
        Me.PanelLinks.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelLinks.BackgroundImage = CType(resources.GetObject("PanelLinks.BackgroundImage"), System.Drawing.Image)
        Me.PanelLinks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLinks.Controls.Add(Me.Label1)
        Me.PanelLinks.Controls.Add(Me.TextBoxFirma)
        Me.PanelLinks.Controls.Add(Me.Label2)
        Me.PanelLinks.Controls.Add(Me.TextBoxName)
        Me.PanelLinks.Controls.Add(Me.Label3)
        Me.PanelLinks.Controls.Add(Me.TextBoxZusatz)
        Me.PanelLinks.Controls.Add(Me.Label4)
        Me.PanelLinks.Controls.Add(Me.TextBoxStraße)
        Me.PanelLinks.Controls.Add(Me.Label5)
        Me.PanelLinks.Controls.Add(Me.TextBoxOrt)
        Me.PanelLinks.Controls.Add(Me.Label6)
        Me.PanelLinks.Controls.Add(Me.TextBoxTelefon)
        Me.PanelLinks.Controls.Add(Me.Label7)
        Me.PanelLinks.Controls.Add(Me.TextBoxMobil)
        Me.PanelLinks.Controls.Add(Me.Label8)
        Me.PanelLinks.Controls.Add(Me.TextBoxHomepage)
        Me.PanelLinks.Controls.Add(Me.TextBoxFax)
        Me.PanelLinks.Controls.Add(Me.Label10)
        Me.PanelLinks.Controls.Add(Me.Label9)
        Me.PanelLinks.Controls.Add(Me.TextBoxMail)
        Me.PanelLinks.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLinks.Location = New System.Drawing.Point(0, 0)
        Me.PanelLinks.Name = "PanelLinks"
        Me.PanelLinks.Size = New System.Drawing.Size(265, 301)
        Me.PanelLinks.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Company"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(8, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Position"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(8, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Street"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(8, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "City"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(8, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Tel."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Mobil"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(8, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Fax"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(8, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Websie"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(8, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "E-Mail"
        '
        'PanelUnten
        '
        Me.PanelUnten.BackColor = System.Drawing.Color.RoyalBlue
        Me.PanelUnten.Controls.Add(Me.Label12)
        Me.PanelUnten.Controls.Add(Me.ButtonBestellen)
        Me.PanelUnten.Controls.Add(Me.ButtonLernvideo)
        Me.PanelUnten.Controls.Add(Me.LabelTransparenz)
        Me.PanelUnten.Controls.Add(Me.LabelHelligkeit)
        Me.PanelUnten.Controls.Add(Me.TrackBarHelligkeit)
        Me.PanelUnten.Controls.Add(Me.ButtonVorschau)
        Me.PanelUnten.Controls.Add(Me.ButtonDrucken)
        Me.PanelUnten.Controls.Add(Me.TrackBarTransparenz)
        Me.PanelUnten.Controls.Add(Me.TrackBarFarbverschiebung)
        Me.PanelUnten.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelUnten.Location = New System.Drawing.Point(0, 507)
        Me.PanelUnten.Name = "PanelUnten"
        Me.PanelUnten.Size = New System.Drawing.Size(1008, 75)
        Me.PanelUnten.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(323, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Color"
        '
        'ButtonBestellen
        '
        Me.ButtonBestellen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBestellen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonBestellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBestellen.ImageIndex = 2
        Me.ButtonBestellen.ImageList = Me.ImageList1
        Me.ButtonBestellen.Location = New System.Drawing.Point(586, 10)
        Me.ButtonBestellen.Name = "ButtonBestellen"
        Me.ButtonBestellen.Size = New System.Drawing.Size(195, 50)
        Me.ButtonBestellen.TabIndex = 2
        Me.ButtonBestellen.Text = " Order - Insert Key"
        Me.ButtonBestellen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonBestellen, "Mit der Vollversion verschwindet der Hinweis beim Ausdruck")
        Me.ButtonBestellen.UseVisualStyleBackColor = False
        '
        'ButtonLernvideo
        '
        Me.ButtonLernvideo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLernvideo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonLernvideo.ImageIndex = 13
        Me.ButtonLernvideo.ImageList = Me.ImageList1
        Me.ButtonLernvideo.Location = New System.Drawing.Point(680, 10)
        Me.ButtonLernvideo.Name = "ButtonLernvideo"
        Me.ButtonLernvideo.Size = New System.Drawing.Size(101, 50)
        Me.ButtonLernvideo.TabIndex = 8
        Me.ButtonLernvideo.Text = "  Lernvideo"
        Me.ButtonLernvideo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonLernvideo, "Mit der Vollversion verschwindet der Hinweis beim Ausdruck und sie können die Hel" & _
                "ligkeit und Transparenz der Musters ändern.")
        Me.ButtonLernvideo.UseVisualStyleBackColor = False
        Me.ButtonLernvideo.Visible = False
        '
        'LabelTransparenz
        '
        Me.LabelTransparenz.AutoSize = True
        Me.LabelTransparenz.ForeColor = System.Drawing.Color.White
        Me.LabelTransparenz.Location = New System.Drawing.Point(169, 10)
        Me.LabelTransparenz.Name = "LabelTransparenz"
        Me.LabelTransparenz.Size = New System.Drawing.Size(66, 13)
        Me.LabelTransparenz.TabIndex = 7
        Me.LabelTransparenz.Text = "Transparenz"
        '
        'LabelHelligkeit
        '
        Me.LabelHelligkeit.AutoSize = True
        Me.LabelHelligkeit.ForeColor = System.Drawing.Color.White
        Me.LabelHelligkeit.Location = New System.Drawing.Point(15, 10)
        Me.LabelHelligkeit.Name = "LabelHelligkeit"
        Me.LabelHelligkeit.Size = New System.Drawing.Size(43, 13)
        Me.LabelHelligkeit.TabIndex = 5
        Me.LabelHelligkeit.Text = "Gamma"
        '
        'TrackBarHelligkeit
        '
        Me.TrackBarHelligkeit.LargeChange = 10
        Me.TrackBarHelligkeit.Location = New System.Drawing.Point(9, 26)
        Me.TrackBarHelligkeit.Maximum = 19
        Me.TrackBarHelligkeit.Minimum = 1
        Me.TrackBarHelligkeit.Name = "TrackBarHelligkeit"
        Me.TrackBarHelligkeit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBarHelligkeit.RightToLeftLayout = True
        Me.TrackBarHelligkeit.Size = New System.Drawing.Size(148, 45)
        Me.TrackBarHelligkeit.SmallChange = 5
        Me.TrackBarHelligkeit.TabIndex = 4
        Me.TrackBarHelligkeit.TickFrequency = 3
        Me.TrackBarHelligkeit.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.TrackBarHelligkeit, "Verändert die Helligkeit des Musters")
        Me.TrackBarHelligkeit.Value = 1
        '
        'ButtonVorschau
        '
        Me.ButtonVorschau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVorschau.BackColor = System.Drawing.Color.Transparent
        Me.ButtonVorschau.ImageIndex = 1
        Me.ButtonVorschau.ImageList = Me.ImageList1
        Me.ButtonVorschau.Location = New System.Drawing.Point(787, 10)
        Me.ButtonVorschau.Name = "ButtonVorschau"
        Me.ButtonVorschau.Size = New System.Drawing.Size(101, 50)
        Me.ButtonVorschau.TabIndex = 1
        Me.ButtonVorschau.Text = " Preview"
        Me.ButtonVorschau.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonVorschau, "Zeigt die Druckvorschau einer Seite")
        Me.ButtonVorschau.UseVisualStyleBackColor = False
        '
        'ButtonDrucken
        '
        Me.ButtonDrucken.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDrucken.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDrucken.ImageIndex = 0
        Me.ButtonDrucken.ImageList = Me.ImageList1
        Me.ButtonDrucken.Location = New System.Drawing.Point(894, 10)
        Me.ButtonDrucken.Name = "ButtonDrucken"
        Me.ButtonDrucken.Size = New System.Drawing.Size(101, 50)
        Me.ButtonDrucken.TabIndex = 0
        Me.ButtonDrucken.Text = " Print"
        Me.ButtonDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonDrucken, "Druckt die Visitenkarten aus")
        Me.ButtonDrucken.UseVisualStyleBackColor = False
        '
        'TrackBarTransparenz
        '
        Me.TrackBarTransparenz.LargeChange = 10
        Me.TrackBarTransparenz.Location = New System.Drawing.Point(163, 26)
        Me.TrackBarTransparenz.Maximum = 256
        Me.TrackBarTransparenz.Minimum = 1
        Me.TrackBarTransparenz.Name = "TrackBarTransparenz"
        Me.TrackBarTransparenz.Size = New System.Drawing.Size(148, 45)
        Me.TrackBarTransparenz.SmallChange = 5
        Me.TrackBarTransparenz.TabIndex = 6
        Me.TrackBarTransparenz.TickFrequency = 20
        Me.TrackBarTransparenz.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.TrackBarTransparenz, "Transparenz des Musters gegenüber der Hintergrundfarbe")
        Me.TrackBarTransparenz.Value = 1
        '
        'TrackBarFarbverschiebung
        '
        Me.TrackBarFarbverschiebung.LargeChange = 10
        Me.TrackBarFarbverschiebung.Location = New System.Drawing.Point(317, 26)
        Me.TrackBarFarbverschiebung.Maximum = 360
        Me.TrackBarFarbverschiebung.Name = "TrackBarFarbverschiebung"
        Me.TrackBarFarbverschiebung.Size = New System.Drawing.Size(148, 45)
        Me.TrackBarFarbverschiebung.SmallChange = 5
        Me.TrackBarFarbverschiebung.TabIndex = 9
        Me.TrackBarFarbverschiebung.TickFrequency = 20
        Me.TrackBarFarbverschiebung.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.TrackBarFarbverschiebung, "Verändert die Transparenz des Musters gegenüber der Hintergrundfarbe")
        Me.TrackBarFarbverschiebung.Value = 1
        '
        'PanelMusterSchnitt
        '
        Me.PanelMusterSchnitt.BackColor = System.Drawing.Color.Orange
        Me.PanelMusterSchnitt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonSchnittVor)
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonSchnittZurück)
        Me.PanelMusterSchnitt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMusterSchnitt.Location = New System.Drawing.Point(0, 417)
        Me.PanelMusterSchnitt.Name = "PanelMusterSchnitt"
        Me.PanelMusterSchnitt.Size = New System.Drawing.Size(1008, 90)
        Me.PanelMusterSchnitt.TabIndex = 3
        '
        'ButtonSchnittVor
        '
        Me.ButtonSchnittVor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSchnittVor.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSchnittVor.ImageIndex = 6
        Me.ButtonSchnittVor.ImageList = Me.ImageList1
        Me.ButtonSchnittVor.Location = New System.Drawing.Point(944, 20)
        Me.ButtonSchnittVor.Name = "ButtonSchnittVor"
        Me.ButtonSchnittVor.Size = New System.Drawing.Size(50, 50)
        Me.ButtonSchnittVor.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ButtonSchnittVor, "Selektiert den nächsten Schnitt")
        Me.ButtonSchnittVor.UseVisualStyleBackColor = False
        '
        'ButtonSchnittZurück
        '
        Me.ButtonSchnittZurück.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSchnittZurück.ImageIndex = 7
        Me.ButtonSchnittZurück.ImageList = Me.ImageList1
        Me.ButtonSchnittZurück.Location = New System.Drawing.Point(14, 20)
        Me.ButtonSchnittZurück.Name = "ButtonSchnittZurück"
        Me.ButtonSchnittZurück.Size = New System.Drawing.Size(50, 50)
        Me.ButtonSchnittZurück.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.ButtonSchnittZurück, "Selektiert den vorrigen Schnitt")
        Me.ButtonSchnittZurück.UseVisualStyleBackColor = False
        '
        'PanelMusterBild
        '
        Me.PanelMusterBild.BackColor = System.Drawing.Color.Orange
        Me.PanelMusterBild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMusterBild.Controls.Add(Me.LinkLabelMusterladen)
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterZurück)
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterVor)
        Me.PanelMusterBild.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMusterBild.Location = New System.Drawing.Point(0, 327)
        Me.PanelMusterBild.Name = "PanelMusterBild"
        Me.PanelMusterBild.Size = New System.Drawing.Size(1008, 90)
        Me.PanelMusterBild.TabIndex = 4
        '
        'LinkLabelMusterladen
        '
        Me.LinkLabelMusterladen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelMusterladen.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelMusterladen.Location = New System.Drawing.Point(639, 71)
        Me.LinkLabelMusterladen.Name = "LinkLabelMusterladen"
        Me.LinkLabelMusterladen.Size = New System.Drawing.Size(355, 18)
        Me.LinkLabelMusterladen.TabIndex = 3
        Me.LinkLabelMusterladen.TabStop = True
        Me.LinkLabelMusterladen.Text = "Download more Backgroundimages"
        Me.LinkLabelMusterladen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.LinkLabelMusterladen, "Hier können Sie vom Internet Hintergrundmuster nachladen")
        Me.LinkLabelMusterladen.Visible = False
        '
        'ButtonMusterZurück
        '
        Me.ButtonMusterZurück.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterZurück.ImageIndex = 7
        Me.ButtonMusterZurück.ImageList = Me.ImageList1
        Me.ButtonMusterZurück.Location = New System.Drawing.Point(14, 18)
        Me.ButtonMusterZurück.Name = "ButtonMusterZurück"
        Me.ButtonMusterZurück.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMusterZurück.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ButtonMusterZurück, "Selektiert das vorrige Muster")
        Me.ButtonMusterZurück.UseVisualStyleBackColor = False
        '
        'ButtonMusterVor
        '
        Me.ButtonMusterVor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonMusterVor.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterVor.ImageIndex = 6
        Me.ButtonMusterVor.ImageList = Me.ImageList1
        Me.ButtonMusterVor.Location = New System.Drawing.Point(944, 18)
        Me.ButtonMusterVor.Name = "ButtonMusterVor"
        Me.ButtonMusterVor.Size = New System.Drawing.Size(50, 50)
        Me.ButtonMusterVor.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ButtonMusterVor, "Seleketiert das nächste Muster")
        Me.ButtonMusterVor.UseVisualStyleBackColor = False
        '
        'TimerMuster
        '
        Me.TimerMuster.Interval = 500
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "hilfe.chm"
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 600
        '
        'TextBoxFirma
        '
        Me.TextBoxFirma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxFirma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFirma.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Firma", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxFirma.Location = New System.Drawing.Point(96, 17)
        Me.TextBoxFirma.Name = "TextBoxFirma"
        Me.TextBoxFirma.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxFirma.TabIndex = 1
        Me.TextBoxFirma.Text = My.MySettings.Default.Firma
        '
        'TextBoxName
        '
        Me.TextBoxName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxName.Location = New System.Drawing.Point(96, 43)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxName.TabIndex = 3
        Me.TextBoxName.Text = My.MySettings.Default.Name
        '
        'TextBoxZusatz
        '
        Me.TextBoxZusatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxZusatz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxZusatz.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Zusatz", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxZusatz.Location = New System.Drawing.Point(96, 69)
        Me.TextBoxZusatz.Name = "TextBoxZusatz"
        Me.TextBoxZusatz.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxZusatz.TabIndex = 5
        Me.TextBoxZusatz.Text = My.MySettings.Default.Zusatz
        '
        'TextBoxStraße
        '
        Me.TextBoxStraße.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxStraße.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStraße.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Straße", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxStraße.Location = New System.Drawing.Point(96, 95)
        Me.TextBoxStraße.Name = "TextBoxStraße"
        Me.TextBoxStraße.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxStraße.TabIndex = 7
        Me.TextBoxStraße.Text = My.MySettings.Default.Straße
        '
        'TextBoxOrt
        '
        Me.TextBoxOrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOrt.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxOrt.Location = New System.Drawing.Point(96, 121)
        Me.TextBoxOrt.Name = "TextBoxOrt"
        Me.TextBoxOrt.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxOrt.TabIndex = 9
        Me.TextBoxOrt.Text = My.MySettings.Default.Ort
        '
        'TextBoxTelefon
        '
        Me.TextBoxTelefon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxTelefon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTelefon.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Telefon", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxTelefon.Location = New System.Drawing.Point(96, 147)
        Me.TextBoxTelefon.Name = "TextBoxTelefon"
        Me.TextBoxTelefon.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxTelefon.TabIndex = 11
        Me.TextBoxTelefon.Text = My.MySettings.Default.Telefon
        '
        'TextBoxMobil
        '
        Me.TextBoxMobil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxMobil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMobil.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mobil", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxMobil.Location = New System.Drawing.Point(96, 173)
        Me.TextBoxMobil.Name = "TextBoxMobil"
        Me.TextBoxMobil.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxMobil.TabIndex = 13
        Me.TextBoxMobil.Text = My.MySettings.Default.Mobil
        '
        'TextBoxHomepage
        '
        Me.TextBoxHomepage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxHomepage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHomepage.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Homepage", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxHomepage.Location = New System.Drawing.Point(96, 251)
        Me.TextBoxHomepage.Name = "TextBoxHomepage"
        Me.TextBoxHomepage.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxHomepage.TabIndex = 19
        Me.TextBoxHomepage.Text = My.MySettings.Default.Homepage
        '
        'TextBoxFax
        '
        Me.TextBoxFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Fax", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxFax.Location = New System.Drawing.Point(96, 199)
        Me.TextBoxFax.Name = "TextBoxFax"
        Me.TextBoxFax.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxFax.TabIndex = 15
        Me.TextBoxFax.Text = My.MySettings.Default.Fax
        '
        'TextBoxMail
        '
        Me.TextBoxMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.TextBoxMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxMail.Location = New System.Drawing.Point(96, 225)
        Me.TextBoxMail.Name = "TextBoxMail"
        Me.TextBoxMail.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxMail.TabIndex = 17
        Me.TextBoxMail.Text = My.MySettings.Default.Mail
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.PanelVisitenkarte)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PanelMusterBild)
        Me.Controls.Add(Me.PanelMusterSchnitt)
        Me.Controls.Add(Me.PanelUnten)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(800, 568)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SYDENOR-Fixvis"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelVisitenkarte.ResumeLayout(False)
        Me.PanelMitte.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRechts.ResumeLayout(False)
        Me.PanelRechts.PerformLayout()
        Me.PanelLinks.ResumeLayout(False)
        Me.PanelLinks.PerformLayout()
        Me.PanelUnten.ResumeLayout(False)
        Me.PanelUnten.PerformLayout()
        CType(Me.TrackBarHelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFarbverschiebung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMusterSchnitt.ResumeLayout(False)
        Me.PanelMusterBild.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub

#End Region

End Class
