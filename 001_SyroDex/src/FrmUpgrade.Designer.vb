<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpgrade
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUpgrade))
        Me.LblSupport = New System.Windows.Forms.Label
        Me.LblUpdates = New System.Windows.Forms.Label
        Me.LblWinX64 = New System.Windows.Forms.Label
        Me.LblAdFree = New System.Windows.Forms.Label
        Me.PicPayment = New System.Windows.Forms.PictureBox
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.LblSourceCode = New System.Windows.Forms.Label
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.BtnThanks = New System.Windows.Forms.Button
        Me.BtnUpgrade = New System.Windows.Forms.Button
        Me.ChkHideDlg = New System.Windows.Forms.CheckBox
        Me.TmrFade = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblSupport
        '
        Me.LblSupport.AutoSize = True
        Me.LblSupport.Location = New System.Drawing.Point(20, 150)
        Me.LblSupport.Name = "LblSupport"
        Me.LblSupport.Size = New System.Drawing.Size(290, 15)
        Me.LblSupport.TabIndex = 0
        Me.LblSupport.Text = "• Priority email support from our skillful developers"
        '
        'LblUpdates
        '
        Me.LblUpdates.AutoSize = True
        Me.LblUpdates.Location = New System.Drawing.Point(20, 60)
        Me.LblUpdates.Name = "LblUpdates"
        Me.LblUpdates.Size = New System.Drawing.Size(260, 15)
        Me.LblUpdates.TabIndex = 0
        Me.LblUpdates.Text = "• Free minor and all major updates for 365 days"
        '
        'LblWinX64
        '
        Me.LblWinX64.AutoSize = True
        Me.LblWinX64.Location = New System.Drawing.Point(20, 90)
        Me.LblWinX64.Name = "LblWinX64"
        Me.LblWinX64.Size = New System.Drawing.Size(263, 15)
        Me.LblWinX64.TabIndex = 0
        Me.LblWinX64.Text = "• Native 64 bit support for modern Windows systems"
        '
        'LblAdFree
        '
        Me.LblAdFree.AutoSize = True
        Me.LblAdFree.Location = New System.Drawing.Point(20, 120)
        Me.LblAdFree.Name = "LblAdFree"
        Me.LblAdFree.Size = New System.Drawing.Size(275, 15)
        Me.LblAdFree.TabIndex = 0
        Me.LblAdFree.Text = "• Always updated, safe and ad free setup package"
        '
        'PicPayment
        '
        Me.PicPayment.ErrorImage = Nothing
        Me.PicPayment.Image = CType(resources.GetObject("PicPayment.Image"), System.Drawing.Image)
        Me.PicPayment.InitialImage = Nothing
        Me.PicPayment.Location = New System.Drawing.Point(12, 215)
        Me.PicPayment.Name = "PicPayment"
        Me.PicPayment.Size = New System.Drawing.Size(355, 47)
        Me.PicPayment.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicPayment.TabIndex = 0
        Me.PicPayment.TabStop = False
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.LblSourceCode)
        Me.PnlMain.Controls.Add(Me.HdrMain)
        Me.PnlMain.Controls.Add(Me.PicPayment)
        Me.PnlMain.Controls.Add(Me.LblSupport)
        Me.PnlMain.Controls.Add(Me.LblUpdates)
        Me.PnlMain.Controls.Add(Me.LblWinX64)
        Me.PnlMain.Controls.Add(Me.LblAdFree)
        Me.PnlMain.Location = New System.Drawing.Point(-2, -2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(433, 288)
        Me.PnlMain.TabIndex = 0
        '
        'LblSourceCode
        '
        Me.LblSourceCode.AutoSize = True
        Me.LblSourceCode.Location = New System.Drawing.Point(20, 180)
        Me.LblSourceCode.Name = "LblSourceCode"
        Me.LblSourceCode.Size = New System.Drawing.Size(212, 15)
        Me.LblSourceCode.TabIndex = 0
        Me.LblSourceCode.Text = "• Access to source code if you want more"
        '
        'HdrMain
        '
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.HdrMain.Size = New System.Drawing.Size(429, 42)
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(5, 3, -1, 3)
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Supercharge your SyroDex license for more amazing benefits"
        Me.HdrMain.Values.Image = Nothing
        '
        'BtnThanks
        '
        Me.BtnThanks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnThanks.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnThanks.Location = New System.Drawing.Point(327, 297)
        Me.BtnThanks.Name = "BtnThanks"
        Me.BtnThanks.Size = New System.Drawing.Size(90, 28)
        Me.BtnThanks.TabIndex = 2
        Me.BtnThanks.Text = "No Thanks"
        Me.BtnThanks.UseVisualStyleBackColor = True
        '
        'BtnUpgrade
        '
        Me.BtnUpgrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpgrade.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUpgrade.Location = New System.Drawing.Point(231, 297)
        Me.BtnUpgrade.Name = "BtnUpgrade"
        Me.BtnUpgrade.Size = New System.Drawing.Size(90, 28)
        Me.BtnUpgrade.TabIndex = 1
        Me.BtnUpgrade.Text = "Upgrade Now"
        Me.BtnUpgrade.UseVisualStyleBackColor = True
        '
        'ChkHideDlg
        '
        Me.ChkHideDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkHideDlg.AutoSize = True
        Me.ChkHideDlg.Location = New System.Drawing.Point(12, 303)
        Me.ChkHideDlg.Name = "ChkHideDlg"
        Me.ChkHideDlg.Size = New System.Drawing.Size(183, 19)
        Me.ChkHideDlg.TabIndex = 3
        Me.ChkHideDlg.Text = "Don't show this dialog again"
        Me.ChkHideDlg.UseVisualStyleBackColor = True
        '
        'TmrFade
        '
        Me.TmrFade.Interval = 50
        '
        'FrmUpgrade
        '
        Me.AcceptButton = Me.BtnUpgrade
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(429, 337)
        Me.Controls.Add(Me.ChkHideDlg)
        Me.Controls.Add(Me.BtnUpgrade)
        Me.Controls.Add(Me.BtnThanks)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpgrade"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thanks for using SyroDex"
        CType(Me.PicPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblSupport As System.Windows.Forms.Label
    Friend WithEvents LblUpdates As System.Windows.Forms.Label
    Friend WithEvents LblWinX64 As System.Windows.Forms.Label
    Friend WithEvents LblAdFree As System.Windows.Forms.Label
    Friend WithEvents PicPayment As System.Windows.Forms.PictureBox
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BtnUpgrade As System.Windows.Forms.Button
    Friend WithEvents BtnThanks As System.Windows.Forms.Button
    Friend WithEvents ChkHideDlg As System.Windows.Forms.CheckBox
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents LblSourceCode As System.Windows.Forms.Label
    Friend WithEvents TmrFade As System.Windows.Forms.Timer
End Class
