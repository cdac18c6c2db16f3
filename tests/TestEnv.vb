Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the installer and the desktop would give the program: the folders it writes into, a copy
''' of the sample library, and a clean game state before each test.
''' </summary>
Module TestEnv
    Private ready As Boolean

    Public Sub Reset()
        If Not ready Then
            Dim library As String = Path.Combine(Path.GetTempPath(), "callevo-tests-" & Process.GetCurrentProcess().Id)
            Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "stubs", "library")
            Directory.CreateDirectory(Path.Combine(library, "Playlists"))
            For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
                IO.File.Copy(file, Path.Combine(library, file.Substring(source.Length + 1)), True)
            Next
            Environment.SetEnvironmentVariable("WMP_LIBRARY", Path.Combine(library, "library.tsv"))
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
            ready = True
        End If
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form IsNot fBackground Then form.Dispose()
        Next
        sPlayers.Clear()
        sDuplicates.Clear()
        iPlayerCount = 0
        iCurrentPlayer = 0
        settingRating = "4 Stars"
        settingUnwantedGenres = ""
        sPlayListName = "All Music"
        bStopNow = False
        Player.controls.stop()
        Player.settings.rate = 1
    End Sub

    Public Sub SetPlayers(ByVal ParamArray names() As String)
        For Each name As String In names
            sPlayers.Add(name)
        Next
        iPlayerCount = names.Length
        ReDim iPlayersScore(iPlayerCount)
    End Sub

    ''' <summary>
    ''' Ends the run as failed when the code under test has not come back within the time.
    ''' </summary>
    Public Function Watchdog(ByVal seconds As Integer) As IDisposable
        Return New Threading.Timer(Sub(state) Environment.FailFast("Hung for " & seconds & " seconds"), Nothing, seconds * 1000, Threading.Timeout.Infinite)
    End Function

    ''' <summary>
    ''' Lets the forms' timers and painting run for a while.
    ''' </summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' A key-down message as the keyboard sends it to the focused control.
    ''' </summary>
    Public Sub PressKey(ByVal target As Control, ByVal key As Keys)
        Dim message As Message = Message.Create(target.Handle, &H100, New IntPtr(CInt(key)), IntPtr.Zero)
        target.PreProcessMessage(message)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs SQL on the hi-score database that the program uses now.
    ''' </summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim file As String = strConn.Substring(strConn.IndexOf("Data Source=") + 12).Trim().Replace("\", "/")
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value As Object In values
                    command.Parameters.AddWithValue(Nothing, value)
                Next
                Dim table As New DataTable
                table.Load(command.ExecuteReader())
                Return table
            End Using
        End Using
    End Function

    Public Function StartMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Pump(200)
        Return main
    End Function
End Module
