<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGames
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGames))
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.FileDlg = New System.Windows.Forms.OpenFileDialog
        Me.BtnAdd = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.BoxGames = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.BtnDelete = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnSprtr3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnCheats = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnSprtr2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnDefrag = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnLaunch = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.BtnSprtr1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.ChkAutoExit = New System.Windows.Forms.CheckBox
        Me.LstGames = New System.Windows.Forms.ListView
        Me.ChkAutoGM = New System.Windows.Forms.CheckBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnTools = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.LinGames = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.MnuTools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItmVisEffects = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.Sprtr1 = New System.Windows.Forms.ToolStripSeparator
        Me.ItmKeyboard = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmMouse = New System.Windows.Forms.ToolStripMenuItem
        Me.Sprtr2 = New System.Windows.Forms.ToolStripSeparator
        Me.ItmStartup = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmPerformance = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmPower = New System.Windows.Forms.ToolStripMenuItem
        Me.Sprtr3 = New System.Windows.Forms.ToolStripSeparator
        Me.ItmGameCntrl = New System.Windows.Forms.ToolStripMenuItem
        Me.PnlMain.SuspendLayout()
        CType(Me.BoxGames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BoxGames.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxGames.Panel.SuspendLayout()
        Me.BoxGames.SuspendLayout()
        Me.MnuTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'HdrMain
        '
        Me.HdrMain.AllowButtonSpecToolTips = True
        Me.HdrMain.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnAdd})
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.Size = New System.Drawing.Size(464, 55)
        Me.HdrMain.StateNormal.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(8, 3, -1, 4)
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Games"
        Me.HdrMain.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
        '
        'FileDlg
        '
        Me.FileDlg.DefaultExt = "exe"
        Me.FileDlg.Filter = "Executable Files (*.exe)|*.exe"
        Me.FileDlg.Title = "Select Game"
        '
        'BtnAdd
        '
        Me.BtnAdd.Image = CType(resources.GetObject("BtnAdd.Image"), System.Drawing.Image)
        Me.BtnAdd.Text = "&Add Game..."
        Me.BtnAdd.ToolTipBody = "Add a game to the list."
        Me.BtnAdd.UniqueName = String.Empty
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.BoxGames)
        Me.PnlMain.Location = New System.Drawing.Point(-3, 53)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(470, 315)
        Me.PnlMain.TabIndex = 1
        '
        'BoxGames
        '
        Me.BoxGames.AllowButtonSpecToolTips = True
        Me.BoxGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoxGames.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.BtnTools, Me.BtnSprtr3, Me.BtnDelete, Me.BtnSprtr2, Me.BtnCheats, Me.BtnSprtr1, Me.BtnDefrag, Me.BtnLaunch})
        Me.BoxGames.HeaderVisibleSecondary = False
        Me.BoxGames.Location = New System.Drawing.Point(13, 14)
        Me.BoxGames.Name = "BoxGames"
        '
        'BoxGames.Panel
        '
        Me.BoxGames.Panel.Controls.Add(Me.LinGames)
        Me.BoxGames.Panel.Controls.Add(Me.ChkAutoExit)
        Me.BoxGames.Panel.Controls.Add(Me.LstGames)
        Me.BoxGames.Panel.Controls.Add(Me.ChkAutoGM)
        Me.BoxGames.Size = New System.Drawing.Size(440, 282)
        Me.BoxGames.StateNormal.Back.Color1 = System.Drawing.Color.White
        Me.BoxGames.StateNormal.Border.Rounding = 3
        Me.BoxGames.StateNormal.HeaderPrimary.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.BoxGames.StateNormal.HeaderPrimary.Border.Rounding = 3
        Me.BoxGames.TabIndex = 1
        Me.BoxGames.ValuesPrimary.Heading = String.Empty
        Me.BoxGames.ValuesPrimary.Image = Nothing
        '
        'BtnDelete
        '
        Me.BtnDelete.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.BtnDelete.Text = "&Remove"
        Me.BtnDelete.ToolTipBody = "Press the [Del] key to automatically remove the selected game from the list."
        Me.BtnDelete.UniqueName = String.Empty
        '
        'BtnSprtr3
        '
        Me.BtnSprtr3.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnSprtr3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.BtnSprtr3.Text = "-"
        Me.BtnSprtr3.UniqueName = String.Empty
        '
        'BtnCheats
        '
        Me.BtnCheats.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnCheats.Image = CType(resources.GetObject("BtnCheats.Image"), System.Drawing.Image)
        Me.BtnCheats.Text = "&NTPCics"
        Me.BtnCheats.ToolTipBody = "Use SyroDex's NtmPCics (J. Sample's Personal CheatIcs), which uses TCisCoBle" & _
            " and TolBot to trainer PC games."
        Me.BtnCheats.UniqueName = String.Empty
        '
        'BtnSprtr2
        '
        Me.BtnSprtr2.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnSprtr2.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.BtnSprtr2.Text = "-"
        Me.BtnSprtr2.UniqueName = String.Empty
        '
        'BtnDefrag
        '
        Me.BtnDefrag.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnDefrag.Image = CType(resources.GetObject("BtnDefrag.Image"), System.Drawing.Image)
        Me.BtnDefrag.Text = "Defra&g"
        Me.BtnDefrag.ToolTipBody = "Use the defragmenter to increase system performance and game load speeds."
        Me.BtnDefrag.UniqueName = String.Empty
        '
        'BtnLaunch
        '
        Me.BtnLaunch.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnLaunch.Image = CType(resources.GetObject("BtnLaunch.Image"), System.Drawing.Image)
        Me.BtnLaunch.Text = "&Play"
        Me.BtnLaunch.ToolTipBody = "Launch the selected game."
        Me.BtnLaunch.UniqueName = String.Empty
        '
        'BtnSprtr1
        '
        Me.BtnSprtr1.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnSprtr1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.BtnSprtr1.Text = "-"
        Me.BtnSprtr1.UniqueName = String.Empty
        '
        'ChkAutoExit
        '
        Me.ChkAutoExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkAutoExit.AutoSize = True
        Me.ChkAutoExit.Location = New System.Drawing.Point(13, 220)
        Me.ChkAutoExit.Name = "ChkAutoExit"
        Me.ChkAutoExit.Size = New System.Drawing.Size(221, 19)
        Me.ChkAutoExit.TabIndex = 3
        Me.ChkAutoExit.Text = "Automatically exit when game quits"
        Me.ChkAutoExit.UseVisualStyleBackColor = True
        '
        'LstGames
        '
        Me.LstGames.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LstGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstGames.BackColor = System.Drawing.Color.White
        Me.LstGames.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstGames.ForeColor = System.Drawing.Color.Black
        Me.LstGames.HideSelection = False
        Me.LstGames.Location = New System.Drawing.Point(13, 20)
        Me.LstGames.Name = "LstGames"
        Me.LstGames.Size = New System.Drawing.Size(410, 150)
        Me.LstGames.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstGames.TabIndex = 1
        Me.LstGames.UseCompatibleStateImageBehavior = False
        '
        'ChkAutoGM
        '
        Me.ChkAutoGM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkAutoGM.AutoSize = True
        Me.ChkAutoGM.Location = New System.Drawing.Point(13, 195)
        Me.ChkAutoGM.Name = "ChkAutoGM"
        Me.ChkAutoGM.Size = New System.Drawing.Size(277, 19)
        Me.ChkAutoGM.TabIndex = 2
        Me.ChkAutoGM.Text = "Always close any open games before starting"
        Me.ChkAutoGM.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(377, 379)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "&Close"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnTools
        '
        Me.BtnTools.ContextMenuStrip = Me.MnuTools
        Me.BtnTools.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BtnTools.Image = CType(resources.GetObject("BtnTools.Image"), System.Drawing.Image)
        Me.BtnTools.Text = "&Tools"
        Me.BtnTools.UniqueName = String.Empty
        '
        'LinGames
        '
        Me.LinGames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinGames.Location = New System.Drawing.Point(-2, 182)
        Me.LinGames.Name = "LinGames"
        Me.LinGames.Size = New System.Drawing.Size(440, 1)
        '
        'MnuTools
        '
        Me.MnuTools.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmVisEffects, Me.ItmDisplay, Me.Sprtr1, Me.ItmKeyboard, Me.ItmMouse, Me.Sprtr2, Me.ItmStartup, Me.ItmPerformance, Me.ItmPower, Me.Sprtr3, Me.ItmGameCntrl})
        Me.MnuTools.Name = "MnuTools"
        Me.MnuTools.Size = New System.Drawing.Size(184, 198)
        '
        'ItmVisEffects
        '
        Me.ItmVisEffects.Name = "ItmVisEffects"
        Me.ItmVisEffects.Size = New System.Drawing.Size(183, 22)
        Me.ItmVisEffects.Text = "Visual &Effects"
        '
        'ItmDisplay
        '
        Me.ItmDisplay.Name = "ItmDisplay"
        Me.ItmDisplay.Size = New System.Drawing.Size(183, 22)
        Me.ItmDisplay.Text = "&Display Settings"
        '
        'Sprtr1
        '
        Me.Sprtr1.Name = "Sprtr1"
        Me.Sprtr1.Size = New System.Drawing.Size(180, 6)
        '
        'ItmKeyboard
        '
        Me.ItmKeyboard.Name = "ItmKeyboard"
        Me.ItmKeyboard.Size = New System.Drawing.Size(183, 22)
        Me.ItmKeyboard.Text = "&Keyboard Settings"
        '
        'ItmMouse
        '
        Me.ItmMouse.Name = "ItmMouse"
        Me.ItmMouse.Size = New System.Drawing.Size(183, 22)
        Me.ItmMouse.Text = "&Mouse Settings"
        '
        'Sprtr2
        '
        Me.Sprtr2.Name = "Sprtr2"
        Me.Sprtr2.Size = New System.Drawing.Size(180, 6)
        '
        'ItmStartup
        '
        Me.ItmStartup.Name = "ItmStartup"
        Me.ItmStartup.Size = New System.Drawing.Size(183, 22)
        Me.ItmStartup.Text = "&Startup Manager"
        '
        'ItmPerformance
        '
        Me.ItmPerformance.Name = "ItmPerformance"
        Me.ItmPerformance.Size = New System.Drawing.Size(183, 22)
        Me.ItmPerformance.Text = "C&ontrol Performance"
        '
        'ItmPower
        '
        Me.ItmPower.Name = "ItmPower"
        Me.ItmPower.Size = New System.Drawing.Size(183, 22)
        Me.ItmPower.Text = "&Power Settings"
        '
        'Sprtr3
        '
        Me.Sprtr3.Name = "Sprtr3"
        Me.Sprtr3.Size = New System.Drawing.Size(180, 6)
        '
        'ItmGameCntrl
        '
        Me.ItmGameCntrl.Name = "ItmGameCntrl"
        Me.ItmGameCntrl.Size = New System.Drawing.Size(183, 22)
        Me.ItmGameCntrl.Text = "Game Controllers"
        '
        'FrmGames
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(465, 415)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGames"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Games"
        Me.PnlMain.ResumeLayout(False)
        CType(Me.BoxGames.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxGames.Panel.ResumeLayout(False)
        Me.BoxGames.Panel.PerformLayout()
        CType(Me.BoxGames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxGames.ResumeLayout(False)
        Me.MnuTools.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents FileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnAdd As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BoxGames As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents BtnDelete As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnSprtr3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnCheats As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnSprtr2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnDefrag As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnLaunch As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BtnSprtr1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ChkAutoExit As System.Windows.Forms.CheckBox
    Friend WithEvents LstGames As System.Windows.Forms.ListView
    Friend WithEvents ChkAutoGM As System.Windows.Forms.CheckBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnTools As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents LinGames As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents MnuTools As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItmVisEffects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprtr1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItmKeyboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmMouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprtr2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItmStartup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmPerformance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmPower As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprtr3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItmGameCntrl As System.Windows.Forms.ToolStripMenuItem

End Class
