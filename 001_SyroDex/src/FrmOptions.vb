''' <summary>
''' The options dialog that the PLAY run opens when the user has neither access right: it names
''' the rights the run needs.
''' </summary>
Public Class FrmOptions
    Inherits Form

    Public Sub New()
        Text = "SyroDex"
        ClientSize = New Size(360, 110)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Dim Info As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10),
            .Text = "The PLAY run needs the rights of an administrator or of a standard user. Sign in with such an account and start SyroDex again."}
        Dim BtnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "&OK", .DialogResult = DialogResult.OK}
        Controls.Add(Info)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
    End Sub
End Class
