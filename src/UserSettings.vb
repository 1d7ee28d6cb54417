' Saves and restores the settings from the last run as XML, using DataContractSerializer on a file
' stored next to the executable. The shared constructor builds the settings-file path and the
' user's guide path from the executable's directory. Save writes the whole object and returns
' False on any write failure, but bad arguments and a missing directory throw before the Try. Load
' returns Nothing on any read or parse failure. Only members marked DataMember are written, so
' Password is never saved and is Nothing after Load.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Text
Imports System.Xml

''' <summary>
''' 前回起動時の設定内容
''' </summary>
<DataContract()> _
Friend Class UserSettings
    ''' <summary>
    ''' 前回起動時の設定内容を保存したファイルのパス
    ''' </summary>
    Public Shared ReadOnly SettingFilePath As String

    <DataMember()> _
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal value As String)
            _UserID = value
        End Set
    End Property
    Private _UserID As String

    ''' <summary>
    ''' Password has no DataMember, so Save leaves it out of the file.
    ''' </summary>
    Public Property Password() As String
        Get
            Return _Password
        End Get
        Set(ByVal obj As String)
            _Password = obj
        End Set
    End Property
    Private _Password As String

    <DataMember()> _
    Public Property AdminUrl() As String
        Get
            Return _AdminUrl
        End Get
        Set(ByVal value As String)
            _AdminUrl = value
        End Set
    End Property
    Private _AdminUrl As String

    <DataMember()> _
    Public Property InputFilePath() As String
        Get
            Return _InputFilePath
        End Get
        Set(ByVal value As String)
            _InputFilePath = value
        End Set
    End Property
    Private _InputFilePath As String

    <DataMember()> _
    Public Property OutputFilePath() As String
        Get
            Return _OutputFilePath
        End Get
        Set(ByVal value As String)
            _OutputFilePath = value
        End Set
    End Property
    Private _OutputFilePath As String

    <DataMember()> _
    Public Property CalcRouteMethod() As CalcSettings.CalcRouteMethod
        Get
            Return _CalcRouteMethod
        End Get
        Set(ByVal value As CalcSettings.CalcRouteMethod)
            _CalcRouteMethod = value
        End Set
    End Property
    Private _CalcRouteMethod As CalcSettings.CalcRouteMethod

    ''' <summary>
    ''' Field initializers run in order before the Shared Sub New body. That puts this directory in
    ''' place before the paths are combined, and it depends on the Windows Forms executable path.
    ''' </summary>
    Private Shared ReadOnly AppPathDirectoryName As String = Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
    Private Shared ReadOnly SettingFileName As String = "CalcRoute.config"
    Public Shared ReadOnly UsersGuideFilePath As String
    Private Shared ReadOnly UsersGuideFileName As String = "サンプルツール・ユーザーズガイド.pdf"

    Shared Sub New()
        SettingFilePath = Path.Combine(AppPathDirectoryName, SettingFileName)
        UsersGuideFilePath = Path.Combine(AppPathDirectoryName, UsersGuideFileName)
    End Sub

    Public Function Save(ByVal filePath As String) As Boolean
        ' A whitespace-only path throws ArgumentNullException too, even though it is not null.
        If String.IsNullOrWhiteSpace(filePath) Then
            Throw New ArgumentNullException("filePath")
        End If
        ' This check sits outside the Try, so a missing directory reaches the caller as an
        ' exception instead of as False.
        If Not Directory.Exists(Path.GetDirectoryName(filePath)) Then
            Throw New DirectoryNotFoundException(filePath & "は存在しません")
        End If

        Try
            ' Append is False, so an existing file is truncated as soon as it opens. The UTF-8
            ' encoding writes no BOM, matching how Load reads the file.
            Using sw As New StreamWriter(filePath, False, New UTF8Encoding(False))
                Using writer As XmlWriter = XmlWriter.Create(sw)
                    Dim serializer As New DataContractSerializer(GetType(UserSettings))
                    serializer.WriteObject(writer, Me)
                End Using
            End Using
        Catch
            ' Any exception here, including from serialization, is swallowed, and the file may
            ' already have been truncated.
            Return False
        End Try
        Return True
    End Function

    Public Shared Function Load(ByVal filePath As String) As UserSettings
        If String.IsNullOrWhiteSpace(filePath) Then
            Throw New ArgumentNullException("filePath")
        End If

        ' The result stays Nothing if opening, parsing or casting fails, so callers must check for
        ' Nothing.
        Dim serialized As UserSettings = Nothing
        Try
            Using sr As New StreamReader(filePath, New UTF8Encoding(False))
                Using reader As XmlReader = XmlReader.Create(sr)
                    Dim serializer As New DataContractSerializer(GetType(UserSettings))
                    serialized = DirectCast(serializer.ReadObject(reader), UserSettings)
                End Using
            End Using
        Catch
        End Try
        Return serialized
    End Function
End Class
