Imports System.ComponentModel
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32

Public Class GamesDialogTests
    ''' <summary>An executable game program in its own folder, which the list names.</summary>
    Private Shared Function MakeGame(folder As String, Optional body As String = "") As String
        Dim Game = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), folder)).FullName, "game.sh")
        File.WriteAllText(Game, "#!/bin/sh" & vbLf & body & vbLf)
        Process.Start("chmod", "+x " & Game).WaitForExit()
        Directory.CreateDirectory(Storage.WorkingPath)
        Return Game
    End Function

    <Fact>
    Public Sub ListShowsExistingEntriesUnderTheirFolderAndDeleteRemovesTheSelectedOne()
        Dim Game = MakeGame("GameOne")
        File.Delete(Storage.GamesFile)
        Using Games As New FrmGames()
            Games.Show()
            Assert.True(File.Exists(Storage.GamesFile))
            Assert.Equal(ButtonEnabled.False, Games.BtnLaunch.Enabled)
            Reach.Call(Games, "Games_KeyDown", Games, New KeyEventArgs(Keys.Delete)) ' nothing to remove
            File.WriteAllText(Storage.GamesFile, Game & ";/nowhere/missing.exe;")
            Reach.Call(Games, "UpdateGamesList")
            Assert.Equal("GameOne", Games.LstGames.Items.Cast(Of ListViewItem).Single().Text)
            Assert.Equal(ButtonEnabled.True, Games.BtnDefrag.Enabled)
            Reach.Call(Games, "Games_KeyDown", Games, New KeyEventArgs(Keys.Delete)) ' none selected
            Assert.Single(Games.LstGames.Items)
            Games.LstGames.Items(0).Selected = True
            Reach.Call(Games, "Games_KeyDown", Games, New KeyEventArgs(Keys.Delete))
            Assert.Empty(Games.LstGames.Items)
            Assert.Equal("/nowhere/missing.exe;", File.ReadAllText(Storage.GamesFile))
            Assert.Equal(ButtonEnabled.False, Games.BtnLaunch.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AddAppendsAChosenProgramRefusingADuplicateAndTheRunningProgram()
        Dim Game = MakeGame("GameTwo"), Other = MakeGame("GameThree")
        File.WriteAllText(Storage.GamesFile, Game & ";")
        Using Games As New FrmGames(), Recorder As New DialogRecorder() With {.Accept = True}
            Games.Show()
            For Each Chosen In {Game, Application.ExecutablePath, Other}
                Games.FileDlg.FileName = Chosen
                Games.BtnAdd.PerformClick()
            Next
            Assert.Contains(Recorder.Shown, Function(s) s.Contains(Storage.ErrDuplicateGame))
            Assert.Contains(Recorder.Shown, Function(s) s.Contains(Storage.ErrAddGameSyroDex))
            Assert.Equal(Game & ";" & Other & ";", File.ReadAllText(Storage.GamesFile))
            Assert.Equal(2, Games.LstGames.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxesPersistAndPlayInAutoGameModeRunsThePlayRunThenStartsTheGame()
        Dim Started = Path.Combine(Path.GetTempPath(), "syrodex-game-started")
        File.Delete(Started)
        File.WriteAllText(Storage.GamesFile, MakeGame("GamePlay", "touch " & Started) & ";")
        SetFlag(-646375846, 0)
        Dim Main = Global.SyroDex.My.MyProject.Forms.FrmMain, Progress = Global.SyroDex.My.MyProject.Forms.FrmProgress
        Main.Show()
        Progress.PBProgress.Value = 0
        Using Games As New FrmGames(), Ticker As New Timer With {.Interval = 50}
            Games.ChkAutoExit.Checked = True
            Games.ChkAutoExit.Checked = False
            Storage.gcSettings.Reload()
            Assert.False(Storage.gcSettings.AutoExit)
            Games.ChkAutoGM.Checked = True
            Storage.gcSettings.Reload()
            Assert.True(Storage.gcSettings.AutoGM)
            ' Played from the modal dialog, as the user does: Mono disables its owner, the main window.
            AddHandler Ticker.Tick,
                Sub()
                    If Not Games.Visible Then Return
                    Ticker.Stop()
                    Games.BtnLaunch.PerformClick()
                    Games.Close()
                End Sub
            Ticker.Start()
            Games.ShowDialog(Main)
        End Using
        Assert.Equal(100, Progress.PBProgress.Value)
        Dim Deadline = Date.Now.AddSeconds(5)
        Do Until File.Exists(Started) OrElse Date.Now > Deadline
            Threading.Thread.Sleep(100)
        Loop
        Assert.True(File.Exists(Started))
    End Sub

    <Fact>
    Public Sub ToolsMenuAndHelpShowTheirMessagesWhenTheirTargetIsMissing()
        Using Games As New FrmGames(), Recorder As New DialogRecorder()
            Games.Show()
            For Each Item In Games.MnuTools.Items.OfType(Of ToolStripMenuItem)()
                Item.PerformClick()
            Next
            Reach.Call(Games, "Games_KeyDown", Games, New KeyEventArgs(Keys.F1))
            Assert.Equal(9, Recorder.Shown.Count)
            Assert.All(Recorder.Shown.Take(8), Sub(s) Assert.EndsWith("The selected settings could not be opened.", s))
            Assert.EndsWith(Storage.ErrNoHelpFile, Recorder.Shown(8))
        End Using
    End Sub

    <Fact>
    Public Sub DefragRefusesAMissingDefragmenterAndFolderAndItsEndEnablesCancel()
        Dim Game = MakeGame("GameDefrag")
        File.WriteAllText(Storage.GamesFile, Game & ";")
        Using Games As New FrmGames(), Recorder As New DialogRecorder()
            Games.Show()
            Games.BtnDefrag.PerformClick()
            Directory.Delete(Path.GetDirectoryName(Game), True)
            Games.BtnDefrag.PerformClick()
            Assert.EndsWith(Storage.ErrNoDefragger, Recorder.Shown(0))
            Assert.EndsWith(Storage.ErrNoParentDir, Recorder.Shown(1))
        End Using
        Dim Progress = Global.SyroDex.My.MyProject.Forms.FrmProgress
        Progress.PBProgress.Style = ProgressBarStyle.Marquee
        Progress.BtnCancel.Enabled = False
        Reach.Call(GetType(FrmGames), "DefragCompleted")
        Assert.Equal(ProgressBarStyle.Blocks, Progress.PBProgress.Style)
        Assert.Equal(100, Progress.PBProgress.Value)
        Progress.Show()
        Dim AltF4 As New KeyEventArgs(Keys.Alt Or Keys.F4)
        Reach.Call(Progress, "OnKeyDown", AltF4)
        Assert.True(AltF4.Handled AndAlso Progress.Visible)
        Progress.BtnCancel.PerformClick()
        Assert.False(Progress.Visible)
    End Sub

    <Fact>
    Public Sub InstallDialogFollowsItsFlagsReportsSuccessOrAStopAndCloseEndsTheDefragmenter()
        Dim Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        AppState.DefragFolder = Folder
        Using Defrag As New FrmDefrag()
            For Each Flag In {0, 1}
                SetFlag(-646350593, Flag)
                SetFlag(-646360678, Flag)
                Reach.Call(Defrag, "FrmDefrag_Load", Defrag, EventArgs.Empty)
                Assert.Equal(If(Flag = 1, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks), Defrag.PBDefrag.Style)
                Assert.Equal(Flag = 1, Defrag.TmrFade.Enabled)
            Next
            SetFlag(-646350593, 0)
            SetFlag(-646360678, 0)
            For Each Content In {False, True}
                If Content Then File.WriteAllText(Path.Combine(Folder, "data.bin"), "x")
                Reach.Call(Defrag, "FrmDefrag_Load", Defrag, EventArgs.Empty)
                Reach.Call(Defrag, "BWDefrag_DoWork", Defrag, New DoWorkEventArgs(Nothing))
                Reach.Call(Defrag, "BWDefrag_RunWorkerCompleted", Defrag, New RunWorkerCompletedEventArgs(Nothing, Nothing, False))
                Assert.StartsWith(If(Content, "NTFS", "Defragmentasyon"), Defrag.LblDefrag.Text)
                Assert.Equal(100, Defrag.PBDefrag.Value)
            Next
            ' Closing ends the defragmenter that the worker started and recorded.
            Dim Running = Process.Start("sleep", "30")
            GetType(FrmDefrag).GetField("MyPid", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Defrag, Running.Id)
            Reach.Call(Defrag, "FrmDefrag_FormClosing", Defrag, New FormClosingEventArgs(CloseReason.UserClosing, False))
            Assert.True(Running.WaitForExit(5000))
        End Using
    End Sub
End Class

Public Class OtherDialogTests
    <Fact>
    Public Sub AdviserShowsATweakWithoutWritingAndTickingWritesTheAppliedThenTheRevertValues()
        Registry.SetValue(Hidden(-646362977), Hidden(-646362818), -1)
        Registry.SetValue(Hidden(-646358742), Hidden(-646358706), 5)
        Using Adviser As New FrmAdviser()
            Adviser.Show()
            Application.DoEvents()
            Dim Today = Date.Today
            Assert.True(File.Exists(AppState.EditorDirectory & "\" & Today.ToString("MMddyyyy") & ".reg"))
            Assert.Equal("Mouse Acceleration", Adviser.LblTweakTitle.Text)
            Assert.Equal(Hidden(-646358088), Adviser.LblTweakDescription.Text)
            Assert.False(Adviser.ChkTweakApply.Checked)
            Assert.Equal(5, Registry.GetValue(Hidden(-646358742), Hidden(-646358706), Nothing))
            Adviser.ChkTweakApply.Checked = True
            Assert.Equal(1, Registry.GetValue(Hidden(-646358742), Hidden(-646358706), Nothing))
            Adviser.ChkTweakApply.Checked = False
            Assert.Equal(0, Registry.GetValue(Hidden(-646358742), Hidden(-646358706), Nothing))
            Adviser.TreeCategories.SelectedNode = Adviser.TreeCategories.Nodes(1).Nodes(1)
            Assert.True(Adviser.ChkTweakApply.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AdviserBacksUpRestoresAndWritesTheDefaults()
        Registry.SetValue(Hidden(-646361571), Hidden(-646361511), 10)
        Using Adviser As New FrmAdviser(), Recorder As New DialogRecorder() With {.Accept = True}
            Adviser.Show()
            Application.DoEvents()
            Adviser.BtnBackup.PerformClick()
            Dim Backup = Path.Combine(AppState.EditorDirectory, Adviser.SaveDlg.FileName)
            Assert.True(File.Exists(Backup))
            Adviser.OpenDlg.FileName = Backup
            Adviser.ItmBackupFile.PerformClick()
            Assert.EndsWith(Hidden(-646352286), Recorder.Shown(2))
            Assert.EndsWith(Hidden(-646352146), Recorder.Shown(3))
            Adviser.ItmDefaults.PerformClick()
            Assert.Contains(Hidden(-646352198), Recorder.Shown.Last())
            Assert.Equal(20, Registry.GetValue(Hidden(-646361571), Hidden(-646361511), Nothing))
            Assert.Equal("400", Registry.GetValue(Hidden(-646357857), Hidden(-646352362), Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub EditorLoadsTheListAddsRefusingADuplicateRemovesAndSaves()
        File.WriteAllText(AppState.AdvisersFile, "#header;Game.EXE; ;second;")
        Dim Main = Global.SyroDex.My.MyProject.Forms.FrmMain
        Using Editor As New FrmEditor(), Recorder As New DialogRecorder()
            Editor.FilePath = AppState.AdvisersFile
            Editor.Show()
            Assert.Equal({"game.exe", "second"}, Editor.LstItems.Items.Cast(Of String)())
            For Each Added In {"GAME.exe", "third;"}
                Editor.TxtAddItem.Text = Added
                Editor.BtnAdd.PerformClick()
            Next
            Assert.Single(Recorder.Shown)
            Editor.LstItems.SelectedIndex = 1
            Editor.BtnRemove.PerformClick()
            Editor.BtnSave.PerformClick()
            Assert.Equal({"game.exe;", "third;"}, File.ReadAllLines(AppState.AdvisersFile).Skip(2))
            Assert.Equal({"game.exe", "third"}, Main.GameCollection)
            ' The saved file opens again with every entry; only its header lines are skipped.
            Reach.Call(Editor, "FrmEditor_Load", Editor, EventArgs.Empty)
            Assert.Equal({"game.exe", "third"}, Editor.LstItems.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub SpeedOnAFirstRunOpensAnEmptyEditorWhoseSaveWritesTheListAndShowsIt()
        File.Delete(AppState.AdvisersFile)
        Dim Main = Global.SyroDex.My.MyProject.Forms.FrmMain, Editor = Global.SyroDex.My.MyProject.Forms.FrmEditor
        Dim Opened As Integer = -1
        Using Ticker As New Timer With {.Interval = 50}
            AddHandler Ticker.Tick,
                Sub()
                    If Not Editor.Visible Then Return
                    Ticker.Stop()
                    Opened = Editor.LstItems.Items.Count
                    Editor.TxtAddItem.Text = "alpha"
                    Editor.BtnAdd.PerformClick()
                    Editor.BtnSave.PerformClick()
                End Sub
            Ticker.Start()
            Main.SecondaryMenuItem.PerformClick()
        End Using
        Assert.Equal(0, Opened)
        Assert.Equal({"alpha;"}, File.ReadAllLines(AppState.AdvisersFile).Skip(2))
        Assert.Equal("alpha", Main.FileList.Items.Cast(Of ListViewItem)().Single().Text)
        Assert.False(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionUserAndCopyrightAndItsCheckBoxSetsTheStartMessageFlag()
        SetFlag(-646353070, 0)
        Using About As New FrmAbout(), Recorder As New DialogRecorder()
            About.Show()
            Assert.Equal("Version: " & Application.ProductVersion, About.VersionLabel.Text)
            Assert.EndsWith(Environment.UserName, About.UserLabel.Text)
            Assert.Equal(Global.SyroDex.My.MyProject.Application.Info.Copyright, About.CopyrightLabel.Text)
            About.ChkHideDlg.Checked = True
            Assert.Equal(1, Registry.GetValue(Hidden(-646360668), Hidden(-646353070), Nothing))
            Reach.Call(About, "FrmAbout_HelpButtonClicked", About, New CancelEventArgs())
            Assert.EndsWith("The help file could not be found.", Recorder.Shown.Single())
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeCheckBoxWritesItsFlagAndTheFadeFollowsItsFlag()
        For Each Fade In {0, 1}
            SetFlag(-646360678, Fade)
            SetFlag(-646352978, 1)
            Using Upgrade As New FrmUpgrade()
                Upgrade.Show()
                Assert.True(Upgrade.ChkHideDlg.Checked)
                Assert.Equal(Fade = 1, Upgrade.TmrFade.Enabled)
                Upgrade.ChkHideDlg.Checked = False
                Assert.Equal(0, Registry.GetValue(Hidden(-646360668), Hidden(-646352978), Nothing))
            End Using
        Next
        SetFlag(-646360678, 0)
    End Sub

    <Fact>
    Public Sub CreateProfileRefusesEmptyDuplicateAndReservedNamesStripsRegAndCreatesTheKey()
        Dim Main = Global.SyroDex.My.MyProject.Forms.FrmMain
        If Not Main.CboProfiles.Items.Contains("Fast") Then Main.CboProfiles.Items.Add("Fast")
        Using Profile As New FrmCProfile(), Recorder As New DialogRecorder()
            Profile.Show()
            ' "turbo" clashes with the profile that "RegTurbo" has just made.
            For Each Name In {" ", "RegFast", "ChungChung", "RegTurbo", "turbo"}
                Profile.TxtProfileName.Text = Name
                Profile.BtnOK.PerformClick()
            Next
            Assert.Equal(4, Recorder.Shown.Count)
            Assert.NotEqual(Recorder.Shown(0), Recorder.Shown(1))
            Assert.Equal(Recorder.Shown(1), Recorder.Shown(2))
            Assert.Equal(Recorder.Shown(1), Recorder.Shown(3))
            Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\SyroDex\Profiles\Turbo"))
        End Using
    End Sub

    <Fact>
    Public Sub ComparerSortsNumbersByValueTextByTextShortRowsAsEmptyAndDescendingUnlessAscending()
        Dim Up As New ListViewItemComparer(1, SortOrder.Ascending), Down As New ListViewItemComparer(1, SortOrder.None)
        Assert.True(Up.Compare(New ListViewItem({"a", "9"}), New ListViewItem({"b", "10"})) < 0)
        Assert.True(Up.Compare(New ListViewItem({"a", "3000000000"}), New ListViewItem({"b", "1.5"})) > 0)
        Assert.True(Up.Compare(New ListViewItem({"a", "1.2"}), New ListViewItem({"b", "1.5"})) < 0)
        Assert.True(Up.Compare(New ListViewItem({"a", "9"}), New ListViewItem({"b", "10x"})) > 0)
        Assert.True(Up.Compare(New ListViewItem("a"), New ListViewItem({"b", "x"})) < 0)
        Assert.True(Down.Compare(New ListViewItem({"a", "9"}), New ListViewItem({"b", "10"})) > 0)
    End Sub
End Class
