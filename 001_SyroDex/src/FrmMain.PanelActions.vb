' Runs the main form's panel commands. UpdateButtonStates ties the list's actions to whether
' FileList has items. ApplyInstallPath checks a chosen folder before opening FrmDefrag, and the
' launcher handlers start programs or paths read from EmbeddedResourceText, most of them under
' AppState.SystemDirectory. StartBackgroundWork waits for any earlier ScanWorker run, decides from
' access checks and registry values whether a memory scan runs, prepares FrmProgress, starts the
' worker, then shows FrmProgress and, when a memory scan runs, FrmResult modally.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports ComponentFactory.Krypton.Toolkit
Imports System.Text
Imports System.ServiceProcess
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class FrmMain
    Inherits Form

#Region " Private Variables "

    ''' <summary>
    ''' Set True only when the registry flag equals 1, the form has a nonzero minimum width and the
    ''' run is not silent; after FrmProgress closes it decides whether FrmResult is shown.
    ''' </summary>
    Private _scanMemory As Boolean
    ''' <summary>
    ''' When True, StartBackgroundWork skips the memory scan, hides the form before the progress
    ''' dialog and closes it afterwards.
    ''' </summary>
    Private _isSilent As Boolean
    ''' <summary>
    ''' Free physical memory in megabytes, captured only when a memory scan starts; for example
    ''' 8,589,934,592 bytes / 1024 / 1024 gives 8192, and CULng rounds a fractional result to the
    ''' nearest whole number.
    ''' </summary>
    Private _availableMemoryMb As ULong

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' When FileList has no items, the three button specs are disabled and the context menu is
    ''' removed, so an empty list offers no actions on right-click.
    ''' </summary>
    Private Sub UpdateButtonStates()

        If FileList.Items.Count > 0 Then

            BodyButtonSpec.Enabled = ButtonEnabled.True
            CancelButtonSpec.Enabled = ButtonEnabled.True
            CloseButtonSpec.Enabled = ButtonEnabled.True
            FileList.ContextMenuStrip = TrayMenu

        Else

            BodyButtonSpec.Enabled = ButtonEnabled.False
            CancelButtonSpec.Enabled = ButtonEnabled.False
            CloseButtonSpec.Enabled = ButtonEnabled.False
            FileList.ContextMenuStrip = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Only fills the text box; nothing is checked until ApplyInstallPath runs, and on Cancel the
    ''' previous text stays.
    ''' </summary>
    Private Sub BrowseFolder(sender As Object, e As EventArgs)

        If FolderPicker.ShowDialog(Me) = DialogResult.OK Then
            PathTextBox.Text = FolderPicker.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure shows a stop message and returns before the
    ''' registry write. The folder must exist, must not be a drive root, and a file found by
    ''' appending a resource string to the startup path must exist.
    ''' </summary>
    Private Sub ApplyInstallPath(sender As Object, e As EventArgs)

        If Not Directory.Exists(PathTextBox.Text) Then

            MessageBox.Show(EmbeddedResourceText.GetString(-646377244), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

            PathTextBox.Focus()

            Return

        ElseIf My.Computer.FileSystem.GetDirectoryInfo(PathTextBox.Text).Root.ToString = PathTextBox.Text Then

            ' A drive root such as "C:\" has itself as its Root, so it is rejected here, while
            ' "C:\Data" has Root "C:\" and passes.
            MessageBox.Show(EmbeddedResourceText.GetString(-646377271), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

            PathTextBox.Focus()

            Return

        ElseIf Not File.Exists(Application.StartupPath & EmbeddedResourceText.GetString(-646376910)) Then

            MessageBox.Show(EmbeddedResourceText.GetString(-646376948), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

            Return

        End If

        ' This DWORD value of 1 is written only after every check above has passed, just before
        ' FrmDefrag opens.
        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646376837), EmbeddedResourceText.GetString(-646376789), 1, RegistryValueKind.DWord)

        ' The chosen folder reaches FrmDefrag through AppState.DefragFolder. It is set only while
        ' that modal dialog is open and is reset once the dialog returns.
        AppState.DefragFolder = PathTextBox.Text

        My.Forms.FrmDefrag.ShowDialog(Me)

        ' Cleared after the dialog returns, so the next apply needs a fresh folder choice.
        PathTextBox.Text = String.Empty

        AppState.DefragFolder = String.Empty

    End Sub

    ''' <summary>
    ''' Shell's failure is caught as any Exception, unlike the Process.Start launchers below, which
    ''' catch only Win32Exception and let other exceptions reach the caller.
    ''' </summary>
    Private Sub LaunchTool(sender As Object, e As EventArgs)

        Try

            Shell(EmbeddedResourceText.GetString(-646377211), AppWinStyle.NormalFocus)

        Catch ex As Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenManual(sender As Object, e As EventArgs)

        Try

            Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646377093))

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenSupportPage(sender As Object, e As EventArgs)

        Try

            ' A major version of 6 or higher (Windows Vista and later) selects the first path;
            ' lower versions use the second.
            If Environment.OSVersion.Version.Major >= 6 Then
                Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646377141))
            Else
                Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646377038))
            End If

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenForum(sender As Object, e As EventArgs)

        Try

            Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646377076))

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenSystemFolder(sender As Object, e As EventArgs)

        Try

            If Environment.OSVersion.Version.Major >= 6 Then
                Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646377060))
            Else
                ' On older versions this path is built from the Windows folder rather than from
                ' AppState.SystemDirectory.
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Windows) & EmbeddedResourceText.GetString(-646376984))
            End If

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenDonatePage(sender As Object, e As EventArgs)

        Try

            Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646376994))

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenContactPage(sender As Object, e As EventArgs)

        Try

            Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646375895))

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub OpenUpdatesPage(sender As Object, e As EventArgs)

        Try

            Process.Start(AppState.SystemDirectory & EmbeddedResourceText.GetString(-646375931))

        Catch ex As Win32Exception

            MessageBox.Show(EmbeddedResourceText.GetString(-646377185), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    Private Sub StartBackgroundWork(sender As Object, e As EventArgs)

        ' RunWorkerAsync throws InvalidOperationException while the worker is busy, so any earlier
        ' run has to finish first. IsBusy clears in the completion that this thread runs, so the
        ' wait lets it run.
        If ScanWorker.IsBusy Then
            Do
                Application.DoEvents()
            Loop Until Not ScanWorker.IsBusy
        End If

        ' With neither access level the worker never starts: the message is shown and, if the form
        ' has a nonzero minimum width, the options dialog opens.
        If Not AppState.HasFullAccess() AndAlso Not AppState.HasLimitedAccess() Then

            MessageBox.Show(EmbeddedResourceText.GetString(-646375916), My.Application.Info.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                            CType(0, MessageBoxOptions), False)

            If MinimumSize.Width > 0 Then
                My.Forms.FrmOptions.ShowDialog(Me)
            End If

        Else

            ' A missing registry value reads as the default 0, so no memory scan runs unless the
            ' value is exactly 1.
            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646375846), 0)) = 1 Then

                If MinimumSize.Width > 0 AndAlso Not _isSilent Then

                    _scanMemory = True

                    ' The index, retry count and both builders are reset only for a memory scan;
                    ' other runs leave them as the previous run left them.
                    AppState.LastIndex = 0
                    AppState.RetryCount = 0

                    AppState.LogBuilder.Clear()
                    AppState.OutputBuilder.Clear()

                    _availableMemoryMb = CULng(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)

                Else

                    _scanMemory = False

                End If

            Else

                _scanMemory = False

            End If

            ' The Tag chosen here records the access mode, and the limited-access value is what
            ' the later hide and close conditions compare against.
            If Not AppState.HasFullAccess() Then

                My.Forms.FrmProgress.LblProgress.Text = EmbeddedResourceText.GetString(-646375755)
                My.Forms.FrmProgress.Tag = EmbeddedResourceText.GetString(-646375789)

            Else

                My.Forms.FrmProgress.LblProgress.Text = EmbeddedResourceText.GetString(-646375708)
                My.Forms.FrmProgress.Tag = EmbeddedResourceText.GetString(-646375743)

            End If

            ' Reset before the worker starts, so a reused FrmProgress does not show the previous
            ' run's value.
            My.Forms.FrmProgress.PBProgress.Value = 0

            ' The worker starts before ShowDialog because ShowDialog blocks this method until the
            ' progress form closes.
            ScanWorker.RunWorkerAsync()

            ' The main form is hidden during progress either in limited-access mode when the
            ' second registry value is 1, or in a silent run.
            If (My.Forms.FrmProgress.Tag.ToString = EmbeddedResourceText.GetString(-646375789) AndAlso _
                CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646375733), 0)) = 1) OrElse _isSilent Then
                Me.Visible = False
            End If

            My.Forms.FrmProgress.ShowDialog(Me)

            ' FrmResult opens only after FrmProgress has closed, so the scan has finished by the
            ' time results are shown.
            If _scanMemory Then
                My.Forms.FrmResult.ShowDialog(Me)
            End If

            ' The same condition is evaluated again, including a fresh registry read; when it
            ' holds, the main form closes after the dialogs instead of reappearing.
            If (My.Forms.FrmProgress.Tag.ToString = EmbeddedResourceText.GetString(-646375789) AndAlso _
                CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646375733), 0)) = 1) OrElse _isSilent Then
                Me.Close()
            End If

        End If

    End Sub

#End Region

End Class
