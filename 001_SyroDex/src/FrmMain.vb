' Runs the main window: a command-line switch can open a single task or dialog and then close the
' window, otherwise the window starts normally, restores a five-panel accordion, handles keyboard
' shortcuts and fades in. Each panel's open state is kept in its header button spec's Type:
' RibbonMinimize marks the open panel and RibbonExpand a collapsed one. The Select handlers
' collapse whichever panel is open before opening another. HandleFormClosing saves the open panel
' as a number from 0 to 4, which HandleStartup replays by clicking the matching button spec.
' Registry key and value names and all user-facing text come from EmbeddedResourceText by numeric
' id.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FrmMain : Inherits Form

    ''' <summary>
    ''' Compares the first command-line argument, lower-cased, with four resource strings. A match
    ''' runs one task or dialog with the main form shrunk to nothing, closes the main form and
    ''' returns, so the theme and panel restore below are skipped. With no arguments, Item(0)
    ''' throws, and the empty Catch lets normal startup continue.
    ''' </summary>
    Private Sub HandleStartup(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If (My.Application.CommandLineArgs.Item(0).ToLower = EmbeddedResourceText.GetString(-646360475) OrElse _
                My.Application.CommandLineArgs.Item(0).ToLower = EmbeddedResourceText.GetString(-646360470)) Then

                ' MinimumSize is cleared first so that the zero Size can take effect.
                ' HandleFormClosing later reads the zero MinimumSize.Width and skips its closing
                ' prompt.
                MinimumSize = New Size(0, 0)
                Size = New Size(0, 0)
                ' The main window is invisible, so the dialog appears in the taskbar and centred
                ' on screen instead.
                FrmProgress.ShowInTaskbar = True
                FrmProgress.StartPosition = FormStartPosition.CenterScreen
                ' PerformClick runs StartButton's Click handler to completion before Me.Close.
                StartButton.PerformClick()
                Me.Close()
                Exit Sub
            ElseIf (My.Application.CommandLineArgs.Item(0).ToLower = EmbeddedResourceText.GetString(-646360544)) Then
                MinimumSize = New Size(0, 0)
                Size = New Size(0, 0)
                FrmCProfile.ShowInTaskbar = True
                FrmCProfile.StartPosition = FormStartPosition.CenterScreen
                FrmCProfile.ShowDialog(Me)
                Me.Close()
                Exit Sub
            ElseIf (My.Application.CommandLineArgs.Item(0).ToLower = EmbeddedResourceText.GetString(-646360521)) Then
                MinimumSize = New Size(0, 0)
                Size = New Size(0, 0)
                FrmGames.ShowInTaskbar = True
                FrmGames.StartPosition = FormStartPosition.CenterScreen
                FrmGames.ShowDialog(Me)
                Me.Close()
                Exit Sub
            ElseIf (My.Application.CommandLineArgs.Item(0).ToLower = EmbeddedResourceText.GetString(-646360554)) Then
                MinimumSize = New Size(0, 0)
                Size = New Size(0, 0)
                FrmEditor.FilePath = AppState.AdvisersFile
                FrmEditor.ShowInTaskbar = True
                FrmEditor.StartPosition = FormStartPosition.CenterScreen
                ' Here the editor is themed with Set_Theme(False), while a normal startup below
                ' uses Set_Theme(True).
                Set_Theme(False)
                FrmEditor.ShowDialog(Me)
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' Reached only when no switch matched or there were no arguments.
        Set_Theme(True)

        ' The saved panel number (default 0) picks a button spec to click: 1 to 4 open panels two
        ' to five, and 0 clicks nothing. For example, a stored 3 clicks FooterButtonSpec, and
        ' SelectFourthPanel then opens the fourth panel. Each branch reads the registry again.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 0)) = 1 Then
            ViewHeaderSpec.PerformClick()
        ElseIf CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 0)) = 2 Then
            ApplyButtonSpec.PerformClick()
        ElseIf CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 0)) = 3 Then
            FooterButtonSpec.PerformClick()
        ElseIf CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 0)) = 4 Then
            ScanHeaderSpec.PerformClick()
        End If

        ' When AppState.CheckRun() returns True, StartButton gets an alternate caption from the
        ' resources.
        If AppState.CheckRun() Then
            StartButton.Text = EmbeddedResourceText.GetString(-646353026)
        End If

        ' When this value is 1, the timer brings the window in through HandleFadeTick.
        ' HandleActivated tests the same value for not being 1 and then sets full opacity
        ' directly, so only one of the two paths applies.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646360678), 0)) = 1 Then
            RefreshTimer.Enabled = True
        End If
    End Sub

    Private Sub HandleActivated(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same registry value that HandleStartup tests before enabling RefreshTimer.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646360678), 0)) <> 1 Then
            StartFade()
            Me.Opacity = 1

            ' FrmAbout is shown unless a second registry value is 1. HandleFadeTick applies the
            ' same test on the timer path.
            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353070), 0)) <> 1 Then
                FrmAbout.ShowDialog(Me)
            End If
        End If
    End Sub
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As _
                                                System.Windows.Forms.KeyEventArgs)

        ' Each Ctrl shortcut triggers an existing button spec or menu item through PerformClick,
        ' so it behaves exactly like the mouse action. Setting Handled stops further processing of
        ' the key.
        If e.Control AndAlso e.KeyCode = Keys.V Then
            ScanButtonSpec.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.P Then
            BrowseButtonSpec.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.T Then
            StopButtonSpec.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.D Then
            PrimaryMenuItem.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.S Then
            SecondaryMenuItem.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.U Then
            QuaternaryMenuItem.PerformClick()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.A Then
            QuinaryMenuItem.PerformClick()
            e.Handled = True
        ElseIf e.KeyCode = Keys.F1 Then
            PrimaryMenuItem.PerformClick()
            e.Handled = True
        ElseIf e.Alt AndAlso e.KeyCode = Keys.F4 Then
            Me.Close()
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' The close runs in a fixed order: hide the window, write the game list, cancel the workers,
    ''' stop the process thread, save the open panel, then possibly show FrmUpgrade.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Zero opacity hides the window at once while the closing work below runs.
        Me.Opacity = 0
        If Not Directory.Exists(AppState.DataDirectory) Then
            Directory.CreateDirectory(AppState.DataDirectory)
        End If

        ' Resetting the attributes to Normal clears a read-only flag that would otherwise stop the
        ' StreamWriter from overwriting the file.
        If File.Exists(AppState.AdvisersFile) Then
            File.SetAttributes(AppState.AdvisersFile, FileAttributes.Normal)
        End If
        ' False overwrites rather than appends. Encoding.Default is the system's default code
        ' page.
        Dim Writefile As New StreamWriter(AppState.AdvisersFile, False, System.Text.Encoding.Default)
        ' The file gets two fixed header lines, then one line per GameCollection entry: the
        ' entry's ToString followed by a fixed resource suffix. HandleEditorClick hands this same
        ' file to FrmEditor.
        Writefile.WriteLine(EmbeddedResourceText.GetString(-646348913))
        Writefile.WriteLine(EmbeddedResourceText.GetString(-646348821))
        For i As Integer = 0 To GameCollection.Count - 1
            Writefile.WriteLine(GameCollection(i).ToString & EmbeddedResourceText.GetString(-646349073))
        Next
        Writefile.Close()

        ' CancelAsync only sets CancellationPending, which the worker's own code has to check. The
        ' workers may therefore still be running when this handler returns.
        If MainWorker.IsBusy Then
            MainWorker.CancelAsync()
        End If

        If LoadWorker.IsBusy Then
            LoadWorker.CancelAsync()
        End If

        'Si le thread est toujours vivant
        If Process_Manager.IsAlive() Then
            'On l'arrete
            Process_Manager.Abort()
        End If

        ' Maps the open panel to a number: 0 for the first through 4 for the fifth. If no header
        ' is marked open, nothing is written and the previously stored value remains.
        If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 0, RegistryValueKind.DWord)
        ElseIf ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 1, RegistryValueKind.DWord)
        ElseIf ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 2, RegistryValueKind.DWord)
        ElseIf FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 3, RegistryValueKind.DWord)
        ElseIf ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353045), 4, RegistryValueKind.DWord)
        End If

        ' MinimumSize.Width is above 0 unless a command-line switch shrank the form. So FrmUpgrade
        ' is offered only on a normal close, and only while its registry flag is not 1.
        If Me.MinimumSize.Width > 0 Then 'Verif si on doit afficher le questionnaire de fermeture
            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646352978), 0)) <> 1 Then
                FrmUpgrade.ShowDialog(Me)
            End If
        End If
    End Sub
    Private Sub HandleFadeTick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each tick adds 0.2 to Opacity. The tick that finds it at 1.0 takes the Else branch.
        If Me.Opacity < 1.0 Then
            Me.Opacity += 0.2
        Else
            ' The timer is disabled before FrmAbout is shown. A WinForms timer keeps ticking
            ' during a modal dialog, and this stops later ticks from running StartFade or opening
            ' the dialog again.
            RefreshTimer.Enabled = False
            StartFade()
            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353070), 0)) <> 1 Then
                FrmAbout.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub HandleCreateProfileClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The create-profile dialog is shown modally. The command-line switch at startup opens the
        ' same form on its own.
        FrmCProfile.ShowDialog(Me)
    End Sub

    Private Sub HandleEditorClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Until the first close writes it, the game-list file does not exist: the editor opens empty.
        If Not File.Exists(AppState.AdvisersFile) Then File.Create(AppState.AdvisersFile).Close()
        FrmEditor.FilePath = AppState.AdvisersFile
        FrmEditor.ShowDialog(Me)
        ' A save rebuilt GameCollection and cleared FileList.
        ShowGameCollection()
    End Sub

    Private Sub HandleGamesClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no game selected, Play and Defrag act on the first game of the list; Remove does nothing.
        FrmGames.LstGames.SelectedIndices.Clear()
        FrmGames.ShowDialog(Me)
        ' Runs after FrmGames closes, so changes made in the dialog are merged in only once it is
        ' dismissed.
        MergeGameCollection()
    End Sub

    Private Sub HandleAboutClick(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmAbout.ShowDialog(Me)
    End Sub

    Private Sub HandleHelpClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The help file path is the startup folder joined to a resource name. If the file exists,
        ' it opens at a fixed topic; otherwise an error box is shown.
        If File.Exists(Application.StartupPath & EmbeddedResourceText.GetString(-646360595)) Then
            Help.ShowHelp(Me, Application.StartupPath & EmbeddedResourceText.GetString(-646360595), HelpNavigator.Topic, EmbeddedResourceText.GetString(-646360579))
        Else
            MessageBox.Show(EmbeddedResourceText.GetString(-646360625), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub

    Private Sub HandleOpenProcessClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A Win32Exception from Process.Start is ignored without any message.
        ' HandleOpenStartupFileClick reports the same failure to the user.
        Try
            Process.Start(EmbeddedResourceText.GetString(-646360911))
        Catch ex As Win32Exception
            Return
        End Try
    End Sub

    Private Sub HandleUpgradeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmUpgrade.ShowDialog(Me)
    End Sub

    Private Sub HandleOpenStartupFileClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The target is a file in the application's startup folder, opened through the shell
            ' by Process.Start.
            Process.Start(Application.StartupPath + EmbeddedResourceText.GetString(-646352961))
        Catch ex As Win32Exception
            MessageBox.Show(EmbeddedResourceText.GetString(-646353002), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End Try
    End Sub

    Private Sub HandleAdviserClick(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmAdviser.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Clicking the first header while it is open advances to the second panel. Otherwise the open
    ''' panel is closed and the first one opens. The ElseIf chain closes only the first open panel
    ''' it finds, so it depends on at most one panel being open at a time. SelectFifthPanel wraps
    ''' back to this panel.
    ''' </summary>
    Private Sub SelectFirstPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            CollapsePanelOne()
            ExpandPanelTwo()
        Else
            If ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelTwo()
            ElseIf ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelThree()
            ElseIf FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFour()
            ElseIf ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFive()
            End If

            ' This panel has no expand helper of its own, so its height and Type are set inline
            ' here and in SelectFifthPanel.
            TopHeaderGroup2.Size = New Size(Me.TopHeaderGroup2.Size.Width, 265)
            TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        End If
    End Sub

    Private Sub SelectSecondPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as SelectFirstPanel: an open second panel hands over to the third;
        ' otherwise the open panel closes and the second opens.
        If ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            CollapsePanelTwo()
            ExpandPanelThree()
        Else
            If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelOne()
            ElseIf ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelThree()
            ElseIf FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFour()
            ElseIf ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFive()
            End If
            ExpandPanelTwo()
        End If

    End Sub

    Private Sub SelectThirdPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An open third panel hands over to the fourth, which is opened inline with its 265 height
        ' and RibbonMinimize Type, just as SelectFourthPanel's Else branch does.
        If ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            CollapsePanelThree()
            FooterHeaderGroup.Size = New Size(Me.FooterHeaderGroup.Size.Width, 265)
            FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelOne()
            ElseIf ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelTwo()
            ElseIf FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFour()
            ElseIf ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFive()
            End If
            ExpandPanelThree()
        End If

    End Sub

    Private Sub SelectFourthPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An open fourth panel hands over to the fifth (StatusHeaderGroup with ScanHeaderSpec).
        ' The fifth panel's open state is also set inline here and in SelectFifthPanel.
        If FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            CollapsePanelFour()
            StatusHeaderGroup.Size = New Size(Me.StatusHeaderGroup.Size.Width, 265)
            ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelOne()
            ElseIf ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelTwo()
            ElseIf ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelThree()
            ElseIf ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFive()
            End If
            FooterHeaderGroup.Size = New Size(Me.FooterHeaderGroup.Size.Width, 265)
            FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        End If

    End Sub

    Private Sub SelectFifthPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An open fifth panel wraps around to the first, which completes the cycle one to five and
        ' back to one.
        If ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            CollapsePanelFive()
            TopHeaderGroup2.Size = New Size(Me.TopHeaderGroup2.Size.Width, 265)
            TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            If TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelOne()
            ElseIf ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelTwo()
            ElseIf ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelThree()
            ElseIf FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize Then
                CollapsePanelFour()
            End If
            StatusHeaderGroup.Size = New Size(Me.StatusHeaderGroup.Size.Width, 265)
            ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
        End If

    End Sub

    ''' <summary>
    ''' The first panel is TopHeaderGroup2 with TopButtonSpec; the second is TopHeaderGroup with
    ''' ViewHeaderSpec.
    ''' </summary>
    Private Sub CollapsePanelOne()

        ' 28 is the collapsed, header-only height. Every open panel is set to 265 instead.
        TopHeaderGroup2.Size = New Size(Me.TopHeaderGroup2.Size.Width, 28)
        TopButtonSpec.Type = PaletteButtonSpecStyle.RibbonExpand

    End Sub


    Private Sub ExpandPanelTwo()
        ' Opening sets the height, shows the header buttons and marks ViewHeaderSpec as
        ' RibbonMinimize. HandleFormClosing then records this panel as 1.
        TopHeaderGroup.Size = New Size(Me.TopHeaderGroup.Size.Width, 265)

        ' These buttons are visible only while their panel is open. CollapsePanelTwo
        ' must hide the same set.
        ExitHeaderSpec.Visible = True
        ToolHeaderSpec.Visible = True
        OpenHeaderSpec.Visible = True
        SaveHeaderSpec.Visible = True
        HelpHeaderSpec.Visible = True
        SettingsHeaderSpec.Visible = True

        ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
    End Sub

    Private Sub CollapsePanelTwo()
        TopHeaderGroup.Size = New Size(Me.TopHeaderGroup.Size.Width, 28)
        ExitHeaderSpec.Visible = False
        ToolHeaderSpec.Visible = False
        OpenHeaderSpec.Visible = False
        SaveHeaderSpec.Visible = False
        HelpHeaderSpec.Visible = False
        SettingsHeaderSpec.Visible = False
        ' RibbonExpand marks this panel as closed for every Select handler and for the value saved
        ' at close.
        ViewHeaderSpec.Type = PaletteButtonSpecStyle.RibbonExpand
    End Sub

    Private Sub ExpandPanelThree()
        BodyHeaderGroup.Size = New Size(Me.BodyHeaderGroup.Size.Width, 265)

        ' This set must match the one CollapsePanelThree hides.
        BodyButtonSpec.Visible = True
        CancelButtonSpec.Visible = True
        ActionButtonSpec.Visible = True
        CloseButtonSpec.Visible = True


        ' HandleFormClosing saves 2 for this panel while ApplyButtonSpec holds RibbonMinimize.
        ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonMinimize
    End Sub

    Private Sub CollapsePanelThree()
        BodyHeaderGroup.Size = New Size(Me.BodyHeaderGroup.Size.Width, 28)

        BodyButtonSpec.Visible = False
        CancelButtonSpec.Visible = False
        ActionButtonSpec.Visible = False
        CloseButtonSpec.Visible = False

        ApplyButtonSpec.Type = PaletteButtonSpecStyle.RibbonExpand
    End Sub

    Private Sub CollapsePanelFour()
        ' Unlike panels two and three, this panel has no header buttons to hide, so collapsing it
        ' only changes the height and the Type.
        FooterHeaderGroup.Size = New Size(Me.FooterHeaderGroup.Size.Width, 28)

        FooterButtonSpec.Type = PaletteButtonSpecStyle.RibbonExpand
    End Sub

End Class
