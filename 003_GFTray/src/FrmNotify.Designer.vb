<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNotify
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
        Me.LblTitlePrcsName = New System.Windows.Forms.Label()
        Me.LblHdr = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.TmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.TmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.LblPrcsName = New System.Windows.Forms.Label()
        Me.LblPrcsPath = New System.Windows.Forms.Label()
        Me.LblTitlePrcsPath = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblTitlePrcsName
        '
        Me.LblTitlePrcsName.AutoSize = True
        Me.LblTitlePrcsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitlePrcsName.Location = New System.Drawing.Point(11, 34)
        Me.LblTitlePrcsName.Name = "LblTitlePrcsName"
        Me.LblTitlePrcsName.Size = New System.Drawing.Size(86, 15)
        Me.LblTitlePrcsName.TabIndex = 0
        Me.LblTitlePrcsName.Text = "Process Name:"
        '
        'LblHdr
        '
        Me.LblHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHdr.ForeColor = System.Drawing.Color.White
        Me.LblHdr.Location = New System.Drawing.Point(-1, -1)
        Me.LblHdr.Name = "LblHdr"
        Me.LblHdr.Size = New System.Drawing.Size(321, 25)
        Me.LblHdr.TabIndex = 0
        Me.LblHdr.Text = "            gfTray"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(296, 1)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(20, 20)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'TmrClose
        '
        Me.TmrClose.Interval = 2500
        '
        'TmrFadeOut
        '
        Me.TmrFadeOut.Interval = 55
        '
        'TmrFadeIn
        '
        Me.TmrFadeIn.Interval = 55
        '
        'LblPrcsName
        '
        Me.LblPrcsName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrcsName.Location = New System.Drawing.Point(96, 35)
        Me.LblPrcsName.Name = "LblPrcsName"
        Me.LblPrcsName.Size = New System.Drawing.Size(213, 15)
        Me.LblPrcsName.TabIndex = 0
        '
        'LblPrcsPath
        '
        Me.LblPrcsPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrcsPath.Location = New System.Drawing.Point(96, 58)
        Me.LblPrcsPath.Name = "LblPrcsPath"
        Me.LblPrcsPath.Size = New System.Drawing.Size(210, 41)
        Me.LblPrcsPath.TabIndex = 0
        '
        'LblTitlePrcsPath
        '
        Me.LblTitlePrcsPath.AutoSize = True
        Me.LblTitlePrcsPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitlePrcsPath.Location = New System.Drawing.Point(11, 58)
        Me.LblTitlePrcsPath.Name = "LblTitlePrcsPath"
        Me.LblTitlePrcsPath.Size = New System.Drawing.Size(80, 15)
        Me.LblTitlePrcsPath.TabIndex = 0
        Me.LblTitlePrcsPath.Text = "Process Path:"
        '
        'FrmNotify
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(318, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblPrcsPath)
        Me.Controls.Add(Me.LblTitlePrcsPath)
        Me.Controls.Add(Me.LblPrcsName)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.LblHdr)
        Me.Controls.Add(Me.LblTitlePrcsName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmNotify"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitlePrcsName As System.Windows.Forms.Label
    Friend WithEvents LblHdr As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TmrClose As System.Windows.Forms.Timer
    Friend WithEvents TmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents TmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents LblPrcsName As System.Windows.Forms.Label
    Friend WithEvents LblPrcsPath As System.Windows.Forms.Label
    Friend WithEvents LblTitlePrcsPath As System.Windows.Forms.Label
End Class
