Public Class FrmDefrag

    Private MyPid As Integer
    Private MyWidth As Integer
    Private MyWidthNew As Integer
    Private StopDefrag As Boolean
    Private BlockModeActive As Boolean

#Region " Form Load End Events "

    Private Sub FrmDefrag_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' A value of 1 selects marquee mode with no file count. BlockModeActive then tells the
        ' worker to skip counting.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646350593), 0)) = 1 Then
            LblDefrag.Text = "Diskler Birleştiriliyor..."
            PBDefrag.Style = ProgressBarStyle.Marquee

            'Only run Now if Marquee Style is Active (??)
            BlockModeActive = True
        Else
            LblDefrag.Text = "Diski birleştirme yardımcı aracını kullanarak p2p taramasını hızlandırabilirsiniz :-)"
            PBDefrag.Style = ProgressBarStyle.Blocks

            'Only run Now if Marquee Style is Inactive (??)
            BlockModeActive = False
        End If

        PBDefrag.Value = 0
        StopDefrag = False

        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646360678), 0)) = 1 Then
            Me.TmrFade.Enabled = True
        Else
            Me.Opacity = 1
        End If

    End Sub

    Private Sub FrmDefrag_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        'You don't need to reload Things if BackgroundWorker is busy(??)
        If BWDefrag.IsBusy Then Exit Sub

        ' RunWorkerAsync throws while the worker is still busy, which the check above prevents.
        BWDefrag.RunWorkerAsync()

    End Sub

    Private Sub FrmDefrag_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            If System.IO.File.Exists(Application.StartupPath & EmbeddedResourceText.GetString(-646360595)) Then
                Help.ShowHelp(Me, Application.StartupPath & EmbeddedResourceText.GetString(-646360595), HelpNavigator.Topic, "\Defrag.html")
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub FrmDefrag_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        If System.IO.File.Exists(Application.StartupPath & EmbeddedResourceText.GetString(-646360595)) Then
            Help.ShowHelp(Me, Application.StartupPath & EmbeddedResourceText.GetString(-646360595), HelpNavigator.Topic, "\Defrag.html")
        Else
            MessageBox.Show(EmbeddedResourceText.GetString(-646360625), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    Private Sub FrmDefrag_ResizeBegin(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeBegin
        MyWidth = Me.Width
    End Sub

    Private Sub FrmDefrag_ResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeEnd
        MyWidthNew = Me.Width

        If MyWidthNew > MyWidth Then
            ' The line width follows the change in form width, for example 390 to 450 adds 60.
            LinDefrag.Size = New Size(LinDefrag.Width + (MyWidthNew - MyWidth), 1)
        Else
            LinDefrag.Size = New Size(LinDefrag.Width - (MyWidth - MyWidthNew), 1)
        End If

    End Sub

    Private Sub FrmDefrag_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        'Make the Windows Disapper Easy :)
        Me.Opacity = 0

        If BWDefrag.IsBusy = True Then
            StopDefrag = True
        End If

        'Somehow App Builder Process Still Remain Open :(
        Try
            ' MyPid is the defragmenter's Id, so closing the form ends it. Errors such as an
            ' already exited process are ignored.
            Dim App As Process = Process.GetProcessById(MyPid)
            App.Kill()
        Catch ex As Exception
        End Try
        ' The Id is not used again: a later close must not end whatever process gets it next.
        MyPid = 0

        'We don't want to have the form window when a next Use this Form
        Me.Size = New Size(Me.MinimumSize.Width, Me.MinimumSize.Height)
    End Sub

    'Dedicated here to be sure Calling the Combine App is Stopped for Sure
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub TmrFade_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrFade.Tick

        If Me.Opacity < 1 Then
            ' Opacity starts at 0, so five 50 ms ticks reach full opacity in about 250 ms.
            Me.Opacity += 0.2
        Else
            Me.TmrFade.Enabled = False
        End If

    End Sub

#End Region

#Region " Defragmentation (Background Worker) "

    ''' <summary>
    ''' Runs off the UI thread, setting the label and bar through Invoke, and stops when the
    ''' defragmenter's output ends, the form sets StopDefrag, or cancellation is pending. An empty
    ''' folder returns before any process starts, so the completed handler reports success.
    ''' </summary>
    Private Sub BWDefrag_DoWork(ByVal Sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDefrag.DoWork

        Dim myOutput As String, DefragFiles As Integer, liImageCount As Integer, BlockModeOK As Boolean

        If BlockModeActive = False Then
            Dim DirsFiles As New IO.DirectoryInfo(AppState.DefragFolder)

            Try
                DefragFiles = DirsFiles.GetFiles("*.*", IO.SearchOption.AllDirectories).Length
                ' BlockModeOK stays False if the file count throws, and the defragmenter then
                ' still runs without updating the bar.
                BlockModeOK = True

                If DefragFiles = 0 Then Exit Sub
            Catch ex As Exception
            End Try
        End If

        Dim DefragLog As New Process

        'Running the Process on A Hidden Window and is low Priority 
        Try
            DefragLog.StartInfo.FileName = Application.StartupPath & EmbeddedResourceText.GetString(-646350490)
            ' The folder path is quoted so that paths with spaces reach the defragmenter as one
            ' argument.
            DefragLog.StartInfo.Arguments = " """ & AppState.DefragFolder & """  -pause 1 -silent"
            DefragLog.StartInfo.UseShellExecute = False
            DefragLog.StartInfo.CreateNoWindow = True
            DefragLog.StartInfo.RedirectStandardOutput = True
            DefragLog.Start()
            ' PriorityClass can only be set once Start has returned, because it needs a running
            ' process.
            DefragLog.PriorityClass = ProcessPriorityClass.BelowNormal

            'Useful for Immediately ;-)
            MyPid = DefragLog.Id

        Catch ex As Exception
            StopDefrag = True
            Exit Sub
        End Try

        'This Will Keep The Label Running while Defrag is Active
        While Not DefragLog.HasExited AndAlso (Not Me.BWDefrag.CancellationPending AndAlso StopDefrag = False)

            ' ReadLine blocks until a line arrives, so StopDefrag is only checked between lines.
            ' Nothing means the output stream has ended.
            Dim outputLine As String = DefragLog.StandardOutput.ReadLine
            If outputLine Is Nothing Then Exit While

            'Got A Crazy Bug in here n FYI : It Must be Trim to don't cause a Lags (As Tested on Windows 7 x86 :-)
            myOutput = outputLine.Trim

            ' Only lines that differ from the label are counted, so a repeated line does not
            ' advance the bar.
            Me.Invoke(Sub()
                If myOutput.StartsWith("Defragmenting") _
                AndAlso LblDefrag.Text <> myOutput Then

                    LblDefrag.Text = myOutput

                    If BlockModeOK = True Then
                        liImageCount += 1
                        ' Progress is the share of files seen so far, for example 3 of 12 files
                        ' gives 25.
                        PBDefrag.Value = CInt(liImageCount / DefragFiles * 100)
                    End If

                End If
            End Sub)
        End While

        'No need anymore of DefragLog, we hide it using .close
        DefragLog.Close()
        ' The defragmenter has ended, so its Id may soon belong to another process.
        MyPid = 0

    End Sub

    Private Sub BWDefrag_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDefrag.RunWorkerCompleted

        If StopDefrag = False Then
            LblDefrag.Text = "Defragmentasyon işlemi başarıyla tamamlandı :-)"
        Else
            LblDefrag.Text = "NTFS Diskler Birleştirme işlemi durduruldu..."
        End If

        ' Value has no visible effect in Marquee style, so the bar is switched to Blocks before it
        ' is filled.
        If PBDefrag.Style <> ProgressBarStyle.Blocks Then
            PBDefrag.Style = ProgressBarStyle.Blocks
        End If

        PBDefrag.Value = 100
    End Sub

#End Region

End Class
