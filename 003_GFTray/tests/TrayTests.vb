Imports System.Reflection
Imports Microsoft.Win32

Public Class TrayTests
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
            [Call](Main, "ItmSyroDex_Tick", Main, EventArgs.Empty)
            Assert.Equal(Hidden(-656983201), Main.NIcon.Text)
            Assert.Equal(Hidden(-656983364), Main.ItmGameMode.Text)
            Assert.True(Main.TmrHotKey.Enabled)
            File.Delete(ConfigFile())
            Registry.SetValue(Hidden(-656983407), Hidden(-656983518), 0)
            [Call](Main, "ItmSyroDex_Tick", Main, EventArgs.Empty)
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
            Assert.Equal(New Point(Area.Width - Notify.Width, Area.Height - Notify.Height), Notify.Location)
            [Call](Notify, "DragStart", Notify.LblHdr, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            [Call](Notify, "Drag_Form", Notify.LblHdr, New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
            Assert.NotEqual(New Point(Area.Width - Notify.Width, Area.Height - Notify.Height), Notify.Location)
            [Call](Notify, "CloseNotify", Notify, EventArgs.Empty)
            Assert.Equal(0.0, Notify.Opacity)
        End Using
    End Sub

    <Fact>
    Public Sub ExitStopsTheTimerAndCloses()
        Dim Main As New FrmMain()
        Main.Show()
        Main.ItmExit.PerformClick()
        Assert.False(Main.TmrUpdateSet.Enabled)
        Assert.True(Main.IsDisposed)
    End Sub
End Class
