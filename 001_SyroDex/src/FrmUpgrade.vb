' Shows an upgrade prompt that can start a process, remember a "hide this dialog" choice, and fade
' in. Load reads two DWORD registry values to set up the form, and toggling the checkbox writes
' the first value back.
Imports System.ComponentModel

Public Class FrmUpgrade

    Private Sub FrmUpgrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A missing key or value comes back as Nothing or 0, so CInt yields 0, and only an exact 1
        ' ticks the box.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646352978), 0)) = 1 Then
            ChkHideDlg.Checked = True
        Else
            ChkHideDlg.Checked = False
        End If

        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646360678), 0)) = 1 Then
            ' The timer raises opacity in steps; without it, the form shows fully opaque at once.
            TmrFade.Enabled = True
        Else
            Me.Opacity = 1
        End If

    End Sub

    Private Sub FrmUpgrade_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Makes the form invisible at once while it closes.
        Me.Opacity = 0.0
    End Sub

    Private Sub ChkHideDlg_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHideDlg.CheckedChanged
        If ChkHideDlg.Checked = True Then
            ' Stores 1 or 0 as a DWORD, matching the CInt check in Load.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646352978), 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646352978), 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub

    Private Sub BtnUpgrade_Click(sender As Object, e As EventArgs) Handles BtnUpgrade.Click
        Try
            ' A Win32Exception from starting the process is swallowed, so the click then has no
            ' visible effect.
            Process.Start(EmbeddedResourceText.GetString(-646359449))
        Catch Ex As Win32Exception
        End Try
    End Sub

    Private Sub TmrFade_Tick(sender As Object, e As EventArgs) Handles TmrFade.Tick
        If Me.Opacity < 1 Then
            ' From 0, five ticks of 0.2 reach 1, since Form clamps Opacity, and the next tick
            ' stops the timer.
            Me.Opacity = Me.Opacity + 0.2
        Else
            TmrFade.Enabled = False
        End If
    End Sub

End Class
