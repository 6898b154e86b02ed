<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDefrag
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
        Me.BWDefrag = New System.ComponentModel.BackgroundWorker()
        Me.PnlMain = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.LinDefrag = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.PBDefrag = New System.Windows.Forms.ProgressBar()
        Me.LblDefrag = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TmrFade = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'BWDefrag
        '
        Me.BWDefrag.WorkerReportsProgress = True
        Me.BWDefrag.WorkerSupportsCancellation = True
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.Controls.Add(Me.LinDefrag)
        Me.PnlMain.Controls.Add(Me.PBDefrag)
        Me.PnlMain.Controls.Add(Me.LblDefrag)
        Me.PnlMain.Location = New System.Drawing.Point(-2, -2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.PanelBackStyle = CType(68, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.PnlMain.Size = New System.Drawing.Size(378, 98)
        Me.PnlMain.TabIndex = 0
        '
        'LinDefrag
        '
        Me.LinDefrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinDefrag.Location = New System.Drawing.Point(2, 97)
        Me.LinDefrag.Name = "LinDefrag"
        Me.LinDefrag.Size = New System.Drawing.Size(375, 1)
        '
        'PBDefrag
        '
        Me.PBDefrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBDefrag.Location = New System.Drawing.Point(14, 52)
        Me.PBDefrag.MarqueeAnimationSpeed = 25
        Me.PBDefrag.Name = "PBDefrag"
        Me.PBDefrag.Size = New System.Drawing.Size(350, 10)
        Me.PBDefrag.TabIndex = 0
        '
        'LblDefrag
        '
        Me.LblDefrag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDefrag.AutoEllipsis = True
        Me.LblDefrag.AutoSize = False
        Me.LblDefrag.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDefrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblDefrag.Location = New System.Drawing.Point(14, 29)
        Me.LblDefrag.Name = "LblDefrag"
        Me.LblDefrag.Size = New System.Drawing.Size(350, 18)
        Me.LblDefrag.StateNormal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Location = New System.Drawing.Point(282, 105)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(80, 23)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "Kapat"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TmrFade
        '
        Me.TmrFade.Interval = 50
        '
        'FrmDefrag
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(374, 137)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.BtnClose)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(390, 175)
        Me.Name = "FrmDefrag"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NTFS Disk Birleştir"
        CType(Me.PnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BWDefrag As System.ComponentModel.BackgroundWorker
    Friend WithEvents PnlMain As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents LblDefrag As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LinDefrag As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents PBDefrag As System.Windows.Forms.ProgressBar
    Friend WithEvents TmrFade As System.Windows.Forms.Timer
End Class
