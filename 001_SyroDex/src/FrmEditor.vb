' Edits a list of lowercase entries kept in one of two semicolon-separated text files. The caller
' sets FilePath before the form loads. Load reads that file into LstItems. Add and Remove change
' only the on-screen list. Save writes the list back with header lines and, for the non-defrag
' file, rebuilds FrmMain.GameCollection from the same items. Save then clears FrmMain.FileList and
' closes the dialog with DialogResult.OK.
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Imports System.Windows.Forms.Application

Public Class FrmEditor

    ''' <summary>
    ''' Compared with AppState.DefragFile to pick titles, messages and the save target; any other
    ''' value is read from FilePath but saved to AppState.AdvisersFile.
    ''' </summary>
    Protected Friend FilePath As String

    Private Sub FrmEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If FilePath = AppState.DefragFile Then
            Text = "თიკვში მოქცეული პროგრამები"

            TipInfo.SetToolTip(BtnAdd, "თიკვში მორგების დამატება")
            TipInfo.SetToolTip(BtnRemove, "თიკვში მორგების წაშლა")
        Else
            Text = "წამგები მორგების რედაქტირება"
            TipInfo.SetToolTip(BtnAdd, "წამგებში მორგების დამატება")
            TipInfo.SetToolTip(BtnRemove, "წამგებში მორგების წაშლა")
        End If

        TxtAddItem.Text = String.Empty
        LstItems.Items.Clear()

        Dim strAllFiles As String()
        ' Uses the same Encoding.Default as BtnSave_Click, so reading and writing agree.
        Dim sReader As New StreamReader(FilePath, Encoding.Default)
        Dim StrFiles As String = sReader.ReadToEnd
        ' Cr and Lf split separately, so "a;b" & vbCrLf & "c;" gives "a", "b", "", "c", ""; the
        ' empty segments are dropped below.
        strAllFiles = StrFiles.Split(";"c, ControlChars.Cr, ControlChars.Lf)
        sReader.Close()

        For Count = 0 To strAllFiles.Length - 1
            ' Entries are the segments between semicolons and line breaks. A segment whose trimmed
            ' text starts with # (a header line) is dropped, and blank segments are dropped.
            If Not strAllFiles(Count).Trim.StartsWith("#") Then
                If Not String.IsNullOrWhiteSpace(strAllFiles(Count).Trim) Then
                    ' Entries are lowercased, so BtnAdd_Click's duplicate check ignores case;
                    ' duplicates already in the file are kept.
                    LstItems.Items.Add(strAllFiles(Count).ToLower.Trim)
                End If
            End If
        Next

        ' Setting SelectedIndex raises SelectedIndexChanged, which enables BtnRemove.
        If Not LstItems.Items.Count = 0 Then
            LstItems.SelectedIndex = 0
        Else
            BtnRemove.Enabled = False
        End If
    End Sub

    Private Sub FrmEditor_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' If the help file is missing, F1 does nothing, but the key is still marked handled.
        If e.KeyCode = Keys.F1 Then
            If File.Exists(StartupPath & "\SyroDex.chm") Then
                Help.ShowHelp(Me, StartupPath & "\SyroDex.chm", HelpNavigator.Topic, "/html/ed.htm")
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub FrmEditor_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        If File.Exists(StartupPath & "\SyroDex.chm") Then
            Help.ShowHelp(Me, StartupPath & "\SyroDex.chm", HelpNavigator.Topic, "/html/ed.htm")
        Else
            ' Unlike F1, the help button reports a missing help file.
            MessageBox.Show("დახმარების არქივი ვერ მოიძებნა", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub TxtAddItem_TextChanged(sender As Object, e As EventArgs) Handles TxtAddItem.TextChanged
        ' Semicolons are dropped on Add, so text of only semicolons adds nothing.
        If Not String.IsNullOrWhiteSpace(TxtAddItem.Text.Replace(";", String.Empty)) Then
            BtnAdd.Enabled = True
        Else
            BtnAdd.Enabled = False
        End If
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        ' For example, "  Game.EXE; " becomes "game.exe".
        Dim Added = TxtAddItem.Text.Replace(";", String.Empty).Trim.ToLower

        If Not LstItems.Items.Contains(Added) Then
            LstItems.Items.Add(Added)
            ' Selecting the new item enables BtnRemove through SelectedIndexChanged.
            LstItems.SelectedIndex = LstItems.Items.Count - 1
            TxtAddItem.Text = String.Empty
        Else
            If FilePath = AppState.DefragFile Then
                MessageBox.Show("ფაილის სახელი უკვე თიკვშია მოქცეული.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ფაილის სახელი უკვე წამგებშია მორგებული.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            TxtAddItem.Focus()
        End If
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        ' BtnRemove is enabled only while SelectedIndex is not -1, so the index is valid here;
        ' afterwards the last item is selected, not the neighbour.
        LstItems.Items.RemoveAt(LstItems.SelectedIndex)

        If LstItems.Items.Count > 0 Then
            LstItems.SelectedIndex = LstItems.Items.Count - 1
        Else
            BtnRemove.Enabled = False
        End If
    End Sub

    Private Sub LstItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstItems.SelectedIndexChanged
        If Not LstItems.SelectedIndex = -1 Then
            BtnRemove.Enabled = True
        Else
            BtnRemove.Enabled = False
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Not Directory.Exists(AppState.DataDirectory) Then Directory.CreateDirectory(AppState.DataDirectory)


        If FilePath = AppState.DefragFile Then

            ' Resets attributes such as read-only so the writer can overwrite the file;
            ' File.SetAttributes throws FileNotFoundException if the file does not yet exist.
            File.SetAttributes(AppState.DefragFile, FileAttributes.Normal)
            Dim sWrite As New StreamWriter(AppState.DefragFile, False, Encoding.Default)
            ' The header lines start with #, so FrmEditor_Load skips them; each entry is written
            ' on its own line ending in ";".
            sWrite.WriteLine("#")
            sWrite.WriteLine("# შეიქმნა")
            For Count = 0 To LstItems.Items.Count - 1
                sWrite.WriteLine(LstItems.Items(Count).ToString & ";")
            Next
            sWrite.Close()
        Else
            ' GameCollection is rebuilt from the same items being written, so it matches the saved
            ' file.
            FrmMain.GameCollection.Clear()
            File.SetAttributes(AppState.AdvisersFile, FileAttributes.Normal)
            Dim sWrite As New StreamWriter(AppState.AdvisersFile, False, Encoding.Default)
            sWrite.WriteLine("#")
            sWrite.WriteLine("# შეიქმნა")
            For Count = 0 To LstItems.Items.Count - 1
                sWrite.WriteLine(LstItems.Items(Count).ToString & ";")
                FrmMain.GameCollection.Add(LstItems.Items(Count).ToString)
            Next
            sWrite.Close()
        End If

        ' Setting DialogResult closes the form when it was shown modally and tells the caller the
        ' lists were saved.
        FrmMain.FileList.Items.Clear()
        DialogResult = DialogResult.OK
    End Sub
End Class
