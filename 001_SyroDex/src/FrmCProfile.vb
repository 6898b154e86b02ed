' Dialog for adding a named profile: it validates the typed name, creates a same-named subkey
' under the application's current-user registry key, and appends the name to the main form's
' profile list. The name is checked against every entry already in that list and one fixed
' reserved name. F1 or the title-bar help button opens a topic in a help file beside the
' executable.
Imports SyroDex.My.ModuleProgram

Imports System.ComponentModel
Imports System.IO

Imports Microsoft.Win32


Public Class FrmCProfile


#Region "Frm"

#Region "Init"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FrmCProfile_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Clears any text left from an earlier showing, so each opening starts empty.
        Me.TxtProfileName.Text = String.Empty
        Me.TxtProfileName.Focus()

    End Sub

#End Region

#Region "Help"

    Private Sub FrmCProfile_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If (e.KeyCode = Keys.F1) Then

            If File.Exists(Application.StartupPath & HELP_CHM) Then
                Help.ShowHelp(Me, Application.StartupPath & HELP_CHM, HelpNavigator.Topic, "midifile_1.htm")
            End If

            ' Marks F1 handled even when the help file is absent; unlike the help button, no
            ' message is shown.
            e.Handled = True

        End If

    End Sub

    Private Sub FrmCProfile_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked


        If File.Exists(Application.StartupPath & HELP_CHM) Then
            Help.ShowHelp(Me, Application.StartupPath & HELP_CHM, HelpNavigator.Topic, "midifile_1.htm")
        Else
            MessageBox.Show("Không tìm thấy tập tin hỗ trợ.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

#End Region

#End Region

#Region "Control"

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        ' The name is checked as it will be stored, without "Reg" (see below).
        If String.IsNullOrWhiteSpace(Me.TxtProfileName.Text.Replace("Reg", String.Empty)) Then
            MessageBox.Show("Vui lòng nhập vào tên cấu hình", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtProfileName.Focus()
            Exit Sub
        End If

        If Me.TxtProfileName.Text.Contains("Reg") Then
            ' Replace is case-sensitive, so "MyRegA" is stored as "MyA" but "MyregA" is kept as
            ' typed.
            Me.TxtProfileName.Text = Me.TxtProfileName.Text.Replace("Reg", String.Empty)
        End If

        Dim lstProfiles As New ArrayList

        For i As Integer = 0 To FrmMain.CboProfiles.Items.Count - 1
            lstProfiles.Add(FrmMain.CboProfiles.Items(i).ToString.ToLower)
        Next

        ' Both sides are lowercased and trimmed, so " Foo" is rejected when "foo" is already
        ' listed.
        If lstProfiles.Contains(Me.TxtProfileName.Text.ToLower.Trim) Or Me.TxtProfileName.Text.ToLower.Trim = "chungchung" Then
            MessageBox.Show("Khóa này đã tồn tại !", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtProfileName.Focus()
            Exit Sub
        End If

        Dim KSyroDex As RegistryKey = Registry.CurrentUser.OpenSubKey(GAME_REGISTRY, True)

        ' CreateSubKey only makes the key exist; it is closed at once because no values are
        ' written here.
        KSyroDex.CreateSubKey(Me.TxtProfileName.Text.Trim, RegistryKeyPermissionCheck.Default, RegistryOptions.None).Close()
        KSyroDex.Close()
        ' Adding the trimmed name keeps later duplicate checks in step with the registry.
        FrmMain.CboProfiles.Items.Add(Me.TxtProfileName.Text.Trim)

        ' Setting DialogResult closes the modal dialog and reports OK to the caller.
        Me.DialogResult = DialogResult.OK

    End Sub

#End Region

End Class
