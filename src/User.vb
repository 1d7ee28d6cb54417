''' <summary>
''' DCユーザー情報クラス
''' </summary>
Friend Class User
    ''' <summary>
    ''' These four fields are set only by the constructor and have no setters, so they stay fixed
    ''' for the life of the object.
    ''' </summary>
    Private userID_ As String
    Private password_ As String
    Private adminUrl_ As String
    Private sslMode_ As Boolean
    ''' <summary>
    ''' Both timestamps hold the DateTime default until the matching Update method is called, so
    ''' callers can compare against that value to detect "never updated".
    ''' </summary>
    Private lastDCTime_ As DateTime
    Private lastGCTime_ As DateTime

    ''' <summary>
    ''' The constructor does not set these, so they are Nothing until a caller assigns them through
    ''' the properties.
    ''' </summary>
    Private _NWInfo As DCAdmin.NWInfo
    Private _UserInfo As DCAdmin.UserInformation2


    Public Sub New(ByVal userID As String, ByVal password As String, ByVal adminUrl As String, ByVal sslMode As Boolean)
        userID_ = userID
        password_ = password
        adminUrl_ = adminUrl
        sslMode_ = sslMode
    End Sub

    ''' <summary>
    ''' ユーザID
    ''' </summary>
    Public ReadOnly Property UserID() As String
        Get
            Return userID_
        End Get
    End Property

    ''' <summary>
    ''' パスワードまたはUUID
    ''' </summary>
    Public ReadOnly Property Password() As String
        Get
            Return password_
        End Get
    End Property

    ''' <summary>
    ''' 管理サーバURL
    ''' </summary>
    Public ReadOnly Property AdminUrl() As String
        Get
            Return Utilities.ChangeProtocol(adminUrl_, SslMode)
        End Get
    End Property

    ''' <summary>
    ''' SSLモード
    ''' </summary>
    Public ReadOnly Property SslMode() As Boolean
        Get
            Return sslMode_
        End Get
    End Property

    ''' <summary>
    ''' DC最終更新日時
    ''' </summary>
    Public ReadOnly Property LastDCTime() As DateTime
        Get
            Return lastDCTime_
        End Get
    End Property

    ''' <summary>
    ''' GC最終更新日時
    ''' </summary>
    Public ReadOnly Property LastGCTime() As DateTime
        Get
            Return lastGCTime_
        End Get
    End Property

    ''' <summary>
    ''' NW情報
    ''' </summary>
    Public Property NWInfo() As DCAdmin.NWInfo
        Get
            Return _NWInfo
        End Get
        Set(ByVal value As DCAdmin.NWInfo)
            _NWInfo = value
        End Set
    End Property

    ''' <summary>
    ''' ユーザー情報
    ''' </summary>
    Public Property UserInfo() As DCAdmin.UserInformation2
        Get
            Return _UserInfo
        End Get
        Set(ByVal value As DCAdmin.UserInformation2)
            _UserInfo = value
        End Set
    End Property

    ''' <summary>
    ''' DC管理サーバ操作時の環境情報を取得する
    ''' </summary>
    ''' <returns>環境情報</returns>
    Public Function GetAdminEnviron() As DCAdmin.Environ
        ' Only the user ID and the password, as UUID, are filled in. Host and Port keep their
        ' defaults, and Utilities copies those values into the DC and GC environs.
        Return New DCAdmin.Environ() With { _
            .UserID = UserID, _
            .UUID = Password _
        }
    End Function

    ''' <summary>
    ''' 最終DC更新日時を更新する
    ''' </summary>
    Public Sub UpdateLastDCTime()
        ' Local time is recorded, not UTC.
        lastDCTime_ = DateTime.Now
    End Sub

    ''' <summary>
    ''' 最終GC更新日時を更新する
    ''' </summary>
    Public Sub UpdateLastGCTime()
        lastGCTime_ = DateTime.Now
    End Sub

End Class
