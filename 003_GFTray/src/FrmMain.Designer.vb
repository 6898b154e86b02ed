<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.NIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MnuMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItmSyroDex = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sprtr1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItmGameMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sprtr2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItmProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItmSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sprtr3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TmrUpdateSet = New System.Windows.Forms.Timer(Me.components)
        Me.BWGMLive = New System.ComponentModel.BackgroundWorker()
        Me.TmrHotKey = New System.Windows.Forms.Timer(Me.components)
        Me.BWGameWait = New System.ComponentModel.BackgroundWorker()
        Me.MnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'NIcon
        '
        Me.NIcon.ContextMenuStrip = Me.MnuMain
        Me.NIcon.Icon = CType(resources.GetObject("NIcon.Icon"), System.Drawing.Icon)
        Me.NIcon.Text = "GFTray"
        Me.NIcon.Visible = True
        '
        'MnuMain
        '
        Me.MnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmSyroDex, Me.Sprtr1, Me.ItmGameMode, Me.Sprtr2, Me.ItmProfile, Me.ItmSettings, Me.Sprtr3, Me.ItmExit})
        Me.MnuMain.Name = "MnuMain"
        Me.MnuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MnuMain.Size = New System.Drawing.Size(203, 132)
        '
        'ItmSyroDex
        '
        Me.ItmSyroDex.Name = "ItmSyroDex"
        Me.ItmSyroDex.Size = New System.Drawing.Size(202, 22)
        Me.ItmSyroDex.Text = "SyroDexâ„¢ Mode"
        '
        'Sprtr1
        '
        Me.Sprtr1.Name = "Sprtr1"
        Me.Sprtr1.Size = New System.Drawing.Size(199, 6)
        '
        'ItmGameMode
        '
        Me.ItmGameMode.Name = "ItmGameMode"
        Me.ItmGameMode.Size = New System.Drawing.Size(202, 22)
        Me.ItmGameMode.Text = "Gaming Mode"
        '
        'Sprtr2
        '
        Me.Sprtr2.Name = "Sprtr2"
        Me.Sprtr2.Size = New System.Drawing.Size(199, 6)
        '
        'ItmProfile
        '
        Me.ItmProfile.Name = "ItmProfile"
        Me.ItmProfile.Size = New System.Drawing.Size(202, 22)
        Me.ItmProfile.Text = "Disable Gaming Mode"
        '
        'ItmSettings
        '
        Me.ItmSettings.Name = "ItmSettings"
        Me.ItmSettings.Size = New System.Drawing.Size(202, 22)
        Me.ItmSettings.Text = "G.F.Tray Settings"
        '
        'Sprtr3
        '
        Me.Sprtr3.Name = "Sprtr3"
        Me.Sprtr3.Size = New System.Drawing.Size(199, 6)
        '
        'ItmExit
        '
        Me.ItmExit.Name = "ItmExit"
        Me.ItmExit.Size = New System.Drawing.Size(202, 22)
        Me.ItmExit.Text = "Exit w/o GFTray.exe"
        '
        'TmrUpdateSet
        '
        Me.TmrUpdateSet.Enabled = True
        Me.TmrUpdateSet.Interval = 2000
        '
        'BWGMLive
        '
        Me.BWGMLive.WorkerReportsProgress = True
        Me.BWGMLive.WorkerSupportsCancellation = True
        '
        'TmrHotKey
        '
        Me.TmrHotKey.Interval = 500
        '
        'BWGameWait
        '
        Me.BWGameWait.WorkerSupportsCancellation = True
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(0, 0)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmMain"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MnuMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TmrUpdateSet As System.Windows.Forms.Timer
    Friend WithEvents BWGMLive As System.ComponentModel.BackgroundWorker
    Friend WithEvents MnuMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItmSyroDex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmGameMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprtr1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItmProfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprtr2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Sprtr3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TmrHotKey As Timer
    Friend WithEvents ItmSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BWGameWait As System.ComponentModel.BackgroundWorker

End Class
