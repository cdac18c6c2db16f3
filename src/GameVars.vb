''' <summary>
''' Shared state across modules: playlist name and rebuild flag, background form, player count, and
''' album-art paths already used.
''' </summary>
Module GameVars
    Public sPlayListName As String = ""
    Public bJuryOverRide As Boolean = False
    Public fBackground As New frmBackground
    Public bNewPlaylistNeeded As Boolean = False
    Public sSourceURL As String = ""
    Public iTotalTracks As Integer
    Public sDuplicates As New Collection
    Public strWMPPlaylist As String = "Mix Master"
    Public iPlayerCount As Integer = 0

End Module
