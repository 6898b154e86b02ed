<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.LicenseTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.AboutBorderEdge = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.EmailLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.InternetLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.InternetLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.UpgradeButton = New System.Windows.Forms.Button()
        Me.ChkHideDlg = New System.Windows.Forms.CheckBox()
        Me.FadeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainPanel.Controls.Add(Me.EmailLabel)
        Me.MainPanel.Controls.Add(Me.LicenseTextBox)
        Me.MainPanel.Controls.Add(Me.AboutBorderEdge)
        Me.MainPanel.Controls.Add(Me.UserLabel)
        Me.MainPanel.Controls.Add(Me.CopyrightLabel)
        Me.MainPanel.Controls.Add(Me.HeaderLabel)
        Me.MainPanel.Controls.Add(Me.EmailLink)
        Me.MainPanel.Controls.Add(Me.InternetLink)
        Me.MainPanel.Controls.Add(Me.InternetLabel)
        Me.MainPanel.Controls.Add(Me.VersionLabel)
        Me.MainPanel.Location = New System.Drawing.Point(-3, -2)
        Me.MainPanel.Name = "PnlMain"
        Me.MainPanel.Size = New System.Drawing.Size(445, 320)
        Me.MainPanel.TabIndex = 0
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(23, 172)
        Me.EmailLabel.Name = "LblEmail"
        Me.EmailLabel.Size = New System.Drawing.Size(44, 15)
        Me.EmailLabel.TabIndex = 0
        Me.EmailLabel.Text = "e-mail: "
        '
        'LicenseTextBox
        '
        Me.LicenseTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LicenseTextBox.Location = New System.Drawing.Point(18, 203)
        Me.LicenseTextBox.Multiline = True
        Me.LicenseTextBox.Name = "TxtLicense"
        Me.LicenseTextBox.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.LicenseTextBox.ReadOnly = True
        Me.LicenseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LicenseTextBox.Size = New System.Drawing.Size(410, 98)
        Me.LicenseTextBox.StateActive.Back.Color1 = System.Drawing.Color.MintCream
        Me.LicenseTextBox.StateActive.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.LicenseTextBox.StateNormal.Back.Color1 = System.Drawing.Color.MintCream
        Me.LicenseTextBox.StateNormal.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.LicenseTextBox.TabIndex = 0
        Me.LicenseTextBox.TabStop = False
        Me.LicenseTextBox.Text = resources.GetString("TxtLicense.Text")
        '
        'AboutBorderEdge
        '
        Me.AboutBorderEdge.Location = New System.Drawing.Point(18, 134)
        Me.AboutBorderEdge.Name = "LinAbout"
        Me.AboutBorderEdge.Size = New System.Drawing.Size(405, 1)
        Me.AboutBorderEdge.StateNormal.Color1 = System.Drawing.Color.LightSteelBlue
        '
        'UserLabel
        '
        Me.UserLabel.AutoSize = True
        Me.UserLabel.Location = New System.Drawing.Point(23, 82)
        Me.UserLabel.Name = "LblLicense"
        Me.UserLabel.Size = New System.Drawing.Size(0, 15)
        Me.UserLabel.TabIndex = 0
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.AutoSize = True
        Me.CopyrightLabel.Location = New System.Drawing.Point(23, 105)
        Me.CopyrightLabel.Name = "LblCRight"
        Me.CopyrightLabel.Size = New System.Drawing.Size(0, 15)
        Me.CopyrightLabel.TabIndex = 0
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(13, 12)
        Me.HeaderLabel.Name = "LblHdr"
        Me.HeaderLabel.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.HeaderLabel.Size = New System.Drawing.Size(125, 37)
        Me.HeaderLabel.StateNormal.ShortText.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Values.Text = "SyroDex"
        '
        'EmailLink
        '
        Me.EmailLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.EmailLink.Location = New System.Drawing.Point(80, 170)
        Me.EmailLink.Name = "LnkEmail"
        Me.EmailLink.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.EmailLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.EmailLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.EmailLink.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.EmailLink.Size = New System.Drawing.Size(174, 20)
        Me.EmailLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.EmailLink.TabIndex = 0
        Me.EmailLink.TabStop = False
        Me.EmailLink.Values.Text = "info@vendor.example"
        '
        'InternetLink
        '
        Me.InternetLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.InternetLink.Location = New System.Drawing.Point(80, 147)
        Me.InternetLink.Name = "LnkInternet"
        Me.InternetLink.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.InternetLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.InternetLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.InternetLink.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.InternetLink.Size = New System.Drawing.Size(259, 20)
        Me.InternetLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.InternetLink.TabIndex = 0
        Me.InternetLink.TabStop = False
        Me.InternetLink.Values.Text = "http://www.vendor.example/SyroDex"
        '
        'InternetLabel
        '
        Me.InternetLabel.AutoSize = True
        Me.InternetLabel.Location = New System.Drawing.Point(23, 149)
        Me.InternetLabel.Name = "LblInternet"
        Me.InternetLabel.Size = New System.Drawing.Size(52, 15)
        Me.InternetLabel.TabIndex = 0
        Me.InternetLabel.Text = "Website:"
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(23, 59)
        Me.VersionLabel.Name = "LblVersion"
        Me.VersionLabel.Size = New System.Drawing.Size(0, 15)
        Me.VersionLabel.TabIndex = 0
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(347, 330)
        Me.OkButton.Name = "BtnOK"
        Me.OkButton.Size = New System.Drawing.Size(80, 25)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "&OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'UpgradeButton
        '
        Me.UpgradeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpgradeButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.UpgradeButton.Location = New System.Drawing.Point(226, 330)
        Me.UpgradeButton.Name = "BtnUpgrade"
        Me.UpgradeButton.Size = New System.Drawing.Size(115, 25)
        Me.UpgradeButton.TabIndex = 1
        Me.UpgradeButton.Text = "&Upgrade to Pro"
        Me.UpgradeButton.UseVisualStyleBackColor = True
        '
        'FadeTimer
        '
        Me.FadeTimer.Interval = 50
        '
        'FrmAbout
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(439, 367)
        Me.ChkHideDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkHideDlg.AutoSize = True
        Me.ChkHideDlg.Location = New System.Drawing.Point(12, 334)
        Me.ChkHideDlg.Name = "ChkHideDlg"
        Me.ChkHideDlg.TabIndex = 3
        Me.ChkHideDlg.Text = "Don't show this dialog again"
        Me.Controls.Add(Me.ChkHideDlg)
        Me.Controls.Add(Me.UpgradeButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SyroDex License"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseTextBox As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents AboutBorderEdge As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents EmailLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents InternetLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents InternetLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents UpgradeButton As System.Windows.Forms.Button
    Friend WithEvents FadeTimer As System.Windows.Forms.Timer
    Friend WithEvents ChkHideDlg As System.Windows.Forms.CheckBox
End Class
