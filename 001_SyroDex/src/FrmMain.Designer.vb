Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponents()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup7 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Center)
        Me.ItemsMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.MenuHeading = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.MenuItemGroup = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.PrimaryMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.SecondaryMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.MenuDivider = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.TertiaryMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.SecondDivider = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.QuaternaryMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.QuinaryMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.AppManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptionsItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaunchItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainWorker = New System.ComponentModel.BackgroundWorker()
        Me.FolderPicker = New System.Windows.Forms.FolderBrowserDialog()
        Me.ScanWorker = New System.ComponentModel.BackgroundWorker()
        Me.GameService = New System.ServiceProcess.ServiceController()
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TopHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TopButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.StatusBar = New NeroBar.NeroBar()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ToolBar = New NeroBar.NeroBar()
        Me.FooterBar = New NeroBar.NeroBar()
        Me.SideBar = New NeroBar.NeroBar()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.BodyHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BodyButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.CancelButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ActionButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.CloseButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ApplyButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FileList = New System.Windows.Forms.ListView()
        Me.NameColumn = New System.Windows.Forms.ColumnHeader()
        Me.SizeColumn = New System.Windows.Forms.ColumnHeader()
        Me.DateColumn = New System.Windows.Forms.ColumnHeader()
        Me.PathColumn = New System.Windows.Forms.ColumnHeader()
        Me.StatusColumn = New System.Windows.Forms.ColumnHeader()
        Me.FooterHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FooterButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.RunButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VersionLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.HintLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PathTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.HelpButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.StartButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MainHeader = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.ExitSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ExtraButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.GeneralButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.StopButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.BrowseButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ScanButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TopHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ExitHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ToolHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.OpenHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.HelpHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ViewHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FileListView = New System.Windows.Forms.ListView()
        Me.StatusHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ScanHeaderSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.PlayButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PauseButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StopButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ResetButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ConfirmButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CancelButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.NextButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BackButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TrayMenu.SuspendLayout()
        CType(Me.TopHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopHeaderGroup2.Panel.SuspendLayout()
        Me.TopHeaderGroup2.SuspendLayout()
        CType(Me.BodyHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BodyHeaderGroup.Panel.SuspendLayout()
        Me.BodyHeaderGroup.SuspendLayout()
        CType(Me.FooterHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterHeaderGroup.Panel.SuspendLayout()
        Me.FooterHeaderGroup.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.TopHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopHeaderGroup.Panel.SuspendLayout()
        Me.TopHeaderGroup.SuspendLayout()
        Me.ListContextMenu.SuspendLayout()
        Me.TrayContextMenu.SuspendLayout()
        CType(Me.StatusHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusHeaderGroup.Panel.SuspendLayout()
        Me.StatusHeaderGroup.SuspendLayout()
        Me.SuspendLayout()
        'ItemsMenu
        Me.ItemsMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.MenuHeading, Me.MenuItemGroup})
        Me.ItemsMenu.StateNormal.ItemTextStandard.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ItemsMenu.StateNormal.ItemTextStandard.ShortText.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemsMenu.Tag = String.Empty
        'MenuHeading
        Me.MenuHeading.ExtraText = String.Empty
        Me.MenuHeading.Text = "Downloading..."
        'MenuItemGroup
        Me.MenuItemGroup.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.PrimaryMenuItem, Me.SecondaryMenuItem, Me.MenuDivider, Me.TertiaryMenuItem, Me.SecondDivider, Me.QuaternaryMenuItem, Me.QuinaryMenuItem})
        'PrimaryMenuItem
        Me.PrimaryMenuItem.Text = "Download"
        'SecondaryMenuItem
        Me.SecondaryMenuItem.Text = "Speed"
        'TertiaryMenuItem
        Me.TertiaryMenuItem.Text = "Pause"
        'QuaternaryMenuItem
        Me.QuaternaryMenuItem.Text = "Setting"
        'QuinaryMenuItem
        Me.QuinaryMenuItem.Text = "Stop"
        'AppManager
        Me.AppManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        'TrayMenu
        Me.TrayMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsItem, Me.MenuSeparator, Me.AboutItem, Me.LaunchItem, Me.AboutSeparator, Me.RecentMenuItem, Me.ViewSeparator, Me.HelpItem, Me.HelpMenuItem})
        Me.TrayMenu.Name = "ToolStrip"
        Me.TrayMenu.Size = New System.Drawing.Size(176, 154)
        'OptionsItem
        Me.OptionsItem.Name = "RefreshToolStripMenuItem"
        Me.OptionsItem.Size = New System.Drawing.Size(175, 22)
        Me.OptionsItem.Text = "&Refresh"
        'MenuSeparator
        Me.MenuSeparator.Name = "RefreshToolStripSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(172, 6)
        'AboutItem
        Me.AboutItem.Name = "DeleteToolStripMenuItem"
        Me.AboutItem.Size = New System.Drawing.Size(175, 22)
        Me.AboutItem.Text = "&Remove"
        'LaunchItem
        Me.LaunchItem.Name = "ToolStripMenuItem1"
        Me.LaunchItem.Size = New System.Drawing.Size(175, 22)
        Me.LaunchItem.Text = "Add"
        'AboutSeparator
        Me.AboutSeparator.Name = "ToolStripSeparator9"
        Me.AboutSeparator.Size = New System.Drawing.Size(172, 6)
        'RecentMenuItem
        Me.RecentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearMenuItem, Me.RefreshMenuItem, Me.ImportMenuItem, Me.ExportAllMenuItem, Me.SortMenuItem, Me.FilterMenuItem})
        Me.RecentMenuItem.Name = "ToolStripMenuItem2"
        Me.RecentMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RecentMenuItem.Text = "Region"
        'ClearMenuItem
        Me.ClearMenuItem.Name = "ToolStripMenuItem3"
        Me.ClearMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ClearMenuItem.Text = "English (NTSC-U)"
        'RefreshMenuItem
        Me.RefreshMenuItem.Name = "ToolStripMenuItem4"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.RefreshMenuItem.Text = "Japanese (NTSC-J)"
        'ImportMenuItem
        Me.ImportMenuItem.Name = "ToolStripMenuItem5"
        Me.ImportMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ImportMenuItem.Text = "European (PAL)"
        'ExportAllMenuItem
        Me.ExportAllMenuItem.Name = "ToolStripMenuItem6"
        Me.ExportAllMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExportAllMenuItem.Text = "Korean"
        'SortMenuItem
        Me.SortMenuItem.Name = "ToolStripMenuItem7"
        Me.SortMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SortMenuItem.Text = "Add Yours"
        'FilterMenuItem
        Me.FilterMenuItem.Name = EmbeddedResourceText.GetString(-646356273)
        Me.FilterMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.FilterMenuItem.Text = EmbeddedResourceText.GetString(-646356264)
        'ViewSeparator
        Me.ViewSeparator.Name = "DeleteToolStripSeparator"
        Me.ViewSeparator.Size = New System.Drawing.Size(172, 6)
        'HelpItem
        Me.HelpItem.Name = "ToolStripMenuItem8"
        Me.HelpItem.Size = New System.Drawing.Size(175, 22)
        Me.HelpItem.Text = "&Delete Titles"
        'HelpMenuItem
        Me.HelpMenuItem.Name = "ToolStripMenuItem9"
        Me.HelpMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.HelpMenuItem.Text = "Properties"
        'MainWorker
        Me.MainWorker.WorkerReportsProgress = True
        Me.MainWorker.WorkerSupportsCancellation = True
        'FolderPicker
        Me.FolderPicker.Description = "Please Select the Game Drectory: PHENTEMS."
        Me.FolderPicker.ShowNewFolderButton = False
        'ScanWorker
        Me.ScanWorker.WorkerReportsProgress = True
        Me.ScanWorker.WorkerSupportsCancellation = True
        'LoadWorker
        Me.LoadWorker.WorkerReportsProgress = True
        Me.LoadWorker.WorkerSupportsCancellation = True
        'RefreshTimer
        Me.RefreshTimer.Interval = 50
        'TopHeaderGroup2
        Me.TopHeaderGroup2.AllowButtonSpecToolTips = True
        Me.TopHeaderGroup2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopHeaderGroup2.AutoCollapseArrow = False
        Me.TopHeaderGroup2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.TopButtonSpec})
        Me.TopHeaderGroup2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.TopHeaderGroup2.HeaderVisibleSecondary = False
        Me.TopHeaderGroup2.Location = New System.Drawing.Point(3, 3)
        Me.TopHeaderGroup2.Name = "KryptonHeaderGroup3"
        'TopHeaderGroup2.Panel
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.StatusBar)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.TitleLabel)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.ToolBar)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.FooterBar)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.SideBar)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.StatusLabel)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.ProgressLabel)
        Me.TopHeaderGroup2.Panel.Controls.Add(Me.InfoLabel)
        Me.TopHeaderGroup2.Size = New System.Drawing.Size(470, 265)
        Me.TopHeaderGroup2.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.TopHeaderGroup2.StateNormal.Border.Rounding = 2
        Me.TopHeaderGroup2.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.TopHeaderGroup2.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.TopHeaderGroup2.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopHeaderGroup2.TabIndex = 0
        Me.TopHeaderGroup2.ValuesPrimary.Heading = "System Usage:"
        Me.TopHeaderGroup2.ValuesPrimary.Image = Nothing
        'TopButtonSpec
        Me.TopButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.TopButtonSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.TopButtonSpec.UniqueName = ""
        'StatusBar
        Me.StatusBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusBar.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StatusBar.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.StatusBar.BackColor = System.Drawing.Color.White
        Me.StatusBar.ColorChangeMode = NeroBar.NeroBar.NeroBarColorChangeModes.DiscreteThreshold
        Me.StatusBar.DrawThresholds = False
        Me.StatusBar.ForeColor = System.Drawing.Color.Black
        Me.StatusBar.GlowPause = 4000
        Me.StatusBar.Location = New System.Drawing.Point(20, 194)
        Me.StatusBar.Name = "ctrlCPU"
        Me.StatusBar.PercentageBasedOn = NeroBar.NeroBar.NeroBarPercentageCalculationModes.UsingMaximumValue
        Me.StatusBar.Segment1Color = System.Drawing.Color.LightGreen
        Me.StatusBar.Segment2Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StatusBar.Segment2StartThreshold = 70.0R
        Me.StatusBar.Segment3Color = System.Drawing.Color.Red
        Me.StatusBar.Size = New System.Drawing.Size(430, 18)
        Me.StatusBar.TabIndex = 0
        Me.StatusBar.TabStop = False
        Me.StatusBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TitleLabel
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(17, 172)
        Me.TitleLabel.Name = "Label2"
        Me.TitleLabel.Size = New System.Drawing.Size(114, 15)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Processor (CPU) :"
        'ToolBar
        Me.ToolBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolBar.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ToolBar.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ToolBar.BackColor = System.Drawing.Color.White
        Me.ToolBar.ColorChangeMode = NeroBar.NeroBar.NeroBarColorChangeModes.DiscreteThreshold
        Me.ToolBar.DrawThresholds = False
        Me.ToolBar.ForeColor = System.Drawing.Color.Black
        Me.ToolBar.GlowPause = 4000
        Me.ToolBar.Location = New System.Drawing.Point(20, 142)
        Me.ToolBar.Name = "ctrlPhysicalMemory"
        Me.ToolBar.PercentageBasedOn = NeroBar.NeroBar.NeroBarPercentageCalculationModes.UsingMaximumValue
        Me.ToolBar.Segment1Color = System.Drawing.Color.LightGreen
        Me.ToolBar.Segment2Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolBar.Segment2StartThreshold = 70.0R
        Me.ToolBar.Segment3Color = System.Drawing.Color.Red
        Me.ToolBar.Size = New System.Drawing.Size(430, 18)
        Me.ToolBar.TabIndex = 0
        Me.ToolBar.TabStop = False
        Me.ToolBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'FooterBar
        Me.FooterBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterBar.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.FooterBar.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.FooterBar.BackColor = System.Drawing.Color.White
        Me.FooterBar.ColorChangeMode = NeroBar.NeroBar.NeroBarColorChangeModes.DiscreteThreshold
        Me.FooterBar.DrawThresholds = False
        Me.FooterBar.ForeColor = System.Drawing.Color.Black
        Me.FooterBar.GlowPause = 4000
        Me.FooterBar.Location = New System.Drawing.Point(20, 90)
        Me.FooterBar.Name = "ctrlPageFile"
        Me.FooterBar.PercentageBasedOn = NeroBar.NeroBar.NeroBarPercentageCalculationModes.UsingMaximumValue
        Me.FooterBar.Segment1Color = System.Drawing.Color.LightGreen
        Me.FooterBar.Segment2Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FooterBar.Segment2StartThreshold = 70.0R
        Me.FooterBar.Segment3Color = System.Drawing.Color.Red
        Me.FooterBar.Size = New System.Drawing.Size(430, 18)
        Me.FooterBar.TabIndex = 0
        Me.FooterBar.TabStop = False
        Me.FooterBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'SideBar
        Me.SideBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SideBar.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SideBar.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.SideBar.BackColor = System.Drawing.Color.White
        Me.SideBar.ColorChangeMode = NeroBar.NeroBar.NeroBarColorChangeModes.DiscreteThreshold
        Me.SideBar.DrawThresholds = False
        Me.SideBar.ForeColor = System.Drawing.Color.Black
        Me.SideBar.GlowPause = 4000
        Me.SideBar.Location = New System.Drawing.Point(20, 38)
        Me.SideBar.Name = "Label18"
        Me.SideBar.PercentageBasedOn = NeroBar.NeroBar.NeroBarPercentageCalculationModes.UsingMaximumValue
        Me.SideBar.Segment1Color = System.Drawing.Color.LightGreen
        Me.SideBar.Segment2Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SideBar.Segment2StartThreshold = 70.0R
        Me.SideBar.Segment3Color = System.Drawing.Color.Red
        Me.SideBar.Size = New System.Drawing.Size(430, 18)
        Me.SideBar.TabIndex = 0
        Me.SideBar.TabStop = False
        Me.SideBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'StatusLabel
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(17, 120)
        Me.StatusLabel.Name = "Label8"
        Me.StatusLabel.Size = New System.Drawing.Size(145, 15)
        Me.StatusLabel.TabIndex = 0
        Me.StatusLabel.Text = "Physical Memory (RAM) :"
        'ProgressLabel
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.BackColor = System.Drawing.Color.White
        Me.ProgressLabel.Location = New System.Drawing.Point(17, 17)
        Me.ProgressLabel.Name = "Label9"
        Me.ProgressLabel.Size = New System.Drawing.Size(86, 15)
        Me.ProgressLabel.TabIndex = 0
        Me.ProgressLabel.Text = "Page File (Virt) :"
        'InfoLabel
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.BackColor = System.Drawing.Color.White
        Me.InfoLabel.Location = New System.Drawing.Point(17, 68)
        Me.InfoLabel.Name = EmbeddedResourceText.GetString(-646356919)
        Me.InfoLabel.Size = New System.Drawing.Size(108, 15)
        Me.InfoLabel.TabIndex = 0
        Me.InfoLabel.Text = EmbeddedResourceText.GetString(-646356898)
        'BodyHeaderGroup
        Me.BodyHeaderGroup.AllowButtonSpecToolTips = True
        Me.BodyHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BodyHeaderGroup.AutoCollapseArrow = False
        Me.BodyHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.BodyButtonSpec, Me.CancelButtonSpec, Me.ActionButtonSpec, Me.CloseButtonSpec, Me.ApplyButtonSpec})
        Me.BodyHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.BodyHeaderGroup.HeaderVisibleSecondary = False
        Me.BodyHeaderGroup.Location = New System.Drawing.Point(3, 308)
        Me.BodyHeaderGroup.Name = "KryptonHeaderGroup2"
        'BodyHeaderGroup.Panel
        Me.BodyHeaderGroup.Panel.Controls.Add(Me.FileList)
        Me.BodyHeaderGroup.Size = New System.Drawing.Size(470, 28)
        Me.BodyHeaderGroup.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.BodyHeaderGroup.StateNormal.Border.Rounding = 2
        Me.BodyHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.BodyHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.BodyHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BodyHeaderGroup.TabIndex = 0
        Me.BodyHeaderGroup.ValuesPrimary.Heading = "Information:"
        Me.BodyHeaderGroup.ValuesPrimary.Image = Nothing
        'BodyButtonSpec
        Me.BodyButtonSpec.Image = ResourceHelper.info_ico
        Me.BodyButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.BodyButtonSpec.Text = "Download Options"
        Me.BodyButtonSpec.ToolTipBody = "Download the latest Titles and Updates from you Console this may take a while."
        Me.BodyButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.BodyButtonSpec.ToolTipTitle = "Update: "
        Me.BodyButtonSpec.UniqueName = ""
        Me.BodyButtonSpec.Visible = False
        'CancelButtonSpec
        Me.CancelButtonSpec.Image = ResourceHelper.refresh
        Me.CancelButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.CancelButtonSpec.Text = "1"
        Me.CancelButtonSpec.ToolTipBody = "Download the latest Titles and Updates from you Console this may take a while."
        Me.CancelButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.CancelButtonSpec.ToolTipTitle = "Update: "
        Me.CancelButtonSpec.UniqueName = ""
        Me.CancelButtonSpec.Visible = False
        'ActionButtonSpec
        Me.ActionButtonSpec.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ActionButtonSpec.Text = "2"
        Me.ActionButtonSpec.UniqueName = ""
        Me.ActionButtonSpec.Visible = False
        'CloseButtonSpec
        Me.CloseButtonSpec.Image = CType(resources.GetObject("ButtonSpecHeaderGroup5.Image"), System.Drawing.Image)
        Me.CloseButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.CloseButtonSpec.Text = "3"
        Me.CloseButtonSpec.ToolTipBody = "Download the latest Titles and Updates from you Console this may take a while."
        Me.CloseButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.CloseButtonSpec.ToolTipTitle = "Update: "
        Me.CloseButtonSpec.UniqueName = ""
        Me.CloseButtonSpec.Visible = False
        'ApplyButtonSpec
        Me.ApplyButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.ApplyButtonSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.ApplyButtonSpec.UniqueName = ""
        'FileList
        Me.FileList.BackColor = System.Drawing.Color.White
        Me.FileList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.SizeColumn, Me.DateColumn, Me.PathColumn, Me.StatusColumn})
        Me.FileList.ContextMenuStrip = Me.TrayMenu
        Me.FileList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileList.ForeColor = System.Drawing.Color.Black
        Me.FileList.FullRowSelect = True
        ListViewGroup1.Header = ""
        ListViewGroup1.Name = ""
        ListViewGroup2.Header = ""
        ListViewGroup2.Name = ""
        ListViewGroup3.Header = ""
        ListViewGroup3.Name = ""
        ListViewGroup4.Header = ""
        ListViewGroup4.Name = ""
        Me.FileList.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4})
        Me.FileList.LabelWrap = False
        Me.FileList.Location = New System.Drawing.Point(0, 0)
        Me.FileList.MultiSelect = False
        Me.FileList.Name = "ListView1"
        Me.FileList.Size = New System.Drawing.Size(466, 0)
        Me.FileList.TabIndex = 0
        Me.FileList.TabStop = False
        Me.FileList.UseCompatibleStateImageBehavior = False
        Me.FileList.View = System.Windows.Forms.View.Details
        'NameColumn
        Me.NameColumn.Text = ""
        Me.NameColumn.Width = 75
        'SizeColumn
        Me.SizeColumn.Text = ""
        Me.SizeColumn.Width = 85
        'DateColumn
        Me.DateColumn.Text = ""
        Me.DateColumn.Width = 130
        'PathColumn
        Me.PathColumn.Text = ""
        'StatusColumn
        Me.StatusColumn.Text = ""
        Me.StatusColumn.Width = 90
        'FooterHeaderGroup
        Me.FooterHeaderGroup.AllowButtonSpecToolTips = True
        Me.FooterHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterHeaderGroup.AutoCollapseArrow = False
        Me.FooterHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.FooterButtonSpec})
        Me.FooterHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.FooterHeaderGroup.HeaderVisibleSecondary = False
        Me.FooterHeaderGroup.Location = New System.Drawing.Point(3, 342)
        Me.FooterHeaderGroup.Name = "KryptonHeaderGroup1"
        'FooterHeaderGroup.Panel
        Me.FooterHeaderGroup.Panel.Controls.Add(Me.RunButton)
        Me.FooterHeaderGroup.Panel.Controls.Add(Me.VersionLabel)
        Me.FooterHeaderGroup.Panel.Controls.Add(Me.HintLabel)
        Me.FooterHeaderGroup.Panel.Controls.Add(Me.PathTextBox)
        Me.FooterHeaderGroup.Size = New System.Drawing.Size(470, 28)
        Me.FooterHeaderGroup.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.FooterHeaderGroup.StateNormal.Border.Rounding = 2
        Me.FooterHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.FooterHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.FooterHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterHeaderGroup.TabIndex = 0
        Me.FooterHeaderGroup.ValuesPrimary.Heading = "Backup:"
        Me.FooterHeaderGroup.ValuesPrimary.Image = Nothing
        'FooterButtonSpec
        Me.FooterButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.FooterButtonSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.FooterButtonSpec.UniqueName = ""
        'RunButton
        Me.RunButton.Location = New System.Drawing.Point(20, 140)
        Me.RunButton.Name = "BtnBackup"
        Me.RunButton.Size = New System.Drawing.Size(105, 25)
        Me.RunButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.RunButton.TabIndex = 0
        Me.RunButton.TabStop = False
        Me.RunButton.Values.Text = "Backup"
        'VersionLabel
        Me.VersionLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionLabel.Location = New System.Drawing.Point(17, 75)
        Me.VersionLabel.Name = "savedirlabel"
        Me.VersionLabel.Size = New System.Drawing.Size(263, 20)
        Me.VersionLabel.TabIndex = 0
        Me.VersionLabel.TabStop = False
        Me.VersionLabel.Values.Text = "Please select the folder to backup or restore your game saves."
        'HintLabel
        Me.HintLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HintLabel.Location = New System.Drawing.Point(17, 17)
        Me.HintLabel.Name = "KryptonLabel8"
        Me.HintLabel.Size = New System.Drawing.Size(423, 36)
        Me.HintLabel.TabIndex = 0
        Me.HintLabel.TabStop = False
        Me.HintLabel.Values.Text = "Choose the location of your Game ""Extracted Disc"" in your pc this will aflow you " & _
            "to easy backup, recover the games and locate the install those for future instal" & _
            "lation."
        'PathTextBox
        Me.PathTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathTextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.PathTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.PathTextBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.HelpButtonSpec})
        Me.PathTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.PathTextBox.Location = New System.Drawing.Point(20, 101)
        Me.PathTextBox.MaxLength = 0
        Me.PathTextBox.Name = "Savedir"
        Me.PathTextBox.Size = New System.Drawing.Size(430, 28)
        Me.PathTextBox.StateActive.Content.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathTextBox.StateNormal.Content.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathTextBox.TabIndex = 0
        Me.PathTextBox.TabStop = False
        Me.PathTextBox.WordWrap = False
        'HelpButtonSpec
        Me.HelpButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.HelpButtonSpec.Text = "..."
        Me.HelpButtonSpec.UniqueName = ""
        'StartButton
        Me.StartButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.StartButton.Location = New System.Drawing.Point(140, 455)
        Me.StartButton.Name = "BtnPlay"
        Me.StartButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.ExpertSquareHighlight2
        Me.StartButton.OverrideDefault.Border.Rounding = 2
        Me.StartButton.OverrideDefault.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.StartButton.Size = New System.Drawing.Size(215, 50)
        Me.StartButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.ExpertSquareHighlight2
        Me.StartButton.StateNormal.Border.Rounding = 2
        Me.StartButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.StartButton.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.StartButton.StatePressed.Border.Rounding = 2
        Me.StartButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassCheckedSimple
        Me.StartButton.StateTracking.Border.Rounding = 2
        Me.StartButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.TabIndex = 0
        Me.StartButton.TabStop = False
        Me.StartButton.Values.Text = "PLAY"
        'MainHeader
        Me.MainHeader.AllowButtonSpecToolTips = True
        Me.MainHeader.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ExitSpec, Me.ExtraButtonSpec, Me.GeneralButtonSpec, Me.StopButtonSpec, Me.ScanButtonSpec, Me.BrowseButtonSpec})
        Me.MainHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainHeader.Location = New System.Drawing.Point(0, 0)
        Me.MainHeader.Name = "BarStripeText1"
        Me.MainHeader.Size = New System.Drawing.Size(494, 32)
        Me.MainHeader.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassCheckedSimple
        Me.MainHeader.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.MainHeader.TabIndex = 0
        Me.MainHeader.TabStop = False
        Me.MainHeader.Values.Description = ""
        Me.MainHeader.Values.Heading = ""
        Me.MainHeader.Values.Image = Nothing
        'ExitSpec
        Me.ExitSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ExitSpec.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646355962)), System.Drawing.Image)
        Me.ExitSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.ExitSpec.Text = "Option"
        Me.ExitSpec.UniqueName = ""
        'ExtraButtonSpec
        Me.ExtraButtonSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ExtraButtonSpec.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646355865)), System.Drawing.Image)
        Me.ExtraButtonSpec.KryptonContextMenu = Me.ItemsMenu
        Me.ExtraButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.ExtraButtonSpec.Text = "Get Titles"
        Me.ExtraButtonSpec.ToolTipBody = "This will automatically download the latest Titles and Updates"
        Me.ExtraButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.ExtraButtonSpec.ToolTipTitle = "Download: "
        Me.ExtraButtonSpec.UniqueName = ""
        'GeneralButtonSpec
        Me.GeneralButtonSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.GeneralButtonSpec.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.GeneralButtonSpec.Text = EmbeddedResourceText.GetString(-646355778)
        Me.GeneralButtonSpec.UniqueName = ""
        'StopButtonSpec
        Me.StopButtonSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.StopButtonSpec.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646355833)), System.Drawing.Image)
        Me.StopButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.StopButtonSpec.Text = "Inject ISO"
        Me.StopButtonSpec.ToolTipBody = "Use this to Inject the Game to the PHENTEMS."
        Me.StopButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.StopButtonSpec.ToolTipTitle = "Game Inject: "
        Me.StopButtonSpec.UniqueName = ""
        'BrowseButtonSpec
        Me.BrowseButtonSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BrowseButtonSpec.Image = CType(resources.GetObject("ButtonSpecAny28.Image"), System.Drawing.Image)
        Me.BrowseButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.BrowseButtonSpec.Text = "Options"
        Me.BrowseButtonSpec.ToolTipBody = "Other options and Settings"
        Me.BrowseButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.BrowseButtonSpec.ToolTipTitle = "Option: "
        Me.BrowseButtonSpec.UniqueName = ""
        'ScanButtonSpec
        Me.ScanButtonSpec.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ScanButtonSpec.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646355530)), System.Drawing.Image)
        Me.ScanButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Cluster
        Me.ScanButtonSpec.Text = "About"
        Me.ScanButtonSpec.ToolTipBody = "Find out more about Syrodex"
        Me.ScanButtonSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.ScanButtonSpec.ToolTipTitle = "About: "
        Me.ScanButtonSpec.UniqueName = ""
        'ButtonPanel
        Me.ButtonPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanel.Controls.Add(Me.TopHeaderGroup2)
        Me.ButtonPanel.Controls.Add(Me.TopHeaderGroup)
        Me.ButtonPanel.Controls.Add(Me.BodyHeaderGroup)
        Me.ButtonPanel.Controls.Add(Me.FooterHeaderGroup)
        Me.ButtonPanel.Controls.Add(Me.StatusHeaderGroup)
        Me.ButtonPanel.Location = New System.Drawing.Point(9, 40)
        Me.ButtonPanel.Name = "FlowLayoutPanel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(476, 408)
        Me.ButtonPanel.TabIndex = 0
        'TopHeaderGroup
        Me.TopHeaderGroup.AllowButtonSpecToolTips = True
        Me.TopHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopHeaderGroup.AutoCollapseArrow = False
        Me.TopHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ExitHeaderSpec, Me.ToolHeaderSpec, Me.OpenHeaderSpec, Me.SaveHeaderSpec, Me.HelpHeaderSpec, Me.SettingsHeaderSpec, Me.ViewHeaderSpec})
        Me.TopHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.TopHeaderGroup.HeaderVisibleSecondary = False
        Me.TopHeaderGroup.Location = New System.Drawing.Point(3, 274)
        Me.TopHeaderGroup.Name = "KryptonHeaderGroup4"
        'TopHeaderGroup.Panel
        Me.TopHeaderGroup.Panel.Controls.Add(Me.FileListView)
        Me.TopHeaderGroup.Size = New System.Drawing.Size(470, 28)
        Me.TopHeaderGroup.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.TopHeaderGroup.StateNormal.Border.Rounding = 2
        Me.TopHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.TopHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.TopHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopHeaderGroup.TabIndex = 0
        Me.TopHeaderGroup.ValuesPrimary.Heading = "Quick Setup"
        Me.TopHeaderGroup.ValuesPrimary.Image = Nothing
        'ExitHeaderSpec
        Me.ExitHeaderSpec.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646354419)), System.Drawing.Image)
        Me.ExitHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.ExitHeaderSpec.Text = "Download All Titles"
        Me.ExitHeaderSpec.ToolTipBody = "Download the latest Titles and Updates from External Sources this may take a whil" & _
            "e."
        Me.ExitHeaderSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.ExitHeaderSpec.ToolTipTitle = ""
        Me.ExitHeaderSpec.UniqueName = ""
        Me.ExitHeaderSpec.Visible = False
        'ToolHeaderSpec
        Me.ToolHeaderSpec.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ToolHeaderSpec.Text = "2"
        Me.ToolHeaderSpec.UniqueName = ""
        Me.ToolHeaderSpec.Visible = False
        'OpenHeaderSpec
        Me.OpenHeaderSpec.ContextMenuStrip = Me.ListContextMenu
        Me.OpenHeaderSpec.Image = ResourceHelper.info_ico
        Me.OpenHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.OpenHeaderSpec.Text = "Download Options"
        Me.OpenHeaderSpec.ToolTipBody = "Download the latest Titles and Updates from External Sources this may take a whil" & _
            "e."
        Me.OpenHeaderSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.OpenHeaderSpec.ToolTipTitle = ""
        Me.OpenHeaderSpec.UniqueName = ""
        Me.OpenHeaderSpec.Visible = False
        'ListContextMenu
        Me.ListContextMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteMenuItem, Me.CopyMenuItem})
        Me.ListContextMenu.Name = "ContextMenuStripDownload"
        Me.ListContextMenu.Size = New System.Drawing.Size(144, 48)
        'DeleteMenuItem
        Me.DeleteMenuItem.Name = "ManualySelectToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DeleteMenuItem.Text = "Manualy Select"
        'CopyMenuItem
        Me.CopyMenuItem.Name = "AutoSelectToolStripMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CopyMenuItem.Text = "Auto Select"
        'SaveHeaderSpec
        Me.SaveHeaderSpec.Image = ResourceHelper.refresh
        Me.SaveHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.SaveHeaderSpec.Text = "1"
        Me.SaveHeaderSpec.ToolTipBody = "Download the latest Titles and Updates from you Console this may take a while."
        Me.SaveHeaderSpec.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.SaveHeaderSpec.ToolTipTitle = ""
        Me.SaveHeaderSpec.UniqueName = ""
        Me.SaveHeaderSpec.Visible = False
        'HelpHeaderSpec
        Me.HelpHeaderSpec.ContextMenuStrip = Me.TrayContextMenu
        Me.HelpHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.HelpHeaderSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.DropDown
        Me.HelpHeaderSpec.UniqueName = ""
        Me.HelpHeaderSpec.Visible = False
        'TrayContextMenu
        Me.TrayContextMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.OpenMenuItem, Me.ExportMenuItem, Me.FileSeparator, Me.OptionsMenuItem, Me.SaveMenuItem, Me.ToolsSeparator, Me.AboutMenuItem})
        Me.TrayContextMenu.Name = "ContextMenuStripDOWNLOADOPTIONS"
        Me.TrayContextMenu.Size = New System.Drawing.Size(149, 148)
        'FileMenuItem
        Me.FileMenuItem.Name = "DlFullToolStripMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.FileMenuItem.Text = EmbeddedResourceText.GetString(-646354078)
        'OpenMenuItem
        Me.OpenMenuItem.Name = "DownloadToolStripMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.OpenMenuItem.Text = "Backup"
        'ExportMenuItem
        Me.ExportMenuItem.Name = "DARTToolStripMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.ExportMenuItem.Text = "Properties"
        'FileSeparator
        Me.FileSeparator.Name = "ExitToolStripSeparator"
        Me.FileSeparator.Size = New System.Drawing.Size(145, 6)
        'OptionsMenuItem
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateMenuItem, Me.CheckMenuItem, Me.LogMenuItem})
        Me.OptionsMenuItem.Name = "ExitToolStripMenuItem"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.OptionsMenuItem.Text = EmbeddedResourceText.GetString(-646354045)
        'UpdateMenuItem
        Me.UpdateMenuItem.Name = "optionpage"
        Me.UpdateMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.UpdateMenuItem.Text = "Texture Bin"
        'CheckMenuItem
        Me.CheckMenuItem.Name = EmbeddedResourceText.GetString(-646353933)
        Me.CheckMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CheckMenuItem.Text = EmbeddedResourceText.GetString(-646353971)
        'LogMenuItem
        Me.LogMenuItem.Name = EmbeddedResourceText.GetString(-646353967)
        Me.LogMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.LogMenuItem.Text = EmbeddedResourceText.GetString(-646354909)
        'SaveMenuItem
        Me.SaveMenuItem.Name = EmbeddedResourceText.GetString(-646354889)
        Me.SaveMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.SaveMenuItem.Text = EmbeddedResourceText.GetString(-646354931)
        'ToolsSeparator
        Me.ToolsSeparator.Name = EmbeddedResourceText.GetString(-646354915)
        Me.ToolsSeparator.Size = New System.Drawing.Size(145, 6)
        'AboutMenuItem
        Me.AboutMenuItem.Name = EmbeddedResourceText.GetString(-646354839)
        Me.AboutMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AboutMenuItem.Text = EmbeddedResourceText.GetString(-646354874)
        'SettingsHeaderSpec
        Me.SettingsHeaderSpec.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.SettingsHeaderSpec.Text = "2"
        Me.SettingsHeaderSpec.UniqueName = ""
        Me.SettingsHeaderSpec.Visible = False
        'ViewHeaderSpec
        Me.ViewHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.ViewHeaderSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.ViewHeaderSpec.UniqueName = ""
        'FileListView
        Me.FileListView.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.FileListView.BackColor = System.Drawing.Color.White
        Me.FileListView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FileListView.ForeColor = System.Drawing.Color.Black
        ListViewGroup5.Header = ""
        ListViewGroup5.Name = EmbeddedResourceText.GetString(-646354859)
        ListViewGroup6.Header = ""
        ListViewGroup6.Name = EmbeddedResourceText.GetString(-646354780)
        ListViewGroup7.Header = ""
        ListViewGroup7.Name = EmbeddedResourceText.GetString(-646354762)
        Me.FileListView.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup6, ListViewGroup5, ListViewGroup7})
        Me.FileListView.Location = New System.Drawing.Point(8, 8)
        Me.FileListView.MultiSelect = False
        Me.FileListView.Name = EmbeddedResourceText.GetString(-646354813)
        Me.FileListView.Size = New System.Drawing.Size(455, 222)
        Me.FileListView.TabIndex = 0
        Me.FileListView.TabStop = False
        Me.FileListView.UseCompatibleStateImageBehavior = False
        'StatusHeaderGroup
        Me.StatusHeaderGroup.AllowButtonSpecToolTips = True
        Me.StatusHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusHeaderGroup.AutoCollapseArrow = False
        Me.StatusHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ScanHeaderSpec})
        Me.StatusHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.StatusHeaderGroup.HeaderVisibleSecondary = False
        Me.StatusHeaderGroup.Location = New System.Drawing.Point(3, 376)
        Me.StatusHeaderGroup.Name = "KryptonHeaderGroup5"
        'StatusHeaderGroup.Panel
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.PlayButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.PauseButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.StopButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.ResetButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.ConfirmButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.CancelButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.NextButton)
        Me.StatusHeaderGroup.Panel.Controls.Add(Me.BackButton)
        Me.StatusHeaderGroup.Size = New System.Drawing.Size(470, 28)
        Me.StatusHeaderGroup.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.StatusHeaderGroup.StateNormal.Border.Rounding = 2
        Me.StatusHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.StatusHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.StatusHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusHeaderGroup.TabIndex = 0
        Me.StatusHeaderGroup.ValuesPrimary.Heading = "Quick Links"
        Me.StatusHeaderGroup.ValuesPrimary.Image = Nothing
        'ScanHeaderSpec
        Me.ScanHeaderSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.NavigatorMini
        Me.ScanHeaderSpec.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.ScanHeaderSpec.UniqueName = ""
        'PlayButton
        Me.PlayButton.Location = New System.Drawing.Point(245, 175)
        Me.PlayButton.Name = "KryptonButton4"
        Me.PlayButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.PlayButton.OverrideDefault.Border.Rounding = 3
        Me.PlayButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PlayButton.OverrideFocus.Border.Rounding = 3
        Me.PlayButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.PlayButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.PlayButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PlayButton.Size = New System.Drawing.Size(205, 48)
        Me.PlayButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.PlayButton.StateNormal.Border.Rounding = 3
        Me.PlayButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.PlayButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PlayButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PlayButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayButton.StatePressed.Border.Rounding = 3
        Me.PlayButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PlayButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PlayButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayButton.StateTracking.Border.Rounding = 3
        Me.PlayButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.PlayButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PlayButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PlayButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayButton.TabIndex = 0
        Me.PlayButton.TabStop = False
        Me.PlayButton.Values.Image = CType(resources.GetObject("KryptonButton4.Values.Image"), System.Drawing.Image)
        Me.PlayButton.Values.Text = "PHENTEMS"
        'PauseButton
        Me.PauseButton.Location = New System.Drawing.Point(245, 121)
        Me.PauseButton.Name = "KryptonButton3"
        Me.PauseButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.PauseButton.OverrideDefault.Border.Rounding = 3
        Me.PauseButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PauseButton.OverrideFocus.Border.Rounding = 3
        Me.PauseButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.PauseButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.PauseButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PauseButton.Size = New System.Drawing.Size(205, 48)
        Me.PauseButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.PauseButton.StateNormal.Border.Rounding = 3
        Me.PauseButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.PauseButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PauseButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PauseButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PauseButton.StatePressed.Border.Rounding = 3
        Me.PauseButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PauseButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PauseButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PauseButton.StateTracking.Border.Rounding = 3
        Me.PauseButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.PauseButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.PauseButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.PauseButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PauseButton.TabIndex = 0
        Me.PauseButton.TabStop = False
        Me.PauseButton.Values.Image = CType(resources.GetObject("KryptonButton3.Values.Image"), System.Drawing.Image)
        Me.PauseButton.Values.Text = "ArenaBoot"
        'StopButton
        Me.StopButton.Location = New System.Drawing.Point(245, 67)
        Me.StopButton.Name = "BtnInject"
        Me.StopButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.StopButton.OverrideDefault.Border.Rounding = 3
        Me.StopButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.StopButton.OverrideFocus.Border.Rounding = 3
        Me.StopButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.StopButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.StopButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.StopButton.Size = New System.Drawing.Size(205, 48)
        Me.StopButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.StopButton.StateNormal.Border.Rounding = 3
        Me.StopButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.StopButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.StopButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.StopButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopButton.StatePressed.Border.Rounding = 3
        Me.StopButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.StopButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.StopButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopButton.StateTracking.Border.Rounding = 3
        Me.StopButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.StopButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.StopButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.StopButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopButton.TabIndex = 0
        Me.StopButton.TabStop = False
        Me.StopButton.Values.Image = CType(resources.GetObject("BtnInject.Values.Image"), System.Drawing.Image)
        Me.StopButton.Values.Text = "Game Injector"
        'ResetButton
        Me.ResetButton.Location = New System.Drawing.Point(245, 13)
        Me.ResetButton.Name = "KryptonButton5"
        Me.ResetButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.ResetButton.OverrideDefault.Border.Rounding = 3
        Me.ResetButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ResetButton.OverrideFocus.Border.Rounding = 3
        Me.ResetButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ResetButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.ResetButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ResetButton.Size = New System.Drawing.Size(205, 48)
        Me.ResetButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.ResetButton.StateNormal.Border.Rounding = 3
        Me.ResetButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ResetButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ResetButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ResetButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.StatePressed.Border.Rounding = 3
        Me.ResetButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ResetButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ResetButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.StateTracking.Border.Rounding = 3
        Me.ResetButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.ResetButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ResetButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ResetButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.TabIndex = 0
        Me.ResetButton.TabStop = False
        Me.ResetButton.Values.Image = CType(resources.GetObject("KryptonButton5.Values.Image"), System.Drawing.Image)
        Me.ResetButton.Values.Text = "FreeZb2"
        'ConfirmButton
        Me.ConfirmButton.Location = New System.Drawing.Point(17, 174)
        Me.ConfirmButton.Name = "ButtonDler"
        Me.ConfirmButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.ConfirmButton.OverrideDefault.Border.Rounding = 3
        Me.ConfirmButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ConfirmButton.OverrideFocus.Border.Rounding = 3
        Me.ConfirmButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ConfirmButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.ConfirmButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ConfirmButton.Size = New System.Drawing.Size(205, 48)
        Me.ConfirmButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.ConfirmButton.StateNormal.Border.Rounding = 3
        Me.ConfirmButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ConfirmButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ConfirmButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ConfirmButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.StatePressed.Border.Rounding = 3
        Me.ConfirmButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ConfirmButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ConfirmButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.StateTracking.Border.Rounding = 3
        Me.ConfirmButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.ConfirmButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ConfirmButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.ConfirmButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.TabIndex = 0
        Me.ConfirmButton.TabStop = False
        Me.ConfirmButton.Values.Image = CType(resources.GetObject("ButtonDler.Values.Image"), System.Drawing.Image)
        Me.ConfirmButton.Values.Text = "Sharkupdates"
        'CancelButton
        Me.CancelButton.Location = New System.Drawing.Point(17, 120)
        Me.CancelButton.Name = "ButtonAbout"
        Me.CancelButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.CancelButton.OverrideDefault.Border.Rounding = 3
        Me.CancelButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.CancelButton.OverrideFocus.Border.Rounding = 3
        Me.CancelButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.CancelButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.CancelButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.CancelButton.Size = New System.Drawing.Size(205, 48)
        Me.CancelButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.CancelButton.StateNormal.Border.Rounding = 3
        Me.CancelButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.CancelButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.CancelButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.CancelButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.StatePressed.Border.Rounding = 3
        Me.CancelButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.CancelButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.CancelButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.StateTracking.Border.Rounding = 3
        Me.CancelButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.CancelButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.CancelButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.CancelButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.TabIndex = 0
        Me.CancelButton.TabStop = False
        Me.CancelButton.Values.Image = CType(resources.GetObject("ButtonAbout.Values.Image"), System.Drawing.Image)
        Me.CancelButton.Values.Text = "Discord"
        'NextButton
        Me.NextButton.Location = New System.Drawing.Point(17, 66)
        Me.NextButton.Name = EmbeddedResourceText.GetString(-646353320)
        Me.NextButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.NextButton.OverrideDefault.Border.Rounding = 3
        Me.NextButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.NextButton.OverrideFocus.Border.Rounding = 3
        Me.NextButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.NextButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.NextButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.NextButton.Size = New System.Drawing.Size(205, 48)
        Me.NextButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.NextButton.StateNormal.Border.Rounding = 3
        Me.NextButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.NextButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.NextButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.NextButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.StatePressed.Border.Rounding = 3
        Me.NextButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.NextButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.NextButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.StateTracking.Border.Rounding = 3
        Me.NextButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.NextButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.NextButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.NextButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.TabIndex = 0
        Me.NextButton.TabStop = False
        Me.NextButton.Values.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646353239)), System.Drawing.Image)
        Me.NextButton.Values.Text = EmbeddedResourceText.GetString(-646353265)
        'BackButton
        Me.BackButton.Location = New System.Drawing.Point(17, 12)
        Me.BackButton.Name = EmbeddedResourceText.GetString(-646353180)
        Me.BackButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.BackButton.OverrideDefault.Border.Rounding = 3
        Me.BackButton.OverrideDefault.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.BackButton.OverrideFocus.Border.Rounding = 3
        Me.BackButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.BackButton.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.BackButton.OverrideFocus.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.BackButton.Size = New System.Drawing.Size(205, 48)
        Me.BackButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassThreeEdge
        Me.BackButton.StateNormal.Border.Rounding = 3
        Me.BackButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.BackButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.BackButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.BackButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.StatePressed.Border.Rounding = 3
        Me.BackButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.BackButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.BackButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.StateTracking.Border.Rounding = 3
        Me.BackButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.GrayScale
        Me.BackButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.BackButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, 2, -1, 2)
        Me.BackButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.TabIndex = 0
        Me.BackButton.TabStop = False
        Me.BackButton.Values.Image = CType(resources.GetObject(EmbeddedResourceText.GetString(-646353162)), System.Drawing.Image)
        Me.BackButton.Values.Text = EmbeddedResourceText.GetString(-646353195)
        'FileOpenDialog
        Me.FileOpenDialog.DefaultExt = "ISO"
        Me.FileOpenDialog.Filter = "PHENTEMS DISC IMAGE(*.ISO)|*.ISO"
        Me.FileOpenDialog.Title = ""
        'FrmMain
        Me.AcceptButton = Me.StartButton
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(494, 517)
        Me.Controls.Add(Me.MainHeader)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.ButtonPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(510, 555)
        Me.MinimumSize = New System.Drawing.Size(510, 555)
        Me.Name = "FrmMain"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Syrodex"
        Me.TrayMenu.ResumeLayout(False)
        Me.TopHeaderGroup2.Panel.ResumeLayout(False)
        Me.TopHeaderGroup2.Panel.PerformLayout()
        CType(Me.TopHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopHeaderGroup2.ResumeLayout(False)
        Me.BodyHeaderGroup.Panel.ResumeLayout(False)
        CType(Me.BodyHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BodyHeaderGroup.ResumeLayout(False)
        Me.FooterHeaderGroup.Panel.ResumeLayout(False)
        Me.FooterHeaderGroup.Panel.PerformLayout()
        CType(Me.FooterHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterHeaderGroup.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        Me.TopHeaderGroup.Panel.ResumeLayout(False)
        CType(Me.TopHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopHeaderGroup.ResumeLayout(False)
        Me.ListContextMenu.ResumeLayout(False)
        Me.TrayContextMenu.ResumeLayout(False)
        Me.StatusHeaderGroup.Panel.ResumeLayout(False)
        CType(Me.StatusHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusHeaderGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
