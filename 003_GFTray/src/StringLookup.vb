''' <summary>
''' Stand-in for GFTray's hidden-string table. The strings stay hidden: for every id alike this
''' returns a placeholder built from the id alone, a registry key path under
''' HKEY_CURRENT_USER\Software\GFTray\ that ends in the id. It decodes nothing.
''' </summary>
Friend Module StringLookup
    Friend Function GetString(ByVal id As Integer) As String
        Return "HKEY_CURRENT_USER\Software\GFTray\" & id
    End Function
End Module
