' Drives a settings window that shows a fixed set of registry-backed tweaks in a two-level tree
' and lets the user switch each one on or off with a single check box. Selecting a child node runs
' ChooseTweak. It fills the title, description and recommendation labels and sets the check box
' from the current registry values. A user click on the box then runs
' ChkTweakApply_CheckedChanged, which writes the matching on or off values, and the shared
' loadingTweak flag keeps the display step from triggering those writes. MakeBackup saves the same
' values to a .reg text file, once per day on load or on request. The menu items restore such a
' file or write the off value of every tweak, then reselect the first tweak so the panel shows the
' new state.
Option Explicit On
Partial Public Class FrmAdviser

#Region "Private Members"

    ''' <summary>
    ''' Form width captured at ResizeBegin; ResizeEnd compares against it to find how much the width
    ''' changed.
    ''' </summary>
    Private originalFormWidth As Int32
    ''' <summary>
    ''' Form width at ResizeEnd, used only within that handler to compute the width change.
    ''' </summary>
    Private newFormWidth As Int32
    ''' <summary>
    ''' True while ChooseTweak is setting the check box from the registry.
    ''' ChkTweakApply_CheckedChanged reads it and returns at once, so showing a tweak never writes
    ''' to the registry.
    ''' </summary>
    Private loadingTweak As Boolean

#End Region

#Region "Minor Events"

    ''' <summary>
    ''' Chooses between the fade-in and instant display from a registry value, then makes sure the
    ''' editor directory holds a backup named after today's date.
    ''' </summary>
    Private Sub MyAdviser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only a stored value of exactly 1 starts TmrFade. Any other value, including a missing
        ' one read as the default 0, shows the form fully opaque at once.
        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646360678), 0)) = 1 Then TmrFade.Enabled = True Else Me.Opacity = 1

        ' Create an automatic backup for today if there is none yet.
        If Not IO.Directory.Exists(AppState.EditorDirectory) Then IO.Directory.CreateDirectory(AppState.EditorDirectory)
        ' Month and day are padded to two digits, so 1 November and 11 January get different
        ' names: 03142026.reg for 14 March 2026.
        Dim AutoFile As String = AppState.EditorDirectory & "\" & Date.Today.ToString("MMddyyyy") & ".reg"
        ' An existing file is left alone, so the backup keeps the values as they were at the first
        ' load of the day. MakeBackup opens its StreamWriter before its error trap, so a failure
        ' to create the file propagates out of this Load handler.
        If Not IO.File.Exists(AutoFile) Then MakeBackup(AutoFile)
    End Sub

    ''' <summary>
    ''' Runs after the form first appears. It selects the first child of the first category, which
    ''' raises AfterSelect and so fills the tweak panel through ChooseTweak. Nodes(0).Nodes(0)
    ''' throws unless the first root node has at least one child.
    ''' </summary>
    Private Sub MyAdviser_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Select the first tree node.
        TreeCategories.SelectedNode = TreeCategories.Nodes(0).Nodes(0)
        ' The first category is left alone, so the child just selected is not hidden by a
        ' collapse.
        TreeCategories.Nodes(1).Collapse()
        TreeCategories.Nodes(2).Collapse()
    End Sub

    ''' <summary>
    ''' Opens the advisor topic of the compiled help file in the application folder, or reports in a
    ''' message box that the file is missing.
    ''' </summary>
    Private Sub MyAdviser_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The file is looked up next to the executable under the fixed name SyroDex.chm; no other
        ' location is searched.
        If IO.File.Exists(Application.StartupPath & "\SyroDex.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\SyroDex.chm", HelpNavigator.Topic, "optimization/syrodex-advisor.htm")
        Else
            ' CType(0, MessageBoxOptions) passes no options, and the final False hides the message
            ' box's own help button. Every message box in this form uses the same argument
            ' pattern.
            MessageBox.Show(EmbeddedResourceText.GetString(-646360625), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the same help topic as the title-bar help button.
    ''' </summary>
    Private Sub FrmAdviser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Here we can set an event that is triggered when the F1 button is pressed.
        ' For applications with HelpButton set to true.
        If e.KeyCode = Keys.F1 Then ' True If F1 key was pressed.
            ' Unlike the help button, a missing file is ignored here without any message.
            If IO.File.Exists(Application.StartupPath & "\SyroDex.chm") Then
                Help.ShowHelp(Me, Application.StartupPath & "\SyroDex.chm", HelpNavigator.Topic, "optimization/syrodex-advisor.htm")
            End If
            ' Set whether or not the file exists, so F1 is marked as dealt with either way.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' ResizeBegin also fires when the user starts dragging the form to move it. In that case the
    ''' two widths compared at ResizeEnd are equal.
    ''' </summary>
    Private Sub MyAdviser_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        originalFormWidth = Me.Width
    End Sub

    ''' <summary>
    ''' Applies the width change of a drag-resize to the LinBtm line, so it grows or shrinks by the
    ''' same number of pixels as the form. Its height stays fixed at 1.
    ''' </summary>
    Private Sub MyAdviser_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Example: a form dragged from 600 to 700 pixels wide turns a 580-pixel line into a
        ' 680-pixel line.
        newFormWidth = Me.Width
        ' Resize form.
        If newFormWidth > originalFormWidth Then
            ' Changes depends on the form width, 
            ' creates a sort of "Width increase" effect
            LinBtm.Size = New Size(LinBtm.Width + (newFormWidth - originalFormWidth), 1)
        Else
            ' Both branches add newFormWidth minus originalFormWidth to the line's width. A shrink
            ' from 700 to 620 takes 80 pixels off the line, and a plain move, where both widths
            ' match, leaves its width unchanged.
            LinBtm.Size = New Size(LinBtm.Width - (originalFormWidth - newFormWidth), 1)
        End If
    End Sub

    ''' <summary>
    ''' Drops opacity to 0 as soon as closing starts, so the window disappears before it is
    ''' disposed; the close itself is not cancelled.
    ''' </summary>
    Private Sub MyAdviser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Opacity = 0
    End Sub

