' Stand-in for the remote distance-calculation service, which can't be had here. It plays both the
' admin service (DCAdmin.OBVILIO) and the calculation service (DCService.ACTDCWS) on this machine,
' SOAP 1.1 document/literal over HttpListener, and serves only the six operations the program
' calls. Accounts and road networks come from DistCalcData.xml beside it; distances are
' great-circle legs between the stops, and times follow from the data file's one speed.
'
'   mono DistCalcServer.exe [prefix] [data file]      (prefix: http://127.0.0.1:80/)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

Module Program
    Sub Main(args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://127.0.0.1:80/")
        Dim dataFile As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DistCalcData.xml"))
        Dim server As New Server(prefix, dataFile)
        server.Start()
        Console.WriteLine("DistCalcServer: " & prefix)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class Server
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    ' The namespace of the admin service's types (Environ, UserInformation2, NWInfo). The Loc
    ' elements of the calculation service go back in the namespace the client wrote them in.
    Private Const AdminTypeNs As String = "http://distcalc.act-inc.co.jp/DCADMIN"

    Private Const Success As Integer = 0
    Private Const UnknownAccount As Integer = 101
    Private Const NoLocations As Integer = 102
    Private Const BadCoordinate As Integer = 103
    Private Const TooManyLocations As Integer = 104

    Private ReadOnly listener_ As New HttpListener()
    Private ReadOnly data_ As New XmlDocument()
    Private ReadOnly metresPerMinute_ As Double

    Public Sub New(prefix As String, dataFile As String)
        listener_.Prefixes.Add(prefix)
        data_.Load(dataFile)
        metresPerMinute_ = Double.Parse(data_.DocumentElement.GetAttribute("SpeedKmPerHour"), CultureInfo.InvariantCulture) * 1000.0 / 60.0
    End Sub

    Public Sub Start()
        listener_.Start()
        Dim worker As New Thread(AddressOf Listen) With {.IsBackground = True}
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener_.Close()
    End Sub

    Private Sub Listen()
        While listener_.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener_.GetContext()
            Catch
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim status As Integer = 200
        Dim body As Byte()
        Try
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim call_ As XmlElement = Child(request.DocumentElement, "Body").ChildNodes.OfType(Of XmlElement)().First()
            Dim action As String = If(context.Request.Headers("SOAPAction"), "").Trim(""""c)
            If action <> call_.NamespaceURI & "/" & call_.LocalName Then
                Throw New InvalidOperationException("SOAPAction " & action & " does not name " & call_.LocalName)
            End If
            body = Envelope(Sub(writer) WriteAnswer(writer, call_, context.Request.Url))
        Catch ex As Exception
            status = 500
            body = Envelope(Sub(writer)
                                writer.WriteStartElement("soap", "Fault", SoapNs)
                                writer.WriteElementString("faultcode", "soap:Server")
                                writer.WriteElementString("faultstring", ex.Message)
                                writer.WriteEndElement()
                            End Sub)
        End Try
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    Private Shared Function Envelope(writeBody As Action(Of XmlWriter)) As Byte()
        Dim stream As New MemoryStream()
        Using writer As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            writer.WriteStartElement("soap", "Envelope", SoapNs)
            writer.WriteStartElement("Body", SoapNs)
            writeBody(writer)
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
        Return stream.ToArray()
    End Function

    ''' <summary>
    ''' Writes the operation's response wrapper and its values in the request wrapper's namespace,
    ''' and each type's members in the namespace that the client's type declares.
    ''' </summary>
    Private Sub WriteAnswer(writer As XmlWriter, call_ As XmlElement, url As Uri)
        Dim account As XmlElement = FindAccount(Child(call_, "Environ"))
        Dim operation As String = call_.LocalName
        Dim ns As String = call_.NamespaceURI
        writer.WriteStartElement(operation & "Response", ns)
        Select Case operation
            Case "GetUserInformation2"
                writer.WriteElementString(operation & "Result", ns, XmlConvert.ToString(account IsNot Nothing))
                If account IsNot Nothing Then
                    writer.WriteStartElement("UserInformation", ns)
                    For Each name In {"CalcInterval", "CalcRouteMaxLocs", "CalcOptRouteMaxLocs"}
                        writer.WriteElementString(name, AdminTypeNs, account.GetAttribute(name))
                    Next
                    writer.WriteEndElement()
                End If
            Case "GetUsableNWInfos"
                writer.WriteElementString(operation & "Result", ns, XmlConvert.ToString(account IsNot Nothing))
                If account IsNot Nothing Then
                    writer.WriteStartElement("NWInfos", ns)
                    For Each network As XmlElement In account.GetElementsByTagName("Network")
                        writer.WriteStartElement("NWInfo", ns)
                        writer.WriteElementString("Note", AdminTypeNs, network.GetAttribute("Note"))
                        writer.WriteElementString("NWID", AdminTypeNs, network.GetAttribute("NWID"))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                End If
            Case "GetUsableDCServer"
                Dim nwid As String = Child(Child(call_, "NWInfo"), "NWID").InnerText
                Dim usable As Boolean = account IsNot Nothing AndAlso account.GetElementsByTagName("Network").OfType(Of XmlElement)().Any(Function(network) network.GetAttribute("NWID") = nwid)
                writer.WriteElementString(operation & "Result", ns, XmlConvert.ToString(usable))
                If usable Then
                    Dim environ As XmlElement = Child(call_, "Environ")
                    writer.WriteStartElement("Environ", ns)
                    writer.WriteElementString("UserID", AdminTypeNs, Child(environ, "UserID").InnerText)
                    writer.WriteElementString("UUID", AdminTypeNs, Child(environ, "UUID").InnerText)
                    writer.WriteElementString("WSURL", AdminTypeNs, url.GetLeftPart(UriPartial.Authority) & "/dcws/dcws.asmx")
                    writer.WriteElementString("Host", AdminTypeNs, url.Host)
                    writer.WriteElementString("Port", AdminTypeNs, XmlConvert.ToString(url.Port))
                    writer.WriteEndElement()
                End If
            Case "CalcRoute", "CalcOptRoute"
                Dim locsElement As XmlElement = Child(call_, "Locs")
                Dim locs As List(Of XmlElement) = If(locsElement Is Nothing, New List(Of XmlElement)(), locsElement.ChildNodes.OfType(Of XmlElement)().ToList())
                Dim result As Integer = CalcRoute(account, locs, operation = "CalcOptRoute")
                writer.WriteElementString(operation & "Result", ns, XmlConvert.ToString(result))
                If locsElement IsNot Nothing Then
                    ' The Loc elements go back as the client wrote them, with Time and Dist set.
                    writer.WriteStartElement("Locs", ns)
                    For Each stop_ In locs
                        stop_.WriteTo(writer)
                    Next
                    writer.WriteEndElement()
                End If
            Case "GetDCWSMessage"
                writer.WriteElementString(operation & "Result", ns, Message(Integer.Parse(Child(call_, "MsgNumber").InnerText)))
            Case Else
                Throw New InvalidOperationException("Unknown operation " & operation)
        End Select
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Fills each stop's cumulative Dist (metres) and Time (minutes); with optimize the first stop
    ''' stays first and the others are put in the order with the shortest total distance. On an
    ''' error the stops are left as they came.
    ''' </summary>
    Private Function CalcRoute(account As XmlElement, locs As List(Of XmlElement), optimize As Boolean) As Integer
        If account Is Nothing Then Return UnknownAccount
        If locs.Count = 0 Then Return NoLocations
        If locs.Count > Integer.Parse(account.GetAttribute(If(optimize, "CalcOptRouteMaxLocs", "CalcRouteMaxLocs"))) Then Return TooManyLocations

        Dim points(locs.Count - 1)() As Double
        For i As Integer = 0 To locs.Count - 1
            Dim lon, lat As Double
            If Not Double.TryParse(ChildText(locs(i), "Lon"), NumberStyles.Float, CultureInfo.InvariantCulture, lon) OrElse
               Not Double.TryParse(ChildText(locs(i), "Lat"), NumberStyles.Float, CultureInfo.InvariantCulture, lat) OrElse
               Math.Abs(lon) > 180 OrElse Math.Abs(lat) > 90 Then
                Return BadCoordinate
            End If
            points(i) = {lon, lat}
        Next

        Dim order As Integer() = Enumerable.Range(0, locs.Count).ToArray()
        If optimize Then order = ShortestOrder(points)
        Dim visited As List(Of XmlElement) = order.Select(Function(i) locs(i)).ToList()

        Dim dist As Double = 0
        For i As Integer = 0 To order.Length - 1
            If i > 0 Then dist += Distance(points(order(i - 1)), points(order(i)))
            SetChild(visited(i), "Dist", CLng(Math.Round(dist)))
            SetChild(visited(i), "Time", CLng(Math.Round(dist / metresPerMinute_)))
        Next
        locs.Clear()
        locs.AddRange(visited)
        Return Success
    End Function

    ''' <summary>
    ''' The visiting order with the shortest total distance from stop 0: exact (dynamic
    ''' programming over subsets) up to 16 stops, nearest neighbour improved by 2-opt beyond.
    ''' </summary>
    Private Shared Function ShortestOrder(points As Double()()) As Integer()
        Dim n As Integer = points.Length
        Dim d(n - 1, n - 1) As Double
        For i As Integer = 0 To n - 1
            For j As Integer = 0 To n - 1
                d(i, j) = Distance(points(i), points(j))
            Next
        Next
        If n <= 2 Then Return Enumerable.Range(0, n).ToArray()

        If n <= 16 Then
            ' best(set, last): shortest path from 0 through the stops in set (bits 1..n-1), ending at last.
            Dim full As Integer = (1 << n) - 2
            Dim best(full, n - 1) As Double
            Dim previous(full, n - 1) As Integer
            For s As Integer = 2 To full Step 2
                For last As Integer = 1 To n - 1
                    best(s, last) = Double.MaxValue
                    If (s And (1 << last)) = 0 Then Continue For
                    Dim rest As Integer = s And Not (1 << last)
                    If rest = 0 Then
                        best(s, last) = d(0, last)
                        previous(s, last) = 0
                        Continue For
                    End If
                    For k As Integer = 1 To n - 1
                        If (rest And (1 << k)) <> 0 AndAlso best(rest, k) + d(k, last) < best(s, last) Then
                            best(s, last) = best(rest, k) + d(k, last)
                            previous(s, last) = k
                        End If
                    Next
                Next
            Next
            Dim path As New List(Of Integer)()
            Dim current As Integer = Enumerable.Range(1, n - 1).OrderBy(Function(k) best(full, k)).First()
            Dim remaining As Integer = full
            While current <> 0
                path.Insert(0, current)
                Dim before As Integer = previous(remaining, current)
                remaining = remaining And Not (1 << current)
                current = before
            End While
            path.Insert(0, 0)
            Return path.ToArray()
        End If

        Dim tour As New List(Of Integer) From {0}
        Dim left As List(Of Integer) = Enumerable.Range(1, n - 1).ToList()
        While left.Count > 0
            Dim nearest As Integer = left.OrderBy(Function(k) d(tour(tour.Count - 1), k)).First()
            tour.Add(nearest)
            left.Remove(nearest)
        End While
        Dim improved As Boolean = True
        While improved
            improved = False
            For i As Integer = 1 To n - 2
                For j As Integer = i + 1 To n - 1
                    Dim after As Double = If(j + 1 < n, d(tour(j + 1), tour(i)) - d(tour(j + 1), tour(j)), 0)
                    If d(tour(i - 1), tour(j)) - d(tour(i - 1), tour(i)) + after < -0.001 Then
                        tour.Reverse(i, j - i + 1)
                        improved = True
                    End If
                Next
            Next
        End While
        Return tour.ToArray()
    End Function

    ''' <summary>
    ''' Great-circle distance in metres between two {lon, lat} points in decimal degrees.
    ''' </summary>
    Private Shared Function Distance(a As Double(), b As Double()) As Double
        Const EarthRadius As Double = 6371000.0
        Dim toRadians As Double = Math.PI / 180.0
        Dim dLat As Double = (b(1) - a(1)) * toRadians
        Dim dLon As Double = (b(0) - a(0)) * toRadians
        Dim h As Double = Math.Sin(dLat / 2) ^ 2 + Math.Cos(a(1) * toRadians) * Math.Cos(b(1) * toRadians) * Math.Sin(dLon / 2) ^ 2
        Return 2 * EarthRadius * Math.Asin(Math.Min(1.0, Math.Sqrt(h)))
    End Function

    Private Shared Function Message(number As Integer) As String
        Select Case number
            Case Success : Return "正常に終了しました。"
            Case UnknownAccount : Return "ユーザーIDまたはパスワードが正しくありません。"
            Case NoLocations : Return "計算する地点がありません。"
            Case BadCoordinate : Return "経度・緯度が正しくない地点があります。"
            Case TooManyLocations : Return "地点数が計算可能な最大地点数を超えています。"
            Case Else : Return "不明なエラーです。(" & number & ")"
        End Select
    End Function

    Private Function FindAccount(environ As XmlElement) As XmlElement
        Dim userID As String = ChildText(environ, "UserID")
        Dim password As String = ChildText(environ, "UUID")
        For Each account As XmlElement In data_.DocumentElement.GetElementsByTagName("Account")
            If account.GetAttribute("UserID") = userID AndAlso account.GetAttribute("Password") = password Then
                Return account
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function Child(parent As XmlElement, localName As String) As XmlElement
        If parent Is Nothing Then Return Nothing
        For Each node As XmlNode In parent.ChildNodes
            If TypeOf node Is XmlElement AndAlso node.LocalName = localName Then Return DirectCast(node, XmlElement)
        Next
        Return Nothing
    End Function

    Private Shared Function ChildText(parent As XmlElement, localName As String) As String
        Dim element As XmlElement = Child(parent, localName)
        Return If(element Is Nothing, Nothing, element.InnerText)
    End Function

    Private Shared Sub SetChild(loc As XmlElement, localName As String, value As Long)
        Child(loc, localName).InnerText = XmlConvert.ToString(value)
    End Sub
End Class
