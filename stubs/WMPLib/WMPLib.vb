' Stand-in for Windows Media Player (WMPLib) and its media library, with only the members the
' program calls. It plays no sound: while playing, the position runs on the clock times the rate.
' The library is read from a tab-separated listing whose path the environment variable
' WMP_LIBRARY gives (a header line, then: file, title, artist, album, album artist, genre,
' rating in stars, duration in seconds, collection id). Named playlists are .m3u files in the
' Playlists folder beside the listing; they persist and new ones are written there.
Imports System.IO
Imports System.Xml

Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    ''' <summary>
    ''' A track of the library, a plain file, or a playlist in a listing of playlists.
    ''' </summary>
    Public Class IWMPMedia
        Friend ReadOnly Info As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public duration As Double

        Public ReadOnly Property name() As String
            Get
                Return getItemInfo("Name")
            End Get
        End Property

        Public ReadOnly Property sourceURL() As String
            Get
                Return getItemInfo("SourceURL")
            End Get
        End Property

        Public Function getItemInfo(ByVal bstrItemName As String) As String
            Dim value As String = ""
            Info.TryGetValue(bstrItemName, value)
            Return value
        End Function
    End Class

    Public Class IWMPPlaylist
        Friend ReadOnly Items As New List(Of IWMPMedia)
        Friend File As String
        Public name As String

        Public ReadOnly Property count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia
            Get
                Return Items(lIndex)
            End Get
        End Property

        ''' <summary>
        ''' A named playlist keeps the track in its file at once.
        ''' </summary>
        Public Sub appendItem(ByVal pIWMPMedia As IWMPMedia)
            Items.Add(pIWMPMedia)
            If File IsNot Nothing Then IO.File.AppendAllText(File, pIWMPMedia.sourceURL & vbLf)
        End Sub

        ''' <summary>
        ''' Only "SortAttribute" is known: the items are sorted by the attribute it names.
        ''' </summary>
        Public Sub setItemInfo(ByVal bstrName As String, ByVal bstrValue As String)
            If bstrName = "SortAttribute" Then
                Items.Sort(Function(a, b) String.Compare(a.getItemInfo(bstrValue), b.getItemInfo(bstrValue), StringComparison.OrdinalIgnoreCase))
            End If
        End Sub
    End Class

    Public Class IWMPPlaylistArray
        Friend ReadOnly Items As New List(Of IWMPPlaylist)

        Public ReadOnly Property count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal lIndex As Integer) As IWMPPlaylist
            Get
                Return Items(lIndex)
            End Get
        End Property
    End Class

    Public Class IWMPPlaylistCollection
        Public Function getByName(ByVal bstrName As String) As IWMPPlaylistArray
            Dim found As New IWMPPlaylistArray
            Dim file As String = MediaLibrary.PlaylistFile(bstrName)
            If IO.File.Exists(file) Then found.Items.Add(MediaLibrary.LoadPlaylist(bstrName, file))
            Return found
        End Function

        Public Function newPlaylist(ByVal bstrName As String) As IWMPPlaylist
            Dim file As String = MediaLibrary.PlaylistFile(bstrName)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, "")
            Return MediaLibrary.LoadPlaylist(bstrName, file)
        End Function
    End Class

    Public Class IWMPMediaCollection
        ''' <summary>
        ''' The tracks and playlists whose attribute has this value, e.g. ("MediaType", "playlist").
        ''' </summary>
        Public Function getByAttribute(ByVal bstrAttribute As String, ByVal bstrValue As String) As IWMPPlaylist
            Dim result As New IWMPPlaylist
            Dim everything As New List(Of IWMPMedia)(MediaLibrary.Tracks)
            If Directory.Exists(MediaLibrary.PlaylistFolder) Then
                For Each file As String In Directory.GetFiles(MediaLibrary.PlaylistFolder, "*.m3u")
                    Dim list As New IWMPMedia
                    list.Info("Name") = Path.GetFileNameWithoutExtension(file)
                    list.Info("MediaType") = "playlist"
                    list.Info("SourceURL") = file
                    everything.Add(list)
                Next
            End If
            result.Items.AddRange(everything.FindAll(Function(m) String.Equals(m.getItemInfo(bstrAttribute), bstrValue, StringComparison.OrdinalIgnoreCase)))
            Return result
        End Function
    End Class

    Public Class IWMPSettings
        Private ReadOnly _player As WindowsMediaPlayer
        Private _rate As Double = 1
        Friend bLoop As Boolean
        Public volume As Integer = 100
        Public autoStart As Boolean = True

        Friend Sub New(ByVal player As WindowsMediaPlayer)
            _player = player
        End Sub

        ''' <summary>
        ''' A new rate counts from the position reached so far.
        ''' </summary>
        Public Property rate() As Double
            Get
                Return _rate
            End Get
            Set(ByVal value As Double)
                _player.controls.currentPosition = _player.controls.currentPosition
                _rate = value
            End Set
        End Property

        Public Sub setMode(ByVal bstrMode As String, ByVal varfMode As Boolean)
            If bstrMode = "loop" Then bLoop = varfMode
        End Sub
    End Class

    Public Class IWMPControls
        Private ReadOnly _player As WindowsMediaPlayer
        Private _position As Double
        Private _since As DateTime
        Friend State As WMPPlayState = WMPPlayState.wmppsStopped

        Friend Sub New(ByVal player As WindowsMediaPlayer)
            _player = player
        End Sub

        ''' <summary>
        ''' At the end of the media playback stops, or starts again from 0 in loop mode. Media of
        ''' unknown length (duration 0) runs on until stopped.
        ''' </summary>
        Public Property currentPosition() As Double
            Get
                If State <> WMPPlayState.wmppsPlaying Then Return _position
                Dim position As Double = _position + (DateTime.Now - _since).TotalSeconds * _player.settings.rate
                Dim length As Double = _player.currentMedia.duration
                If length > 0 And position >= length Then
                    If Not _player.settings.bLoop Then
                        [stop]()
                        Return _position
                    End If
                    position = position Mod length
                End If
                Return position
            End Get
            Set(ByVal value As Double)
                _position = Math.Max(0, value)
                _since = DateTime.Now
            End Set
        End Property

        ''' <summary>
        ''' An empty file holds nothing to play: the state stays as it was.
        ''' </summary>
        Public Sub play()
            If _player.currentMedia Is Nothing Or State = WMPPlayState.wmppsPlaying Then Exit Sub
            If File.Exists(_player.URL) AndAlso New FileInfo(_player.URL).Length = 0 Then Exit Sub
            _since = DateTime.Now
            State = WMPPlayState.wmppsPlaying
        End Sub

        Public Sub pause()
            If State <> WMPPlayState.wmppsPlaying Then Exit Sub
            currentPosition = currentPosition
            If State = WMPPlayState.wmppsPlaying Then State = WMPPlayState.wmppsPaused
        End Sub

        Public Sub [stop]()
            State = WMPPlayState.wmppsStopped
            _position = 0
        End Sub
    End Class

    Public Class WindowsMediaPlayer
        Private _url As String = ""
        Public ReadOnly controls As IWMPControls
        Public ReadOnly settings As IWMPSettings
        Public ReadOnly playlistCollection As New IWMPPlaylistCollection
        Private _media As IWMPMedia

        Public Sub New()
            controls = New IWMPControls(Me)
            settings = New IWMPSettings(Me)
        End Sub

        ''' <summary>
        ''' Loads the library track with this file, or a plain file; with autoStart it plays at once.
        ''' </summary>
        Public Property URL() As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                controls.stop()
                _url = value
                _media = MediaLibrary.Tracks.Find(Function(m) m.sourceURL = value)
                If _media Is Nothing Then
                    _media = New IWMPMedia
                    _media.Info("Name") = Path.GetFileNameWithoutExtension(value.Replace("\", "/"))
                    _media.Info("SourceURL") = value
                End If
                If settings.autoStart Then controls.play()
            End Set
        End Property

        Public ReadOnly Property currentMedia() As IWMPMedia
            Get
                Return _media
            End Get
        End Property

        Public ReadOnly Property playState() As WMPPlayState
            Get
                ' Reading the position stops a track that has reached its end.
                Dim position As Double = controls.currentPosition
                Return controls.State
            End Get
        End Property

        Public ReadOnly Property mediaCollection() As IWMPMediaCollection
            Get
                Return New IWMPMediaCollection
            End Get
        End Property

        ''' <summary>
        ''' Reads a smart playlist (.wpl) and returns the library tracks that it selects.
        ''' </summary>
        Public Function newPlaylist(ByVal bstrName As String, ByVal bstrURL As String) As IWMPPlaylist
            Dim result As New IWMPPlaylist
            result.name = bstrName
            Dim doc As New XmlDocument
            doc.Load(bstrURL)
            Dim querySets As XmlNodeList = doc.SelectNodes("//querySet")
            For Each track As IWMPMedia In MediaLibrary.Tracks
                For Each querySet As XmlNode In querySets
                    If MediaLibrary.Matches(track, querySet) Then
                        result.Items.Add(track)
                        Exit For
                    End If
                Next
            Next
            Return result
        End Function
    End Class

    Public Class WindowsMediaPlayerClass
        Inherits WindowsMediaPlayer
    End Class

    Friend Module MediaLibrary
        Private _tracks As List(Of IWMPMedia)

        Public ReadOnly Property Folder() As String
            Get
                Return Path.GetDirectoryName(Path.GetFullPath(Environment.GetEnvironmentVariable("WMP_LIBRARY")))
            End Get
        End Property

        Public ReadOnly Property PlaylistFolder() As String
            Get
                Return Path.Combine(Folder, "Playlists")
            End Get
        End Property

        Public Function PlaylistFile(ByVal name As String) As String
            Return Path.Combine(PlaylistFolder, name & ".m3u")
        End Function

        ''' <summary>
        ''' Read once from the listing; file names are taken from the listing's folder.
        ''' </summary>
        Public ReadOnly Property Tracks() As List(Of IWMPMedia)
            Get
                If _tracks Is Nothing Then
                    _tracks = New List(Of IWMPMedia)
                    Dim names() As String = {"SourceURL", "Title", "Artist", "WM/AlbumTitle", "WM/AlbumArtist", "WM/Genre", "UserRating", "Duration", "WM/WMCollectionID"}
                    For Each line As String In File.ReadAllLines(Environment.GetEnvironmentVariable("WMP_LIBRARY")).Skip(1)
                        Dim fields() As String = line.Split(ControlChars.Tab)
                        If fields.Length < names.Length Then Continue For
                        Dim track As New IWMPMedia
                        For i As Integer = 0 To names.Length - 1
                            track.Info(names(i)) = fields(i)
                        Next
                        track.Info("SourceURL") = Path.Combine(Folder, fields(0))
                        track.Info("Name") = track.Info("Title")
                        track.Info("AlbumArtist") = track.Info("WM/AlbumArtist")
                        track.Info("Genre") = track.Info("WM/Genre")
                        track.Info("MediaType") = "audio"
                        track.duration = Val(fields(7))
                        _tracks.Add(track)
                    Next
                End If
                Return _tracks
            End Get
        End Property

        Public Function LoadPlaylist(ByVal name As String, ByVal file As String) As IWMPPlaylist
            Dim list As New IWMPPlaylist
            list.name = name
            For Each line As String In IO.File.ReadAllLines(file)
                If line.Trim = "" Or line.StartsWith("#") Then Continue For
                Dim url As String = Path.Combine(Folder, line.Trim)
                Dim track As IWMPMedia = Tracks.Find(Function(m) m.sourceURL = url)
                If track IsNot Nothing Then list.Items.Add(track)
            Next
            list.File = file
            Return list
        End Function

        ''' <summary>
        ''' True when the track meets every condition of the query set: Genre Is / Is Not, a rating
        ''' Is At Least N stars. Other fragments, such as the playback order, select nothing.
        ''' </summary>
        Public Function Matches(ByVal track As IWMPMedia, ByVal querySet As XmlNode) As Boolean
            For Each fragment As XmlNode In querySet.SelectNodes(".//fragment")
                Dim condition As XmlNode = fragment.SelectSingleNode("argument[@name='condition']")
                Dim value As XmlNode = fragment.SelectSingleNode("argument[@name='value']")
                If condition Is Nothing Or value Is Nothing Then Continue For
                Dim ok As Boolean = True
                Select Case fragment.Attributes("name").Value
                    Case "Genre"
                        ok = String.Equals(track.getItemInfo("Genre"), value.InnerText, StringComparison.OrdinalIgnoreCase) Xor condition.InnerText = "Is Not"
                    Case "Effective Rating", "User Rating"
                        ok = Val(track.getItemInfo("UserRating")) >= Val(value.InnerText)
                End Select
                If Not ok Then Return False
            Next
            Return True
        End Function
    End Module

End Namespace
