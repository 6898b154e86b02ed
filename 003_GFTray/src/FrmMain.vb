' Runs a hidden tray form that, while game mode is on, raises the foreground window's process to
' AboveNormal priority when its CPU use stays at or below a set threshold, and restores displaced
' processes to Normal. A one-second style timer tick reads registry flags and calls GetGMConfig,
' which sets WSO, WSO_Delay, Mode_WSO and NotifyBubble; the BWGMLive worker loop reads those
' fields on every pass, so setting changes apply without a restart. Priority raises are reported
' through ProgressChanged to a fade-in notice form. When the session ends, saved values from a
' file in Documents are written back and the file is deleted.
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class FrmMain

#Region "Core Variables"

    ''' <summary>
    ''' PID last handled by BWGMLive_ProgressChanged, so the same process raised again does not show
    ''' the notice a second time.
    ''' </summary>
    Private LastReportedPID As Integer
    ''' <summary>
    ''' CPU-use threshold in percent, kept between 10 and 100 by GetGMConfig; 100 makes the worker
    ''' raise the foreground process without measuring it.
    ''' </summary>
    Private WSO As Integer = 25
    ''' <summary>
    ''' Sampling interval in milliseconds, kept between 1000 and 5000 by GetGMConfig; also the
    ''' worker's sleep per pass.
    ''' </summary>
    Private WSO_Delay As Integer = 1000
    ''' <summary>
    ''' Window handles are held as Integer because GetForegroundWindow is declared to return
    ''' Integer.
    ''' </summary>
    Private ForegroundWindow As Integer
    Private LastForegroundWindow As Integer

    ''' <summary>
    ''' CPU-time samples in milliseconds taken before and after the WSO_Delay sleep in
    ''' BWGMLive_DoWork.
    ''' </summary>
    Private TotalProcessorTime As Double
    Private DisplacedProcessorTime As Double
    ''' <summary>
    ''' Filled from GetAsyncKeyState; any nonzero result converts to True.
    ''' </summary>
    Private VK_ctrl As Boolean
    Private VK_shift As Boolean
    Private VK_g As Boolean
    ''' <summary>
    ''' When True, the worker trims every process's working set once physical RAM use reaches 90
    ''' percent.
    ''' </summary>
    Private Mode_WSO As Boolean
    ''' <summary>
    ''' When True, each priority raise is reported to the UI thread so the notice form can show.
    ''' </summary>
    Private NotifyBubble As Boolean

#End Region

