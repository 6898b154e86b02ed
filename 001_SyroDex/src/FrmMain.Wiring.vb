Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit
Imports SyroDex.My.ModuleProgram

''' <summary>
''' The main window's constructor, which builds the designer layout and joins each handler to its
''' control, and the members that the other parts of FrmMain call.
''' </summary>
Partial Public Class FrmMain

    Private components As IContainer

    ''' <summary>The game list that closing writes to the game-list file and FileList shows.</summary>
    Friend GameCollection As New List(Of String)

    ''' <summary>The profiles under GAME_REGISTRY, which the create-profile dialog checks a new name against.</summary>
    Friend CboProfiles As New ComboBox()

    Private Process_Manager As New Threading.Thread(AddressOf GC.Collect)

    Public Sub New()
        InitializeComponents()

        AddHandler Load, AddressOf HandleStartup
        AddHandler Activated, AddressOf HandleActivated
        AddHandler KeyDown, AddressOf HandleKeyDown
        AddHandler FormClosing, AddressOf HandleFormClosing
        AddHandler RefreshTimer.Tick, AddressOf HandleFadeTick

        AddHandler TopButtonSpec.Click, AddressOf SelectFirstPanel
        AddHandler ViewHeaderSpec.Click, AddressOf SelectSecondPanel
        AddHandler ApplyButtonSpec.Click, AddressOf SelectThirdPanel
        AddHandler FooterButtonSpec.Click, AddressOf SelectFourthPanel
        AddHandler ScanHeaderSpec.Click, AddressOf SelectFifthPanel

        AddHandler HelpButtonSpec.Click, AddressOf BrowseFolder
        AddHandler RunButton.Click, AddressOf ApplyInstallPath
        AddHandler StartButton.Click, AddressOf StartBackgroundWork

        AddHandler StopButton.Click, AddressOf LaunchTool
        AddHandler NextButton.Click, AddressOf OpenManual
        AddHandler PauseButton.Click, AddressOf OpenSupportPage
        AddHandler CancelButton.Click, AddressOf OpenForum
        AddHandler PlayButton.Click, AddressOf OpenSystemFolder
        AddHandler ResetButton.Click, AddressOf OpenDonatePage
        AddHandler BackButton.Click, AddressOf OpenContactPage
        AddHandler ConfirmButton.Click, AddressOf OpenUpdatesPage

        AddHandler ExitSpec.Click, AddressOf HandleCreateProfileClick
        AddHandler SecondaryMenuItem.Click, AddressOf HandleEditorClick
        AddHandler StopButtonSpec.Click, AddressOf HandleGamesClick
        AddHandler ScanButtonSpec.Click, AddressOf HandleAboutClick
        AddHandler QuinaryMenuItem.Click, AddressOf HandleUpgradeClick
        AddHandler BrowseButtonSpec.Click, AddressOf HandleAdviserClick
        AddHandler PrimaryMenuItem.Click, AddressOf HandleHelpClick
        AddHandler TertiaryMenuItem.Click, AddressOf HandleOpenProcessClick
        AddHandler QuaternaryMenuItem.Click, AddressOf HandleOpenStartupFileClick

        AddHandler ScanWorker.DoWork, AddressOf ScanWorker_DoWork
        AddHandler ScanWorker.ProgressChanged, AddressOf ScanWorker_ProgressChanged
        AddHandler ScanWorker.RunWorkerCompleted, AddressOf ScanWorker_RunWorkerCompleted

        For Each Profile As String In Registry.CurrentUser.CreateSubKey(GAME_REGISTRY).GetSubKeyNames()
            CboProfiles.Items.Add(Profile)
        Next

        ' The game-list file holds two header lines, then one entry per line ended by the entry
        ' separator, as HandleFormClosing writes it.
        If File.Exists(AppState.AdvisersFile) Then
            Dim Separator As String = EmbeddedResourceText.GetString(-646349073)
            Dim Lines() As String = File.ReadAllLines(AppState.AdvisersFile, System.Text.Encoding.Default)
            For i As Integer = 2 To Lines.Length - 1
                Dim Entry As String = Lines(i).Trim
                If Entry.EndsWith(Separator) Then Entry = Entry.Remove(Entry.Length - Separator.Length)
                Entry = Entry.TrimEnd(";"c).Trim
                If Entry <> String.Empty AndAlso Not Entry.StartsWith("#") Then GameCollection.Add(Entry)
            Next
        End If
        ShowGameCollection()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>The memory figure that StartBackgroundWork recorded before the run, in MB.</summary>
    Friend ReadOnly Property AvailableMemoryMb As ULong
        Get
            Return _availableMemoryMb
        End Get
    End Property

    ''' <summary>The fifth panel's twin of CollapsePanelFour.</summary>
    Private Sub CollapsePanelFive()
        StatusHeaderGroup.Size = New Size(Me.StatusHeaderGroup.Size.Width, 28)

        ScanHeaderSpec.Type = PaletteButtonSpecStyle.RibbonExpand
    End Sub

    ''' <summary>The normal window uses the designer's palette; the tool-only run uses the system one.</summary>
    Private Sub Set_Theme(ByVal UseDesignerTheme As Boolean)
        If UseDesignerTheme Then
            AppManager.GlobalPaletteMode = PaletteModeManager.Office2010Silver
        Else
            AppManager.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
        End If
    End Sub

    ''' <summary>
    ''' Ends the start-up fade: Activated fires on every return of focus, so it is detached here and
    ''' the start-up message is shown once.
    ''' </summary>
    Private Sub StartFade()
        RemoveHandler Activated, AddressOf HandleActivated
    End Sub

    ''' <summary>Adds the games that the Games dialog lists and the collection lacks.</summary>
    Private Sub MergeGameCollection()
        If File.Exists(Storage.GamesFile) Then
            For Each Entry As String In File.ReadAllText(Storage.GamesFile).Split(";"c)
                Entry = Entry.Trim
                If Entry <> String.Empty AndAlso Not Entry.StartsWith("exe=") AndAlso Not GameCollection.Contains(Entry) Then
                    GameCollection.Add(Entry)
                End If
            Next
        End If
        ShowGameCollection()
    End Sub

    Private Sub ShowGameCollection()
        FileList.Items.Clear()
        For Each Entry As String In GameCollection
            FileList.Items.Add(Path.GetFileNameWithoutExtension(Entry)).SubItems.Add(Entry)
        Next
        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' The PLAY run: goes through the running processes, adding up their memory in TotalBytes,
    ''' logging each in LogBuilder and counting in RetryCount those it cannot read.
    ''' </summary>
    Private Sub ScanWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        AppState.IsRunning = True
        AppState.TotalBytes = 0
        Dim Processes() As Process = Process.GetProcesses()
        For i As Integer = 0 To Processes.Length - 1
            If ScanWorker.CancellationPending Then
                e.Cancel = True
                Exit For
            End If
            AppState.LastIndex = i
            Try
                AppState.TotalBytes += Processes(i).WorkingSet64
                AppState.LogBuilder.AppendLine(Processes(i).ProcessName & ": " & (Processes(i).WorkingSet64 \ 1024) & " KB")
            Catch ex As Exception
                AppState.RetryCount += 1
            End Try
            ScanWorker.ReportProgress(CInt((i + 1) * 100 / Processes.Length))
        Next
        GC.Collect()
    End Sub

    Private Sub ScanWorker_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        My.Forms.FrmProgress.PBProgress.Value = e.ProgressPercentage
    End Sub

    Private Sub ScanWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        AppState.IsRunning = False
        AppState.OutputBuilder.AppendLine(CStr(CULng(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)))
        My.Forms.FrmProgress.Close()
    End Sub

End Class
