Namespace Storage

    ''' <summary>
    ''' What the Games dialog reads: where its games file lives, its messages and the Windows paths
    ''' its Tools menu opens.
    ''' </summary>
    Friend Module GamesStorage
        Friend ReadOnly WorkingPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SyroDex"
        Friend ReadOnly GamesFile As String = WorkingPath & "\Games.txt"
        Friend Const DefaultGamesFile As String = ""
        Friend Const MsgTitle As String = "Games"
        Friend Const MsgLong As String = "\Games.html"
        Friend Const ErrNoHelpFile As String = "The help file could not be found."
        Friend Const ErrDuplicateGame As String = "This game is already in the list."
        Friend Const ErrAddGameSyroDex As String = "SyroDex itself cannot be added as a game."
        Friend Const ErrLaunchGame As String = "The selected game could not be started."
        Friend Const ErrNoParentDir As String = "The folder of the selected game could not be found."
        Friend Const ErrNoDefragger As String = "The defragmenter could not be found."
        Friend Const RegUACRoot As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
        Friend ReadOnly WinDir As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
        Friend Const CmdDouble As String = """"
        Friend Const DefragSleep As Integer = 1000

        ''' <summary>The Games dialog's check boxes, kept between runs in My.Settings.</summary>
        Friend ReadOnly Property gcSettings As My.MySettings
            Get
                Return My.Settings
            End Get
        End Property
    End Module

End Namespace
