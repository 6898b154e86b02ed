Namespace My

    ''' <summary>The help file's name and the registry key under HKEY_CURRENT_USER that holds the game profiles.</summary>
    Friend Module ModuleProgram
        Friend Const HELP_CHM As String = "\SyroDex.chm"
        Friend Const GAME_REGISTRY As String = "Software\SyroDex\Profiles"
    End Module

End Namespace
