Imports WMPLib

Class AlbumArt
    Private mFoundMedia As IWMPMedia
    Private sAlbumArtURL As String
    Public ReadOnly Property Media() As IWMPMedia
        Get
            Return mFoundMedia
        End Get
    End Property
    Public ReadOnly Property AlbumArtURL() As String
        Get
            Return sAlbumArtURL
        End Get
    End Property
    ''' <summary>
    ''' Picks random tracks, skipping compilations. A path already in sDuplicates triggers another
    ''' pick.
    ''' </summary>
    Public Sub GetRandomAlbumArt()
        Dim i As Integer
        Dim oTrack As IWMPMedia
        Dim sArtistName As String = ""
        Dim sAlbumTitle As String = ""

        i = 1
        ' The loop ends when art exists and the album title is 5 to 16 characters or the artist
        ' is 3 to 16, or after one walk through the playlist (i counts the picks); only then is
        ' the art empty, and an empty path is not recorded. Exceptions inside are swallowed.
        Do
            Try
                Do
                    oTrack = GetTrack()
                    sArtistName = oTrack.getItemInfo("WM/AlbumArtist")
                    sAlbumTitle = oTrack.getItemInfo("WM/AlbumTitle")
                Loop While sArtistName.ToLower.StartsWith("various artists") Or sAlbumTitle.ToLower.StartsWith("various artists")
            Catch ex As Exception
            End Try
            i += 1
        Loop Until GetAlbumArt(oTrack.sourceURL, oTrack.getItemInfo("WM/WMCollectionID")) <> "" And (sAlbumTitle.Length <= 16 And sAlbumTitle.Length >= 5 Or sArtistName.Length <= 16 And sArtistName.Length >= 3) Or i > iTrackNum.Length
        sAlbumArtURL = GetAlbumArt(oTrack.sourceURL, oTrack.getItemInfo("WM/WMCollectionID"))
        mFoundMedia = oTrack
        If sDuplicates.Contains(sAlbumArtURL) Then
            sAlbumArtURL = ""
            GetRandomAlbumArt()
        ElseIf sAlbumArtURL <> "" Then
            sDuplicates.Add(sAlbumArtURL)
        End If

    End Sub
    ''' <summary>
    ''' Looks for AlbumArt_&lt;id&gt;_Large.jpg beside the track. A file whose size equals
    ''' GenericAlbumArtSize counts as generic and yields "".
    ''' </summary>
    Public Function GetAlbumArt(ByVal sURL As String, ByVal sID As String) As String
        Dim sFile As String
        Dim sPath As String
        Dim oInfo As IO.FileInfo
        Try
            sPath = IO.Path.GetDirectoryName(sURL)
            sFile = IO.Path.Combine(sPath, "AlbumArt_" & sID & "_Large.jpg")
            If IO.File.Exists(sFile) Then
                oInfo = New System.IO.FileInfo(sFile)
                If oInfo.Length <> My.Settings.GenericAlbumArtSize Then
                    Return sFile
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

        Return ""
    End Function
End Class
