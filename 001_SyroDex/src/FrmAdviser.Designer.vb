<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdviser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdviser))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mouse Acceleration")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CPU Prioritization")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("System Responsiveness")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Graphics Rendering")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Network Responsiveness")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Process Visibility")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mouse Speed")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mouse/Input", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Keyboard Delay")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Response Time")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Initial Repeat")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Keyboard", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11})
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Time Before Tasks")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("System Responsiveness")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Process Hang Responsiveness")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shutdown/Logoff", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15})
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.BtnRestore = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.MnuRestore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItmBackupFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItmDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnBackup = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.TmrFade = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.PnlTweakInfo = New System.Windows.Forms.Panel()
        Me.ChkTweakApply = New System.Windows.Forms.CheckBox()
        Me.LblTweakRecommendHdr = New System.Windows.Forms.Label()
        Me.LblTweakRecommend = New System.Windows.Forms.Label()
        Me.LblTweakDescriptionHdr = New System.Windows.Forms.Label()
        Me.LblTweakDescription = New System.Windows.Forms.Label()
        Me.LblTweakTitle = New System.Windows.Forms.Label()
        Me.PicTweak = New System.Windows.Forms.PictureBox()
        Me.TreeCategories = New System.Windows.Forms.TreeView()
        Me.LinBtm = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.OpenDlg = New System.Windows.Forms.OpenFileDialog()
        Me.SaveDlg = New System.Windows.Forms.SaveFileDialog()
        Me.MnuRestore.SuspendLayout()
        CType(Me.PnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
        Me.PnlTweakInfo.SuspendLayout()
        CType(Me.PicTweak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HdrMain
        '
        Me.HdrMain.AllowButtonSpecToolTips = True
        Me.HdrMain.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnRestore, Me.BtnBackup})
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.Size = New System.Drawing.Size(624, 38)
        Me.HdrMain.StateNormal.Back.ColorStyle = CType(42, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "FireDefense Adviser"
        Me.HdrMain.Values.Image = Nothing
        '
        'BtnRestore
        '
        Me.BtnRestore.ContextMenuStrip = Me.MnuRestore
        Me.BtnRestore.Image = CType(resources.GetObject("BtnRestore.Image"), System.Drawing.Image)
        Me.BtnRestore.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnRestore.Text = "Restore"
        Me.BtnRestore.ToolTipBody = "Restore previous settings from a backup file or select default (recommended) settings for all tweaks."
        Me.BtnRestore.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.BtnRestore.ToolTipTitle = "FireDefense Adviser"
        Me.BtnRestore.UniqueName = String.Empty
        '
        'MnuRestore
        '
        Me.MnuRestore.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuRestore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmBackupFile, Me.ItmDefaults})
        Me.MnuRestore.Name = "MnuRestore"
        Me.MnuRestore.Size = New System.Drawing.Size(170, 48)
        '
        'ItmBackupFile
        '
        Me.ItmBackupFile.Name = "ItmBackupFile"
        Me.ItmBackupFile.Size = New System.Drawing.Size(169, 22)
        Me.ItmBackupFile.Text = "From &Backup File..."
        '
        'ItmDefaults
        '
        Me.ItmDefaults.Name = "ItmDefaults"
        Me.ItmDefaults.Size = New System.Drawing.Size(169, 22)
        Me.ItmDefaults.Text = "&Default Settings"
        '
        'BtnBackup
        '
        Me.BtnBackup.Image = CType(resources.GetObject("BtnBackup.Image"), System.Drawing.Image)
        Me.BtnBackup.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnBackup.Text = "Backup"
        Me.BtnBackup.ToolTipBody = "Backup your current settings."
        Me.BtnBackup.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.BtnBackup.ToolTipTitle = "FireDefense Adviser"
        Me.BtnBackup.UniqueName = String.Empty
        '
        'TmrFade
        '
        Me.TmrFade.Interval = 50
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.PnlTweakInfo)
        Me.PnlMain.Controls.Add(Me.TreeCategories)
        Me.PnlMain.Controls.Add(Me.LinBtm)
        Me.PnlMain.Controls.Add(Me.BtnOK)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(0, 38)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.PanelBackStyle = CType(68, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.PnlMain.Size = New System.Drawing.Size(624, 424)
        Me.PnlMain.TabIndex = 1
        '
        'PnlTweakInfo
        '
        Me.PnlTweakInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTweakInfo.BackColor = System.Drawing.Color.White
        Me.PnlTweakInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTweakInfo.Controls.Add(Me.ChkTweakApply)
        Me.PnlTweakInfo.Controls.Add(Me.LblTweakRecommendHdr)
        Me.PnlTweakInfo.Controls.Add(Me.LblTweakRecommend)
        Me.PnlTweakInfo.Controls.Add(Me.LblTweakDescriptionHdr)
        Me.PnlTweakInfo.Controls.Add(Me.LblTweakDescription)
        Me.PnlTweakInfo.Controls.Add(Me.LblTweakTitle)
        Me.PnlTweakInfo.Controls.Add(Me.PicTweak)
        Me.PnlTweakInfo.Location = New System.Drawing.Point(232, 12)
        Me.PnlTweakInfo.Name = "PnlTweakInfo"
        Me.PnlTweakInfo.Size = New System.Drawing.Size(380, 355)
        Me.PnlTweakInfo.TabIndex = 2
        '
        'ChkTweakApply
        '
        Me.ChkTweakApply.AutoSize = True
        Me.ChkTweakApply.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTweakApply.Location = New System.Drawing.Point(15, 316)
        Me.ChkTweakApply.Name = "ChkTweakApply"
        Me.ChkTweakApply.Size = New System.Drawing.Size(159, 19)
        Me.ChkTweakApply.TabIndex = 1
        Me.ChkTweakApply.Text = "Apply the recommended"
        Me.ChkTweakApply.UseVisualStyleBackColor = True
        '
        'LblTweakRecommendHdr
        '
        Me.LblTweakRecommendHdr.AutoSize = True
        Me.LblTweakRecommendHdr.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTweakRecommendHdr.Location = New System.Drawing.Point(10, 203)
        Me.LblTweakRecommendHdr.Name = "LblTweakRecommendHdr"
        Me.LblTweakRecommendHdr.Size = New System.Drawing.Size(137, 20)
        Me.LblTweakRecommendHdr.TabIndex = 0
        Me.LblTweakRecommendHdr.Text = "Recommended setting:"
        '
        'LblTweakRecommend
        '
        Me.LblTweakRecommend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTweakRecommend.Location = New System.Drawing.Point(10, 240)
        Me.LblTweakRecommend.Name = "LblTweakRecommend"
        Me.LblTweakRecommend.Size = New System.Drawing.Size(355, 60)
        Me.LblTweakRecommend.TabIndex = 0
        '
        'LblTweakDescriptionHdr
        '
        Me.LblTweakDescriptionHdr.AutoSize = True
        Me.LblTweakDescriptionHdr.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTweakDescriptionHdr.Location = New System.Drawing.Point(10, 95)
        Me.LblTweakDescriptionHdr.Name = "LblTweakDescriptionHdr"
        Me.LblTweakDescriptionHdr.Size = New System.Drawing.Size(93, 20)
        Me.LblTweakDescriptionHdr.TabIndex = 0
        Me.LblTweakDescriptionHdr.Text = "Description:"
        '
        'LblTweakDescription
        '
        Me.LblTweakDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTweakDescription.Location = New System.Drawing.Point(10, 130)
        Me.LblTweakDescription.Name = "LblTweakDescription"
        Me.LblTweakDescription.Size = New System.Drawing.Size(355, 60)
        Me.LblTweakDescription.TabIndex = 0
        '
        'LblTweakTitle
        '
        Me.LblTweakTitle.AutoSize = True
        Me.LblTweakTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTweakTitle.Location = New System.Drawing.Point(80, 32)
        Me.LblTweakTitle.Name = "LblTweakTitle"
        Me.LblTweakTitle.Size = New System.Drawing.Size(0, 25)
        Me.LblTweakTitle.TabIndex = 0
        '
        'PicTweak
        '
        Me.PicTweak.ErrorImage = Nothing
        Me.PicTweak.Image = ResourceHelper.Mouse()
        Me.PicTweak.InitialImage = Nothing
        Me.PicTweak.Location = New System.Drawing.Point(15, 15)
        Me.PicTweak.Name = "PicTweak"
        Me.PicTweak.Size = New System.Drawing.Size(60, 60)
        Me.PicTweak.TabIndex = 0
        Me.PicTweak.TabStop = False
        '
        'TreeCategories
        '
        Me.TreeCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeCategories.BackColor = System.Drawing.Color.White
        Me.TreeCategories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeCategories.ForeColor = System.Drawing.Color.Black
        Me.TreeCategories.FullRowSelect = True
        Me.TreeCategories.Indent = 17
        Me.TreeCategories.ItemHeight = 25
        Me.TreeCategories.Location = New System.Drawing.Point(12, 12)
        Me.TreeCategories.Name = "TreeCategories"
        TreeNode1.Name = "ChildSpeed"
        TreeNode1.Text = "Mouse Acceleration"
        TreeNode2.Name = "ChildPriority"
        TreeNode2.Text = "CPU Prioritization"
        TreeNode3.Name = "ChildResponse"
        TreeNode3.Text = "System Responsiveness"
        TreeNode4.Name = "ChildGFX"
        TreeNode4.Text = "Graphics Rendering"
        TreeNode5.Name = "ChildNetwork"
        TreeNode5.Text = "Network Responsiveness"
        TreeNode6.Name = "ChildVis"
        TreeNode6.Text = "Process Visibility"
        TreeNode7.Name = "ChildMouseSpeed"
        TreeNode7.Text = "Mouse Speed"
        TreeNode8.Name = "NodeMouse"
        TreeNode8.NodeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode8.Text = "Mouse/Input"
        TreeNode9.Name = "ChildKeyboardDelay"
        TreeNode9.Text = "Keyboard Delay"
        TreeNode10.Name = "ChildKeyboardSpeed"
        TreeNode10.Text = "Response Time"
        TreeNode11.Name = "ChildKeyboardInitial"
        TreeNode11.Text = "Initial Repeat"
        TreeNode12.Name = "NodeKeyboard"
        TreeNode12.NodeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode12.Text = "Keyboard"
        TreeNode13.Name = "ChildBeforeTaskTimeout"
        TreeNode13.Text = "Time Before Tasks"
        TreeNode14.Name = "ChildShutdownResponse"
        TreeNode14.Text = "System Responsiveness"
        TreeNode15.Name = "ChildHangTimeout"
        TreeNode15.Text = "Process Hang Responsiveness"
        TreeNode16.Name = "NodeShutdown"
        TreeNode16.NodeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode16.Text = "Shutdown/Logoff"
        Me.TreeCategories.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode12, TreeNode16})
        Me.TreeCategories.ShowLines = False
        Me.TreeCategories.Size = New System.Drawing.Size(214, 355)
        Me.TreeCategories.TabIndex = 1
        '
        'LinBtm
        '
        Me.LinBtm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinBtm.Location = New System.Drawing.Point(-3, 377)
        Me.LinBtm.Name = "LinBtm"
        Me.LinBtm.Size = New System.Drawing.Size(630, 1)
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(532, 387)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(80, 25)
        Me.BtnOK.TabIndex = 3
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'OpenDlg
        '
        Me.OpenDlg.DefaultExt = "reg"
        Me.OpenDlg.Filter = "SyroDex 3 Settings|*.reg"
        Me.OpenDlg.Title = "FireDefense Adviser"
        '
        'SaveDlg
        '
        Me.SaveDlg.DefaultExt = "reg"
        Me.SaveDlg.Filter = "SyroDex 3 Settings|*.reg"
        Me.SaveDlg.Title = "FireDefense Adviser"
        '
        'FrmAdviser
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(624, 462)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.HdrMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 500)
        Me.Name = "FrmAdviser"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FireDefense Adviser"
        Me.MnuRestore.ResumeLayout(False)
        CType(Me.PnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.PnlTweakInfo.ResumeLayout(False)
        Me.PnlTweakInfo.PerformLayout()
        CType(Me.PicTweak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents TmrFade As System.Windows.Forms.Timer
    Friend WithEvents PnlMain As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents LinBtm As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents PnlTweakInfo As System.Windows.Forms.Panel
    Friend WithEvents TreeCategories As System.Windows.Forms.TreeView
    Friend WithEvents ChkTweakApply As System.Windows.Forms.CheckBox
    Friend WithEvents LblTweakRecommendHdr As System.Windows.Forms.Label
    Friend WithEvents LblTweakRecommend As System.Windows.Forms.Label
    Friend WithEvents LblTweakDescriptionHdr As System.Windows.Forms.Label
    Friend WithEvents LblTweakDescription As System.Windows.Forms.Label
    Friend WithEvents LblTweakTitle As System.Windows.Forms.Label
    Friend WithEvents PicTweak As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRestore As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents BtnBackup As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents MnuRestore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItmBackupFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveDlg As System.Windows.Forms.SaveFileDialog
End Class
