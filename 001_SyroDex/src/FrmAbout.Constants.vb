Partial Public Class FrmAbout

    ''' <summary>The settings key and the fade value that the other dialogs read through EmbeddedResourceText.</summary>
    Private Class Registry
        Friend Class Constants
            Friend Shared ReadOnly InstFolder As String = EmbeddedResourceText.GetString(-646360668)
            Friend Shared ReadOnly Regkey As String = EmbeddedResourceText.GetString(-646360678)
        End Class
    End Class

    Private Class FilePaths
        Friend Const prot As String = "\SyroDex.chm"
    End Class

    Private Class HelpKeywords
        Friend Const lic As String = "/html/license.htm"
    End Class

    Private Class SysMessage
        Friend Class License
            Friend Const [Error] As String = "The help file could not be found."
        End Class
    End Class

    ''' <summary>
    ''' The main window shows this dialog at start-up until its flag is 1; the check box sets that
    ''' flag, as FrmUpgrade's does for the closing questionnaire.
    ''' </summary>
    Private Sub ShowHideFlag(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ChkHideDlg.Checked = CInt(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353070), 0)) = 1
    End Sub

    Private Sub ChkHideDlg_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkHideDlg.CheckedChanged
        My.Computer.Registry.SetValue(EmbeddedResourceText.GetString(-646360668), EmbeddedResourceText.GetString(-646353070), If(ChkHideDlg.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
    End Sub

End Class
