Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32

Public Class MainWindowTests
    Private Shared ReadOnly SettingsKey As String = Hidden(-646360668)

    ''' <summary>A shown main window, as its buttons click only when visible; no start-up message.</summary>
    Private Shared Function ShownMain() As FrmMain
        SetFlag(-646353070, 1)
        Dim Main As New FrmMain()
        Main.Show()
        Return Main
    End Function

    Private Shared Function OpenPanel(main As FrmMain) As Integer
        Dim Specs() As ButtonSpecAny = {main.TopButtonSpec, main.ViewHeaderSpec, main.ApplyButtonSpec, main.FooterButtonSpec, main.ScanHeaderSpec}
        Return Array.FindIndex(Specs, Function(s) s.Type = PaletteButtonSpecStyle.RibbonMinimize)
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub StartReopensTheSavedPanel(saved As Integer)
        SetFlag(-646353045, saved)
        Using Main As New FrmMain()
            Reach.Call(Main, "HandleStartup", Main, EventArgs.Empty)
            Assert.Equal(saved, OpenPanel(Main))
        End Using
    End Sub

    <Fact>
    Public Sub StartRunsTheFadeByItsFlagAndShowsTheMessageOnce()
        SetFlag(-646360678, 1)
        Using Main As New FrmMain()
            Reach.Call(Main, "HandleStartup", Main, EventArgs.Empty)
            Assert.True(Main.RefreshTimer.Enabled)
        End Using
        SetFlag(-646360678, 0)
        SetFlag(-646353070, 0)
        Using Main As New FrmMain(), Recorder As New DialogRecorder()
            Reach.Call(Main, "OnActivated", EventArgs.Empty)
            Reach.Call(Main, "OnActivated", EventArgs.Empty)
            Assert.Equal(1, Recorder.Shown.Count)
            Assert.StartsWith("FrmAbout", Recorder.Shown(0))
        End Using
    End Sub

    <Fact>
    Public Sub PanelButtonsOpenOnePanelAndTheOpenOneMovesOnWrapping()
        Using Main As New FrmMain()
            Main.ScanHeaderSpec.PerformClick()
            Assert.Equal(4, OpenPanel(Main))
            Assert.Equal(28, Main.TopHeaderGroup2.Height)
            Main.ScanHeaderSpec.PerformClick()
            Assert.Equal(0, OpenPanel(Main))
            Assert.Equal(28, Main.StatusHeaderGroup.Height)
            Main.ViewHeaderSpec.PerformClick()
            Main.ViewHeaderSpec.PerformClick()
            Assert.Equal(2, OpenPanel(Main))
            Assert.False(Main.SaveHeaderSpec.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub KeysAndHeaderItemsOpenTheirDialogsHelpAndMessages()
        File.Delete(AppState.AdvisersFile) ' a first run: Ctrl+S opens the editor all the same
        Using Main As New FrmMain(), Recorder As New DialogRecorder()
            For Each Key In {Keys.V, Keys.P, Keys.T, Keys.D, Keys.S, Keys.U, Keys.A}
                Reach.Call(Main, "HandleKeyDown", Main, New KeyEventArgs(Keys.Control Or Key))
            Next
            Reach.Call(Main, "HandleKeyDown", Main, New KeyEventArgs(Keys.F1))
            Main.ExitSpec.PerformClick()
            Main.TertiaryMenuItem.PerformClick()
            Dim Opened = Recorder.Shown.Select(Function(s) s.Split("|"c)(0)).ToArray()
            Assert.Equal({"FrmAbout", "FrmAdviser", "FrmGames", "MessageBoxForm", "FrmEditor", "MessageBoxForm", "FrmUpgrade", "MessageBoxForm", "FrmCProfile"}, Opened)
            Assert.EndsWith(Hidden(-646360625), Recorder.Shown(3))
            Assert.EndsWith(Hidden(-646353002), Recorder.Shown(5))
        End Using
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XGetWindowAttributes Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal attributes() As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    ''' <summary>True when X shows the window that Mono's ListView draws its items in (map_state, at int 23 of XWindowAttributes, is IsViewable).</summary>
    Private Shared Function ShowsItems(list As ListView) As Boolean
        Dim Items = CType(GetType(ListView).GetField("item_control", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(list), Control)
        Dim Display = XOpenDisplay(IntPtr.Zero), Attributes(63) As Integer
        XGetWindowAttributes(Display, Items.Handle, Attributes)
        XCloseDisplay(Display)
        Return Attributes(23) = 2
    End Function

    <Fact>
    Public Sub InformationListShowsItsGamesAgainAfterFoldingAndCyclingThroughThePanels()
        SetFlag(-646353045, 0)
        Using Main As FrmMain = ShownMain()
            Main.GameCollection.AddRange({"alpha", "beta"})
            Reach.Call(Main, "ShowGameCollection")
            For Each Spec In {Main.ApplyButtonSpec, Main.ApplyButtonSpec, Main.FooterButtonSpec, Main.ScanHeaderSpec, Main.TopButtonSpec, Main.ViewHeaderSpec}
                Spec.PerformClick()
                Application.DoEvents()
            Next
            Assert.Equal(2, OpenPanel(Main))
            Assert.True(ShowsItems(Main.FileList))
        End Using
    End Sub

    <Fact>
    Public Sub DotsButtonFillsTheBoxFromTheFolderPicker()
        Dim Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "syrodex-picked")).FullName
        Using Main As FrmMain = ShownMain(), Recorder As New DialogRecorder() With {.Accept = True}
            Main.FolderPicker.SelectedPath = Folder
            Main.HelpButtonSpec.PerformClick()
            Assert.Equal(Folder, Main.PathTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseWritesTheGameListSavesThePanelAndAsksUnlessItsFlagIs1()
        SetFlag(-646352978, 0)
        Using Main As New FrmMain(), Recorder As New DialogRecorder()
            Main.GameCollection.Clear()
            Main.GameCollection.AddRange({"first", "second"})
            Main.FooterButtonSpec.PerformClick()
            Reach.Call(Main, "HandleFormClosing", Main, New FormClosingEventArgs(CloseReason.UserClosing, False))
            Dim Lines = File.ReadAllLines(AppState.AdvisersFile)
            Assert.Equal({Hidden(-646348913), Hidden(-646348821), "first" & Hidden(-646349073), "second" & Hidden(-646349073)}, Lines)
            Assert.Equal(3, My.Computer.Registry.GetValue(SettingsKey, Hidden(-646353045), 0))
            Assert.StartsWith("FrmUpgrade", Recorder.Shown.Single())
        End Using
        SetFlag(-646352978, 1)
        Using Main As New FrmMain(), Recorder As New DialogRecorder()
            Assert.Equal({"first", "second"}, Main.GameCollection)
            Reach.Call(Main, "HandleFormClosing", Main, New FormClosingEventArgs(CloseReason.UserClosing, False))
            Assert.Empty(Recorder.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyRefusesAMissingFolderADriveRootAndAMissingTool()
        Dim Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "syrodex-apply")).FullName
        Using Main As FrmMain = ShownMain(), Recorder As New DialogRecorder()
            For Each Chosen In {Folder & "-missing", Path.GetPathRoot(Folder), Folder}
                Main.PathTextBox.Text = Chosen
                Main.RunButton.PerformClick()
            Next
            Assert.Contains(Hidden(-646377244), Recorder.Shown(0))
            Assert.Contains(Hidden(-646377271), Recorder.Shown(1))
            Assert.Contains(Hidden(-646376948), Recorder.Shown(2))
            Assert.Equal(Folder, Main.PathTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuickLinksShowTheInformationMessageForAMissingTarget()
        Using Main As FrmMain = ShownMain(), Recorder As New DialogRecorder()
            For Each Link In {Main.StopButton, Main.NextButton, Main.PauseButton, Main.CancelButton, Main.PlayButton, Main.ResetButton, Main.BackButton, Main.ConfirmButton}
                Link.PerformClick()
            Next
            Assert.Equal(8, Recorder.Shown.Count)
            Assert.All(Recorder.Shown, Sub(s) Assert.Contains(Hidden(-646377185), s))
        End Using
    End Sub

    <Fact>
    Public Sub PlayRunsTheWorkerClosesTheProgressAndReportsMemory()
        SetFlag(-646375846, 1)
        SetFlag(-646375733, 0)
        Using Main As FrmMain = ShownMain(), Recorder As New DialogRecorder(GetType(FrmProgress))
            Main.ScanWorker.RunWorkerAsync() ' an earlier run, still busy when PLAY is pressed
            Main.StartButton.PerformClick()
            Assert.True(AppState.HasFullAccess())
            Assert.True(AppState.HasLimitedAccess()) ' a signed-in account is a standard user too
            Assert.Equal(Hidden(-646375708), Global.SyroDex.My.MyProject.Forms.FrmProgress.LblProgress.Text)
            Assert.Equal(100, Global.SyroDex.My.MyProject.Forms.FrmProgress.PBProgress.Value)
            Assert.StartsWith("FrmResult", Recorder.Shown.Single())
            Dim Memory = Global.SyroDex.My.MyProject.Forms.FrmResult.LblMemory ' both its lines fit
            Assert.True(Memory.Height >= Memory.GetPreferredSize(New Size(Memory.Width, 0)).Height)
            Assert.NotEqual(0, AppState.LogBuilder.Length)
            Assert.True(Main.Visible OrElse Not Main.IsDisposed)
        End Using
    End Sub
End Class
