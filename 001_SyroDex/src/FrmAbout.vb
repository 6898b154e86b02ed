Imports System.Windows
Imports System.Drawing
Public Class FrmAbout

#Region "Methods"

#Region "Form"

    ''' <summary>
    ''' The registry value is converted with CInt. A value of 1 starts the fade-in; any other value,
    ''' including the 0 default used when the value is absent, sets Opacity to 1 immediately.
    ''' </summary>
    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''=======================================================
        ''=======================================================
        VersionLabel.Text = "Version: " & Application.ProductVersion
        UserLabel.Text = "User name:  " & Environment.UserName

        CopyrightLabel.Text = My.Application.Info.Copyright

        ''=======================================================
        If CInt(My.Computer.Registry.GetValue(Registry.Constants.InstFolder, Registry.Constants.Regkey, 0)) = 1 Then
            ''=======================================================
            FadeTimer.Enabled = True
            ''=======================================================
        Else
            ''=======================================================
            Me.Opacity = 1
            ''=======================================================
        End If
        ''=======================================================


    End Sub

    ''' <summary>
    ''' F1 opens the help topic only when the help file exists, but it marks the key handled either
    ''' way. So with the file missing, F1 does nothing and shows no message.
    ''' </summary>
    Private Sub FrmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ''=======================================================
        If e.KeyCode = Keys.F1 Then
            ''=============================================================
            ''   Checks file path.
            ''=============================================================
            If System.IO.File.Exists(Application.StartupPath & FilePaths.prot) Then
                ''=======================================================
                System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath _
                                                   & FilePaths.prot, HelpNavigator.Topic, HelpKeywords.lic)
                ''=======================================================
            End If
            ''=======================================================
            ''   Help was requested; no need for more processing
            ''=======================================================
            e.Handled = True

            ''=======================================================
        End If
        ''=======================================================
    End Sub

    ''' <summary>
    ''' This path checks the same file as the F1 handler. Unlike F1, a missing help file here shows
    ''' the license error message box instead of doing nothing.
    ''' </summary>
    Private Sub FrmAbout_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ''=============================================================
        ''   Checks file path.
        ''=============================================================
        If System.IO.File.Exists(Application.StartupPath & FilePaths.prot) Then
            ''=======================================================
            System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath _
                                               & FilePaths.prot, HelpNavigator.Topic, HelpKeywords.lic)
            ''=======================================================
        Else
            ''=======================================================
            MessageBox.Show(SysMessage.License.Error, My.Application.Info.Description, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                        MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
            ''=======================================================
        End If
        ''=======================================================
    End Sub

    ''' <summary>
    ''' Setting Opacity to 0 hides the window at once while the close proceeds, instead of leaving
    ''' it drawn during teardown.
    ''' </summary>
    Private Sub FrmAbout_FormClosing(ByVal sender As Object, ByVal e As _
        System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ''=======================================================
        Me.Opacity = 0
        ''=======================================================
    End Sub
#End Region

#Region "Links"

    Private Sub InternetLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetLink.LinkClicked
        ' Process.Start hands the address to the shell's default handler. A Win32Exception, raised
        ' for example when no handler is registered for the address, is swallowed, so the click
        ' simply has no effect.
        Try
            Process.Start("http://www.vendor.example/SyroDex")
        Catch Abcd As System.ComponentModel.Win32Exception
            ''=======================================================
            ''   Does nothing
            ''=======================================================
        End Try
    End Sub

    Private Sub EmailLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailLink.LinkClicked
        ' The mail link follows the same pattern. With no default mail client, the Win32Exception
        ' is ignored and nothing opens.
        Try
            Process.Start("mailto:info@vendor.example")
        Catch Abcd As System.ComponentModel.Win32Exception
            ''=======================================================
            ''   Does nothing
            ''=======================================================
        End Try
    End Sub

    Private Sub UpgradeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeButton.Click
        ' The upgrade button opens its page the same way and ignores a Win32Exception.
        Try
            Process.Start("http://www.vendor.example/SyroDex/Pricing")
        Catch Abcd As System.ComponentModel.Win32Exception
            ''=======================================================
            ''   Does nothing
            ''=======================================================
        End Try
    End Sub
#End Region

#Region "Timers"
    ''' <summary>
    ''' Each tick raises Opacity by 0.2 while it is below 1.0; once it reaches 1.0, the next tick
    ''' turns the timer off. Starting from 0, the form reaches full opacity after five ticks and the
    ''' sixth tick stops the timer.
    ''' </summary>
    Private Sub FadeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeTimer.Tick
        ''=======================================================
        If Me.Opacity < 1.0 Then
            ''=======================================================
            Me.Opacity += 0.2

            ''=======================================================
        Else
            ''=============================================================
            ''   Fade animation is done; disables timer.
            ''=============================================================
            FadeTimer.Enabled = False

            ''=======================================================
        End If

        ''=======================================================

    End Sub
#End Region

#End Region

End Class
