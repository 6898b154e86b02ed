<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProgress
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BoxProgress = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.LblProgress = New System.Windows.Forms.Label()
        Me.PBProgress = New System.Windows.Forms.ProgressBar()
        Me.QuitPic = New System.Windows.Forms.PictureBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        CType(Me.BoxProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxProgress.Panel.SuspendLayout()
        Me.BoxProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'BoxProgress
        '
        Me.BoxProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BoxProgress.GroupBackStyle = CType(68, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.BoxProgress.Location = New System.Drawing.Point(0, 0)
        Me.BoxProgress.Name = "BoxProgress"
        '
        'BoxProgress.Panel
        '
        Me.BoxProgress.Panel.Controls.Add(Me.LblProgress)
        Me.BoxProgress.Panel.Controls.Add(Me.PBProgress)
        Me.BoxProgress.Panel.Controls.Add(Me.QuitPic)
        Me.BoxProgress.Panel.Controls.Add(Me.BtnCancel)
        Me.BoxProgress.Size = New System.Drawing.Size(440, 70)
        Me.BoxProgress.StateNormal.Border.Width = 1
        Me.BoxProgress.TabIndex = 0
        '
        'LblProgress
        '
        Me.LblProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProgress.BackColor = System.Drawing.Color.Transparent
        Me.LblProgress.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgress.Location = New System.Drawing.Point(26, 16)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(386, 18)
        Me.LblProgress.TabIndex = 0
        '
        'PBProgress
        '
        Me.PBProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBProgress.Location = New System.Drawing.Point(26, 40)
        Me.PBProgress.Name = "PBProgress"
        Me.PBProgress.Size = New System.Drawing.Size(386, 10)
        Me.PBProgress.TabIndex = 0
        Me.PBProgress.TabStop = False
        '
        'QuitPic
        '
        Me.QuitPic.Location = New System.Drawing.Point(4, 14)
        Me.QuitPic.Name = "QuitPic"
        Me.QuitPic.Size = New System.Drawing.Size(20, 20)
        Me.QuitPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.QuitPic.TabStop = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(332, 70)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 25)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "Cancel"
        '
        'FrmProgress
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(440, 70)
        Me.ControlBox = False
        Me.Controls.Add(Me.BoxProgress)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmProgress"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.BoxProgress.Panel.ResumeLayout(False)
        CType(Me.BoxProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxProgress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BoxProgress As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents LblProgress As System.Windows.Forms.Label
    Friend WithEvents PBProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents QuitPic As System.Windows.Forms.PictureBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
