Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel40 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel41 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel42 = New System.Windows.Forms.ToolStripStatusLabel
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem39 = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem09 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem35 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem32 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem40 = New System.Windows.Forms.ToolStripMenuItem
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem37 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem38 = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrangeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimizeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem47 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem41 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtraMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem51 = New System.Windows.Forms.ToolStripMenuItem
        Me.AppointmentsReportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerDayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerWeekMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem42 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomInMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomOutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem49 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem43 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem45 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem44 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me.LessonTypesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditLessonTypesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem48 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem50 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolsDropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolButton05 = New System.Windows.Forms.ToolStripButton
        Me.EditSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ViewDropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem53 = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.HeaderLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolbarSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.TitleLabel = New System.Windows.Forms.ToolStripLabel
        Me.SaveButton = New System.Windows.Forms.ToolStripButton
        Me.ButtonSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.PrintButton = New System.Windows.Forms.ToolStripButton
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.StatusBar.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.StatusLabel40, Me.StatusLabel41, Me.StatusLabel42})
        Me.StatusBar.Location = New System.Drawing.Point(0, 605)
        Me.StatusBar.Name = "_statusBar"
        Me.StatusBar.Size = New System.Drawing.Size(862, 22)
        Me.StatusBar.TabIndex = 7
        Me.StatusBar.Text = "_statusBar"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "_statusTextLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'StatusLabel40
        '
        Me.StatusLabel40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.StatusLabel40.Name = "_lastSyncStatusLabel"
        Me.StatusLabel40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusLabel40.Size = New System.Drawing.Size(847, 17)
        Me.StatusLabel40.Spring = True
        Me.StatusLabel40.Text = "Ready!"
        Me.StatusLabel40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatusLabel41
        '
        Me.StatusLabel41.Name = "_canSyncLabel"
        Me.StatusLabel41.Size = New System.Drawing.Size(0, 17)
        '
        'StatusLabel42
        '
        Me.StatusLabel42.Name = "_readerModeLabel"
        Me.StatusLabel42.Size = New System.Drawing.Size(0, 17)
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("ToolStripImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "")
        Me.IconList.Images.SetKeyName(1, "")
        Me.IconList.Images.SetKeyName(2, "")
        Me.IconList.Images.SetKeyName(3, "")
        Me.IconList.Images.SetKeyName(4, "")
        Me.IconList.Images.SetKeyName(5, "")
        Me.IconList.Images.SetKeyName(6, "")
        Me.IconList.Images.SetKeyName(7, "")
        Me.IconList.Images.SetKeyName(8, "")
        Me.IconList.Images.SetKeyName(9, "")
        Me.IconList.Images.SetKeyName(10, "")
        Me.IconList.Images.SetKeyName(11, "")
        Me.IconList.Images.SetKeyName(12, "")
        Me.IconList.Images.SetKeyName(13, "")
        Me.IconList.Images.SetKeyName(14, "")
        Me.IconList.Images.SetKeyName(15, "")
        Me.IconList.Images.SetKeyName(16, "")
        Me.IconList.Images.SetKeyName(17, "")
        Me.IconList.Images.SetKeyName(18, "")
        Me.IconList.Images.SetKeyName(19, "notepad_file.png")
        Me.IconList.Images.SetKeyName(20, "utilities_365.png")
        Me.IconList.Images.SetKeyName(21, "notepad_edit.png")
        Me.IconList.Images.SetKeyName(22, "notepad_save as.png")
        Me.IconList.Images.SetKeyName(23, "table_add.png")
        Me.IconList.Images.SetKeyName(24, "table_save.png")
        Me.IconList.Images.SetKeyName(25, "table_relationship.png")
        Me.IconList.Images.SetKeyName(26, "table_delete.png")
        Me.IconList.Images.SetKeyName(27, "table_edit.png")
        Me.IconList.Images.SetKeyName(28, "table_multiple.png")
        Me.IconList.Images.SetKeyName(29, "table_sql.png")
        Me.IconList.Images.SetKeyName(30, "table_row_delete.png")
        Me.IconList.Images.SetKeyName(31, "table_row_insert.png")
        Me.IconList.Images.SetKeyName(32, "table_select_row.png")
        Me.IconList.Images.SetKeyName(33, "task_add.png")
        Me.IconList.Images.SetKeyName(34, "task_cancel.png")
        Me.IconList.Images.SetKeyName(35, "task_delete.png")
        Me.IconList.Images.SetKeyName(36, "task_finish.png")
        Me.IconList.Images.SetKeyName(37, "task.png")
        Me.IconList.Images.SetKeyName(38, "task_select.png")
        Me.IconList.Images.SetKeyName(39, "star_bronze.png")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.MenuItem09, Me.EditMenuItem, Me.ViewMenuItem, Me.MenuItem42, Me.WindowMenuItem, Me.CutMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "_menuStrip"
        Me.MainMenu.Size = New System.Drawing.Size(862, 24)
        Me.MainMenu.TabIndex = 17
        Me.MainMenu.Text = "_menuStrip"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.MenuItem39, Me.SaveMenuItem})
        Me.FileMenuItem.Name = "FileMenu"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap059()
        Me.OpenMenuItem.Name = "NewMDIWindowMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.OpenMenuItem.Text = "&New MDI Window"
        '
        'MenuItem39
        '
        Me.MenuItem39.Image = ImageResources.GetBitmap056()
        Me.MenuItem39.Name = "OpenMDIWindowMenuItem"
        Me.MenuItem39.Size = New System.Drawing.Size(192, 22)
        Me.MenuItem39.Text = "&Open MDI Window"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.GetBitmap025()
        Me.SaveMenuItem.Name = "_CloseMDIWindoToolStripMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SaveMenuItem.Text = "Close &MDI Window"
        '
        'MenuItem09
        '
        Me.MenuItem09.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem22, Me.MenuItem26, Me.MenuItem30})
        Me.MenuItem09.Name = "PayrollMenuItem"
        Me.MenuItem09.Size = New System.Drawing.Size(39, 20)
        Me.MenuItem09.Text = "&Forms"
        '
        'MenuItem10
        '
        Me.MenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem13, Me.MenuItem14, Me.MenuItem15})
        Me.MenuItem10.Image = ImageResources.GetBitmap088()
        Me.MenuItem10.Name = "_AttendanceToolStripMenuItem"
        Me.MenuItem10.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem10.Text = "Atten&dance"
        '
        'MenuItem13
        '
        Me.MenuItem13.Image = ImageResources.GetBitmap089()
        Me.MenuItem13.Name = "_LeaveToolStripMenuItem"
        Me.MenuItem13.Size = New System.Drawing.Size(151, 22)
        Me.MenuItem13.Text = "L&eave"
        '
        'MenuItem14
        '
        Me.MenuItem14.Image = ImageResources.GetBitmap091()
        Me.MenuItem14.Name = "_PayrollRegisterToolStripMenuItem1"
        Me.MenuItem14.Size = New System.Drawing.Size(151, 22)
        Me.MenuItem14.Text = "Payroll Regi&ster"
        '
        'MenuItem15
        '
        Me.MenuItem15.Image = ImageResources.GetBitmap090()
        Me.MenuItem15.Name = "_SalaryInfotoolStripMenuItem3"
        Me.MenuItem15.Size = New System.Drawing.Size(151, 22)
        Me.MenuItem15.Text = "Payroll Table"
        '
        'MenuItem11
        '
        Me.MenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem16, Me.MenuItem17, Me.MenuItem18})
        Me.MenuItem11.Image = ImageResources.GetBitmap009()
        Me.MenuItem11.Name = "_DTRToolStripMenuItem"
        Me.MenuItem11.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem11.Text = "Gove&rnment Records"
        '
        'MenuItem16
        '
        Me.MenuItem16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem34})
        Me.MenuItem16.Image = ImageResources.GetBitmap010()
        Me.MenuItem16.Name = "_SSSToolStripMenuItem"
        Me.MenuItem16.Size = New System.Drawing.Size(147, 22)
        Me.MenuItem16.Text = "SS&S"
        '
        'MenuItem34
        '
        Me.MenuItem34.Image = ImageResources.GetBitmap062()
        Me.MenuItem34.Name = ResourceStrings.GetString(-1516740126)
        Me.MenuItem34.Size = New System.Drawing.Size(149, 22)
        Me.MenuItem34.Text = ResourceStrings.GetString(-1516740156)
        '
        'MenuItem17
        '
        Me.MenuItem17.Image = ImageResources.GetBitmap012()
        Me.MenuItem17.Name = "_HDMFToolStripMenuItem"
        Me.MenuItem17.Size = New System.Drawing.Size(147, 22)
        Me.MenuItem17.Text = "Pag-I&big"
        '
        'MenuItem18
        '
        Me.MenuItem18.Image = ImageResources.GetBitmap011()
        Me.MenuItem18.Name = "_PhilhealthToolStripMenuItem1"
        Me.MenuItem18.Size = New System.Drawing.Size(147, 22)
        Me.MenuItem18.Text = "&PhilHealth"
        '
        'MenuItem12
        '
        Me.MenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.MenuItem12.Image = ImageResources.GetBitmap099()
        Me.MenuItem12.Name = "_DocumentsMenuItem"
        Me.MenuItem12.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem12.Text = "&Documents"
        '
        'MenuItem19
        '
        Me.MenuItem19.Image = ImageResources.GetBitmap039()
        Me.MenuItem19.Name = ResourceStrings.GetString(-1516736875)
        Me.MenuItem19.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem19.Text = ResourceStrings.GetString(-1516736776)
        '
        'MenuItem20
        '
        Me.MenuItem20.Image = ImageResources.GetBitmap041()
        Me.MenuItem20.Name = ResourceStrings.GetString(-1516736785)
        Me.MenuItem20.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem20.Text = ResourceStrings.GetString(-1516736717)
        '
        'MenuItem21
        '
        Me.MenuItem21.Image = ImageResources.GetBitmap040()
        Me.MenuItem21.Name = ResourceStrings.GetString(-1516736729)
        Me.MenuItem21.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem21.Text = ResourceStrings.GetString(-1516736759)
        '
        'MenuItem22
        '
        Me.MenuItem22.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem23, Me.MenuItem24, Me.MenuItem25})
        Me.MenuItem22.Image = ImageResources.GetBitmap002()
        Me.MenuItem22.Name = "_InvoiceToolStripMenuItem3"
        Me.MenuItem22.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem22.Text = "&Actions"
        '
        'MenuItem23
        '
        Me.MenuItem23.Image = ImageResources.GetBitmap084()
        Me.MenuItem23.Name = ResourceStrings.GetString(-1516736578)
        Me.MenuItem23.Size = New System.Drawing.Size(183, 22)
        Me.MenuItem23.Text = ResourceStrings.GetString(-1516736634)
        '
        'MenuItem24
        '
        Me.MenuItem24.Image = ImageResources.GetBitmap086()
        Me.MenuItem24.Name = ResourceStrings.GetString(-1516736513)
        Me.MenuItem24.Size = New System.Drawing.Size(183, 22)
        Me.MenuItem24.Text = ResourceStrings.GetString(-1516736572)
        '
        'MenuItem25
        '
        Me.MenuItem25.Image = ImageResources.GetBitmap085()
        Me.MenuItem25.Name = ResourceStrings.GetString(-1516737502)
        Me.MenuItem25.Size = New System.Drawing.Size(183, 22)
        Me.MenuItem25.Text = ResourceStrings.GetString(-1516737527)
        '
        'MenuItem26
        '
        Me.MenuItem26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem27, Me.MenuItem28, Me.MenuItem29})
        Me.MenuItem26.Image = ImageResources.GetBitmap035()
        Me.MenuItem26.Name = "_UtilitiesToolStripMenuItem5"
        Me.MenuItem26.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem26.Text = "&Utilities"
        '
        'MenuItem27
        '
        Me.MenuItem27.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem35, Me.MenuItem36})
        Me.MenuItem27.Image = ImageResources.GetBitmap036()
        Me.MenuItem27.Name = ResourceStrings.GetString(-1516737369)
        Me.MenuItem27.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem27.Text = ResourceStrings.GetString(-1516737396)
        '
        'MenuItem35
        '
        Me.MenuItem35.Image = ImageResources.GetBitmap062()
        Me.MenuItem35.Name = ResourceStrings.GetString(-1516737302)
        Me.MenuItem35.Size = New System.Drawing.Size(149, 22)
        Me.MenuItem35.Text = ResourceStrings.GetString(-1516740156)
        '
        'MenuItem36
        '
        Me.MenuItem36.Image = ImageResources.GetBitmap089()
        Me.MenuItem36.Name = ResourceStrings.GetString(-1516737332)
        Me.MenuItem36.Size = New System.Drawing.Size(149, 22)
        Me.MenuItem36.Text = "L&eave"
        Me.MenuItem36.Visible = False
        '
        'MenuItem28
        '
        Me.MenuItem28.Image = ImageResources.GetBitmap038()
        Me.MenuItem28.Name = ResourceStrings.GetString(-1516737261)
        Me.MenuItem28.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem28.Text = ResourceStrings.GetString(-1516737159)
        '
        'MenuItem29
        '
        Me.MenuItem29.Image = ImageResources.GetBitmap037()
        Me.MenuItem29.Name = ResourceStrings.GetString(-1516737196)
        Me.MenuItem29.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem29.Text = ResourceStrings.GetString(-1516737120)
        '
        'MenuItem30
        '
        Me.MenuItem30.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem31, Me.MenuItem32, Me.MenuItem33})
        Me.MenuItem30.Image = ImageResources.GetBitmap067()
        Me.MenuItem30.Name = ResourceStrings.GetString(-1516737123)
        Me.MenuItem30.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem30.Text = ResourceStrings.GetString(-1516737051)
        '
        'MenuItem31
        '
        Me.MenuItem31.Image = ImageResources.GetBitmap068()
        Me.MenuItem31.Name = ResourceStrings.GetString(-1516737059)
        Me.MenuItem31.Size = New System.Drawing.Size(191, 22)
        Me.MenuItem31.Text = ResourceStrings.GetString(-1516738005)
        '
        'MenuItem32
        '
        Me.MenuItem32.Image = ImageResources.GetBitmap070()
        Me.MenuItem32.Name = ResourceStrings.GetString(-1516738042)
        Me.MenuItem32.Size = New System.Drawing.Size(191, 22)
        Me.MenuItem32.Text = ResourceStrings.GetString(-1516737939)
        '
        'MenuItem33
        '
        Me.MenuItem33.Image = ImageResources.GetBitmap069()
        Me.MenuItem33.Name = ResourceStrings.GetString(-1516737975)
        Me.MenuItem33.Size = New System.Drawing.Size(191, 22)
        Me.MenuItem33.Text = ResourceStrings.GetString(-1516737894)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitMenuItem, Me.PrintMenuItem, Me.UndoMenuItem, Me.RedoMenuItem, Me.LanguageMenuItem, Me.MenuItem03})
        Me.EditMenuItem.Name = "ViewMenu"
        Me.EditMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.EditMenuItem.Text = "&View"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = ImageResources.GetBitmap053()
        Me.ExitMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitMenuItem.Name = ResourceStrings.GetString(-1516737828)
        Me.ExitMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ExitMenuItem.Text = ResourceStrings.GetString(-1516737757)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.GetBitmap047()
        Me.PrintMenuItem.Name = ResourceStrings.GetString(-1516737769)
        Me.PrintMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.PrintMenuItem.Text = ResourceStrings.GetString(-1516737675)
        '
        'UndoMenuItem
        '
        Me.UndoMenuItem.Image = ImageResources.GetBitmap048()
        Me.UndoMenuItem.Name = ResourceStrings.GetString(-1516737688)
        Me.UndoMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.UndoMenuItem.Text = ResourceStrings.GetString(-1516737716)
        '
        'RedoMenuItem
        '
        Me.RedoMenuItem.Image = ImageResources.GetBitmap052()
        Me.RedoMenuItem.Name = ResourceStrings.GetString(-1516737631)
        Me.RedoMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.RedoMenuItem.Text = ResourceStrings.GetString(-1516737650)
        '
        'LanguageMenuItem
        '
        Me.LanguageMenuItem.Image = ImageResources.GetBitmap050()
        Me.LanguageMenuItem.Name = ResourceStrings.GetString(-1516737563)
        Me.LanguageMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.LanguageMenuItem.Text = ResourceStrings.GetString(-1516737588)
        '
        'MenuItem03
        '
        Me.MenuItem03.Image = ImageResources.GetBitmap049()
        Me.MenuItem03.Name = ResourceStrings.GetString(-1516738524)
        Me.MenuItem03.Size = New System.Drawing.Size(179, 22)
        Me.MenuItem03.Text = ResourceStrings.GetString(-1516738548)
        Me.MenuItem03.Visible = False
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem40, Me.ArrangeMenuItem, Me.MenuItem41, Me.ExtraMenuItem, Me.MenuItem04, Me.MenuItem05, Me.AppointmentsReportMenuItem})
        Me.ViewMenuItem.Name = "FavoritesMenu"
        Me.ViewMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ViewMenuItem.Text = "&Library"
        '
        'MenuItem40
        '
        Me.MenuItem40.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenuItem})
        Me.MenuItem40.Image = ImageResources.GetBitmap002()
        Me.MenuItem40.Name = "_TabToolStripMenuItem"
        Me.MenuItem40.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem40.Text = "Tabu&lator"
        '
        'FindMenuItem
        '
        Me.FindMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem37, Me.MenuItem38})
        Me.FindMenuItem.Image = ImageResources.GetBitmap053()
        Me.FindMenuItem.Name = "_CustomerToolStripMenuItem1"
        Me.FindMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.FindMenuItem.Text = "&Persons"
        '
        'MenuItem37
        '
        Me.MenuItem37.Name = "_EmployeeToolStripMenuItem1"
        Me.MenuItem37.Size = New System.Drawing.Size(141, 22)
        Me.MenuItem37.Text = "&Employee"
        Me.MenuItem37.Visible = False
        '
        'MenuItem38
        '
        Me.MenuItem38.Image = ImageResources.GetBitmap016()
        Me.MenuItem38.Name = "_InventoryToolStripMenuItem1"
        Me.MenuItem38.Size = New System.Drawing.Size(141, 22)
        Me.MenuItem38.Text = "&Table"
        '
        'ArrangeMenuItem
        '
        Me.ArrangeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeMenuItem, Me.TileMenuItem, Me.MinimizeMenuItem, Me.CloseMenuItem, Me.MenuItem47})
        Me.ArrangeMenuItem.Image = ImageResources.GetBitmap088()
        Me.ArrangeMenuItem.Name = ResourceStrings.GetString(-1516738193)
        Me.ArrangeMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ArrangeMenuItem.Text = ResourceStrings.GetString(-1516738225)
        '
        'CascadeMenuItem
        '
        Me.CascadeMenuItem.Image = ImageResources.GetBitmap005()
        Me.CascadeMenuItem.Name = ResourceStrings.GetString(-1516738113)
        Me.CascadeMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CascadeMenuItem.Text = ResourceStrings.GetString(-1516742068)
        '
        'TileMenuItem
        '
        Me.TileMenuItem.Image = ImageResources.GetBitmap021()
        Me.TileMenuItem.Name = ResourceStrings.GetString(-1516738173)
        Me.TileMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.TileMenuItem.Text = ResourceStrings.GetString(-1516741988)
        '
        'MinimizeMenuItem
        '
        Me.MinimizeMenuItem.Image = ImageResources.GetBitmap035()
        Me.MinimizeMenuItem.Name = ResourceStrings.GetString(-1516738080)
        Me.MinimizeMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.MinimizeMenuItem.Text = ResourceStrings.GetString(-1516741936)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap036()
        Me.CloseMenuItem.Name = ResourceStrings.GetString(-1516738102)
        Me.CloseMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CloseMenuItem.Text = ResourceStrings.GetString(-1516759512)
        '
        'MenuItem47
        '
        Me.MenuItem47.Name = ResourceStrings.GetString(-1516759540)
        Me.MenuItem47.Size = New System.Drawing.Size(226, 22)
        Me.MenuItem47.Text = ResourceStrings.GetString(-1516741876)
        '
        'MenuItem41
        '
        Me.MenuItem41.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarMenuItem})
        Me.MenuItem41.Image = ImageResources.GetBitmap021()
        Me.MenuItem41.Name = "_ThumbToolStripMenuItem"
        Me.MenuItem41.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem41.Text = "&Thumbnail"
        Me.MenuItem41.Visible = False
        '
        'StatusBarMenuItem
        '
        Me.StatusBarMenuItem.Image = ImageResources.GetBitmap016()
        Me.StatusBarMenuItem.Name = "_SalesAgentToolStripMenuItem2"
        Me.StatusBarMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.StatusBarMenuItem.Text = "&2D"
        '
        'ExtraMenuItem
        '
        Me.ExtraMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem02})
        Me.ExtraMenuItem.Image = ImageResources.GetBitmap005()
        Me.ExtraMenuItem.Name = ResourceStrings.GetString(-1516759297)
        Me.ExtraMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ExtraMenuItem.Text = ResourceStrings.GetString(-1516759330)
        Me.ExtraMenuItem.Visible = False
        '
        'MenuItem02
        '
        Me.MenuItem02.Image = ImageResources.GetBitmap016()
        Me.MenuItem02.Name = ResourceStrings.GetString(-1516759351)
        Me.MenuItem02.Size = New System.Drawing.Size(118, 22)
        Me.MenuItem02.Text = "&2D"
        '
        'MenuItem04
        '
        Me.MenuItem04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem06})
        Me.MenuItem04.Image = ImageResources.GetBitmap049()
        Me.MenuItem04.Name = ResourceStrings.GetString(-1516759255)
        Me.MenuItem04.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem04.Text = ResourceStrings.GetString(-1516759178)
        '
        'MenuItem06
        '
        Me.MenuItem06.Image = ImageResources.GetBitmap016()
        Me.MenuItem06.Name = ResourceStrings.GetString(-1516759185)
        Me.MenuItem06.Size = New System.Drawing.Size(114, 22)
        Me.MenuItem06.Text = "&Table"
        '
        'MenuItem05
        '
        Me.MenuItem05.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem51})
        Me.MenuItem05.Image = ImageResources.GetBitmap064()
        Me.MenuItem05.Name = ResourceStrings.GetString(-1516759219)
        Me.MenuItem05.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem05.Text = ResourceStrings.GetString(-1516759145)
        '
        'MenuItem51
        '
        Me.MenuItem51.Image = ImageResources.GetBitmap016()
        Me.MenuItem51.Name = ResourceStrings.GetString(-1516759154)
        Me.MenuItem51.Size = New System.Drawing.Size(118, 22)
        Me.MenuItem51.Text = "&2D"
        '
        'AppointmentsReportMenuItem
        '
        Me.AppointmentsReportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PerDayMenuItem, Me.PerWeekMenuItem})
        Me.AppointmentsReportMenuItem.Image = ImageResources.GetBitmap019()
        Me.AppointmentsReportMenuItem.Name = ResourceStrings.GetString(-1516759087)
        Me.AppointmentsReportMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AppointmentsReportMenuItem.Text = ResourceStrings.GetString(-1516744253)
        '
        'PerDayMenuItem
        '
        Me.PerDayMenuItem.Image = ImageResources.GetBitmap016()
        Me.PerDayMenuItem.Name = ResourceStrings.GetString(-1516760001)
        Me.PerDayMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PerDayMenuItem.Text = ResourceStrings.GetString(-1516760039)
        '
        'PerWeekMenuItem
        '
        Me.PerWeekMenuItem.Image = ImageResources.GetBitmap018()
        Me.PerWeekMenuItem.Name = ResourceStrings.GetString(-1516760053)
        Me.PerWeekMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PerWeekMenuItem.Text = ResourceStrings.GetString(-1516759958)
        '
        'MenuItem42
        '
        Me.MenuItem42.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomInMenuItem, Me.MenuItem07, Me.MenuItem43, Me.MenuItem44, Me.LessonTypesMenuItem})
        Me.MenuItem42.Name = ResourceStrings.GetString(-1516759979)
        Me.MenuItem42.Size = New System.Drawing.Size(48, 20)
        Me.MenuItem42.Text = ResourceStrings.GetString(-1516759882)
        '
        'ZoomInMenuItem
        '
        Me.ZoomInMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomOutMenuItem, Me.MenuItem49})
        Me.ZoomInMenuItem.Image = ImageResources.GetBitmap026()
        Me.ZoomInMenuItem.Name = ResourceStrings.GetString(-1516759901)
        Me.ZoomInMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ZoomInMenuItem.Text = ResourceStrings.GetString(-1516759933)
        '
        'ZoomOutMenuItem
        '
        Me.ZoomOutMenuItem.Image = ImageResources.GetBitmap029()
        Me.ZoomOutMenuItem.Name = ResourceStrings.GetString(-1516759822)
        Me.ZoomOutMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ZoomOutMenuItem.Text = ResourceStrings.GetString(-1516759852)
        '
        'MenuItem49
        '
        Me.MenuItem49.Image = ImageResources.GetBitmap028()
        Me.MenuItem49.Name = ResourceStrings.GetString(-1516759858)
        Me.MenuItem49.Size = New System.Drawing.Size(164, 22)
        Me.MenuItem49.Text = ResourceStrings.GetString(-1516759791)
        Me.MenuItem49.Visible = False
        '
        'MenuItem07
        '
        Me.MenuItem07.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem08})
        Me.MenuItem07.Image = ImageResources.GetBitmap059()
        Me.MenuItem07.Name = ResourceStrings.GetString(-1516759800)
        Me.MenuItem07.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem07.Text = ResourceStrings.GetString(-1516759707)
        '
        'MenuItem08
        '
        Me.MenuItem08.Name = ResourceStrings.GetString(-1516759722)
        Me.MenuItem08.Size = New System.Drawing.Size(125, 22)
        Me.MenuItem08.Text = ResourceStrings.GetString(-1516759625)
        '
        'MenuItem43
        '
        Me.MenuItem43.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem45})
        Me.MenuItem43.Image = ImageResources.GetBitmap009()
        Me.MenuItem43.Name = ResourceStrings.GetString(-1516759644)
        Me.MenuItem43.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem43.Text = ResourceStrings.GetString(-1516759669)
        '
        'MenuItem45
        '
        Me.MenuItem45.Name = ResourceStrings.GetString(-1516759553)
        Me.MenuItem45.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem45.Text = ResourceStrings.GetString(-1516734560)
        '
        'MenuItem44
        '
        Me.MenuItem44.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem46})
        Me.MenuItem44.Image = ImageResources.GetBitmap067()
        Me.MenuItem44.Name = ResourceStrings.GetString(-1516759610)
        Me.MenuItem44.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem44.Text = ResourceStrings.GetString(-1516760530)
        '
        'MenuItem46
        '
        Me.MenuItem46.Name = ResourceStrings.GetString(-1516760569)
        Me.MenuItem46.Size = New System.Drawing.Size(185, 22)
        Me.MenuItem46.Text = ResourceStrings.GetString(-1516742485)
        '
        'LessonTypesMenuItem
        '
        Me.LessonTypesMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditLessonTypesMenuItem})
        Me.LessonTypesMenuItem.Image = ImageResources.GetBitmap005()
        Me.LessonTypesMenuItem.Name = ResourceStrings.GetString(-1516760493)
        Me.LessonTypesMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LessonTypesMenuItem.Text = ResourceStrings.GetString(-1516738664)
        '
        'EditLessonTypesMenuItem
        '
        Me.EditLessonTypesMenuItem.Name = ResourceStrings.GetString(-1516760394)
        Me.EditLessonTypesMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EditLessonTypesMenuItem.Text = ResourceStrings.GetString(-1516739568)
        '
        'WindowMenuItem
        '
        Me.WindowMenuItem.Name = "HelpMenu"
        Me.WindowMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.WindowMenuItem.Text = "Help/About"
        '
        'CutMenuItem
        '
        Me.CutMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem, Me.MenuItem48, Me.MenuItem50, Me.DeleteMenuItem})
        Me.CutMenuItem.Name = ResourceStrings.GetString(-1516760367)
        Me.CutMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.CutMenuItem.Text = ResourceStrings.GetString(-1516760371)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.GetBitmap055()
        Me.CopyMenuItem.Name = ResourceStrings.GetString(-1516760263)
        Me.CopyMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CopyMenuItem.Text = ResourceStrings.GetString(-1516760318)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.GetBitmap013()
        Me.PasteMenuItem.Name = ResourceStrings.GetString(-1516760201)
        Me.PasteMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PasteMenuItem.Text = ResourceStrings.GetString(-1516760236)
        '
        'MenuItem48
        '
        Me.MenuItem48.Image = ImageResources.GetBitmap105()
        Me.MenuItem48.Name = ResourceStrings.GetString(-1516760242)
        Me.MenuItem48.Size = New System.Drawing.Size(183, 22)
        Me.MenuItem48.Text = ResourceStrings.GetString(-1516760175)
        '
        'MenuItem50
        '
        Me.MenuItem50.Image = ImageResources.GetBitmap059()
        Me.MenuItem50.Name = ResourceStrings.GetString(-1516760179)
        Me.MenuItem50.Size = New System.Drawing.Size(183, 22)
        Me.MenuItem50.Text = ResourceStrings.GetString(-1516760083)
        Me.MenuItem50.Visible = False
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.GetBitmap058()
        Me.DeleteMenuItem.Name = ResourceStrings.GetString(-1516760128)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DeleteMenuItem.Text = ResourceStrings.GetString(-1516761048)
        '
        'MainToolStrip
        '
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsDropDown, Me.FileSeparator, Me.ToolButton05, Me.EditSeparator, Me.ViewDropDown, Me.RecentSeparator, Me.HeaderLabel, Me.ToolbarSeparator, Me.TitleLabel, Me.SaveButton, Me.ButtonSeparator, Me.PrintButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.MainToolStrip.Name = "_toolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(862, 25)
        Me.MainToolStrip.TabIndex = 21
        Me.MainToolStrip.Text = "_toolStrip"
        '
        'ToolsDropDown
        '
        Me.ToolsDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem, Me.AboutMenuItem})
        Me.ToolsDropDown.Image = ImageResources.GetBitmap079()
        Me.ToolsDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolsDropDown.Name = "_ActionDropDownButton"
        Me.ToolsDropDown.Size = New System.Drawing.Size(60, 22)
        Me.ToolsDropDown.Text = "&Action"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Image = ImageResources.GetBitmap088()
        Me.OptionsMenuItem.Name = "_NewToolStripMenuItem1"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.OptionsMenuItem.Text = "Atten&dance"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem})
        Me.AboutMenuItem.Image = ImageResources.GetBitmap009()
        Me.AboutMenuItem.Name = "_OpenToolStripMenuItem1"
        Me.AboutMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AboutMenuItem.Text = "Gove&rnment Records"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = ImageResources.GetBitmap062()
        Me.HelpMenuItem.Name = ResourceStrings.GetString(-1516760941)
        Me.HelpMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.HelpMenuItem.Text = ResourceStrings.GetString(-1516740156)
        '
        'FileSeparator
        '
        Me.FileSeparator.Name = "_toolStripSeparator"
        Me.FileSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolButton05
        '
        Me.ToolButton05.Image = ImageResources.GetBitmap018()
        Me.ToolButton05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButton05.Name = "_SaveToolStripButton"
        Me.ToolButton05.Size = New System.Drawing.Size(133, 22)
        Me.ToolButton05.Text = "&Save and Report"
        '
        'EditSeparator
        '
        Me.EditSeparator.Name = "_toolStripSeparator11"
        Me.EditSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ViewDropDown
        '
        Me.ViewDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.MenuItem53})
        Me.ViewDropDown.Image = CType(resources.GetObject("HelpToolBarDropDownButton.Image"), System.Drawing.Image)
        Me.ViewDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewDropDown.Name = "HelpToolBarDropDownButton"
        Me.ViewDropDown.Size = New System.Drawing.Size(71, 22)
        Me.ViewDropDown.Text = ResourceStrings.GetString(-1516760653)
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Image = ImageResources.GetBitmap088()
        Me.NewMenuItem.Name = "_TopicsToolStripMenuItem"
        Me.NewMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.NewMenuItem.Text = "&Permission"
        '
        'MenuItem53
        '
        Me.MenuItem53.Image = ImageResources.GetBitmap009()
        Me.MenuItem53.Name = "_AboutToolBarMenuItem"
        Me.MenuItem53.Size = New System.Drawing.Size(120, 22)
        Me.MenuItem53.Text = "&About"
        '
        'RecentSeparator
        '
        Me.RecentSeparator.Name = "_helpToolStripLabel"
        Me.RecentSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Image = CType(resources.GetObject("_GoToolStripButton1.Image"), System.Drawing.Image)
        Me.HeaderLabel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeaderLabel.Name = "_GoToolStripButton1"
        Me.HeaderLabel.Size = New System.Drawing.Size(69, 22)
        Me.HeaderLabel.Text = "Search for"
        '
        'ToolbarSeparator
        '
        Me.ToolbarSeparator.Name = "_toolStripSeparator1"
        Me.ToolbarSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'TitleLabel
        '
        Me.TitleLabel.Image = ImageResources.GetBitmap060()
        Me.TitleLabel.Name = ResourceStrings.GetString(-1516757313)
        Me.TitleLabel.Size = New System.Drawing.Size(99, 22)
        Me.TitleLabel.Text = ResourceStrings.GetString(-1516757355)
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.GetBitmap059()
        Me.SaveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveButton.Name = "_HelpToolStripButton"
        Me.SaveButton.Size = New System.Drawing.Size(57, 22)
        Me.SaveButton.Text = "&Search"
        '
        'ButtonSeparator
        '
        Me.ButtonSeparator.Name = "_toolStripSeparator5"
        Me.ButtonSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.GetBitmap025()
        Me.PrintButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintButton.Name = "_BrowseLabel"
        Me.PrintButton.Size = New System.Drawing.Size(97, 22)
        Me.PrintButton.Text = "&Browse Windows"
        '
        'ContentPanel
        '
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 49)
        Me.ContentPanel.Name = "ToobarToolStripDown"
        Me.ContentPanel.Size = New System.Drawing.Size(862, 556)
        Me.ContentPanel.TabIndex = 22
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 627)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DSCommander"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
