' Keeps a list of game executables in GamesFile, a single string of paths each ended by ';', and
' shows them in LstGames with the folder name as the item text and the full path in SubItems(1).
' UpdateGamesList is the one place that reads the file into the list, creating it from
' DefaultGamesFile when absent; add and delete rewrite the file first and then call it, so the
' list is rebuilt from disk rather than edited in place. Launch, defragment and delete all take
' the last index in SelectedIndices as their target and read its path back from SubItems(1).
' Defragmentation runs BTDefrag.exe on a BackgroundWorker while the default FrmProgress instance
' is shown modally, and the two check boxes mirror gcSettings.AutoGM and AutoExit and save on each
' change.
Imports System.IO
Imports SyroDex.Storage
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.ComponentModel
Partial Public Class FrmGames
    ''' <summary>
    ''' DestroyIcon, SendMessage and SHGetFileInfo use the ANSI entry points, so paths go through
    ''' the ANSI code page; SHGetFileInfo's path is passed as a plain ANSI string, which may be
    ''' Nothing (Mono can't pass Nothing as VB's by-reference string).
    ''' </summary>
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal HIcon As IntPtr) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As IntPtr) As Integer
    Private Declare Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfoA" (<MarshalAs(UnmanagedType.LPStr)> ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As FrmMain.ShellFileInfo, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    ''' <summary>
    ''' Holds the system image list handles fetched in Games_Load: slot 0 for large icons and slot 1
    ''' for small icons; the array has three slots but only 0 and 1 are filled.
    ''' </summary>
    Private iIcon(2) As IntPtr
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Games_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FI As FrmMain.ShellFileInfo
        Dim Int As Integer
        For Int = 0 To 1
            ' &H4000 is SHGFI_SYSICONINDEX, so the call returns the system image list handle
            ' rather than an icon; on the second pass Int = 1 adds SHGFI_SMALLICON, giving the
            ' small-icon list.
            iIcon(Int) = SHGetFileInfo(Nothing, 0, FI, Marshal.SizeOf(FI), &H4000 Or Int)
            ' &H1003 is LVM_SETIMAGELIST, and wParam Int chooses the slot (0 normal, 1 small), so
            ' the IconIndex values set in UpdateGamesList resolve in either view.
            SendMessage(Me.LstGames.Handle, &H1003, Int, iIcon(Int))
        Next Int

        ' The image lists must be attached before UpdateGamesList assigns ImageIndex values taken
        ' from the system list.
        UpdateGamesList()

        ' CheckedChanged fires only when Checked actually changes, so CheckAutoGM and
        ' CheckAutoExit run, and save settings, during load only if the stored value differs from
        ' the box's initial state.
        If gcSettings.AutoGM = True Then
            Me.ChkAutoGM.Checked = True
        Else
            Me.ChkAutoGM.Checked = False
        End If

        If gcSettings.AutoExit = True Then
            Me.ChkAutoExit.Checked = True
        Else
            Me.ChkAutoExit.Checked = False
        End If

    End Sub

    Private Sub Games_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' The help file is looked up beside the executable, and the topic opened is the one
            ' named by MsgLong.
            If File.Exists(Application.StartupPath & "\Syrodex.chm") Then
                Help.ShowHelp(Me, Application.StartupPath & "\Syrodex.chm", HelpNavigator.Topic, MsgLong)
            Else
                MessageBox.Show(ErrNoHelpFile, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Marking the key handled stops F1 and Delete from being processed again by the
            ' focused control.
            e.Handled = True
        ElseIf e.KeyCode = Keys.Delete Then
            Me.BtnDelete.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub Games_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        If File.Exists(Application.StartupPath & "\Syrodex.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\Syrodex.chm", HelpNavigator.Topic, MsgLong)
        Else
            MessageBox.Show(ErrNoHelpFile, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub LstGames_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstGames.ItemActivate
        ' Activation (double-click or Enter on an item) goes through BtnLaunch, so AutoGM and
        ' AutoExit apply the same way as a button press.
        Me.BtnLaunch.PerformClick()
    End Sub

    Private Sub CheckAutoGM(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAutoGM.CheckedChanged
        If Me.ChkAutoGM.Checked Then
            gcSettings.AutoGM = True
        Else
            gcSettings.AutoGM = False
        End If
        ' Each toggle is written out at once rather than when the form closes.
        gcSettings.Save()
    End Sub

    Private Sub CheckAutoExit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAutoExit.CheckedChanged
        If Me.ChkAutoExit.Checked Then
            gcSettings.AutoExit = True
        Else
            gcSettings.AutoExit = False
        End If
        gcSettings.Save()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' On a form shown modally, setting DialogResult closes it and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub
    ''' <summary>
    ''' The games file is one string of entries each ended by ';'; entries with the "exe=" prefix are
    ''' not listed, so new entries are appended as the bare path.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If Me.FileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim arr() As String
            ' A missing games file is first created with DefaultGamesFile, as UpdateGamesList
            ' does, so the duplicate check always has a file to read.
            If Not File.Exists(GamesFile) Then
                If Not Directory.Exists(WorkingPath) Then Directory.CreateDirectory(WorkingPath)
                Dim gFile2 As StreamWriter = New StreamWriter(GamesFile, False)
                gFile2.Write(DefaultGamesFile)
                gFile2.Close()
            End If

            Dim gFile3 As StreamReader = New StreamReader(GamesFile)
            Dim gFileS3 As String = gFile3.ReadToEnd().Trim()
            arr = gFileS3.Split(";"c)
            gFile3.Close()
            Dim GMVc As Integer
            For GMVc = 0 To UBound(arr)
                ' The comparison is case-insensitive on each trimmed entry: with "C:\G\a.exe;" in
                ' the file, choosing c:\g\A.EXE matches and aborts. "exe=" entries keep their
                ' prefix, so they never match a bare path.
                If arr(GMVc).Trim().ToLower() = Me.FileDlg.FileName.ToLower Then
                    MessageBox.Show(ErrDuplicateGame, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next GMVc
            ' Adding this program's own executable is refused after the duplicate check.
            If Me.FileDlg.FileName.ToLower() = Application.ExecutablePath.ToLower() Then
                MessageBox.Show(ErrAddGameSyroDex, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim GMFI As New FileInfo(GamesFile)
            ' Resetting the attributes to Normal clears read-only, which would otherwise make
            ' opening the file for writing throw.
            GMFI.Attributes = FileAttributes.Normal
            Dim gFile As StreamWriter = New StreamWriter(GamesFile, True)
            ' Opening in append mode and writing the path plus ';' keeps every entry ended by the
            ' separator that Split relies on.
            gFile.Write(Me.FileDlg.FileName & ";")
            gFile.Close()
            UpdateGamesList()
        End If

    End Sub
    Private Sub BtnLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLaunch.Click
        Dim arLi As Integer
        Dim ItemSel As Integer
        ' Only the last selected index survives the loop, so with several games selected the last
        ' one is launched.
        For ItemSel = 0 To Me.LstGames.SelectedIndices.Count - 1
            arLi = Me.LstGames.SelectedIndices.Item(ItemSel)
        Next ItemSel
        ' The main window's PLAY button is clicked only when game mode is not running.
        If gcSettings.AutoGM = True Then
            If AppState.CheckRun() = False Then
                FrmMain.StartButton.PerformClick()
            End If
        End If
        ' The working directory is set to the game's own folder, so relative paths the game opens
        ' resolve there.
        Dim ExecDir As String = Path.GetDirectoryName(Me.LstGames.Items(arLi).SubItems(1).Text)
        Try
            Dim myProcess As New Process()
            myProcess.StartInfo.WorkingDirectory = ExecDir
            myProcess.StartInfo.FileName = Me.LstGames.Items(arLi).SubItems(1).Text
            ' With UseShellExecute set, the path is opened through the shell, and Maximized is
            ' passed to the started program as its initial window state.
            myProcess.StartInfo.UseShellExecute = True
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            myProcess.Start()
            ' Close frees this Process object's resources; it does not end the game.
            myProcess.Close()
        Catch ex As Exception
            MessageBox.Show(ErrLaunchGame, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        If gcSettings.AutoExit = True Then
            ' When AutoExit is on and FrmMain's Opacity is non-zero, the whole application exits;
            ' otherwise only this form closes.
            If FrmMain.Opacity <> 0 Then
                Application.Exit()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BtnDefrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefrag.Click
        Dim arLi As Integer
        Dim ItemSel As Integer
        For ItemSel = 0 To Me.LstGames.SelectedIndices.Count - 1
            arLi = Me.LstGames.SelectedIndices.Item(ItemSel)
        Next ItemSel
        ' The folder to defragment comes from the selected game's path and is checked, along with
        ' the tool, before any registry write or dialog.
        Dim ExecDir As String = Path.GetDirectoryName(Me.LstGames.Items(arLi).SubItems(1).Text)
        If Not Directory.Exists(ExecDir) Then
            MessageBox.Show(ErrNoParentDir, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not File.Exists(Application.StartupPath & "\Tools\BTDefrag.exe") Then
            MessageBox.Show(ErrNoDefragger, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Writes the DWORD value 1 to FilterAdministratorToken under RegUACRoot each time a defrag
        ' passes both checks.
        My.Computer.Registry.SetValue(RegUACRoot, "FilterAdministratorToken", 1, RegistryValueKind.DWord)
        ' FrmProgress is a shared default instance, so every property it shows is reset here on
        ' each use.
        FrmProgress.Tag = "GamesDefrag"
        FrmProgress.Size = New Size(360, 145)
        FrmProgress.Text = " Progress"
        Try
            ' The Bitmap constructor throws ArgumentException when the image file is missing or
            ' unreadable, and the picture is then left empty.
            FrmProgress.QuitPic.Image = New Bitmap(Application.StartupPath & "\Resources\Progress.gif")
        Catch ex As ArgumentException
            FrmProgress.QuitPic.Image = Nothing
        End Try
        FrmProgress.LblProgress.Text = " Defragmenting game files..."
        ' Marquee style is used because the tool reports no progress, so the bar only shows
        ' activity.
        FrmProgress.PBProgress.Style = ProgressBarStyle.Marquee
        FrmProgress.PBProgress.Value = 0
        FrmProgress.BtnCancel.Enabled = False
        ' RunWorkerAsync starts first, then ShowDialog blocks here until the progress form closes;
        ' the worker cannot close it, so DefragCompleted re-enables Cancel to let the user do it.
        Dim BGWThrd As New BackgroundWorker
        AddHandler BGWThrd.DoWork, AddressOf DefragGameFolder
        AddHandler BGWThrd.RunWorkerCompleted, AddressOf DefragCompleted
        BGWThrd.RunWorkerAsync()
        FrmProgress.ShowDialog(Me)
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Only a selected game is removed; with none selected the index would point at the first.
        If Me.LstGames.SelectedIndices.Count = 0 Then Exit Sub
        Dim arLi As Integer
        Dim ItemSel As Integer
        For ItemSel = 0 To Me.LstGames.SelectedIndices.Count - 1
            arLi = Me.LstGames.SelectedIndices.Item(ItemSel)
        Next ItemSel
        If Not File.Exists(GamesFile) Then
            If Not Directory.Exists(WorkingPath) Then Directory.CreateDirectory(WorkingPath)
            Dim GmIsw As New StreamWriter(GamesFile, False)
            GmIsw.Write(DefaultGamesFile)
            GmIsw.Close()
        End If
        Dim GmIsr As New StreamReader(GamesFile)
        Dim GameName As String = GmIsr.ReadToEnd()
        GmIsr.Close()
        ' Replace removes every exact, case-sensitive occurrence of the path plus ';'. For
        ' example, "C:\a.exe;C:\b.exe;" minus C:\b.exe leaves "C:\a.exe;".
        Dim GmName As String = GameName.Replace(Me.LstGames.Items(arLi).SubItems(1).Text & ";", String.Empty)
        Dim GmInfo As New FileInfo(GamesFile)
        ' The attributes are cleared so the overwrite below can open a read-only file.
        GmInfo.Attributes = FileAttributes.Normal
        ' Opening with append False replaces the whole file with the filtered string.
        Dim GmsW As New StreamWriter(GamesFile, False)
        GmsW.Write(GmName)
        GmsW.Close()
        UpdateGamesList()
    End Sub

    Private Sub VisMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmVisEffects.Click
        Try
            ' Before major version 6, the System Properties applet is opened instead of
            ' SystemPropertiesPerformance.exe.
            If Environment.OSVersion.Version.Major < 6 Then
                Process.Start(WinDir & "\System32\sysdm.cpl")
                Exit Sub
            End If
            Process.Start(WinDir & "\System32\SystemPropertiesPerformance.exe")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub DisplayMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmDisplay.Click
        Try
            Process.Start(WinDir & "\System32\desk.cpl")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub KeybdMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmKeyboard.Click
        Try
            ' Shell is called without waiting (Wait False, timeout -1) and can fail with
            ' exceptions other than Win32Exception, so every exception is caught here.
            Shell("control.exe keyboard", AppWinStyle.MinimizedFocus, False, -1)
        Catch ex As Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub MouseMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmMouse.Click
        Try
            Process.Start(WinDir & "\System32\main.cpl")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub StartMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmStartup.Click
        Try
            Process.Start(WinDir & "\System32\msconfig.exe")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub PerfMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmPerformance.Click
        Try
            Process.Start(WinDir & "\System32\perfmon.exe")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub PowerMnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmPower.Click
        Try
            Process.Start(WinDir & "\System32\powercfg.cpl")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub GCMnuItm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmGameCntrl.Click
        Try
            Process.Start(WinDir & "\System32\joy.cpl")
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("The selected settings could not be opened.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub UpdateGamesList()
        Dim arr() As String
        Dim GFI As FrmMain.ShellFileInfo
        ' The struct size is computed once and reused for every SHGetFileInfo call in the loop.
        Dim GfiSize As Integer = Marshal.SizeOf(GFI)
        ' The icon flag also makes SHGetFileInfo fill iIcon, the file's index in the system image
        ' list used below, and create an icon, which is destroyed once the index is read.
        Dim uFlags As Integer = &H100
        If Not File.Exists(GamesFile) Then
            If Not Directory.Exists(WorkingPath) Then Directory.CreateDirectory(WorkingPath)
            Dim gFile2 As StreamWriter = New StreamWriter(GamesFile, False)
            gFile2.Write(DefaultGamesFile)
            gFile2.Close()
        End If
        Dim gFile3 As StreamReader = New StreamReader(GamesFile)
        Dim gFileS3 As String = gFile3.ReadToEnd().Trim()
        arr = gFileS3.Split(";"c)
        gFile3.Close()
        ' The list is cleared so that a rebuild after add or delete does not duplicate rows.
        Me.LstGames.Items.Clear()
        Me.LstGames.SuspendLayout()
        Dim GMVc As Integer
        For GMVc = 0 To UBound(arr)
            ' Entries with the "exe=" prefix, empty pieces (Split leaves an empty last element
            ' after the trailing ';'), and paths whose file no longer exists are skipped. Skipped
            ' entries stay in the file.
            If Not arr(GMVc).Trim().StartsWith("exe=") Then
                If arr(GMVc).Trim() <> String.Empty Then
                    If (File.Exists(arr(GMVc).Trim())) Then
                        Dim szPath As String = arr(GMVc).Trim()
                        ' Passing the real path fills GFI.IconIndex with the file's position in
                        ' the system image list attached in Games_Load.
                        SHGetFileInfo(szPath, 0, GFI, GfiSize, uFlags)
                        DestroyIcon(GFI.IconHandle)
                        Dim ExDir As String = Path.GetDirectoryName(arr(GMVc).Trim())
                        Dim DIrInfo As New DirectoryInfo(ExDir)
                        Dim LsVitm As New ListViewItem
                        ' DirectoryInfo.Name gives the last folder in the path: for
                        ' C:\Games\Foo\foo.exe the item text is "Foo".
                        LsVitm.Text = DIrInfo.Name
                        LsVitm.SubItems.Add(arr(GMVc).Trim())
                        LsVitm.ImageIndex = GFI.IconIndex
                        Me.LstGames.Items.Add(LsVitm)
                    End If
                End If
            End If
        Next GMVc
        Me.LstGames.ResumeLayout()
        ' These four buttons are enabled only when at least one game is listed.
        If Me.LstGames.Items.Count <> 0 Then
            Me.BtnLaunch.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
            Me.BtnDefrag.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
            Me.BtnCheats.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
            Me.BtnDelete.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
        Else
            Me.BtnLaunch.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
            Me.BtnDefrag.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
            Me.BtnCheats.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
            Me.BtnDelete.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        End If
    End Sub
    ''' <summary>
    ''' Runs on the BackgroundWorker thread and reads the selection, on the UI thread, the same way
    ''' as the click handlers, so it defragments the folder of the last selected game.
    ''' </summary>
    Private Sub DefragGameFolder()
        Dim arLi2 As Integer
        Dim ItemSel2 As Integer
        Dim ExecDir2 As String = Nothing
        ' Invoke runs the lambda on the UI thread and waits for it, so ListView access happens on
        ' its own thread and ExecDir2 is set before the tool starts.
        Me.Invoke(Sub()
                      For ItemSel2 = 0 To Me.LstGames.SelectedIndices.Count - 1
                          arLi2 = Me.LstGames.SelectedIndices.Item(ItemSel2)
                      Next ItemSel2
                      ExecDir2 = Path.GetDirectoryName(Me.LstGames.Items(arLi2).SubItems(1).Text)
                  End Sub)
        Try
            Dim process2 As New Process()
            process2.StartInfo.FileName = Application.StartupPath & "\Tools\BTDefrag.exe"
            ' The arguments are the word defrag followed by ExecDir2 wrapped in CmdDouble on both
            ' sides.
            process2.StartInfo.Arguments = " defrag " & CmdDouble & ExecDir2 & CmdDouble
            process2.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            process2.Start()
            ' WaitForExit blocks only the worker thread, so RunWorkerCompleted cannot fire until
            ' the tool has finished.
            process2.WaitForExit()
            process2.Close()
        Catch ex As System.ComponentModel.Win32Exception
            ' This message box is raised from the worker thread, not the UI thread.
            MessageBox.Show(ErrNoDefragger, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Thread.Sleep holds the worker for DefragSleep milliseconds after the tool exits, which
        ' delays DefragCompleted by the same amount.
        Thread.Sleep(DefragSleep)
    End Sub
    ''' <summary>
    ''' Runs as the RunWorkerCompleted handler, raised on the UI thread because the worker was
    ''' started there. VB's relaxed delegate conversion lets this parameterless Shared sub, and
    ''' DefragGameFolder, serve as event handlers.
    ''' </summary>
    Private Shared Sub DefragCompleted()
        FrmProgress.Text = " Progress"
        Try
            FrmProgress.QuitPic.Image = New Bitmap(Application.StartupPath & "\Resources\Iconquit.gif")
        Catch ex As ArgumentException
            FrmProgress.QuitPic.Image = Nothing
        End Try
        FrmProgress.LblProgress.Text = " Defragmentation process completed."
        FrmProgress.PBProgress.Style = ProgressBarStyle.Blocks
        ' Blocks style with Value 100 shows a full bar at the default Maximum of 100.
        FrmProgress.PBProgress.Value = 100
        FrmProgress.BtnCancel.Enabled = True
    End Sub
End Class
