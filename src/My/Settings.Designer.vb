Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings, with the defaults the code was written for.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property SampleGameRounds() As Integer
            Get
                Return CType(Me("SampleGameRounds"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SampleGameRounds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property IntroGameRounds() As Integer
            Get
                Return CType(Me("IntroGameRounds"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IntroGameRounds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property FixSpeedGameRounds() As Integer
            Get
                Return CType(Me("FixSpeedGameRounds"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FixSpeedGameRounds") = value
            End Set
        End Property

        ''' <summary>
        ''' Seconds of the intro round.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("15")>
        Public Property IntroGameDuration() As Integer
            Get
                Return CType(Me("IntroGameDuration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IntroGameDuration") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("AV Mix Master")>
        Public Property AVPlayListName() As String
            Get
                Return CType(Me("AVPlayListName"), String)
            End Get
            Set(ByVal value As String)
                Me("AVPlayListName") = value
            End Set
        End Property

        ''' <summary>
        ''' The size in bytes of the library's generic album art, which the cover game passes over.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public ReadOnly Property GenericAlbumArtSize() As Long
            Get
                Return CType(Me("GenericAlbumArtSize"), Long)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\CalleVo.mdb")>
        Public ReadOnly Property CalleVoConnectionString() As String
            Get
                Return CType(Me("CalleVoConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global._callevo.My.MySettings
            Get
                Return Global._callevo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
