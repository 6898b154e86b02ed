' A module keeps process-wide state that any code in the assembly can read or change: counters,
' flags, two shared text builders, folder and file paths built under the user's Documents folder,
' and a record layout for native calls. It also answers three questions on demand: whether a
' process with a given name is running, and which Windows role the current account holds. Field
' initializers run once, when the module is first used, so the registry read below happens then
' and not again.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Security.Principal

Friend Module AppState
    Friend TotalBytes As Long
    Friend DefragFolder As String
    Friend IsRunning As Boolean
    Friend RetryCount As Integer
    Friend LastIndex As Integer
    Friend LogBuilder As New StringBuilder()
    Friend OutputBuilder As New StringBuilder()
    ''' <summary>
    ''' The registry key name is read from EmbeddedResourceText. The empty value name selects the
    ''' key's default value, and String.Empty is returned when that value is absent.
    ''' </summary>
    Friend InstallPath As String = CStr(My.Computer.Registry.GetValue(EmbeddedResourceText.GetString(-646360668), String.Empty, String.Empty))
    Friend MaxWidth As Integer = 2000
    Friend MinWidth As Integer = 1700
    Friend ReadOnly SystemDirectory As String = Environment.SystemDirectory
    Friend ReadOnly DataDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Data"
    Friend ReadOnly CacheDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly ReportsDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly EditorDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Editor"
    Friend ReadOnly ProfilesDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly SocialDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly UpgradesDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly DefragFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Defrag"
    Friend ReadOnly AdvisersFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Advisers"
    Friend ReadOnly AboutDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly ProgressDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""
    Friend ReadOnly LogsDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & ""

    ''' <summary>
    ''' The field order and fixed string sizes set the native memory layout, so reordering or
    ''' resizing them changes what native code reads.
    ''' </summary>
    Friend Structure NativeFileRecord
        Friend Flags As Integer
        Friend Size As Integer
        Friend Reserved As Integer
        ''' <summary>
        ''' ByValTStr stores the string inline in 260 characters, so a longer name is cut off when
        ''' marshalled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        <VBFixedString(260)>
        Friend FileName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        <VBFixedString(80)>
        Friend ShortName As String
    End Structure

    ''' <summary>True while game mode runs, that is while the game-mode engine is running.</summary>
    Friend Function CheckRun() As Boolean
        ' Any process with this name counts, so one instance is enough to return True.
        Return Process.GetProcessesByName("GFEngine").Length > 0
    End Function

    ''' <summary>True when the user is an administrator.</summary>
    Friend Function HasFullAccess() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ''' <summary>True when the user is a standard or power user.</summary>
    Friend Function HasLimitedAccess() As Boolean
        Dim User As New WindowsPrincipal(WindowsIdentity.GetCurrent())
        ' Mono answers IsInRole for the administrator role only; a signed-in POSIX account is in the
        ' users group, as every signed-in account is on Windows.
        If User.Identity.AuthenticationType = "POSIX" AndAlso User.Identity.IsAuthenticated Then Return True
        ' An administrator can also pass this check, because IsInRole tests each role
        ' independently.
        Return User.IsInRole(WindowsBuiltInRole.User) OrElse User.IsInRole(WindowsBuiltInRole.PowerUser)
    End Function
End Module
