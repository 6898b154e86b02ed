Imports System.Reflection
Imports Microsoft.Win32

Public Class TrayTests
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XCreateSimpleWindow Lib "libX11.so.6" (ByVal display As IntPtr, ByVal parent As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal border As Integer, ByVal borderColor As IntPtr, ByVal background As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
    Private Declare Function XChangeProperty Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal [property] As IntPtr, ByVal type As IntPtr, ByVal format As Integer, ByVal mode As Integer, ByRef data As IntPtr, ByVal count As Integer) As Integer
    Private Declare Function XMapWindow Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr) As Integer
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    Private Declare Function XSync Lib "libX11.so.6" (ByVal display As IntPtr, ByVal discard As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Hidden(id As Integer) As String
        Return "HKEY_CURRENT_USER\Software\GFTray\" & id
    End Function

    Private Shared Function [Call](target As Object, name As String, ParamArray args() As Object) As Object
        Try
            Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>The game-mode config file in Documents, whose presence means game mode is on.</summary>
    Private Shared Function ConfigFile() As String
        Dim Documents = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Directory.CreateDirectory(Documents & "HKEY_CURRENT_USER/Software/GFTray")
        Return Documents & Hidden(-656982652)
    End Function

    <Fact>
    Public Sub EveryTickFollowsGameModeAndTheHotkeyFlag()
        Registry.SetValue(Hidden(-656983407), Hidden(-656983518), 1)
        File.WriteAllText(ConfigFile(), ";")
        Using Main As New FrmMain()
            [Call](Main, "TmrUpdateSet_Tick", Main, EventArgs.Empty)
            Assert.Equal(Hidden(-656983201), Main.NIcon.Text)
            Assert.Equal(Hidden(-656983364), Main.ItmGameMode.Text)
            Assert.True(Main.TmrHotKey.Enabled)
            File.Delete(ConfigFile())
            Registry.SetValue(Hidden(-656983407), Hidden(-656983518), 0)
            [Call](Main, "TmrUpdateSet_Tick", Main, EventArgs.Empty)
            Assert.Equal(Hidden(-656983356), Main.NIcon.Text)
            Assert.False(Main.TmrHotKey.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData(5, 25, 6000, 1000)>
    <InlineData(100, 100, 5000, 5000)>
    Public Sub TriggerAndDelayKeepTheirBounds(trigger As Integer, expectedTrigger As Integer, delay As Integer, expectedDelay As Integer)
        Registry.SetValue(Hidden(-656982551), Hidden(-656982764), trigger)
        Registry.SetValue(Hidden(-656982551), Hidden(-656982771), delay)
        Using Main As New FrmMain()
            [Call](Main, "GetGMConfig")
            Assert.Equal(expectedTrigger, GetType(FrmMain).GetField("WSO", Flags).GetValue(Main))
            Assert.Equal(expectedDelay, GetType(FrmMain).GetField("WSO_Delay", Flags).GetValue(Main))
            Assert.Equal(CStr(expectedTrigger), CStr(Registry.GetValue(Hidden(-656982551), Hidden(-656982764), Nothing)))
        End Using
    End Sub

    <Fact>
    Public Sub GameWaitStartsTheGameAndWaitsForItToEnd()
        File.WriteAllText(ConfigFile(), ";")
        Dim Started = Path.Combine(Path.GetTempPath(), "gftray-game-ended")
        File.Delete(Started)
        Dim Game = Path.Combine(Path.GetTempPath(), "gftray-game.sh")
        File.WriteAllText(Game, "#!/bin/sh" & vbLf & "sleep 1; touch " & Started & vbLf)
        Process.Start("chmod", "+x " & Game).WaitForExit()
        NativeMethods.GamePath = Game
        Using Main As New FrmMain()
            [Call](Main, "BWGameWait_DoWork", Main, Nothing)
        End Using
        Assert.True(File.Exists(Started))
        File.Delete(ConfigFile())
    End Sub

    <Fact>
    Public Sub NotifyOpensBottomRightAndDragsByItsHeader()
        NativeMethods.FormX = -1
        Using Notify As New FrmNotify()
            [Call](Notify, "FrmNotify_Load", Notify, EventArgs.Empty)
            Dim Area = My.Computer.Screen.WorkingArea
            Assert.Equal(New Point(Area.Right - Notify.Width, Area.Bottom - Notify.Height), Notify.Location)
            [Call](Notify, "DragStart", Notify.LblHdr, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            [Call](Notify, "Drag_Form", Notify.LblHdr, New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
            Assert.NotEqual(New Point(Area.Right - Notify.Width, Area.Bottom - Notify.Height), Notify.Location)
            [Call](Notify, "CloseNotify", Notify, EventArgs.Empty)
            Assert.Equal(0.0, Notify.Opacity)
        End Using
    End Sub

    ''' <summary>Maps an X window that declares the process's pid (_NET_WM_PID, a CARDINAL) and gives it the input focus.</summary>
    Private Shared Function FocusWindowOf(pid As Integer) As IntPtr
        Dim Display = XOpenDisplay(IntPtr.Zero)
        Dim Window = XCreateSimpleWindow(Display, XDefaultRootWindow(Display), 0, 0, 100, 100, 0, IntPtr.Zero, IntPtr.Zero)
        XChangeProperty(Display, Window, XInternAtom(Display, "_NET_WM_PID", 0), New IntPtr(6), 32, 0, New IntPtr(pid), 1)
        XMapWindow(Display, Window)
        XSync(Display, 0)
        XSetInputFocus(Display, Window, 2, IntPtr.Zero)
        XSync(Display, 0)
        Return Display
    End Function

    ''' <summary>100 raises at once; 25 samples the idle process over the delay first.</summary>
    <Theory>
    <InlineData(100)>
    <InlineData(25)>
    Public Sub LiveModeRaisesTheFocusedWindowsProcessAndPutsItBackWhenTurnedOff(trigger As Integer)
        Registry.SetValue(Hidden(-656983446), Hidden(-656982635), 1)
        Registry.SetValue(Hidden(-656983407), Hidden(-656983341), 1)
        Registry.SetValue(Hidden(-656982551), Hidden(-656982764), trigger)
        Registry.SetValue(Hidden(-656982551), Hidden(-656982771), 1000)
        Dim Game = Process.Start("sleep", "30")
        Dim Display = FocusWindowOf(Game.Id)
        Try
            Using Main As New FrmMain()
                Main.TmrUpdateSet.Stop() ' only the test's own ticks run
                [Call](Main, "TmrUpdateSet_Tick", Main, EventArgs.Empty)
                Dim Deadline = Date.Now.AddSeconds(5)
                Do While Game.PriorityClass <> ProcessPriorityClass.AboveNormal AndAlso Date.Now < Deadline
                    Threading.Thread.Sleep(100)
                    Game.Refresh()
                Loop
                Assert.Equal(ProcessPriorityClass.AboveNormal, Game.PriorityClass)
                Registry.SetValue(Hidden(-656983407), Hidden(-656983341), 0)
                [Call](Main, "TmrUpdateSet_Tick", Main, EventArgs.Empty)
                Game.Refresh()
                Assert.Equal(ProcessPriorityClass.Normal, Game.PriorityClass)
                Deadline = Date.Now.AddSeconds(5)
                Do While Main.BWGMLive.IsBusy AndAlso Date.Now < Deadline
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                Assert.False(Main.BWGMLive.IsBusy)
                Game.Refresh()
                Assert.Equal(ProcessPriorityClass.Normal, Game.PriorityClass)
            End Using
        Finally
            XCloseDisplay(Display)
            Game.Kill()
            Registry.SetValue(Hidden(-656983446), Hidden(-656982635), 0)
        End Try
    End Sub

    <Fact>
    Public Sub TheFirstNoticeFadesInThenOut()
        Using Main As New FrmMain()
            [Call](Main, "BWGMLive_ProgressChanged", Main, New ComponentModel.ProgressChangedEventArgs(0, Process.GetCurrentProcess().Id))
        End Using
        Dim Notify = GFTray.My.Forms.FrmNotify
        Assert.Equal(Process.GetCurrentProcess().ProcessName, Notify.LblPrcsName.Text)
        Dim Deadline = Date.Now.AddSeconds(2)
        Do While Notify.Opacity < 1 AndAlso Date.Now < Deadline
            Application.DoEvents()
        Loop
        Assert.Equal(1.0, Notify.Opacity, 3)
        Deadline = Date.Now.AddSeconds(5)
        Do While Notify.Opacity > 0 AndAlso Date.Now < Deadline
            Application.DoEvents()
        Loop
        Assert.Equal(0.0, Notify.Opacity, 3)
        Notify.Close()
    End Sub

    <Fact>
    Public Sub SessionEndPutsTheConfigFileValuesBackAndDeletesIt()
        File.WriteAllText(ConfigFile(), "not-a-guid;x;7;8;text;default")
        ' The handler ends its process, so a child process (Mono's C# shell) calls it.
        Dim Script = Path.GetTempFileName() & ".cs"
        File.WriteAllText(Script, "typeof(GFTray.FrmMain).GetMethod(""FrmMain_SessionEnding"", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Static).Invoke(null, new object[] { null, null });")
        Dim Child = Process.Start(New ProcessStartInfo("csharp", "-r:""" & GetType(FrmMain).Assembly.Location & """ """ & Script & """") With {.UseShellExecute = False})
        Assert.True(Child.WaitForExit(60000))
        Assert.Equal(0, Child.ExitCode)
        Assert.False(File.Exists(ConfigFile()))
        Assert.Equal(7, Registry.GetValue(Hidden(-656982805), Hidden(-656982979), Nothing))
        Assert.Equal(8, Registry.GetValue(Hidden(-656983023), Hidden(-656982963), Nothing))
        Assert.Equal("text", Registry.GetValue(Hidden(-656982805), Hidden(-656982107), Nothing))
        Assert.Equal("default", Registry.GetValue(Hidden(-656982127), String.Empty, Nothing))
    End Sub

    <Fact>
    Public Sub ExitStopsTheTimerHidesTheIconAndCloses()
        Dim Main As New FrmMain()
        Main.Show()
        Main.ItmExit.PerformClick()
        Assert.False(Main.TmrUpdateSet.Enabled)
        ' Mono never disposes the icon with the form; left shown, its finalizer keeps the process alive.
        Assert.False(Main.NIcon.Visible)
        Assert.True(Main.IsDisposed)
    End Sub
End Class
