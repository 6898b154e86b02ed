''' <summary>
''' Progress dialog where the Cancel button closes the form and Alt+F4 key presses are marked
''' handled.
''' </summary>
Public Class FrmProgress

#Region "Form_Area"

    Private Sub FrmProgress_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Both Alt and F4 must be down together.
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            e.Handled = True
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

#End Region

End Class
