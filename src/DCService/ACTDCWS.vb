' Gives the program a typed client for a remote SOAP web service, with a blocking method and an
' event-based asynchronous pair for each service operation. A blocking call packs its arguments,
' in declared order, into an object array for the inherited Invoke. It then takes the function
' result from slot 0 of the reply and writes the following slots back into the ByRef arguments in
' order. An asynchronous call sends the same array through InvokeAsync, using a per-operation
' callback created on first use, and that callback raises the matching Completed event. Url and
' UseDefaultCredentials share a flag that decides when default credentials are switched on
' automatically for local development addresses.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DCService
    
    ''' <summary>
    ''' The binding name ACTDCWSSoap and its namespace must match the service description, or
    ''' requests will not line up with the service's operations. DebuggerStepThrough makes the
    ''' debugger step over every member here, so to inspect a call you must set a breakpoint inside
    ''' it. Transport, timeout, proxy and XML serialization all come from SoapHttpClientProtocol;
    ''' this class only declares the operations and their parameter layouts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ACTDCWSSoap", [Namespace]:="http://distcalc.act-inc.co.jp/DCWS")>  _
    Public Class ACTDCWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback for the InvokeService asynchronous path. It is created on the first
        ''' InvokeServiceAsync call and reused afterwards, so each proxy instance keeps one delegate
        ''' per operation. Every other OperationCompleted field below follows the same pattern for
        ''' its own operation.
        ''' </summary>
        Private InvokeServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like its neighbours, this field is read and written without locking. Two threads that
        ''' start their first InvokeServiceSeparateAsync at the same moment may each create a
        ''' delegate, but both point at the same method, so either one works.
        ''' </summary>
        Private InvokeServiceSeparateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNearestLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNearestLink2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCensusTrafficAndLinkShapeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CalcRoute and CalcOptRoute have identical parameter lists but separate callbacks, so
        ''' each asynchronous call raises only its own Completed event.
        ''' </summary>
        Private CalcRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcOptRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcAreaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcArea2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcArea3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcOneWayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcOneWay2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcOneWay3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CalcOneWay4 has its own callback, like the other numbered variants, so results for the
        ''' PntList, RnList and TrdList layout never reach a handler written for CalcOneWay.
        ''' </summary>
        Private CalcOneWay4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNearestNodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnumNearNodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSpeedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSpeed2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSpeedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSpeed2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListenerProcessInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDCWSMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLinkWithinRectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalcStraightLineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRoadKindOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRoadWidthCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRoadInfoAndLinkShapeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRoadInfoWithinRectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRoadInfoDistanceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor switched default credentials on by itself for a local
        ''' development address. Any assignment through the UseDefaultCredentials property sets it
        ''' True, and nothing here sets it back to False afterwards. The Url setter reads it to
        ''' decide whether credentials that were enabled automatically should be withdrawn.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the client against the address stored in the application settings. That address
        ''' is assigned through the shadowing Url property, so the credential check in the setter
        ''' runs once, comparing against the base class's starting address.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' If the stored setting is a relative or malformed address, the Uri constructor inside
            ' IsLocalFileSystemWebService throws UriFormatException and construction fails before
            ' any call can be made.
            Me.Url = My.MySettings.Default.DcwsSampleCalcRoute_DCService_ACTDCWS
            ' Example: a localhost address on port 8080 passes both tests (host matches, port at
            ' least 1024), so default credentials are turned on. A localhost address with no port
            ' uses 80, fails the port test and takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing property, which sets the flag to True. The next
                ' line must therefore come after it to mark the choice as automatic. If the two
                ' were swapped, the flag would end up True and the Url setter would never undo the
                ' credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local address the flag starts True, which stops the Url setter from
                ' ever clearing UseDefaultCredentials on its own for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so only assignments made through a reference
        ''' typed as ACTDCWS run the credential check. An assignment through a
        ''' SoapHttpClientProtocol reference goes straight to the base property and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must pass: the current address is local, the credentials were
                ' turned on automatically, and the new address is not local. Example: with a
                ' localhost address on port 8080 and the flag False, assigning a remote host
                ' clears UseDefaultCredentials. Assigning localhost on port 9000 instead leaves it
                ' on, because the third test fails.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through the
                    ' shadowing setter would record this automatic change as an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is replaced only after the check, because the check needs the old
                ' value still in MyBase.Url to tell whether the client is leaving a local address.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write through here, True or False, counts as an explicit choice. From then on the
        ''' Url setter never changes the credentials by itself.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after an InvokeServiceAsync call finishes, whether it succeeded, failed or was
        ''' cancelled. Each Completed event below pairs with its own Async method in the same way.
        ''' Handlers run on the synchronization context that was current when the call was started,
        ''' for example the UI thread of a forms application.
        ''' </summary>
        Public Event InvokeServiceCompleted As InvokeServiceCompletedEventHandler
        
        Public Event InvokeServiceSeparateCompleted As InvokeServiceSeparateCompletedEventHandler
        
        Public Event GetNearestLinkCompleted As GetNearestLinkCompletedEventHandler
        
        Public Event GetNearestLink2Completed As GetNearestLink2CompletedEventHandler
        
        Public Event GetCensusTrafficAndLinkShapeCompleted As GetCensusTrafficAndLinkShapeCompletedEventHandler
        
        ''' <summary>
        ''' Fires only for CalcRouteAsync. CalcOptRouteAsync has its own event, so a handler that
        ''' wants both kinds of result must subscribe to both.
        ''' </summary>
        Public Event CalcRouteCompleted As CalcRouteCompletedEventHandler
        
        Public Event CalcOptRouteCompleted As CalcOptRouteCompletedEventHandler
        
        Public Event CalcAreaCompleted As CalcAreaCompletedEventHandler
        
        Public Event CalcArea2Completed As CalcArea2CompletedEventHandler
        
        Public Event CalcArea3Completed As CalcArea3CompletedEventHandler
        
        Public Event CalcOneWayCompleted As CalcOneWayCompletedEventHandler
        
        Public Event CalcOneWay2Completed As CalcOneWay2CompletedEventHandler
        
        Public Event CalcOneWay3Completed As CalcOneWay3CompletedEventHandler
        
        Public Event CalcOneWay4Completed As CalcOneWay4CompletedEventHandler
        
        Public Event GetNearestNodeCompleted As GetNearestNodeCompletedEventHandler
        
        Public Event EnumNearNodeCompleted As EnumNearNodeCompletedEventHandler
        
        Public Event GetNetworkInfoCompleted As GetNetworkInfoCompletedEventHandler
        
        Public Event GetSpeedCompleted As GetSpeedCompletedEventHandler
        
        Public Event GetSpeed2Completed As GetSpeed2CompletedEventHandler
        
        Public Event SetSpeedCompleted As SetSpeedCompletedEventHandler
        
        Public Event SetSpeed2Completed As SetSpeed2CompletedEventHandler
        
        Public Event GetListenerProcessInfoCompleted As GetListenerProcessInfoCompletedEventHandler
        
        Public Event GetDCWSMessageCompleted As GetDCWSMessageCompletedEventHandler
        
        Public Event GetLinkWithinRectCompleted As GetLinkWithinRectCompletedEventHandler
        
        Public Event CalcStraightLineCompleted As CalcStraightLineCompletedEventHandler
        
        Public Event GetRoadKindCompleted As GetRoadKindCompletedEventHandler
        
        Public Event GetRoadWidthCodeCompleted As GetRoadWidthCodeCompletedEventHandler
        
        Public Event GetRoadInfoAndLinkShapeCompleted As GetRoadInfoAndLinkShapeCompletedEventHandler
        
        Public Event GetRoadInfoWithinRectCompleted As GetRoadInfoWithinRectCompletedEventHandler
        
        ''' <summary>
        ''' Last of the per-operation events. Adding a new operation needs an event, a callback
        ''' field, the blocking method, two Async overloads and a completion method, all named
        ''' consistently.
        ''' </summary>
        Public Event GetRoadInfoDistanceCompleted As GetRoadInfoDistanceCompletedEventHandler
        
        ''' <summary>
        ''' Sends one DCCommand and replaces the caller's variable with the DCCommand read from the
        ''' response, so a single object carries the request in and the reply out. results(0) holds
        ''' the Boolean outcome. A SOAP fault or transport error is thrown from Invoke before the
        ''' reassignment, which leaves DistCalc pointing at the original object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/InvokeService", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InvokeService(ByRef DistCalc As DCCommand) As Boolean
            ' The array must follow the parameter order of the method signature, because the
            ' serializer maps elements by position and not by variable name.
            Dim results() As Object = Me.Invoke("InvokeService", New Object() {DistCalc})
            ' Only the ByRef variable is repointed. Other references to the original DCCommand
            ' instance still see its state from before the call.
            DistCalc = CType(results(1),DCCommand)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. Use the other overload when a call has to be cancelled
        ''' later or told apart from other pending calls.
        ''' </summary>
        Public Overloads Sub InvokeServiceAsync(ByVal DistCalc As DCCommand)
            Me.InvokeServiceAsync(DistCalc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without waiting for the service. Because DistCalc is ByVal here, the
        ''' caller's variable is never repointed; the returned DCCommand is available only from the
        ''' completion event's arguments.
        ''' </summary>
        Public Overloads Sub InvokeServiceAsync(ByVal DistCalc As DCCommand, ByVal userState As Object)
            If (Me.InvokeServiceOperationCompleted Is Nothing) Then
                Me.InvokeServiceOperationCompleted = AddressOf Me.OnInvokeServiceOperationCompleted
            End If
            ' userState is passed back unchanged in the completion arguments, which is how a
            ' handler matches a completion to the call that started it, and it is also the key
            ' that CancelAsync uses.
            Me.InvokeAsync("InvokeService", New Object() {DistCalc}, Me.InvokeServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the captured context when the call ends. The test of the hidden
        ''' InvokeServiceCompletedEvent backing field skips the cast and the allocation of the
        ''' argument object when nobody has subscribed; RaiseEvent alone would already do nothing in
        ''' that case.
        ''' </summary>
        Private Sub OnInvokeServiceOperationCompleted(ByVal arg As Object)
            If (Not (Me.InvokeServiceCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs produced by the base InvokeAsync. Its
                ' Results array has the same layout as in the blocking call, with the Boolean at 0
                ' and the DCCommand at 1.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InvokeServiceCompleted (Me, New InvokeServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A flattened form of InvokeService. A command string, an Environ, a Param and an input
        ''' Loc array go out, and a message, a Param, four arrays and an NWInfo come back through
        ''' ByRef arguments. The out-prefixed arguments are ByRef, so their current values are
        ''' serialized into the request as well. XmlArrayItem with IsNullable False writes array
        ''' items without nil markers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/InvokeServiceSeparate", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InvokeServiceSeparate(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal inLocs() As Loc, ByRef outResultMessage As String, ByRef outParam As Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef outLocs() As Loc, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef outPnts() As Pnt, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef outRns() As Rn, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef outTrds() As Trd, ByRef outNWInfo As NWInfo) As Boolean
            ' Eleven values go out, but the reply has eight slots, so the same argument sits at
            ' different positions on each side. For example, outParam is request slot 5 and reply
            ' slot 2, and outNWInfo is request slot 10 and reply slot 7.
            Dim results() As Object = Me.Invoke("InvokeServiceSeparate", New Object() {inCommand, inEnviron, inParam, inLocs, outResultMessage, outParam, outLocs, outPnts, outRns, outTrds, outNWInfo})
            outResultMessage = CType(results(1),String)
            outParam = CType(results(2),Param)
            ' CType on a reply slot that is Nothing yields Nothing, so an array absent from the
            ' reply leaves the caller's variable Nothing instead of its earlier contents.
            outLocs = CType(results(3),Loc())
            outPnts = CType(results(4),Pnt())
            outRns = CType(results(5),Rn())
            outTrds = CType(results(6),Trd())
            outNWInfo = CType(results(7),NWInfo)
            ' Under Option Strict Off a reply value of the wrong type fails here or in the lines
            ' above with InvalidCastException. By then the web call has already finished, and some
            ' ByRef arguments may already have been overwritten.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The out-prefixed arguments are ByVal in this overload. Their values are still sent with
        ''' the request, but nothing is written back to the caller; the replies come only through
        ''' InvokeServiceSeparateCompleted.
        ''' </summary>
        Public Overloads Sub InvokeServiceSeparateAsync(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, ByVal inLocs() As Loc, ByVal outResultMessage As String, ByVal outParam As Param, ByVal outLocs() As Loc, ByVal outPnts() As Pnt, ByVal outRns() As Rn, ByVal outTrds() As Trd, ByVal outNWInfo As NWInfo)
            Me.InvokeServiceSeparateAsync(inCommand, inEnviron, inParam, inLocs, outResultMessage, outParam, outLocs, outPnts, outRns, outTrds, outNWInfo, Nothing)
        End Sub
        
        Public Overloads Sub InvokeServiceSeparateAsync(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, ByVal inLocs() As Loc, ByVal outResultMessage As String, ByVal outParam As Param, ByVal outLocs() As Loc, ByVal outPnts() As Pnt, ByVal outRns() As Rn, ByVal outTrds() As Trd, ByVal outNWInfo As NWInfo, ByVal userState As Object)
            If (Me.InvokeServiceSeparateOperationCompleted Is Nothing) Then
                Me.InvokeServiceSeparateOperationCompleted = AddressOf Me.OnInvokeServiceSeparateOperationCompleted
            End If
            ' The request array is identical to the one in the blocking call, and the completion
            ' Results array follows the same eight-slot reply layout.
            Me.InvokeAsync("InvokeServiceSeparate", New Object() {inCommand, inEnviron, inParam, inLocs, outResultMessage, outParam, outLocs, outPnts, outRns, outTrds, outNWInfo}, Me.InvokeServiceSeparateOperationCompleted, userState)
        End Sub
        
        Private Sub OnInvokeServiceSeparateOperationCompleted(ByVal arg As Object)
            If (Not (Me.InvokeServiceSeparateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InvokeServiceSeparateCompleted (Me, New InvokeServiceSeparateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the coordinate strings and the integer codes through without checking or
        ''' converting them, so any validation happens in the service, whose verdict comes back as
        ''' the integer in results(0). results(1) overwrites LinkCode, and LinkCode's incoming value
        ''' is also sent because it is ByRef.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetNearestLink", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestLink(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal Lon As String, ByVal Lat As String, ByVal Range As Integer, ByVal NotUseHiway As Integer, ByRef LinkCode As String) As Integer
            Dim results() As Object = Me.Invoke("GetNearestLink", New Object() {Env, Datum, CoordinateFormat, Lon, Lat, Range, NotUseHiway, LinkCode})
            LinkCode = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetNearestLinkAsync(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal Lon As String, ByVal Lat As String, ByVal Range As Integer, ByVal NotUseHiway As Integer, ByVal LinkCode As String)
            Me.GetNearestLinkAsync(Env, Datum, CoordinateFormat, Lon, Lat, Range, NotUseHiway, LinkCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' LinkCode is ByVal in both asynchronous overloads, so the caller's string is never
        ''' updated. The new value arrives in slot 1 of the completion results.
        ''' </summary>
        Public Overloads Sub GetNearestLinkAsync(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal Lon As String, ByVal Lat As String, ByVal Range As Integer, ByVal NotUseHiway As Integer, ByVal LinkCode As String, ByVal userState As Object)
            If (Me.GetNearestLinkOperationCompleted Is Nothing) Then
                Me.GetNearestLinkOperationCompleted = AddressOf Me.OnGetNearestLinkOperationCompleted
            End If
            Me.InvokeAsync("GetNearestLink", New Object() {Env, Datum, CoordinateFormat, Lon, Lat, Range, NotUseHiway, LinkCode}, Me.GetNearestLinkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The raw Results array given to GetNearestLinkCompletedEventArgs has the same layout as
        ''' in GetNearestLink, with the integer status at 0 and LinkCode at 1.
        ''' </summary>
        Private Sub OnGetNearestLinkOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNearestLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNearestLinkCompleted (Me, New GetNearestLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameter-object variant. GNLParam stands in for the separate Datum, coordinate, Range
        ''' and NotUseHiway arguments of GetNearestLink, and NWInfo joins LinkCode as a second reply
        ''' value. results(1) goes to LinkCode and results(2) to NWInfo, in signature order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetNearestLink2", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestLink2(ByVal Env As Environ, ByVal GNLParam As GNLParam, ByRef LinkCode As String, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("GetNearestLink2", New Object() {Env, GNLParam, LinkCode, NWInfo})
            LinkCode = CType(results(1),String)
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetNearestLink2Async(ByVal Env As Environ, ByVal GNLParam As GNLParam, ByVal LinkCode As String, ByVal NWInfo As NWInfo)
            Me.GetNearestLink2Async(Env, GNLParam, LinkCode, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub GetNearestLink2Async(ByVal Env As Environ, ByVal GNLParam As GNLParam, ByVal LinkCode As String, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.GetNearestLink2OperationCompleted Is Nothing) Then
                Me.GetNearestLink2OperationCompleted = AddressOf Me.OnGetNearestLink2OperationCompleted
            End If
            Me.InvokeAsync("GetNearestLink2", New Object() {Env, GNLParam, LinkCode, NWInfo}, Me.GetNearestLink2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNearestLink2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNearestLink2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNearestLink2Completed (Me, New GetNearestLink2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two values come back for one LinkCode: results(1) becomes the integer CensusTraffic and
        ''' results(2) the Pnt array LinkShape. Both are ByRef, so their incoming values travel in
        ''' the request too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetCensusTrafficAndLinkShape", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCensusTrafficAndLinkShape(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByRef CensusTraffic As Integer, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef LinkShape() As Pnt) As Integer
            Dim results() As Object = Me.Invoke("GetCensusTrafficAndLinkShape", New Object() {Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, LinkShape})
            CensusTraffic = CType(results(1),Integer)
            LinkShape = CType(results(2),Pnt())
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' CensusTraffic and LinkShape are ByVal copies here. Whatever they hold is sent, and the
        ''' updated values appear only in the completion event's results at slots 1 and 2.
        ''' </summary>
        Public Overloads Sub GetCensusTrafficAndLinkShapeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal CensusTraffic As Integer, ByVal LinkShape() As Pnt)
            Me.GetCensusTrafficAndLinkShapeAsync(Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, LinkShape, Nothing)
        End Sub
        
        Public Overloads Sub GetCensusTrafficAndLinkShapeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal CensusTraffic As Integer, ByVal LinkShape() As Pnt, ByVal userState As Object)
            If (Me.GetCensusTrafficAndLinkShapeOperationCompleted Is Nothing) Then
                Me.GetCensusTrafficAndLinkShapeOperationCompleted = AddressOf Me.OnGetCensusTrafficAndLinkShapeOperationCompleted
            End If
            Me.InvokeAsync("GetCensusTrafficAndLinkShape", New Object() {Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, LinkShape}, Me.GetCensusTrafficAndLinkShapeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCensusTrafficAndLinkShapeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCensusTrafficAndLinkShapeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCensusTrafficAndLinkShapeCompleted (Me, New GetCensusTrafficAndLinkShapeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an integer status and refills four arrays and an NWInfo. Locs is ByRef, so the
        ''' Loc array given on input is sent and then replaced by the array deserialized from
        ''' results(1). Afterwards the caller's Locs refers to a different array object, so keep a
        ''' separate reference if the input array is still needed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcRoute", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcRoute(ByVal Environ As Environ, ByVal CRParam As CRParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Rns() As Rn, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Trds() As Trd, ByRef NWInfo As NWInfo) As Integer
            ' The reply drops the two inputs, Environ and CRParam, so each output moves down by
            ' one slot. For example, Pnts is request slot 3 and reply slot 2, and NWInfo is
            ' request slot 6 and reply slot 5.
            Dim results() As Object = Me.Invoke("CalcRoute", New Object() {Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo})
            Locs = CType(results(1),Loc())
            Pnts = CType(results(2),Pnt())
            Rns = CType(results(3),Rn())
            Trds = CType(results(4),Trd())
            NWInfo = CType(results(5),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcRouteAsync(ByVal Environ As Environ, ByVal CRParam As CRParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal Rns() As Rn, ByVal Trds() As Trd, ByVal NWInfo As NWInfo)
            Me.CalcRouteAsync(Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pnts, Rns, Trds and NWInfo are ByVal here, but their current contents are still
        ''' serialized into the request exactly as in the blocking call.
        ''' </summary>
        Public Overloads Sub CalcRouteAsync(ByVal Environ As Environ, ByVal CRParam As CRParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal Rns() As Rn, ByVal Trds() As Trd, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcRouteOperationCompleted Is Nothing) Then
                Me.CalcRouteOperationCompleted = AddressOf Me.OnCalcRouteOperationCompleted
            End If
            Me.InvokeAsync("CalcRoute", New Object() {Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo}, Me.CalcRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion Results array keeps the CalcRoute layout: status at 0, Locs at 1, then
        ''' Pnts, Rns and Trds, and NWInfo at 5.
        ''' </summary>
        Private Sub OnCalcRouteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcRouteCompleted (Me, New CalcRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and reply layout as CalcRoute, sent under the CalcOptRoute action.
        ''' Code that reads CalcRoute results by index can read these with the same indices.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcOptRoute", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcOptRoute(ByVal Environ As Environ, ByVal CRParam As CRParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Rns() As Rn, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Trds() As Trd, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcOptRoute", New Object() {Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo})
            Locs = CType(results(1),Loc())
            Pnts = CType(results(2),Pnt())
            Rns = CType(results(3),Rn())
            Trds = CType(results(4),Trd())
            NWInfo = CType(results(5),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcOptRouteAsync(ByVal Environ As Environ, ByVal CRParam As CRParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal Rns() As Rn, ByVal Trds() As Trd, ByVal NWInfo As NWInfo)
            Me.CalcOptRouteAsync(Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcOptRouteAsync(ByVal Environ As Environ, ByVal CRParam As CRParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal Rns() As Rn, ByVal Trds() As Trd, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcOptRouteOperationCompleted Is Nothing) Then
                Me.CalcOptRouteOperationCompleted = AddressOf Me.OnCalcOptRouteOperationCompleted
            End If
            Me.InvokeAsync("CalcOptRoute", New Object() {Environ, CRParam, Locs, Pnts, Rns, Trds, NWInfo}, Me.CalcOptRouteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcOptRouteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcOptRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcOptRouteCompleted (Me, New CalcOptRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CAParam is ByVal, so only Pnts and NWInfo come back, from results(1) and results(2). In
        ''' CalcArea2 and CalcArea3 the parameter object is ByRef and is returned too, which shifts
        ''' those replies up by one slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcArea", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcArea(ByVal Environ As Environ, ByVal CAParam As CAParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcArea", New Object() {Environ, CAParam, Pnts, NWInfo})
            Pnts = CType(results(1),Pnt())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcAreaAsync(ByVal Environ As Environ, ByVal CAParam As CAParam, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo)
            Me.CalcAreaAsync(Environ, CAParam, Pnts, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcAreaAsync(ByVal Environ As Environ, ByVal CAParam As CAParam, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcAreaOperationCompleted Is Nothing) Then
                Me.CalcAreaOperationCompleted = AddressOf Me.OnCalcAreaOperationCompleted
            End If
            Me.InvokeAsync("CalcArea", New Object() {Environ, CAParam, Pnts, NWInfo}, Me.CalcAreaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcAreaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcAreaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcAreaCompleted (Me, New CalcAreaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CA2Param is ByRef, so the copy in results(1) replaces the caller's object. Any field the
        ''' service changes is visible after the call, and the variable no longer refers to the
        ''' object that was passed in. Pnts and NWInfo follow at results(2) and results(3).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcArea2", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcArea2(ByVal Environ As Environ, ByRef CA2Param As CA2Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcArea2", New Object() {Environ, CA2Param, Pnts, NWInfo})
            CA2Param = CType(results(1),CA2Param)
            Pnts = CType(results(2),Pnt())
            NWInfo = CType(results(3),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' CA2Param is ByVal in the asynchronous overloads and is never replaced. The updated
        ''' parameter object is available only at slot 1 of the completion results.
        ''' </summary>
        Public Overloads Sub CalcArea2Async(ByVal Environ As Environ, ByVal CA2Param As CA2Param, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo)
            Me.CalcArea2Async(Environ, CA2Param, Pnts, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcArea2Async(ByVal Environ As Environ, ByVal CA2Param As CA2Param, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcArea2OperationCompleted Is Nothing) Then
                Me.CalcArea2OperationCompleted = AddressOf Me.OnCalcArea2OperationCompleted
            End If
            Me.InvokeAsync("CalcArea2", New Object() {Environ, CA2Param, Pnts, NWInfo}, Me.CalcArea2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcArea2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcArea2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcArea2Completed (Me, New CalcArea2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as CalcArea2 with a CA3Param: results(1) replaces CA3Param, results(2) Pnts
        ''' and results(3) NWInfo, and the parameter object is again returned as a new instance.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcArea3", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcArea3(ByVal Environ As Environ, ByRef CA3Param As CA3Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcArea3", New Object() {Environ, CA3Param, Pnts, NWInfo})
            CA3Param = CType(results(1),CA3Param)
            Pnts = CType(results(2),Pnt())
            NWInfo = CType(results(3),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcArea3Async(ByVal Environ As Environ, ByVal CA3Param As CA3Param, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo)
            Me.CalcArea3Async(Environ, CA3Param, Pnts, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcArea3Async(ByVal Environ As Environ, ByVal CA3Param As CA3Param, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcArea3OperationCompleted Is Nothing) Then
                Me.CalcArea3OperationCompleted = AddressOf Me.OnCalcArea3OperationCompleted
            End If
            Me.InvokeAsync("CalcArea3", New Object() {Environ, CA3Param, Pnts, NWInfo}, Me.CalcArea3OperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcArea3OperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcArea3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcArea3Completed (Me, New CalcArea3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends COWParam and receives a GeoLoc array in results(1) and NWInfo in results(2). The
        ''' incoming GeoLocs and NWInfo values are also serialized because both are ByRef.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcOneWay", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcOneWay(ByVal Environ As Environ, ByVal COWParam As COWParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef GeoLocs() As GeoLoc, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcOneWay", New Object() {Environ, COWParam, GeoLocs, NWInfo})
            GeoLocs = CType(results(1),GeoLoc())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcOneWayAsync(ByVal Environ As Environ, ByVal COWParam As COWParam, ByVal GeoLocs() As GeoLoc, ByVal NWInfo As NWInfo)
            Me.CalcOneWayAsync(Environ, COWParam, GeoLocs, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcOneWayAsync(ByVal Environ As Environ, ByVal COWParam As COWParam, ByVal GeoLocs() As GeoLoc, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcOneWayOperationCompleted Is Nothing) Then
                Me.CalcOneWayOperationCompleted = AddressOf Me.OnCalcOneWayOperationCompleted
            End If
            Me.InvokeAsync("CalcOneWay", New Object() {Environ, COWParam, GeoLocs, NWInfo}, Me.CalcOneWayOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcOneWayOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcOneWayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcOneWayCompleted (Me, New CalcOneWayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is still named COWParam although its type is COW2Param. In the wrapped
        ''' literal style the request element name comes from the parameter name, so renaming this
        ''' parameter would change the request XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcOneWay2", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcOneWay2(ByVal Environ As Environ, ByVal COWParam As COW2Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef GeoLocs() As GeoLoc, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcOneWay2", New Object() {Environ, COWParam, GeoLocs, NWInfo})
            GeoLocs = CType(results(1),GeoLoc())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcOneWay2Async(ByVal Environ As Environ, ByVal COWParam As COW2Param, ByVal GeoLocs() As GeoLoc, ByVal NWInfo As NWInfo)
            Me.CalcOneWay2Async(Environ, COWParam, GeoLocs, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcOneWay2Async(ByVal Environ As Environ, ByVal COWParam As COW2Param, ByVal GeoLocs() As GeoLoc, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcOneWay2OperationCompleted Is Nothing) Then
                Me.CalcOneWay2OperationCompleted = AddressOf Me.OnCalcOneWay2OperationCompleted
            End If
            Me.InvokeAsync("CalcOneWay2", New Object() {Environ, COWParam, GeoLocs, NWInfo}, Me.CalcOneWay2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcOneWay2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcOneWay2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcOneWay2Completed (Me, New CalcOneWay2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replies with Loc entries rather than GeoLoc entries: results(1) goes to Locs and
        ''' results(2) to NWInfo, and COW3Param is sent but not returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcOneWay3", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcOneWay3(ByVal Environ As Environ, ByVal COW3Param As COW3Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcOneWay3", New Object() {Environ, COW3Param, Locs, NWInfo})
            Locs = CType(results(1),Loc())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcOneWay3Async(ByVal Environ As Environ, ByVal COW3Param As COW3Param, ByVal Locs() As Loc, ByVal NWInfo As NWInfo)
            Me.CalcOneWay3Async(Environ, COW3Param, Locs, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcOneWay3Async(ByVal Environ As Environ, ByVal COW3Param As COW3Param, ByVal Locs() As Loc, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcOneWay3OperationCompleted Is Nothing) Then
                Me.CalcOneWay3OperationCompleted = AddressOf Me.OnCalcOneWay3OperationCompleted
            End If
            Me.InvokeAsync("CalcOneWay3", New Object() {Environ, COW3Param, Locs, NWInfo}, Me.CalcOneWay3OperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcOneWay3OperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcOneWay3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcOneWay3Completed (Me, New CalcOneWay3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns arrays of PntList, RnList and TrdList instead of flat Pnt, Rn and Trd arrays.
        ''' Reply slots: 0 status, 1 Locs, 2 PntList, 3 RnList, 4 TrdList, 5 NWInfo. Every array
        ''' carries the IsNullable False item setting.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcOneWay4", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcOneWay4(ByVal Environ As Environ, ByVal COW4Param As COW4Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef PntList() As PntList, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef RnList() As RnList, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef TrdList() As TrdList, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcOneWay4", New Object() {Environ, COW4Param, Locs, PntList, RnList, TrdList, NWInfo})
            Locs = CType(results(1),Loc())
            PntList = CType(results(2),PntList())
            RnList = CType(results(3),RnList())
            TrdList = CType(results(4),TrdList())
            NWInfo = CType(results(5),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcOneWay4Async(ByVal Environ As Environ, ByVal COW4Param As COW4Param, ByVal Locs() As Loc, ByVal PntList() As PntList, ByVal RnList() As RnList, ByVal TrdList() As TrdList, ByVal NWInfo As NWInfo)
            Me.CalcOneWay4Async(Environ, COW4Param, Locs, PntList, RnList, TrdList, NWInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four array arguments and NWInfo are ByVal copies. They are sent unchanged, and the
        ''' reply reaches the caller only through CalcOneWay4Completed.
        ''' </summary>
        Public Overloads Sub CalcOneWay4Async(ByVal Environ As Environ, ByVal COW4Param As COW4Param, ByVal Locs() As Loc, ByVal PntList() As PntList, ByVal RnList() As RnList, ByVal TrdList() As TrdList, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcOneWay4OperationCompleted Is Nothing) Then
                Me.CalcOneWay4OperationCompleted = AddressOf Me.OnCalcOneWay4OperationCompleted
            End If
            Me.InvokeAsync("CalcOneWay4", New Object() {Environ, COW4Param, Locs, PntList, RnList, TrdList, NWInfo}, Me.CalcOneWay4OperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcOneWay4OperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcOneWay4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcOneWay4Completed (Me, New CalcOneWay4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GNNParam is sent, and Locs and NWInfo come back in results(1) and results(2). The
        ''' incoming Locs array is serialized into the request as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetNearestNode", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestNode(ByVal Environ As Environ, ByVal GNNParam As GNNParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("GetNearestNode", New Object() {Environ, GNNParam, Locs, NWInfo})
            Locs = CType(results(1),Loc())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetNearestNodeAsync(ByVal Environ As Environ, ByVal GNNParam As GNNParam, ByVal Locs() As Loc, ByVal NWInfo As NWInfo)
            Me.GetNearestNodeAsync(Environ, GNNParam, Locs, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub GetNearestNodeAsync(ByVal Environ As Environ, ByVal GNNParam As GNNParam, ByVal Locs() As Loc, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.GetNearestNodeOperationCompleted Is Nothing) Then
                Me.GetNearestNodeOperationCompleted = AddressOf Me.OnGetNearestNodeOperationCompleted
            End If
            Me.InvokeAsync("GetNearestNode", New Object() {Environ, GNNParam, Locs, NWInfo}, Me.GetNearestNodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNearestNodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNearestNodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNearestNodeCompleted (Me, New GetNearestNodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as GetNearestNode but with an ENNParam and its own action. Locs and NWInfo
        ''' are read from results(1) and results(2) in the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/EnumNearNode", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnumNearNode(ByVal Environ As Environ, ByVal ENNParam As ENNParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("EnumNearNode", New Object() {Environ, ENNParam, Locs, NWInfo})
            Locs = CType(results(1),Loc())
            NWInfo = CType(results(2),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub EnumNearNodeAsync(ByVal Environ As Environ, ByVal ENNParam As ENNParam, ByVal Locs() As Loc, ByVal NWInfo As NWInfo)
            Me.EnumNearNodeAsync(Environ, ENNParam, Locs, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub EnumNearNodeAsync(ByVal Environ As Environ, ByVal ENNParam As ENNParam, ByVal Locs() As Loc, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.EnumNearNodeOperationCompleted Is Nothing) Then
                Me.EnumNearNodeOperationCompleted = AddressOf Me.OnEnumNearNodeOperationCompleted
            End If
            Me.InvokeAsync("EnumNearNode", New Object() {Environ, ENNParam, Locs, NWInfo}, Me.EnumNearNodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnumNearNodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnumNearNodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnumNearNodeCompleted (Me, New EnumNearNodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The smallest of the NWInfo calls: apart from the status, the only reply is NWInfo in
        ''' results(1). Because NWInfo is ByRef, its current value is sent too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetNetworkInfo", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkInfo(ByVal Environ As Environ, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("GetNetworkInfo", New Object() {Environ, NWInfo})
            NWInfo = CType(results(1),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetNetworkInfoAsync(ByVal Environ As Environ, ByVal NWInfo As NWInfo)
            Me.GetNetworkInfoAsync(Environ, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub GetNetworkInfoAsync(ByVal Environ As Environ, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.GetNetworkInfoOperationCompleted Is Nothing) Then
                Me.GetNetworkInfoOperationCompleted = AddressOf Me.OnGetNetworkInfoOperationCompleted
            End If
            Me.InvokeAsync("GetNetworkInfo", New Object() {Environ, NWInfo}, Me.GetNetworkInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNetworkInfoCompleted (Me, New GetNetworkInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Of the eleven arguments, six are ByRef and are overwritten: SpeedAB from results(1),
        ''' SpeedBA from results(2), then NodeALon, NodeALat, NodeBLon and NodeBLat from results(3)
        ''' to results(6). The four strings are stored exactly as received, with no parsing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetSpeed", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSpeed(ByVal Environ As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByRef SpeedAB As Integer, ByRef SpeedBA As Integer, ByRef NodeALon As String, ByRef NodeALat As String, ByRef NodeBLon As String, ByRef NodeBLat As String) As Integer
            Dim results() As Object = Me.Invoke("GetSpeed", New Object() {Environ, LinkCode, SpeedFlag, Datum, CoordinateFormat, SpeedAB, SpeedBA, NodeALon, NodeALat, NodeBLon, NodeBLat})
            SpeedAB = CType(results(1),Integer)
            SpeedBA = CType(results(2),Integer)
            NodeALon = CType(results(3),String)
            NodeALat = CType(results(4),String)
            NodeBLon = CType(results(5),String)
            NodeBLat = CType(results(6),String)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetSpeedAsync(ByVal Environ As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal NodeALon As String, ByVal NodeALat As String, ByVal NodeBLon As String, ByVal NodeBLat As String)
            Me.GetSpeedAsync(Environ, LinkCode, SpeedFlag, Datum, CoordinateFormat, SpeedAB, SpeedBA, NodeALon, NodeALat, NodeBLon, NodeBLat, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six reply arguments are ByVal here. Their values are sent with the request, and the
        ''' replies come back through GetSpeedCompleted in slots 1 to 6.
        ''' </summary>
        Public Overloads Sub GetSpeedAsync(ByVal Environ As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal NodeALon As String, ByVal NodeALat As String, ByVal NodeBLon As String, ByVal NodeBLat As String, ByVal userState As Object)
            If (Me.GetSpeedOperationCompleted Is Nothing) Then
                Me.GetSpeedOperationCompleted = AddressOf Me.OnGetSpeedOperationCompleted
            End If
            Me.InvokeAsync("GetSpeed", New Object() {Environ, LinkCode, SpeedFlag, Datum, CoordinateFormat, SpeedAB, SpeedBA, NodeALon, NodeALat, NodeBLon, NodeBLat}, Me.GetSpeedOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSpeedOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSpeedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSpeedCompleted (Me, New GetSpeedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameter-object variant of GetSpeed. GSParam is sent in place of LinkCode, SpeedFlag,
        ''' Datum and CoordinateFormat. NodeA and NodeB return as NodePnt objects in results(3) and
        ''' results(4) instead of four strings, and NWInfo is added at results(5).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetSpeed2", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSpeed2(ByVal Environ As Environ, ByVal GSParam As GSParam, ByRef SpeedAB As Integer, ByRef SpeedBA As Integer, ByRef NodeA As NodePnt, ByRef NodeB As NodePnt, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("GetSpeed2", New Object() {Environ, GSParam, SpeedAB, SpeedBA, NodeA, NodeB, NWInfo})
            SpeedAB = CType(results(1),Integer)
            SpeedBA = CType(results(2),Integer)
            NodeA = CType(results(3),NodePnt)
            NodeB = CType(results(4),NodePnt)
            NWInfo = CType(results(5),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetSpeed2Async(ByVal Environ As Environ, ByVal GSParam As GSParam, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal NodeA As NodePnt, ByVal NodeB As NodePnt, ByVal NWInfo As NWInfo)
            Me.GetSpeed2Async(Environ, GSParam, SpeedAB, SpeedBA, NodeA, NodeB, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub GetSpeed2Async(ByVal Environ As Environ, ByVal GSParam As GSParam, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal NodeA As NodePnt, ByVal NodeB As NodePnt, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.GetSpeed2OperationCompleted Is Nothing) Then
                Me.GetSpeed2OperationCompleted = AddressOf Me.OnGetSpeed2OperationCompleted
            End If
            Me.InvokeAsync("GetSpeed2", New Object() {Environ, GSParam, SpeedAB, SpeedBA, NodeA, NodeB, NWInfo}, Me.GetSpeed2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSpeed2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSpeed2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSpeed2Completed (Me, New GetSpeed2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SpeedAB and SpeedBA are ByVal, so the caller's values are never changed by the reply.
        ''' Only OldSpeedAB and OldSpeedBA are overwritten, from results(1) and results(2), and
        ''' their incoming values are also sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/SetSpeed", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSpeed(ByVal Env As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByRef OldSpeedAB As Integer, ByRef OldSpeedBA As Integer) As Integer
            Dim results() As Object = Me.Invoke("SetSpeed", New Object() {Env, LinkCode, SpeedFlag, SpeedAB, SpeedBA, OldSpeedAB, OldSpeedBA})
            OldSpeedAB = CType(results(1),Integer)
            OldSpeedBA = CType(results(2),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SetSpeedAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal OldSpeedAB As Integer, ByVal OldSpeedBA As Integer)
            Me.SetSpeedAsync(Env, LinkCode, SpeedFlag, SpeedAB, SpeedBA, OldSpeedAB, OldSpeedBA, Nothing)
        End Sub
        
        Public Overloads Sub SetSpeedAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal SpeedFlag As Integer, ByVal SpeedAB As Integer, ByVal SpeedBA As Integer, ByVal OldSpeedAB As Integer, ByVal OldSpeedBA As Integer, ByVal userState As Object)
            If (Me.SetSpeedOperationCompleted Is Nothing) Then
                Me.SetSpeedOperationCompleted = AddressOf Me.OnSetSpeedOperationCompleted
            End If
            Me.InvokeAsync("SetSpeed", New Object() {Env, LinkCode, SpeedFlag, SpeedAB, SpeedBA, OldSpeedAB, OldSpeedBA}, Me.SetSpeedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSpeedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSpeedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSpeedCompleted (Me, New SetSpeedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SSParam carries the request. The reply fills OldSpeedAB, OldSpeedBA and NWInfo from
        ''' results(1) to results(3), and the status comes from results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/SetSpeed2", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSpeed2(ByVal Env As Environ, ByVal SSParam As SSParam, ByRef OldSpeedAB As Integer, ByRef OldSpeedBA As Integer, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("SetSpeed2", New Object() {Env, SSParam, OldSpeedAB, OldSpeedBA, NWInfo})
            OldSpeedAB = CType(results(1),Integer)
            OldSpeedBA = CType(results(2),Integer)
            NWInfo = CType(results(3),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SetSpeed2Async(ByVal Env As Environ, ByVal SSParam As SSParam, ByVal OldSpeedAB As Integer, ByVal OldSpeedBA As Integer, ByVal NWInfo As NWInfo)
            Me.SetSpeed2Async(Env, SSParam, OldSpeedAB, OldSpeedBA, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub SetSpeed2Async(ByVal Env As Environ, ByVal SSParam As SSParam, ByVal OldSpeedAB As Integer, ByVal OldSpeedBA As Integer, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.SetSpeed2OperationCompleted Is Nothing) Then
                Me.SetSpeed2OperationCompleted = AddressOf Me.OnSetSpeed2OperationCompleted
            End If
            Me.InvokeAsync("SetSpeed2", New Object() {Env, SSParam, OldSpeedAB, OldSpeedBA, NWInfo}, Me.SetSpeed2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSpeed2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSpeed2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSpeed2Completed (Me, New SetSpeed2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no ByRef parameters, so only results(0) is read, and it is returned directly as a
        ''' String. CType of Nothing gives Nothing, so a missing reply reaches the caller as Nothing
        ''' rather than as an error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetListenerProcessInfo", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListenerProcessInfo(ByVal Env As Environ) As String
            Dim results() As Object = Me.Invoke("GetListenerProcessInfo", New Object() {Env})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetListenerProcessInfoAsync(ByVal Env As Environ)
            Me.GetListenerProcessInfoAsync(Env, Nothing)
        End Sub
        
        Public Overloads Sub GetListenerProcessInfoAsync(ByVal Env As Environ, ByVal userState As Object)
            If (Me.GetListenerProcessInfoOperationCompleted Is Nothing) Then
                Me.GetListenerProcessInfoOperationCompleted = AddressOf Me.OnGetListenerProcessInfoOperationCompleted
            End If
            Me.InvokeAsync("GetListenerProcessInfo", New Object() {Env}, Me.GetListenerProcessInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListenerProcessInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListenerProcessInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListenerProcessInfoCompleted (Me, New GetListenerProcessInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends MsgNumber and returns the String in results(0). This and GetListenerProcessInfo
        ''' are the only operations returning a String; InvokeService and InvokeServiceSeparate
        ''' return Boolean, and the rest return an integer status.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetDCWSMessage", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDCWSMessage(ByVal Environ As Environ, ByVal MsgNumber As Integer) As String
            Dim results() As Object = Me.Invoke("GetDCWSMessage", New Object() {Environ, MsgNumber})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDCWSMessageAsync(ByVal Environ As Environ, ByVal MsgNumber As Integer)
            Me.GetDCWSMessageAsync(Environ, MsgNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetDCWSMessageAsync(ByVal Environ As Environ, ByVal MsgNumber As Integer, ByVal userState As Object)
            If (Me.GetDCWSMessageOperationCompleted Is Nothing) Then
                Me.GetDCWSMessageOperationCompleted = AddressOf Me.OnGetDCWSMessageOperationCompleted
            End If
            Me.InvokeAsync("GetDCWSMessage", New Object() {Environ, MsgNumber}, Me.GetDCWSMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDCWSMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDCWSMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDCWSMessageCompleted (Me, New GetDCWSMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four corner strings and CloseFlg, and receives a String array in results(1) with a
        ''' separate count in results(2). The count is its own reply value, not derived from the
        ''' array's length. LinkCodes has no XmlArrayItem setting, so its items use the serializer
        ''' defaults, unlike the object arrays elsewhere.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetLinkWithinRect", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLinkWithinRect(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal LonLeft As String, ByVal LatTop As String, ByVal LonRight As String, ByVal LatBottom As String, ByVal CloseFlg As Integer, ByRef LinkCodes() As String, ByRef LinkCodesNum As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetLinkWithinRect", New Object() {Env, Datum, CoordinateFormat, LonLeft, LatTop, LonRight, LatBottom, CloseFlg, LinkCodes, LinkCodesNum})
            LinkCodes = CType(results(1),String())
            LinkCodesNum = CType(results(2),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetLinkWithinRectAsync(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal LonLeft As String, ByVal LatTop As String, ByVal LonRight As String, ByVal LatBottom As String, ByVal CloseFlg As Integer, ByVal LinkCodes() As String, ByVal LinkCodesNum As Integer)
            Me.GetLinkWithinRectAsync(Env, Datum, CoordinateFormat, LonLeft, LatTop, LonRight, LatBottom, CloseFlg, LinkCodes, LinkCodesNum, Nothing)
        End Sub
        
        Public Overloads Sub GetLinkWithinRectAsync(ByVal Env As Environ, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal LonLeft As String, ByVal LatTop As String, ByVal LonRight As String, ByVal LatBottom As String, ByVal CloseFlg As Integer, ByVal LinkCodes() As String, ByVal LinkCodesNum As Integer, ByVal userState As Object)
            If (Me.GetLinkWithinRectOperationCompleted Is Nothing) Then
                Me.GetLinkWithinRectOperationCompleted = AddressOf Me.OnGetLinkWithinRectOperationCompleted
            End If
            Me.InvokeAsync("GetLinkWithinRect", New Object() {Env, Datum, CoordinateFormat, LonLeft, LatTop, LonRight, LatBottom, CloseFlg, LinkCodes, LinkCodesNum}, Me.GetLinkWithinRectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLinkWithinRectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLinkWithinRectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLinkWithinRectCompleted (Me, New GetLinkWithinRectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CSLParam is sent, and Locs, Pnts and NWInfo return in results(1) to results(3). Unlike
        ''' CalcRoute, no Rn or Trd arrays are involved, so NWInfo sits two slots earlier.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/CalcStraightLine", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcStraightLine(ByVal Environ As Environ, ByVal CSLParam As CSLParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Locs() As Loc, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Pnts() As Pnt, ByRef NWInfo As NWInfo) As Integer
            Dim results() As Object = Me.Invoke("CalcStraightLine", New Object() {Environ, CSLParam, Locs, Pnts, NWInfo})
            Locs = CType(results(1),Loc())
            Pnts = CType(results(2),Pnt())
            NWInfo = CType(results(3),NWInfo)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalcStraightLineAsync(ByVal Environ As Environ, ByVal CSLParam As CSLParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo)
            Me.CalcStraightLineAsync(Environ, CSLParam, Locs, Pnts, NWInfo, Nothing)
        End Sub
        
        Public Overloads Sub CalcStraightLineAsync(ByVal Environ As Environ, ByVal CSLParam As CSLParam, ByVal Locs() As Loc, ByVal Pnts() As Pnt, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.CalcStraightLineOperationCompleted Is Nothing) Then
                Me.CalcStraightLineOperationCompleted = AddressOf Me.OnCalcStraightLineOperationCompleted
            End If
            Me.InvokeAsync("CalcStraightLine", New Object() {Environ, CSLParam, Locs, Pnts, NWInfo}, Me.CalcStraightLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcStraightLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcStraightLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcStraightLineCompleted (Me, New CalcStraightLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One integer reply: results(1) becomes RoadKind, and the status comes from results(0).
        ''' RoadKind's incoming value is sent as well because it is ByRef.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetRoadKind", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoadKind(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByRef RoadKind As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetRoadKind", New Object() {Env, LinkCode, Datum, CoordinateFormat, RoadKind})
            RoadKind = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetRoadKindAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal RoadKind As Integer)
            Me.GetRoadKindAsync(Env, LinkCode, Datum, CoordinateFormat, RoadKind, Nothing)
        End Sub
        
        Public Overloads Sub GetRoadKindAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal RoadKind As Integer, ByVal userState As Object)
            If (Me.GetRoadKindOperationCompleted Is Nothing) Then
                Me.GetRoadKindOperationCompleted = AddressOf Me.OnGetRoadKindOperationCompleted
            End If
            Me.InvokeAsync("GetRoadKind", New Object() {Env, LinkCode, Datum, CoordinateFormat, RoadKind}, Me.GetRoadKindOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRoadKindOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRoadKindCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRoadKindCompleted (Me, New GetRoadKindCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as GetRoadKind, with RoadWidthCode taken from results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetRoadWidthCode", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoadWidthCode(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByRef RoadWidthCode As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetRoadWidthCode", New Object() {Env, LinkCode, Datum, CoordinateFormat, RoadWidthCode})
            RoadWidthCode = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetRoadWidthCodeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal RoadWidthCode As Integer)
            Me.GetRoadWidthCodeAsync(Env, LinkCode, Datum, CoordinateFormat, RoadWidthCode, Nothing)
        End Sub
        
        Public Overloads Sub GetRoadWidthCodeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal RoadWidthCode As Integer, ByVal userState As Object)
            If (Me.GetRoadWidthCodeOperationCompleted Is Nothing) Then
                Me.GetRoadWidthCodeOperationCompleted = AddressOf Me.OnGetRoadWidthCodeOperationCompleted
            End If
            Me.InvokeAsync("GetRoadWidthCode", New Object() {Env, LinkCode, Datum, CoordinateFormat, RoadWidthCode}, Me.GetRoadWidthCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRoadWidthCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRoadWidthCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRoadWidthCodeCompleted (Me, New GetRoadWidthCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In one request, returns the same named outputs that GetCensusTrafficAndLinkShape,
        ''' GetRoadKind and GetRoadWidthCode return separately. Reply slots: 1 CensusTraffic, 2
        ''' RoadKind, 3 RoadWidthCode, 4 LinkShape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetRoadInfoAndLinkShape", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoadInfoAndLinkShape(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByRef CensusTraffic As Integer, ByRef RoadKind As Integer, ByRef RoadWidthCode As Integer, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef LinkShape() As Pnt) As Integer
            Dim results() As Object = Me.Invoke("GetRoadInfoAndLinkShape", New Object() {Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, RoadKind, RoadWidthCode, LinkShape})
            CensusTraffic = CType(results(1),Integer)
            RoadKind = CType(results(2),Integer)
            RoadWidthCode = CType(results(3),Integer)
            LinkShape = CType(results(4),Pnt())
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetRoadInfoAndLinkShapeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal CensusTraffic As Integer, ByVal RoadKind As Integer, ByVal RoadWidthCode As Integer, ByVal LinkShape() As Pnt)
            Me.GetRoadInfoAndLinkShapeAsync(Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, RoadKind, RoadWidthCode, LinkShape, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four reply arguments are ByVal copies. They are serialized as given, and the reply
        ''' values appear in the same four slots of the completion results.
        ''' </summary>
        Public Overloads Sub GetRoadInfoAndLinkShapeAsync(ByVal Env As Environ, ByVal LinkCode As String, ByVal Datum As Integer, ByVal CoordinateFormat As Integer, ByVal CensusTraffic As Integer, ByVal RoadKind As Integer, ByVal RoadWidthCode As Integer, ByVal LinkShape() As Pnt, ByVal userState As Object)
            If (Me.GetRoadInfoAndLinkShapeOperationCompleted Is Nothing) Then
                Me.GetRoadInfoAndLinkShapeOperationCompleted = AddressOf Me.OnGetRoadInfoAndLinkShapeOperationCompleted
            End If
            Me.InvokeAsync("GetRoadInfoAndLinkShape", New Object() {Env, LinkCode, Datum, CoordinateFormat, CensusTraffic, RoadKind, RoadWidthCode, LinkShape}, Me.GetRoadInfoAndLinkShapeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRoadInfoAndLinkShapeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRoadInfoAndLinkShapeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRoadInfoAndLinkShapeCompleted (Me, New GetRoadInfoAndLinkShapeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a GNLParam, the parameter type GetNearestLink2 also uses, and returns RoadInfo
        ''' entries with a separate count: results(1) RoadInfos and results(2) RoadInfosNum. The
        ''' parameter is spelled gnlParam here, and that spelling becomes the request element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetRoadInfoWithinRect", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoadInfoWithinRect(ByVal Env As Environ, ByVal gnlParam As GNLParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef RoadInfos() As RoadInfo, ByRef RoadInfosNum As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetRoadInfoWithinRect", New Object() {Env, gnlParam, RoadInfos, RoadInfosNum})
            RoadInfos = CType(results(1),RoadInfo())
            RoadInfosNum = CType(results(2),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetRoadInfoWithinRectAsync(ByVal Env As Environ, ByVal gnlParam As GNLParam, ByVal RoadInfos() As RoadInfo, ByVal RoadInfosNum As Integer)
            Me.GetRoadInfoWithinRectAsync(Env, gnlParam, RoadInfos, RoadInfosNum, Nothing)
        End Sub
        
        Public Overloads Sub GetRoadInfoWithinRectAsync(ByVal Env As Environ, ByVal gnlParam As GNLParam, ByVal RoadInfos() As RoadInfo, ByVal RoadInfosNum As Integer, ByVal userState As Object)
            If (Me.GetRoadInfoWithinRectOperationCompleted Is Nothing) Then
                Me.GetRoadInfoWithinRectOperationCompleted = AddressOf Me.OnGetRoadInfoWithinRectOperationCompleted
            End If
            Me.InvokeAsync("GetRoadInfoWithinRect", New Object() {Env, gnlParam, RoadInfos, RoadInfosNum}, Me.GetRoadInfoWithinRectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRoadInfoWithinRectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRoadInfoWithinRectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRoadInfoWithinRectCompleted (Me, New GetRoadInfoWithinRectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and reply layout as GetRoadInfoWithinRect, sent under its own action.
        ''' Calling code can switch between the two without changing how it reads the replies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.act-inc.co.jp/DCWS/GetRoadInfoDistance", RequestNamespace:="http://distcalc.act-inc.co.jp/DCWS", ResponseNamespace:="http://distcalc.act-inc.co.jp/DCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoadInfoDistance(ByVal Env As Environ, ByVal gnlParam As GNLParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef RoadInfos() As RoadInfo, ByRef RoadInfosNum As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetRoadInfoDistance", New Object() {Env, gnlParam, RoadInfos, RoadInfosNum})
            RoadInfos = CType(results(1),RoadInfo())
            RoadInfosNum = CType(results(2),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetRoadInfoDistanceAsync(ByVal Env As Environ, ByVal gnlParam As GNLParam, ByVal RoadInfos() As RoadInfo, ByVal RoadInfosNum As Integer)
            Me.GetRoadInfoDistanceAsync(Env, gnlParam, RoadInfos, RoadInfosNum, Nothing)
        End Sub
        
        Public Overloads Sub GetRoadInfoDistanceAsync(ByVal Env As Environ, ByVal gnlParam As GNLParam, ByVal RoadInfos() As RoadInfo, ByVal RoadInfosNum As Integer, ByVal userState As Object)
            If (Me.GetRoadInfoDistanceOperationCompleted Is Nothing) Then
                Me.GetRoadInfoDistanceOperationCompleted = AddressOf Me.OnGetRoadInfoDistanceOperationCompleted
            End If
            Me.InvokeAsync("GetRoadInfoDistance", New Object() {Env, gnlParam, RoadInfos, RoadInfosNum}, Me.GetRoadInfoDistanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRoadInfoDistanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRoadInfoDistanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRoadInfoDistanceCompleted (Me, New GetRoadInfoDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base implementation. Pass the exact userState object that was given to
        ''' one of the Async overloads; that call then ends with Cancelled set in its completion
        ''' arguments instead of delivering results.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as a local development server only when its host is localhost,
        ''' compared case-insensitively, and its port is 1024 or above; no file system is examined.
        ''' Example: localhost on port 8080 gives True, localhost on port 80 gives False, and any
        ''' other host gives False whatever its port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False here, before it reaches the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here, and the exception
            ' reaches the constructor or the Url setter that made the call.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests use the parsed Uri, so an address with no explicit port takes its
            ' scheme's default: 80 for http and 443 for https, both below 1024. Only the host name
            ' text is compared, so a loopback address written as numbers never matches.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
