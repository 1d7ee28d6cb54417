''' <summary>
''' 計算設定：距離計算サービスへ渡す固定値と、このツールが使う既定値
''' </summary>
Friend Class CalcSettings

    ''' <summary>
    ''' ルートの計算方法。UserSettings はメンバー名で保存する。
    ''' </summary>
    Public Enum CalcRouteMethod
        ''' <summary>指定された地点順に計算する</summary>
        CalcRoute
        ''' <summary>最短の巡回順を計算する</summary>
        CalcOptRoute
    End Enum

    ''' <summary>
    ''' 管理サーバーの既定URL（DCAdmin.OBVILIO の既定の接続先と同じ）
    ''' </summary>
    Public Shared ReadOnly DefaultAdminUrl As String = "http://distcalc.example/dcadmin/admin.asmx"

    ''' <summary>
    ''' このツールが計算に使う道路データの NWID（Guid の文字列）の正規表現。
    ''' 先頭の 8 桁は提供日（yyyymmdd）、末尾は道路データの種別 1（標準の道路網）。
    ''' </summary>
    Public Shared ReadOnly NWIDPattern As String = "^[0-9]{8}-0000-0000-0000-000000000001$"

    ''' <summary>
    ''' 距離計算サーバーとの通信に SSL を使う場合 True（管理サーバーURLが https で始まる場合）
    ''' </summary>
    Public Shared Property UseSsl As Boolean

    ''' <summary>測地系：1 = 世界測地系</summary>
    Public Shared ReadOnly Datum As Integer = 1

    ''' <summary>座標形式：1 = 十進の度（入力CSVの経度・緯度の形式）</summary>
    Public Shared ReadOnly CoordinateFormat As Integer = 1

    ''' <summary>計算種別：0 = 距離優先</summary>
    Public Shared ReadOnly CalcKind As Integer = 0

    ''' <summary>交通手段：0 = 自動車</summary>
    Public Shared ReadOnly Transport As Integer = 0

    ''' <summary>経路の座標点の出力：0 = 出力しない</summary>
    Public Shared ReadOnly PntsOutput As Integer = 0

    ''' <summary>通過道路の出力：0 = 出力しない</summary>
    Public Shared ReadOnly RnsOutput As Integer = 0

    ''' <summary>有料道路区間の出力：0 = 出力しない</summary>
    Public Shared ReadOnly TrdsOutput As Integer = 0

    ''' <summary>高速道路情報の出力：0 = 出力しない</summary>
    Public Shared ReadOnly HighwayOutput As Integer = 0

    ''' <summary>有料道路料金の出力：0 = 出力しない</summary>
    Public Shared ReadOnly TollOutput As Integer = 0

    ''' <summary>ルート種別：0 = 一般道と高速道路の両方を使う</summary>
    Public Shared ReadOnly RouteKind As Integer = 0

End Class
