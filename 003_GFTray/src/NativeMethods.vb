Imports System.Runtime.InteropServices

''' <summary>
''' What FrmMain and FrmNotify share: the notify pop-up's saved place (-1 while none is saved),
''' the game that GFTray waits for, and the working-set call.
''' </summary>
Friend Module NativeMethods
    Friend FormX As Integer = -1
    Friend FormY As Integer = -1
    Friend GamePath As String

    <DllImport("kernel32.dll", SetLastError:=True)>
    Friend Function SetProcessWorkingSetSize(ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Boolean
    End Function
End Module