#End Region

#Region "Timers"

    ''' <summary>
    ''' Each tick raises the opacity by 0.2. From fully transparent the form reaches 1 after five
    ''' ticks, and the following tick turns the timer off.
    ''' </summary>
    Private Sub TmrFade_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrFade.Tick
        ' The fade-in effect.
        If Me.Opacity < 1 Then Me.Opacity += 0.2 Else TmrFade.Enabled = False
    End Sub

#End Region

#Region "Advisor"

    ''' <summary>
    ''' Handles every AfterSelect on TreeCategories. The restore and defaults handlers also call it
    ''' directly when the first tweak is already selected. The parent node's text picks the category
    ''' and the node's Index picks the tweak within it, so the tree's order must match the branches
    ''' below. For example, the child at Index 2 under Mouse/Input is shown with the System
    ''' Responsiveness texts and values. The box is ticked only when every value the tweak depends
    ''' on already holds the applied setting that ChkTweakApply_CheckedChanged writes.
    ''' </summary>
    Private Sub ChooseTweak(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeCategories.AfterSelect
        ' Set before the check box is touched, so the CheckedChanged events caused below are
        ' ignored instead of being written back.
        loadingTweak = True
        ' A top-level node has a Parent of Nothing, so selecting one throws before any label
        ' changes. The empty Catch swallows that and any registry read failure, leaving the panel
        ' as far as it got, while Finally still clears the flag.
        Try
            ' The text of the parent node tells us the category of the tweak.
            If e.Node.Parent.Text = "Mouse/Input" Then
                ' Change stuff
                PicTweak.Image = ResourceHelper.Mouse()
                ' The title is taken from the node's own text, so renaming a node changes the
                ' heading without affecting the texts chosen by Index below.
                LblTweakTitle.Text = e.Node.Text
                ' Mouse Acceleration:
                If e.Node.Index = 0 Then
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646358088)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646358919)
                    ' Mouse Acceleration counts as applied only when the value reads exactly 1,
                    ' the value written on check. A missing value reads as the default 0 and shows
                    ' unchecked.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646358742), EmbeddedResourceText.GetString(-646358706), 0)) = 1 Then
                        ChkTweakApply.Checked = True
                    Else
                        ' The box is cleared only when currently ticked. This check-then-clear
                        ' pattern repeats for each tweak, and because loadingTweak is set,
                        ' clearing the box writes nothing.
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 1 Then
                    ' CPU Prioritization:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646358621)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646357403)
                    ' Both values under the same key must read 3, the applied setting. One value
                    ' at 3 with the other still at 2, its off value, shows unchecked.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357130), 0)) = 3 Then
                        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357171), 0)) = 3 Then
                            ChkTweakApply.Checked = True
                        Else
                            If ChkTweakApply.Checked = True Then
                                ChkTweakApply.Checked = False
                            End If
                        End If
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 2 Then
                    ' System Responsiveness:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646357084)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646358006)
                    ' These three values are stored as strings, and CInt converts the stored text,
                    ' so "1000" compares equal to 1000. All three must hold their applied numbers,
                    ' 1000, 1000 and 2000, for the box to be ticked. The defaults 5000, 20000 and
                    ' 20000 equal the off values written when unticked.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357811), 5000)) = 1000 Then
                        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357798), 20000)) = 1000 Then
                            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357699), EmbeddedResourceText.GetString(-646357641), 20000)) = 2000 Then
                                ChkTweakApply.Checked = True
                            Else
                                If ChkTweakApply.Checked = True Then
                                    ChkTweakApply.Checked = False
                                End If
                            End If
                        Else
                            If ChkTweakApply.Checked = True Then
                                ChkTweakApply.Checked = False
                            End If
                        End If
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 3 Then
                    ' Graphics Rendering:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646357674)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646364651)
                    ' Here the comparison is on strings. The stored text, lower-cased, must equal
                    ' the same embedded string the check box writes when ticked, so a value stored
                    ' with different letter case still counts as applied.
                    If CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646364483), EmbeddedResourceText.GetString(-646364421), EmbeddedResourceText.GetString(-646364472))).ToLower = EmbeddedResourceText.GetString(-646364464) Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 4 Then
                    ' Network Responsiveness:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646364456)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646364262)
                    ' Ticked only when the value reads 1, the value written on check; 0 is the off
                    ' value.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646365069), EmbeddedResourceText.GetString(-646365000), 0)) = 1 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 5 Then
                    ' Process Visibility:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646365030)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646364792)
                    ' Applied means exactly 1; a missing value reads as 0, the off value.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363627), EmbeddedResourceText.GetString(-646363557), 0)) = 1 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                Else
                    ' Mouse Speed
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646363513)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646363321)
                    ' Every index from 6 up lands here, so a seventh or later child of Mouse/Input
                    ' is shown as Mouse Speed. The applied value is 4, and a missing value reads
                    ' as 2, the same as the off value.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646364156), EmbeddedResourceText.GetString(-646364090), 2)) = 4 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                End If

            ElseIf e.Node.Parent.Text = "Keyboard" Then
                ' Change stuff
                PicTweak.Image = ResourceHelper.CPU()
                LblTweakTitle.Text = e.Node.Text
                If e.Node.Index = 0 Then
                    ' Keyboard Delay:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646364086)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646363904)
                    ' Keyboard Delay spans four values: two under one key, and one value name
                    ' shared by two other keys. All four must read 10, and any other reading,
                    ' including a missing value, shows unchecked.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362622), 4)) = 10 Then
                        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362525), 2)) = 10 Then
                            If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362559), EmbeddedResourceText.GetString(-646362370), 0)) = 10 Then
                                If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362423), EmbeddedResourceText.GetString(-646362370), 0)) = 10 Then
                                    ChkTweakApply.Checked = True
                                Else
                                    If ChkTweakApply.Checked = True Then
                                        ChkTweakApply.Checked = False
                                    End If
                                End If
                            Else
                                If ChkTweakApply.Checked = True Then
                                    ChkTweakApply.Checked = False
                                End If
                            End If
                        Else
                            If ChkTweakApply.Checked = True Then
                                ChkTweakApply.Checked = False
                            End If
                        End If
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 1 Then
                    ' Response Time:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646362245)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646363106)
                    ' The applied value is -1 stored as a DWord. Reading a DWord back yields a
                    ' signed Int32, so the stored value compares equal to -1 here.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362977), EmbeddedResourceText.GetString(-646362818), 10)) = -1 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                Else
                    ' Initial Repeat:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646362861)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646362649)
                    ' Any index other than 0 and 1 under Keyboard lands in this branch. Applied is
                    ' 10, and a missing value reads as 20, the off value.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361571), EmbeddedResourceText.GetString(-646361511), 20)) = 10 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                End If
            Else
                ' Every category whose text is neither Mouse/Input nor Keyboard falls into this
                ' third group. Renaming either of those two root nodes without updating these
                ' strings sends its children here.
                PicTweak.Image = ResourceHelper.Computer()
                LblTweakTitle.Text = e.Node.Text
                If e.Node.Index = 0 Then
                    ' Time Before Tasks:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646361422)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646361284)
                    ' Applied is 0; the off value is 200000, which is also the default when the
                    ' value is missing. The key is the same one read by the Mouse/Input System
                    ' Responsiveness check and the Process Hang Responsiveness check below.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646361162), 200000)) = 0 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                ElseIf e.Node.Index = 1 Then
                    ' System Responsiveness:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646361206)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646362102)
                    ' Both values must read 0. The writer sets both to 1 when unticked, which
                    ' matches the default used here.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361896), 1)) = 0 Then
                        If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361796), 1)) = 0 Then
                            ChkTweakApply.Checked = True
                        Else
                            If ChkTweakApply.Checked = True Then
                                ChkTweakApply.Checked = False
                            End If
                        End If
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                Else
                    ' Process Hang Responsiveness:
                    LblTweakDescription.Text = EmbeddedResourceText.GetString(-646361836)
                    LblTweakRecommend.Text = EmbeddedResourceText.GetString(-646361712)
                    ' Stored as a string like the other values under this key; CInt turns "100"
                    ' into 100 for the comparison. A missing value reads as 400, the off value.
                    If CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646352362), 400)) = 100 Then
                        ChkTweakApply.Checked = True
                    Else
                        If ChkTweakApply.Checked = True Then
                            ChkTweakApply.Checked = False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        Finally
            ' Always reached, even after an exception, so later user clicks on the check box are
            ' written again.
            loadingTweak = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the values of the currently selected tweak when the user ticks or unticks the box. It
    ''' finds the tweak from TreeCategories.SelectedNode by the same parent-text and Index rules as
    ''' ChooseTweak. Each ticked value is the one ChooseTweak tests for, and the unticked values are
    ''' the same ones ItmDefaults_Click writes, so all three places must be changed together.
    ''' </summary>
    Private Sub ChkTweakApply_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTweakApply.CheckedChanged
        ' Only the user changes settings, not the display of a tweak.
        If loadingTweak Then Exit Sub
        ' A write failure, such as missing permission on a key, or a top-level node being
        ' selected, is swallowed by the empty Catch. The box stays as the user set it, and in a
        ' multi-value tweak the values written before the failing one remain.
        Try
            ' The text of the parent node tells us the category of the tweak.
            If TreeCategories.SelectedNode.Parent.Text = "Mouse/Input" Then
                ' Mouse Acceleration:
                If TreeCategories.SelectedNode.Index = 0 Then
                    If ChkTweakApply.Checked Then
                        ' 1 applies the tweak and 0 removes it; ChooseTweak ticks the box only for
                        ' 1.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646358742), EmbeddedResourceText.GetString(-646358706), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646358742), EmbeddedResourceText.GetString(-646358706), 0, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 1 Then
                    ' CPU Prioritization:
                    If ChkTweakApply.Checked Then
                        ' Both values go to 3 when ticked and back to 2 when unticked; ChooseTweak
                        ' requires both to be 3.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357130), 3, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357171), 3, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357130), 2, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357171), 2, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 2 Then
                    ' System Responsiveness:
                    If ChkTweakApply.Checked Then
                        ' Written as String values; ChooseTweak converts the text back with CInt.
                        ' The unticked texts 5000, 20000 and 20000 match its defaults.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357811), "1000", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357798), "1000", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357699), EmbeddedResourceText.GetString(-646357641), "2000", Microsoft.Win32.RegistryValueKind.String)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357811), "5000", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357798), "20000", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357699), EmbeddedResourceText.GetString(-646357641), "20000", Microsoft.Win32.RegistryValueKind.String)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 3 Then
                    ' Graphics Rendering:
                    If ChkTweakApply.Checked Then
                        ' The ticked and unticked values are embedded strings. The unticked one is
                        ' also ChooseTweak's default and the value ItmDefaults_Click writes.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364483), EmbeddedResourceText.GetString(-646364421), EmbeddedResourceText.GetString(-646364464), Microsoft.Win32.RegistryValueKind.String)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364483), EmbeddedResourceText.GetString(-646364421), EmbeddedResourceText.GetString(-646364472), Microsoft.Win32.RegistryValueKind.String)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 4 Then
                    ' Network Responsiveness:
                    If ChkTweakApply.Checked Then
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646365069), EmbeddedResourceText.GetString(-646365000), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646365069), EmbeddedResourceText.GetString(-646365000), 0, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 5 Then
                    ' Process Visibility:
                    If ChkTweakApply.Checked Then
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363627), EmbeddedResourceText.GetString(-646363557), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363627), EmbeddedResourceText.GetString(-646363557), 0, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                Else
                    ' Mouse Speed:
                    If ChkTweakApply.Checked Then
                        ' Ticked writes 4 and unticked writes 2. As in ChooseTweak, this Else also
                        ' catches every Mouse/Input index from 6 up.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364156), EmbeddedResourceText.GetString(-646364090), 4, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364156), EmbeddedResourceText.GetString(-646364090), 2, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                End If
            ElseIf TreeCategories.SelectedNode.Parent.Text = "Keyboard" Then
                If TreeCategories.SelectedNode.Index = 0 Then
                    ' Keyboard Delay:
                    If ChkTweakApply.Checked Then
                        ' All four values are set to 10 together. Unticking restores 4, 2, 6 and
                        ' 6, and the last two share one value name under two different keys.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362622), 10, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362525), 10, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362559), EmbeddedResourceText.GetString(-646362370), 10, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362423), EmbeddedResourceText.GetString(-646362370), 10, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362622), 4, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362525), 2, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362559), EmbeddedResourceText.GetString(-646362370), 6, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362423), EmbeddedResourceText.GetString(-646362370), 6, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 1 Then
                    ' Response Time:
                    If ChkTweakApply.Checked Then
                        ' -1 is passed as an Int32 and stored as a DWord; ChooseTweak reads it
                        ' back as -1.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362977), EmbeddedResourceText.GetString(-646362818), -1, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362977), EmbeddedResourceText.GetString(-646362818), 10, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                Else
                    ' Initial Repeat:
                    If ChkTweakApply.Checked Then
                        ' Ticked writes 10 and unticked 20, which matches the default ChooseTweak
                        ' reads when the value is missing.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361571), EmbeddedResourceText.GetString(-646361511), 10, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361571), EmbeddedResourceText.GetString(-646361511), 20, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                End If
            Else
                If TreeCategories.SelectedNode.Index = 0 Then
                    ' Time Before Tasks:
                    If ChkTweakApply.Checked Then
                        ' Writes 0 when ticked and 200000 when unticked. The key is the one that
                        ' also holds the string values of the Mouse/Input System Responsiveness
                        ' tweak.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646361162), 0, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646361162), 200000, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                ElseIf TreeCategories.SelectedNode.Index = 1 Then
                    ' System Responsiveness:
                    If ChkTweakApply.Checked Then
                        ' Both values go to 0 together or back to 1 together. The two writes run
                        ' in the opposite order to ChooseTweak's reads, but each value gets the
                        ' same number.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361796), 0, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361896), 0, Microsoft.Win32.RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361796), 1, Microsoft.Win32.RegistryValueKind.DWord)
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361896), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                Else
                    ' Process Hang Responsiveness:
                    If ChkTweakApply.Checked Then
                        ' Stored as text; the unticked "400" matches ChooseTweak's default for
                        ' this value.
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646352362), "100", Microsoft.Win32.RegistryValueKind.String)
                    Else
                        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646352362), "400", Microsoft.Win32.RegistryValueKind.String)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores a .reg backup chosen by the user. After a Yes, it passes the file to a command run
    ''' through Shell in a hidden window, waits for it, and then refreshes the tweak panel from the
    ''' registry.
    ''' </summary>
    Private Sub ItmBackupFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmBackupFile.Click
        ' The directory is created first so the open dialog can start in it even before any backup
        ' exists.
        If Not IO.Directory.Exists(AppState.EditorDirectory) Then IO.Directory.CreateDirectory(AppState.EditorDirectory)
        OpenDlg.InitialDirectory = AppState.EditorDirectory
        ' Cancelling either the file dialog or the confirmation leaves both the registry and the
        ' panel untouched.
        If OpenDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If MessageBox.Show(EmbeddedResourceText.GetString(-646352286), My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False) = DialogResult.Yes Then
                Try
                    ' The chosen file name is placed between two fixed strings to build the
                    ' command line. Shell waits for the import to finish, so the success message
                    ' and the refresh below see the new values. The Catch only covers Shell
                    ' failing to start.
                    Shell(EmbeddedResourceText.GetString(-646352293) & OpenDlg.FileName & EmbeddedResourceText.GetString(-646352206), AppWinStyle.Hide, True)
                    MessageBox.Show(EmbeddedResourceText.GetString(-646352198), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                Catch ex As Exception
                    ' This error path covers only Shell failing to run the command; the panel
                    ' refresh below runs in either case.
                    MessageBox.Show(EmbeddedResourceText.GetString(-646352146), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                End Try
                ' This reselects the first tweak so the panel rereads the registry. If that node
                ' is already selected, TreeView raises no AfterSelect, so the panel is reread here.
                If TreeCategories.SelectedNode Is TreeCategories.Nodes(0).Nodes(0) Then ChooseTweak(TreeCategories, New TreeViewEventArgs(TreeCategories.SelectedNode))
                TreeCategories.SelectedNode = TreeCategories.Nodes(0).Nodes(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, writes the unticked value of every tweak and then refreshes the panel.
    ''' These are the same numbers and strings ChkTweakApply_CheckedChanged writes when the box is
    ''' cleared.
    ''' </summary>
    Private Sub ItmDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmDefaults.Click

        ' Answering No leaves everything unchanged.
        If MessageBox.Show(EmbeddedResourceText.GetString(-646352169), My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False) = DialogResult.Yes Then
            ' Mouse tweaks
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646358742), EmbeddedResourceText.GetString(-646358706), 0, Microsoft.Win32.RegistryValueKind.DWord)
            ' None of these writes is inside a Try. The first one that fails stops the sequence,
            ' leaves the later values as they were, and skips the refresh and the success message.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357130), 2, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357171), 2, Microsoft.Win32.RegistryValueKind.DWord)
            ' These three values are written as String values, the same way the System
            ' Responsiveness tweak writes them.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357811), "5000", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357798), "20000", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357699), EmbeddedResourceText.GetString(-646357641), "20000", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364483), EmbeddedResourceText.GetString(-646364421), EmbeddedResourceText.GetString(-646364472), Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646365069), EmbeddedResourceText.GetString(-646365000), 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363627), EmbeddedResourceText.GetString(-646363557), 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646364156), EmbeddedResourceText.GetString(-646364090), 2, Microsoft.Win32.RegistryValueKind.DWord)
            ' Keyboard tweaks
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362622), 4, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362525), 2, Microsoft.Win32.RegistryValueKind.DWord)
            ' Two keys share one value name here. Both get 6, the value written when Keyboard
            ' Delay is unticked.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362559), EmbeddedResourceText.GetString(-646362370), 6, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362423), EmbeddedResourceText.GetString(-646362370), 6, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646362977), EmbeddedResourceText.GetString(-646362818), 10, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361571), EmbeddedResourceText.GetString(-646361511), 20, Microsoft.Win32.RegistryValueKind.DWord)
            ' Shutdown/logoff tweaks
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646361162), 200000, Microsoft.Win32.RegistryValueKind.DWord)
            ' Both values are set to 1, which ChooseTweak shows as not applied because it needs
            ' both at 0.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361796), 1, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361896), 1, Microsoft.Win32.RegistryValueKind.DWord)
            ' Written as the string "400", the same as the unticked write of Process Hang
            ' Responsiveness.
            My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646352362), "400", Microsoft.Win32.RegistryValueKind.String)
            ' Start off again with the first tree node; one already selected raises no AfterSelect.
            If TreeCategories.SelectedNode Is TreeCategories.Nodes(0).Nodes(0) Then ChooseTweak(TreeCategories, New TreeViewEventArgs(TreeCategories.SelectedNode))
            TreeCategories.SelectedNode = TreeCategories.Nodes(0).Nodes(0)
            ' The success text is the same embedded string the restore path shows.
            MessageBox.Show(EmbeddedResourceText.GetString(-646352198), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    ''' <summary>
    ''' Saves the current tweak values to a .reg file whose name and location the user chooses. The
    ''' dialog starts in the editor directory with a dated suggestion.
    ''' </summary>
    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        If Not IO.Directory.Exists(AppState.EditorDirectory) Then IO.Directory.CreateDirectory(AppState.EditorDirectory)
        SaveDlg.InitialDirectory = AppState.EditorDirectory
        ' DefaultExt on SaveDlg adds .reg to this suggested name; the date is padded the same way
        ' as the automatic backup's.
        SaveDlg.FileName = "Backup_" & Date.Today.ToString("MMddyyyy")
        ' Cancelling writes nothing. MakeBackup replaces an existing file of the chosen name.
        If SaveDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then MakeBackup(SaveDlg.FileName)
    End Sub

    ''' <summary>
    ''' Writes a registry-import text file holding the current value of every setting the tweaks in
    ''' this form change, so that ItmBackupFile_Click can later feed it back. Each section is a
    ''' header line from EmbeddedResourceText, then one line per value, then a blank line. Integer
    ''' values are read with a fallback default and formatted through one shared format string.
    ''' String values are placed between a prefix and the same closing string that surrounds the
    ''' file name in the restore command.
    ''' </summary>
    Private Sub MakeBackup(ByVal File As String)
        ' The file is opened with append set to False, so an existing file is replaced, and it is
        ' written with Encoding.Default. This line runs before On Error Resume Next, so a file
        ' that cannot be created raises an error to the caller.
        Dim RegSave As New IO.StreamWriter(File, False, System.Text.Encoding.Default)
        With RegSave
            ' From here on, any failing line, such as a registry value CInt cannot convert, is
            ' skipped and writing continues with the next one. The file can therefore lack single
            ' entries without any error being shown.
            On Error Resume Next
            .WriteLine(EmbeddedResourceText.GetString(-646352103))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646352052))
            ' Each integer line reads the value with a default for when it is missing, then
            ' formats it with the shared format string. Every integer line below uses the same
            ' format string.
            .WriteLine(EmbeddedResourceText.GetString(-646351902) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646358742), EmbeddedResourceText.GetString(-646358706), 0)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351906))
            .WriteLine(EmbeddedResourceText.GetString(-646352817) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357130), 2)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine(EmbeddedResourceText.GetString(-646352715) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357305), EmbeddedResourceText.GetString(-646357171), 2)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646352749))
            .WriteLine(EmbeddedResourceText.GetString(-646352678) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646365069), EmbeddedResourceText.GetString(-646365000), 0)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646352629))
            .WriteLine(EmbeddedResourceText.GetString(-646352549) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363627), EmbeddedResourceText.GetString(-646363557), 0)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646352490))
            .WriteLine(EmbeddedResourceText.GetString(-646352430) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646364156), EmbeddedResourceText.GetString(-646364090), 2)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351307))
            ' The string value is copied as read and wrapped between a line prefix and the shared
            ' closing string.
            .WriteLine(EmbeddedResourceText.GetString(-646351235) & CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646364483), EmbeddedResourceText.GetString(-646364421), EmbeddedResourceText.GetString(-646351282))) & EmbeddedResourceText.GetString(-646352206))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351274))
            .WriteLine(EmbeddedResourceText.GetString(-646351124) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361896), 1)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine(EmbeddedResourceText.GetString(-646351145) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361972), EmbeddedResourceText.GetString(-646361796), 1)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351042))
            .WriteLine(EmbeddedResourceText.GetString(-646351036) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646361571), EmbeddedResourceText.GetString(-646361511), 20)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646350932))
            .WriteLine(EmbeddedResourceText.GetString(-646350854) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362622), 4)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine(EmbeddedResourceText.GetString(-646351830) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646363658), EmbeddedResourceText.GetString(-646362525), 2)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351841))
            .WriteLine(EmbeddedResourceText.GetString(-646351722) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362559), EmbeddedResourceText.GetString(-646362370), 6)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351632))
            ' This key uses the same value name as the section above, so the same line prefix
            ' serves both; only the header line before each section tells them apart.
            .WriteLine(EmbeddedResourceText.GetString(-646351722) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362423), EmbeddedResourceText.GetString(-646362370), 6)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351508))
            .WriteLine(EmbeddedResourceText.GetString(-646351475) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646362977), EmbeddedResourceText.GetString(-646362818), 10)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646351375))
            ' Four values under one key go into a single section: three strings, then the integer
            ' read by the Time Before Tasks check.
            .WriteLine(EmbeddedResourceText.GetString(-646350303) & CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646352362), EmbeddedResourceText.GetString(-646350279))) & EmbeddedResourceText.GetString(-646352206))
            .WriteLine(EmbeddedResourceText.GetString(-646350333) & CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357811), EmbeddedResourceText.GetString(-646350236))) & EmbeddedResourceText.GetString(-646352206))
            .WriteLine(EmbeddedResourceText.GetString(-646350225) & CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646357798), EmbeddedResourceText.GetString(-646350258))) & EmbeddedResourceText.GetString(-646352206))
            .WriteLine(EmbeddedResourceText.GetString(-646350254) & CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357857), EmbeddedResourceText.GetString(-646361162), 200000)).ToString(EmbeddedResourceText.GetString(-646351914)))
            .WriteLine()
            .WriteLine(EmbeddedResourceText.GetString(-646350203))
            ' This value lives under its own key, so it gets a section of its own after the shared
            ' one.
            .WriteLine(EmbeddedResourceText.GetString(-646350087) & CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646357699), EmbeddedResourceText.GetString(-646357641), EmbeddedResourceText.GetString(-646350258))) & EmbeddedResourceText.GetString(-646352206))
            .WriteLine()
            ' Closing flushes the buffered text to disk. On Error Resume Next is still active, so
            ' a failing Close is passed over as well.
            .Close()
        End With
    End Sub

#End Region

End Class
