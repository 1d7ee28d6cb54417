''' <summary>
''' ユーティリティクラス
''' </summary>
Friend Class Utilities

    ''' <summary>
    ''' A private constructor keeps the class from being instantiated, so it is used only through
    ''' its shared functions.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' url文字列のプロトコル部(http://, https://)を書き換えたURL文字列を返却する
    ''' </summary>
    ''' <param name="url">元のURL</param>
    ''' <param name="sslMode">true.SSL通信を行う, false.SSL通信を行わない</param>
    ''' <returns>書き換えたURL</returns>
    Public Shared Function ChangeProtocol(ByVal url As String, ByVal sslMode As Boolean) As String
        Dim builder As New UriBuilder(url) With { _
            .Scheme = If(sslMode, "https", "http"), _
            .Port = -1 _
        }
        Return builder.Uri.ToString()
    End Function

    ''' <summary>
    ''' DC操作を行う際に、引数に指定するEnvironオブジェクトを生成する
    ''' </summary>
    ''' <param name="adminEnviron">環境情報</param>
    Public Shared Function GetDCServiceEnviron(ByVal adminEnviron As DCAdmin.Environ) As DCService.Environ
        ' All four values are copied unchanged. Host and Port come from adminEnviron, which
        ' User.GetAdminEnviron leaves at their defaults.
        Return New DCService.Environ() With { _
            .UserID = adminEnviron.UserID, _
            .UUID = adminEnviron.UUID, _
            .Host = adminEnviron.Host, _
            .Port = adminEnviron.Port _
        }
    End Function

    ''' <summary>
    ''' GC操作を行う際に、引数に指定するEnvironオブジェクトを生成する
    ''' </summary>
    ''' <param name="adminEnviron">環境情報</param>
    Public Shared Function GetGCServiceEnviron(ByVal adminEnviron As DCAdmin.Environ) As GCService.Environ
        ' This mirrors GetDCServiceEnviron field for field and targets the GC service's Environ
        ' type.
        Return New GCService.Environ() With { _
            .UserID = adminEnviron.UserID, _
            .UUID = adminEnviron.UUID, _
            .Host = adminEnviron.Host, _
            .Port = adminEnviron.Port _
        }
    End Function

End Class
