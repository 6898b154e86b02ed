''' <summary>
''' Reports the PLAY run that StartBackgroundWork recorded: the available memory before and after,
''' and what the run logged.
''' </summary>
Public Class FrmResult
    Inherits Form

    Friend ReadOnly LblMemory As New Label With {.Dock = DockStyle.Top, .Height = 56, .Padding = New Padding(8)}
    Friend ReadOnly TxtLog As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}
    Private ReadOnly BtnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "&OK", .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = "SyroDex"
        ClientSize = New Size(420, 300)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Controls.Add(TxtLog)
        Controls.Add(LblMemory)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
    End Sub

    Private Sub FrmResult_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LblMemory.Text = "Available memory before: " & My.Forms.FrmMain.AvailableMemoryMb & " MB" & vbCrLf &
                         "Available memory after: " & AppState.OutputBuilder.ToString.Trim & " MB"
        TxtLog.Text = AppState.LogBuilder.ToString & vbCrLf & "Processes that could not be read: " & AppState.RetryCount
    End Sub
End Class
