Namespace My

    'The settings that SinglesChecks loads when it opens and saves when it closes.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserSettingsMusicFolder() As String
            Get
                Return CType(Me("UserSettingsMusicFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("UserSettingsMusicFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsIncludeSubDir() As Boolean
            Get
                Return CType(Me("UserSettingsIncludeSubDir"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsIncludeSubDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserSettingsSurpressIgnoreCheck1() As Boolean
            Get
                Return CType(Me("UserSettingsSurpressIgnoreCheck1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsSurpressIgnoreCheck1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserSettingsAdditionalFramesToKeep() As String
            Get
                Return CType(Me("UserSettingsAdditionalFramesToKeep"), String)
            End Get
            Set(ByVal value As String)
                Me("UserSettingsAdditionalFramesToKeep") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxTitle() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxArtist() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxArtist"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxArtist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxAlbum() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxAlbum"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxAlbum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxYear() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxYear"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxYear") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxGenre() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxGenre"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxGenre") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxComment() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxComment"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxComment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxTrack() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxTrack"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxTrack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxLyricsUnSynced() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxLyricsUnSynced"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxLyricsUnSynced") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserSettingsDeleteFrameCheckBoxLyricsSynced() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxLyricsSynced"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxLyricsSynced") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxContentGroup() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxContentGroup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxContentGroup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxPicture() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxPicture"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxPicture") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxLanguage() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxLanguage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxLanguage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsDeleteFrameCheckBoxRating() As Boolean
            Get
                Return CType(Me("UserSettingsDeleteFrameCheckBoxRating"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsDeleteFrameCheckBoxRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserSettingsPlayListFolder() As String
            Get
                Return CType(Me("UserSettingsPlayListFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("UserSettingsPlayListFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Playlist")> _
        Public Property UserSettingsPlayListPrefix() As String
            Get
                Return CType(Me("UserSettingsPlayListPrefix"), String)
            End Get
            Set(ByVal value As String)
                Me("UserSettingsPlayListPrefix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxYear() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxYear"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxYear") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxDecade() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxDecade"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxDecade") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxRating() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxRating"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserSettingsPlayListCheckBoxHigherRating() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxHigherRating"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxHigherRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxGenre() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxGenre"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxGenre") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxLanguage() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxLanguage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxLanguage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UserSettingsPlayListCheckBoxRandomize() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxRandomize"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxRandomize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserSettingsPlayListCheckBoxUnknownEntries() As Boolean
            Get
                Return CType(Me("UserSettingsPlayListCheckBoxUnknownEntries"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserSettingsPlayListCheckBoxUnknownEntries") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ListTags.txt")> _
        Public ReadOnly Property UserSettingsListTagsOutputFile() As String
            Get
                Return CType(Me("UserSettingsListTagsOutputFile"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SinglesUtil.My.MySettings
            Get
                Return Global.SinglesUtil.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
