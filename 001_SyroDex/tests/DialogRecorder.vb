''' <summary>
''' Closes the modal dialogs that a handler opens on this thread and records each one's type,
''' caption and message, so that tests can drive the forms' own code without a user.
''' </summary>
Friend Class DialogRecorder
    Implements IDisposable

    Friend ReadOnly Shown As New List(Of String)
    ''' <summary>When True, each dialog is answered with its accept button (OK, Yes, Open, Save) instead of closed.</summary>
    Friend Accept As Boolean
    Private ReadOnly Ticker As New Timer With {.Interval = 50}

    Friend Sub New(ParamArray keepOpen() As Type)
        AddHandler Ticker.Tick,
            Sub()
                For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Open.Modal AndAlso Not keepOpen.Contains(Open.GetType()) AndAlso Open.Visible Then
                        Dim Message = Open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        Shown.Add(Open.GetType().Name & "|" & Open.Text & "|" & If(Message Is Nothing, "", CStr(Message.GetValue(Open))))
                        If Accept AndAlso Open.AcceptButton IsNot Nothing Then Open.AcceptButton.PerformClick() Else Open.Close()
                    End If
                Next
            End Sub
        Ticker.Start()
    End Sub

    Friend Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>Calls a form's private handlers and reads its private fields, as its events would.</summary>
Friend Module Reach
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    Friend Function [Call](target As Object, name As String, ParamArray args() As Object) As Object
        Dim Kind As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Dim Method = Kind.GetMethods(Flags).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        Try
            Return Method.Invoke(If(TypeOf target Is Type, Nothing, target), args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Friend Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    ''' <summary>Sets a flag under the settings key, as a user does with the README's registry call.</summary>
    Friend Sub SetFlag(id As Integer, value As Integer)
        Microsoft.Win32.Registry.SetValue(Hidden(-646360668), Hidden(id), value, Microsoft.Win32.RegistryValueKind.DWord)
    End Sub

    ''' <summary>The hidden string that the part's stand-in returns for an id.</summary>
    Friend Function Hidden(id As Integer) As String
        Return "HKEY_CURRENT_USER\Software\SyroDex\" & id
    End Function
End Module