#Region "API Imports"
    <DllImport("user32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function GetAsyncKeyState(ByVal vKey As Integer) As Integer
    End Function

    <DllImport("user32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function GetForegroundWindow() As Integer
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    <DllImport("PowrProf.dll")>
    Private Shared Function PowerSetActiveScheme(ByVal RootPowerKey As System.IntPtr, ByRef SchemeGuid As System.Guid) As Long
    End Function
#End Region

#Region "Form Load"
    ''' <summary>
    ''' Keeps the form hidden so only the tray icon is seen, and registers the session-ending
    ''' handler that writes back saved settings.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        AddHandler Microsoft.Win32.SystemEvents.SessionEnding, AddressOf FrmMain_SessionEnding
        ' Passing -1 for both sizes asks Windows to trim this process's own working set; the same
        ' call runs whenever the tray menu closes.
        NativeMethods.SetProcessWorkingSetSize(Process.GetCurrentProcess.Handle, -1, -1)
        ' The game to wait for reaches GFTray as its start argument.
        If My.Application.CommandLineArgs.Count > 0 Then
            ' The path is stored before the worker starts because BWGameWait_DoWork reads it from
            ' NativeMethods.GamePath.
            NativeMethods.GamePath = My.Application.CommandLineArgs(0)
            BWGameWait.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Swallows Alt+F4 so the form cannot be closed by keyboard; exit goes through ItmExit_Click.
    ''' </summary>
    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then e.Handled = True
    End Sub
#End Region

#Region "ContextMenu Event Handlers"
    Private Sub NIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NIcon.DoubleClick
        Try
            Process.Start(Application.StartupPath & StringLookup.GetString(-656983197))
        Catch ex As Win32Exception
        End Try
    End Sub

    Private Sub ItmSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItmSettings.Click
        Try
            Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), StringLookup.GetString(-656983541))
        Catch ex As Win32Exception
        End Try
    End Sub

    ''' <summary>
    ''' Periodic sync of the UI and worker with the registry: updates tray text, starts or stops
    ''' BWGMLive, and turns the hotkey timer on or off.
    ''' </summary>
    Private Sub TmrUpdateSet_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrUpdateSet.Tick
        Try
            If IsGaming() Then
                ' Text is compared before assigning so an unchanged value is not rewritten on
                ' every tick.
                If Not Me.NIcon.Text = StringLookup.GetString(-656983201) Then Me.NIcon.Text = StringLookup.GetString(-656983201)
                If Not Me.ItmGameMode.Text = StringLookup.GetString(-656983364) Then Me.ItmGameMode.Text = StringLookup.GetString(-656983364)
                ' A registry flag of 1 enables priority monitoring; GetGMConfig runs first so the
                ' worker sees current WSO and WSO_Delay values.
                If CInt(My.Computer.Registry.GetValue(StringLookup.GetString(-656983407), StringLookup.GetString(-656983341), 0)) = 1 Then
                    GetGMConfig()
                    If Not BWGMLive.IsBusy Then BWGMLive.RunWorkerAsync()
                Else
                    ' Cancelling alone would leave a raised process at AboveNormal, so both the
                    ' last displaced and the current foreground process are set back to Normal;
                    ' each reset has its own Try because either process may already have exited.
                    If BWGMLive.IsBusy Then
                        BWGMLive.CancelAsync()
                        Try
                            Dim DisplacedProcess As Process = Process.GetProcessById(GetProcessPID(LastForegroundWindow))
                            If DisplacedProcess.PriorityClass <> ProcessPriorityClass.Normal Then DisplacedProcess.PriorityClass = ProcessPriorityClass.Normal
                        Catch DPREX As Exception
                        End Try

                        Try
                            Dim GameProcess As Process = Process.GetProcessById(GetProcessPID(ForegroundWindow))
                            If GameProcess.PriorityClass <> ProcessPriorityClass.Normal Then GameProcess.PriorityClass = ProcessPriorityClass.Normal
                        Catch GPREX As Exception
                        End Try
                    End If
                End If
            Else
                If Not Me.NIcon.Text = StringLookup.GetString(-656983356) Then Me.NIcon.Text = StringLookup.GetString(-656983356)
                If Not Me.ItmGameMode.Text = StringLookup.GetString(-656983141) Then Me.ItmGameMode.Text = StringLookup.GetString(-656983141)
                ' Same cleanup as above when game mode is off: stop the worker and return both
                ' tracked processes to Normal.
                If BWGMLive.IsBusy Then
                    BWGMLive.CancelAsync()
                    Try
                        Dim DisplacedProcess As Process = Process.GetProcessById(GetProcessPID(LastForegroundWindow))
                        If DisplacedProcess.PriorityClass <> ProcessPriorityClass.Normal Then DisplacedProcess.PriorityClass = ProcessPriorityClass.Normal
                    Catch DPREX As Exception
                    End Try

                    Try
                        Dim GameProcess As Process = Process.GetProcessById(GetProcessPID(ForegroundWindow))
                        If GameProcess.PriorityClass <> ProcessPriorityClass.Normal Then GameProcess.PriorityClass = ProcessPriorityClass.Normal
                    Catch GPREX As Exception
                    End Try
                End If
            End If
            ' A second registry flag decides whether TmrHotKey polls for the Ctrl+Shift+G
            ' shortcut.
            If CInt(My.Computer.Registry.GetValue(StringLookup.GetString(-656983407), StringLookup.GetString(-656983518), 0)) = 1 Then
                If Not TmrHotKey.Enabled Then
                    TmrHotKey.Enabled = True
                End If
            Else
                If TmrHotKey.Enabled Then
                    TmrHotKey.Enabled = False
                End If
            End If
        Catch EX As Exception
            'Catch Exceptions
        End Try
        ' Forces a collection on each tick, after the Process objects created above are no longer
        ' referenced.
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Polls key state rather than registering a hotkey; the launch repeats on every tick while all
    ''' three keys read as down.
    ''' </summary>
    Private Sub TmrHotKey_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrHotKey.Tick
        VK_ctrl = GetAsyncKeyState(Keys.ControlKey)
        VK_shift = GetAsyncKeyState(Keys.ShiftKey)
        VK_g = GetAsyncKeyState(Keys.G)

        If (VK_ctrl = True AndAlso VK_shift = True AndAlso VK_g = True) Then
            Try
                Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), StringLookup.GetString(-656983529))
            Catch ex As Win32Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs only when game mode is already on at start: it launches the game given on the command
    ''' line and waits for it to close.
    ''' </summary>
    Private Sub BWGameWait_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWGameWait.DoWork
        Thread.CurrentThread.Priority = ThreadPriority.BelowNormal
        If IsGaming() Then
            Dim GameProcess As New Process
            GameProcess.StartInfo.FileName = NativeMethods.GamePath
            GameProcess.StartInfo.UseShellExecute = True
            ' The working directory is set to the game's folder so relative paths inside the game
            ' resolve there.
            GameProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(NativeMethods.GamePath)
            GameProcess.Start()
            GameProcess.WaitForExit()
            ' After the game exits, a 1.5 second pause comes before the same launch that the
            ' hotkey and game-mode menu item make.
            Thread.Sleep(1500)
            Try
                Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), StringLookup.GetString(-656983529))
            Catch ex As Win32Exception
            End Try
        End If
    End Sub

    Private Sub ItmProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItmProfile.Click
        Try
            Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), "/m")
        Catch ex As Win32Exception
        End Try
    End Sub

    Private Sub ItmGameMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItmGameMode.Click
        Try
            Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), StringLookup.GetString(-656983529))
        Catch ex As Win32Exception
        End Try
    End Sub

    Private Sub ItmSyroDex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItmSyroDex.Click
        Try
            Process.Start(Application.StartupPath & StringLookup.GetString(-656983197))
        Catch ex As Win32Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stopping TmrUpdateSet first prevents a tick from restarting BWGMLive while the exit cleanup
    ''' runs.
    ''' </summary>
    Private Sub ItmExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItmExit.Click
        TmrUpdateSet.Stop()
        If IsGaming() Then
            Try
                Process.Start(Application.StartupPath & StringLookup.GetString(-656983197), StringLookup.GetString(-656983529))
            Catch ex As Exception
            End Try
        End If

        ' As in the timer tick, cancelling is followed by resetting both tracked processes to
        ' Normal so none stays raised after exit.
        If BWGMLive.IsBusy Then
            BWGMLive.CancelAsync()
            Try
                Dim DisplacedProcess As Process = Process.GetProcessById(GetProcessPID(LastForegroundWindow))
                If DisplacedProcess.PriorityClass <> ProcessPriorityClass.Normal Then DisplacedProcess.PriorityClass = ProcessPriorityClass.Normal
            Catch DPREX As Exception
            End Try
            Try
                Dim GameProcess As Process = Process.GetProcessById(GetProcessPID(ForegroundWindow))
                If GameProcess.PriorityClass <> ProcessPriorityClass.Normal Then GameProcess.PriorityClass = ProcessPriorityClass.Normal
            Catch GPREX As Exception
            End Try
        End If
        ' Hiding the icon before closing removes it from the notification area at once.
        NIcon.Visible = False
        Me.Close()
    End Sub

    Private Sub MnuMain_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles MnuMain.Closing
        NativeMethods.SetProcessWorkingSetSize(Process.GetCurrentProcess.Handle, -1, -1)
    End Sub
#End Region

#Region "Process Priority Monitoring"

    ''' <summary>
    ''' Background loop that runs until cancelled, measuring the foreground process and setting its
    ''' priority class each pass.
    ''' </summary>
    Private Sub BWGMLive_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWGMLive.DoWork
        Thread.CurrentThread.Priority = ThreadPriority.BelowNormal
        Control.CheckForIllegalCrossThreadCalls = False
        ' Total RAM is read once; available RAM is read on each pass.
        Dim totalRAM As ULong = My.Computer.Info.TotalPhysicalMemory
        Do Until BWGMLive.CancellationPending
            If Mode_WSO Then
                Dim availableRAM As ULong = My.Computer.Info.AvailablePhysicalMemory
                Dim usedRAM As ULong = totalRAM - availableRAM
                ' ULong division yields a Double that is rounded into the Integer; for example 15
                ' of 16 GB used gives 93.75, stored as 94, which triggers WS_Optimizer.
                Dim RamUsage As Integer = usedRAM / totalRAM * 100
                If RamUsage >= 90 Then
                    WS_Optimizer()
                End If
            End If
            ForegroundWindow = GetForegroundWindow()
            ' The foreground process is looked up again on each pass, so a window change is seen
            ' within one WSO_Delay.
            Dim WorkingSetProcess As Process = Process.GetProcessById(GetProcessPID(ForegroundWindow))
            ' The tray process is skipped, and LastForegroundWindow is not updated for it, so
            ' focus on the tray does not displace the game.
            If WorkingSetProcess.Id <> Process.GetCurrentProcess.Id Then
                ' When the foreground window changes, the previous window's process is put back
                ' to Normal.
                If ForegroundWindow <> LastForegroundWindow Then
                    Try
                        Dim DisplacedProcess As Process = Process.GetProcessById(GetProcessPID(LastForegroundWindow))
                        If DisplacedProcess.PriorityClass <> ProcessPriorityClass.Normal Then DisplacedProcess.PriorityClass = ProcessPriorityClass.Normal
                    Catch DPREX As Exception
                        'Process has previously exited
                    End Try
                End If
                ' At the top threshold, measuring is skipped: the process is raised and the loop
                ' just waits WSO_Delay.
                If WSO = 100 Then
                    Try
                        If WorkingSetProcess.PriorityClass <> ProcessPriorityClass.AboveNormal Then
                            WorkingSetProcess.PriorityClass = ProcessPriorityClass.AboveNormal
                            If NotifyBubble Then BWGMLive.ReportProgress(0, WorkingSetProcess.Id)
                        End If
                    Catch WSPAN As Exception
                        'Do Nothing
                    End Try
                    Thread.Sleep(WSO_Delay)
                Else
                    Try
                        ' CPU use is found by sampling total processor time before and after
                        ' sleeping WSO_Delay milliseconds.
                        DisplacedProcessorTime = WorkingSetProcess.TotalProcessorTime.TotalMilliseconds
                        Thread.Sleep(WSO_Delay)
                        ' Exits before acting on a sample if cancellation arrived during the
                        ' sleep, so no priority is raised after the UI has reset it.
                        If BWGMLive.CancellationPending Then Exit Do
                        TotalProcessorTime = WorkingSetProcess.TotalProcessorTime.TotalMilliseconds
                        ' Example: with WSO_Delay 1000 and 200 ms of CPU time used in that span,
                        ' usage is 200 / 1000 * 100 = 20; because processor time adds up across
                        ' cores, the result can exceed 100.
                        Dim WorkingSetProcessUsage As Integer = (CInt(TotalProcessorTime) - CInt(DisplacedProcessorTime)) / WSO_Delay * 100
                        ' Processes at or below the threshold are raised to AboveNormal; busier
                        ' ones are put back to Normal.
                        If WorkingSetProcessUsage <= WSO Then
                            If Not WorkingSetProcess.PriorityClass = ProcessPriorityClass.AboveNormal Then
                                WorkingSetProcess.PriorityClass = ProcessPriorityClass.AboveNormal
                                If NotifyBubble Then BWGMLive.ReportProgress(0, WorkingSetProcess.Id)
                            End If
                        Else
                            If WorkingSetProcess.PriorityClass <> ProcessPriorityClass.Normal Then WorkingSetProcess.PriorityClass = ProcessPriorityClass.Normal
                        End If
                    Catch EX As Exception
                        'Do Nothing
                    End Try
                End If
                ' Recorded after the priority work so the next pass can tell whether focus has
                ' moved.
                LastForegroundWindow = ForegroundWindow
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each raise reported by the worker.
    ''' </summary>
    Private Sub BWGMLive_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BWGMLive.ProgressChanged
        ' Only a PID different from the last one shown is handled; LastReportedPID is set even
        ' when the lookup throws, so a failing PID is not retried each pass.
        If LastReportedPID <> CInt(e.UserState) Then
            Try
                Dim ReportedProcess As Process = Process.GetProcessById(CInt(e.UserState))
                ' One process name, compared in lower case, is excluded from the notice.
                If ReportedProcess.ProcessName.ToLower <> StringLookup.GetString(-656983429) Then
                    My.Forms.FrmNotify.LblPrcsName.Text = ReportedProcess.ProcessName
                    My.Forms.FrmNotify.LblPrcsPath.Text = ReportedProcess.MainModule.FileName
                    If Not My.Forms.FrmNotify.Visible Then
                        My.Forms.FrmNotify.Show()
                    End If
                    ' The first show starts at opacity 0 too, so both fade in here.
                    If My.Forms.FrmNotify.Opacity = 0 Then
                        My.Forms.FrmNotify.TmrFadeIn.Enabled = True
                    End If
                End If
            Catch ex As Exception
                'Do Nothing
            End Try
            LastReportedPID = CInt(e.UserState)
        End If
    End Sub

    ''' <summary>
    ''' Asks Windows to trim the working set of every process it can open; processes whose handle
    ''' cannot be opened throw and are skipped.
    ''' </summary>
    Private Shared Sub WS_Optimizer()
        Dim P() As Process = Process.GetProcesses
        For Each Z As Process In P
            Try
                ' &HFFFFFFFF is the Integer literal -1 in Visual Basic, so this makes the same -1,
                ' -1 trim request used for the tray's own process.
                NativeMethods.SetProcessWorkingSetSize(Z.Handle, &HFFFFFFFF, &HFFFFFFFF)
            Catch ex As Exception
                'Do Nothing (Real-Time System Process)
            End Try
            ' Releases the handle that Z.Handle opened.
            Z.Dispose()
        Next
    End Sub

#End Region

#Region "Gaming Mode RegCheck"

    ''' <summary>
    ''' Game mode counts as on when a registry value equals 1 or when the settings file exists in
    ''' Documents; any read error counts as off.
    ''' </summary>
    Private Shared Function IsGaming() As Boolean
        Try
            If CInt(My.Computer.Registry.GetValue(StringLookup.GetString(-656983446), StringLookup.GetString(-656982635), 0)) = 1 OrElse File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & StringLookup.GetString(-656982652)) = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "GetGMConfig"

    ''' <summary>
    ''' Reloads the worker's settings from the registry on each timer tick while monitoring is
    ''' enabled.
    ''' </summary>
    Private Sub GetGMConfig()
        'Get Priority Trigger Value
        Try
            Dim PriorityTrigger As Integer = My.Computer.Registry.GetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982764), 25)
            ' Accepts 10 to 100; a value outside that range, or a read that throws, falls back to
            ' 25 and writes 25 back as a string.
            If PriorityTrigger > 9 AndAlso PriorityTrigger < 101 Then
                WSO = PriorityTrigger
            Else
                WSO = 25
                My.Computer.Registry.SetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982764), "25", RegistryValueKind.String)
            End If
        Catch ex As Exception
            WSO = 25
            My.Computer.Registry.SetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982764), "25", RegistryValueKind.String)
        End Try

        'Get WSO Delay Value
        Try
            ' Accepts 1000 to 5000 milliseconds; anything else, or a failed read, resets the value
            ' to 1000 and writes it back.
            Dim PTC_Delay As Integer = My.Computer.Registry.GetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982771), 1000)
            If PTC_Delay > 999 AndAlso PTC_Delay < 5001 Then
                WSO_Delay = PTC_Delay
            Else
                WSO_Delay = 1000
                My.Computer.Registry.SetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982771), "1000", RegistryValueKind.String)
            End If
        Catch ex As Exception
            WSO_Delay = 1000
            My.Computer.Registry.SetValue(StringLookup.GetString(-656982551), StringLookup.GetString(-656982771), "1000", RegistryValueKind.String)
        End Try

        'Get WSO AntiStarve Preference
        If CInt(My.Computer.Registry.GetValue(StringLookup.GetString(-656982674), StringLookup.GetString(-656982867), 0)) = 1 Then
            Mode_WSO = True
        Else
            Mode_WSO = False
        End If

        'Get WSO Notification Preference
        If CInt(My.Computer.Registry.GetValue(StringLookup.GetString(-656982674), StringLookup.GetString(-656982885), 0)) = 1 Then
            NotifyBubble = True
        Else
            NotifyBubble = False
        End If
    End Sub

#End Region

#Region "Session Ending"

    ''' <summary>
    ''' Shared handler for SystemEvents.SessionEnding: it applies the values saved in the settings
    ''' file, deletes the file and ends the program.
    ''' </summary>
    Private Shared Sub FrmMain_SessionEnding(ByVal sender As Object, ByVal e As SessionEndingEventArgs)
        Dim ConfigPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & StringLookup.GetString(-656982652)
        If File.Exists(ConfigPath) Then
            Dim Reader As New StreamReader(ConfigPath, System.Text.Encoding.Default)
            Dim Content As String = Reader.ReadToEnd
            ' The file holds semicolon-separated fields read by position; a short file makes the
            ' later Settings indexes throw, and each field's own Try skips just that step.
            Dim Settings() As String = Content.Split(";"c)
            Reader.Close()
            Try
                If Not String.IsNullOrWhiteSpace(Settings(0).Trim) Then
                    ' Field 0 is a power scheme GUID; text that is not a valid GUID throws and
                    ' leaves the active scheme unchanged.
                    Dim SchemeGuid As New Guid(Settings(0).Trim)
                    PowerSetActiveScheme(IntPtr.Zero, SchemeGuid)
                End If
            Catch ex As Exception
            End Try
            Try
                ' Field 1 starts a helper program with fixed arguments only when it matches a set
                ' string and the primary screen runs at 16 bits per pixel.
                If Settings(1).Trim = StringLookup.GetString(-656982900) AndAlso Screen.PrimaryScreen.BitsPerPixel = 16 Then
                    Dim DisplayProcess As New Process
                    DisplayProcess.StartInfo.FileName = Application.StartupPath & StringLookup.GetString(-656982795)
                    DisplayProcess.StartInfo.Arguments = StringLookup.GetString(-656982812)
                    DisplayProcess.StartInfo.UseShellExecute = True
                    DisplayProcess.StartInfo.CreateNoWindow = True
                    DisplayProcess.Start()
                    DisplayProcess.Close()
                End If
            Catch ex As Exception
            End Try
            ' Fields 2 and 3 are written as DWORD values and field 4 as a string; a blank field
            ' leaves its registry value unchanged.
            Try
                If Not String.IsNullOrWhiteSpace(Settings(2).Trim) Then
                    My.Computer.Registry.SetValue(StringLookup.GetString(-656982805), StringLookup.GetString(-656982979), Settings(2).Trim, RegistryValueKind.DWord)
                End If
            Catch ex As Exception
            End Try
            Try
                If Not String.IsNullOrWhiteSpace(Settings(3).Trim) Then
                    My.Computer.Registry.SetValue(StringLookup.GetString(-656983023), StringLookup.GetString(-656982963), Settings(3).Trim, RegistryValueKind.DWord)
                End If
            Catch ex As Exception
            End Try
            Try
                If Not String.IsNullOrWhiteSpace(Settings(4).Trim) Then
                    My.Computer.Registry.SetValue(StringLookup.GetString(-656982805), StringLookup.GetString(-656982107), Settings(4).Trim, RegistryValueKind.String)
                End If
            Catch ex As Exception
            End Try
            ' Field 5 is written to the default (unnamed) value of its key, which is why the value
            ' name is String.Empty.
            Try
                If Not String.IsNullOrWhiteSpace(Settings(5).Trim) Then
                    My.Computer.Registry.SetValue(StringLookup.GetString(-656982127), String.Empty, Settings(5).Trim, RegistryValueKind.String)
                End If
            Catch ex As Exception
            End Try
            ' The attributes are cleared first so a read-only flag does not block the delete; with
            ' the file gone, IsGaming no longer sees it.
            File.SetAttributes(ConfigPath, FileAttributes.Normal)
            File.Delete(ConfigPath)
        End If
        End
    End Sub

#End Region

#Region "Process Helpers"

    ''' <summary>
    ''' Returns the owning process ID of a window handle; the handle arrives as Long and is
    ''' converted to IntPtr for the API call.
    ''' </summary>
    Private Shared Function GetProcessPID(ByVal hwnd As Long) As Long
        Dim pid As Integer
        GetWindowThreadProcessId(CType(hwnd, IntPtr), pid)
        Return pid
    End Function

#End Region

End Class
