' Calls a remote SOAP service over HTTP: twelve operations that search and list addresses by code
' and by zip, run a command object, and fetch a message text. Each operation has a blocking
' method, two Async overloads and a private completion handler. The blocking method passes its
' arguments to Invoke and unpacks the reply array into its return value and ByRef arguments. The
' Async overloads pass the same arguments to InvokeAsync with a cached callback, which re-raises
' the finished call as that operation's Completed event. The only state shared across operations
' is the endpoint Url and a flag recording whether the caller chose UseDefaultCredentials. The
' constructor sets the endpoint from settings and turns default credentials on for a localhost
' endpoint, and the Url setter can turn them off again.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GCService
    
    ''' <summary>
    ''' The binding name and namespace are written into every request and must match what the
    ''' service expects; each SOAP action below repeats the same namespace. DebuggerStepThrough
    ''' makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ACTGCWSSoap", [Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class ACTGCWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per operation, are bound on that operation's first Async call
        ''' and reused after that. Each one is handed to InvokeAsync and leads back to the
        ''' operation's own On...Completed handler, so a handler only ever sees results of its own
        ''' operation.
        ''' </summary>
        Private InvokeServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InvokeServiceSeparateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchAddressCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CountLowerAddressByCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnumLowerAddressByCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFullAddressByCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNearestAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CountAddressByZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnumAddressByZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGCWSMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials through the shadowed property, or when
        ''' the constructor's endpoint was not local. While it is False, the Url setter may switch
        ''' default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, not the base one. The
            ' setter only touches credentials when the previous address was local. A relative or
            ' malformed settings value makes the check that follows throw from System.Uri.
            Me.Url = My.MySettings.Default.DcwsSampleCalcRoute_GCService_ACTGCWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed UseDefaultCredentials setter sets the flag to True as a side
                ' effect, so the flag must be reset after this line and not before. Otherwise the
                ' setting would look like the caller's choice, and a later move to a remote Url
                ' would keep default credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint counts as an explicit choice. Later Url changes
                ' then leave UseDefaultCredentials alone, whatever it is set to afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo the default credentials the
        ''' constructor turned on for a localhost address. Code holding the object typed as the base
        ''' class bypasses this check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, the flag is still
                ' False, and the new address is not local. Example: built with localhost on port
                ' 8080, then set to a remote host, gives True, True, True, so credentials go off.
                ' Set instead to localhost on port 9090, the last test fails and they stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to MyBase, not Me, so the flag stays False. Credentials are off only
                    ' because of the endpoint move, not by caller choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the test because the test reads the previous endpoint from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, True or False, is recorded
        ''' as explicit. From then on the Url setter never changes it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Also reached from the constructor, which clears the flag again straight
                ' afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for calls started by InvokeServiceAsync, never for the blocking method. The
        ''' base class posts completion through the synchronization context current when InvokeAsync
        ''' was called, so in a forms application handlers run on the UI thread.
        ''' </summary>
        Public Event InvokeServiceCompleted As InvokeServiceCompletedEventHandler
        
        Public Event InvokeServiceSeparateCompleted As InvokeServiceSeparateCompletedEventHandler
        
        Public Event SearchAddressCompleted As SearchAddressCompletedEventHandler
        
        Public Event SearchAddressCodeCompleted As SearchAddressCodeCompletedEventHandler
        
        Public Event CountLowerAddressByCodeCompleted As CountLowerAddressByCodeCompletedEventHandler
        
        Public Event EnumLowerAddressByCodeCompleted As EnumLowerAddressByCodeCompletedEventHandler
        
        Public Event CreateFullAddressByCodeCompleted As CreateFullAddressByCodeCompletedEventHandler
        
        Public Event GetNearestAddressCompleted As GetNearestAddressCompletedEventHandler
        
        Public Event SearchZipCompleted As SearchZipCompletedEventHandler
        
        Public Event CountAddressByZipCompleted As CountAddressByZipCompletedEventHandler
        
        Public Event EnumAddressByZipCompleted As EnumAddressByZipCompletedEventHandler
        
        Public Event GetGCWSMessageCompleted As GetGCWSMessageCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is one InvokeService element in the
        ''' service namespace with each argument as a child element. The first string is sent as the
        ''' SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/InvokeService", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InvokeService(ByRef GCWSGeoCommand As GeoCommand) As Boolean
            ' Invoke serializes the argument array in parameter order and blocks until the reply.
            ' A SOAP fault or transport failure throws here, before GCWSGeoCommand is reassigned,
            ' so on error the caller's variable still holds what was passed.
            Dim results() As Object = Me.Invoke("InvokeService", New Object() {GCWSGeoCommand})
            ' results(0) is the Boolean return value and results(1) the returned GeoCommand. The
            ' caller's variable is replaced by the deserialized reply object, so other references
            ' to the original object still see the values that were sent.
            GCWSGeoCommand = CType(results(1),GeoCommand)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the same request without blocking, with Nothing as userState. The argument is
        ''' ByVal, so the returned GeoCommand is reachable only through the InvokeServiceCompleted
        ''' event args.
        ''' </summary>
        Public Overloads Sub InvokeServiceAsync(ByVal GCWSGeoCommand As GeoCommand)
            Me.InvokeServiceAsync(GCWSGeoCommand, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the event args and is the key CancelAsync matches. The base
        ''' class requires it to be unique among calls still outstanding.
        ''' </summary>
        Public Overloads Sub InvokeServiceAsync(ByVal GCWSGeoCommand As GeoCommand, ByVal userState As Object)
            ' Bound on first use; later Async calls for this operation reuse the same delegate.
            If (Me.InvokeServiceOperationCompleted Is Nothing) Then
                Me.InvokeServiceOperationCompleted = AddressOf Me.OnInvokeServiceOperationCompleted
            End If
            ' Returns at once. When the reply is parsed, or the call fails or is cancelled, the
            ' base class calls the callback with an InvokeCompletedEventArgs.
            Me.InvokeAsync("InvokeService", New Object() {GCWSGeoCommand}, Me.InvokeServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's generic completion into this operation's typed event.
        ''' </summary>
        Private Sub OnInvokeServiceOperationCompleted(ByVal arg As Object)
            ' InvokeServiceCompletedEvent is the hidden delegate field Visual Basic declares for
            ' the event. With no handler attached, the result and any error are dropped without
            ' notice.
            If (Not (Me.InvokeServiceCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array the blocking method unpacks. Error holds the exception
                ' a blocking call would have thrown, and Cancelled marks a call stopped by
                ' CancelAsync.
                RaiseEvent InvokeServiceCompleted(Me, New InvokeServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Flat form of InvokeService: command, environment, parameters and input items go in as
        ''' separate arguments, and the result message, items and GeoInfo come back as ByRef
        ''' outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/InvokeServiceSeparate", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InvokeServiceSeparate(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal inGeoItems() As GeoItem, ByRef outResultMessage As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef outGeoItems() As GeoItem, ByRef outGeoInfo As GeoInfo) As Boolean
            ' All seven values are serialized, so the outputs' current values are sent too. The
            ' reply holds four entries: the Boolean at 0, then the three ByRef values in
            ' declaration order. The four ByVal inputs don't come back.
            Dim results() As Object = Me.Invoke("InvokeServiceSeparate", New Object() {inCommand, inEnviron, inParam, inGeoItems, outResultMessage, outGeoItems, outGeoInfo})
            outResultMessage = CType(results(1),String)
            ' If the reply carries no items element, this can be Nothing rather than an empty
            ' array, so check it before looping.
            outGeoItems = CType(results(2),GeoItem())
            outGeoInfo = CType(results(3),GeoInfo)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The output parameters are ByVal in the Async overloads: their values are only sent, and
        ''' the returned values must be read from the InvokeServiceSeparateCompleted event args.
        ''' </summary>
        Public Overloads Sub InvokeServiceSeparateAsync(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, ByVal inGeoItems() As GeoItem, ByVal outResultMessage As String, ByVal outGeoItems() As GeoItem, ByVal outGeoInfo As GeoInfo)
            Me.InvokeServiceSeparateAsync(inCommand, inEnviron, inParam, inGeoItems, outResultMessage, outGeoItems, outGeoInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same callback caching and userState rules as InvokeServiceAsync.
        ''' </summary>
        Public Overloads Sub InvokeServiceSeparateAsync(ByVal inCommand As String, ByVal inEnviron As Environ, ByVal inParam As Param, ByVal inGeoItems() As GeoItem, ByVal outResultMessage As String, ByVal outGeoItems() As GeoItem, ByVal outGeoInfo As GeoInfo, ByVal userState As Object)
            If (Me.InvokeServiceSeparateOperationCompleted Is Nothing) Then
                Me.InvokeServiceSeparateOperationCompleted = AddressOf Me.OnInvokeServiceSeparateOperationCompleted
            End If
            Me.InvokeAsync("InvokeServiceSeparate", New Object() {inCommand, inEnviron, inParam, inGeoItems, outResultMessage, outGeoItems, outGeoInfo}, Me.InvokeServiceSeparateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing when no handler is attached to InvokeServiceSeparateCompleted.
        ''' </summary>
        Private Sub OnInvokeServiceSeparateOperationCompleted(ByVal arg As Object)
            If (Not (Me.InvokeServiceSeparateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InvokeServiceSeparateCompleted(Me, New InvokeServiceSeparateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsNullable False on the array items means Nothing entries in Items are left out when the
        ''' request is written, so the service receives only the non-Nothing items.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/SearchAddress", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchAddress( _
                    ByVal Environ As Environ,  _
                    ByVal Param As CommonParam,  _
                    ByVal SearchAddressLevel As Integer,  _
                    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As SearchAddressItem,  _
                    ByRef GeoInfo As GeoInfo) As Integer
            ' SearchAddressLevel is sent as is and does not come back. The reply holds the Integer
            ' result at 0, Items at 1 and GeoInfo at 2.
            Dim results() As Object = Me.Invoke("SearchAddress", New Object() {Environ, Param, SearchAddressLevel, Items, GeoInfo})
            ' Items and GeoInfo are replaced by new objects from the reply; on an exception from
            ' Invoke both keep the caller's values.
            Items = CType(results(1),SearchAddressItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Items and GeoInfo are only sent here; their returned values are read from the
        ''' SearchAddressCompleted event args.
        ''' </summary>
        Public Overloads Sub SearchAddressAsync( _
                    ByVal Environ As Environ,  _
                    ByVal Param As CommonParam,  _
                    ByVal SearchAddressLevel As Integer,  _
                    ByVal Items() As SearchAddressItem,  _
                    ByVal GeoInfo As GeoInfo)
            Me.SearchAddressAsync(Environ, Param, SearchAddressLevel, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub SearchAddressAsync( _
                    ByVal Environ As Environ,  _
                    ByVal Param As CommonParam,  _
                    ByVal SearchAddressLevel As Integer,  _
                    ByVal Items() As SearchAddressItem,  _
                    ByVal GeoInfo As GeoInfo,  _
                    ByVal userState As Object)
            ' Bound on the first SearchAddressAsync call and reused after that.
            If (Me.SearchAddressOperationCompleted Is Nothing) Then
                Me.SearchAddressOperationCompleted = AddressOf Me.OnSearchAddressOperationCompleted
            End If
            Me.InvokeAsync("SearchAddress", New Object() {Environ, Param, SearchAddressLevel, Items, GeoInfo}, Me.SearchAddressOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SearchAddressCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnSearchAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchAddressCompleted(Me, New SearchAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same reply layout as SearchAddress, without the level argument: Integer at 0, Items at
        ''' 1, GeoInfo at 2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/SearchAddressCode", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchAddressCode(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As SearchAddressCodeItem, ByRef GeoInfo As GeoInfo) As Integer
            Dim results() As Object = Me.Invoke("SearchAddressCode", New Object() {Environ, Param, Items, GeoInfo})
            Items = CType(results(1),SearchAddressCodeItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through SearchAddressCodeCompleted.
        ''' </summary>
        Public Overloads Sub SearchAddressCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As SearchAddressCodeItem, ByVal GeoInfo As GeoInfo)
            Me.SearchAddressCodeAsync(Environ, Param, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub SearchAddressCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As SearchAddressCodeItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused by later SearchAddressCodeAsync calls.
            If (Me.SearchAddressCodeOperationCompleted Is Nothing) Then
                Me.SearchAddressCodeOperationCompleted = AddressOf Me.OnSearchAddressCodeOperationCompleted
            End If
            Me.InvokeAsync("SearchAddressCode", New Object() {Environ, Param, Items, GeoInfo}, Me.SearchAddressCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Drops the result when SearchAddressCodeCompleted has no handler.
        ''' </summary>
        Private Sub OnSearchAddressCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchAddressCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchAddressCodeCompleted(Me, New SearchAddressCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute sends SearchAddressCode1 under the element name
        ''' SearchAddressCode, so renaming the parameter doesn't change the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/CountLowerAddressByCode", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountLowerAddressByCode(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlElementAttribute("SearchAddressCode")> ByVal SearchAddressCode1 As String, ByRef Count As Integer, ByRef GeoInfo As GeoInfo) As Integer
            ' Count is sent with its current value and comes back at results(1). An exception from
            ' Invoke leaves Count and GeoInfo unchanged.
            Dim results() As Object = Me.Invoke("CountLowerAddressByCode", New Object() {Environ, Param, SearchAddressCode1, Count, GeoInfo})
            Count = CType(results(1),Integer)
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Count is ByVal here; the returned count has to be read from the
        ''' CountLowerAddressByCodeCompleted event args.
        ''' </summary>
        Public Overloads Sub CountLowerAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchAddressCode1 As String, ByVal Count As Integer, ByVal GeoInfo As GeoInfo)
            Me.CountLowerAddressByCodeAsync(Environ, Param, SearchAddressCode1, Count, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub CountLowerAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchAddressCode1 As String, ByVal Count As Integer, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused by later calls of this operation.
            If (Me.CountLowerAddressByCodeOperationCompleted Is Nothing) Then
                Me.CountLowerAddressByCodeOperationCompleted = AddressOf Me.OnCountLowerAddressByCodeOperationCompleted
            End If
            Me.InvokeAsync("CountLowerAddressByCode", New Object() {Environ, Param, SearchAddressCode1, Count, GeoInfo}, Me.CountLowerAddressByCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion to CountLowerAddressByCodeCompleted if anyone listens.
        ''' </summary>
        Private Sub OnCountLowerAddressByCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CountLowerAddressByCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CountLowerAddressByCodeCompleted(Me, New CountLowerAddressByCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same code argument as CountLowerAddressByCode, but it returns the entries as AddressItem
        ''' values in Items instead of a count.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/EnumLowerAddressByCode", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnumLowerAddressByCode(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlElementAttribute("SearchAddressCode")> ByVal SearchAddressCode1 As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As AddressItem, ByRef GeoInfo As GeoInfo) As Integer
            ' Reply layout: Integer at 0, Items at 1, GeoInfo at 2. Items, though sent, is
            ' replaced by the reply's array.
            Dim results() As Object = Me.Invoke("EnumLowerAddressByCode", New Object() {Environ, Param, SearchAddressCode1, Items, GeoInfo})
            Items = CType(results(1),AddressItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through EnumLowerAddressByCodeCompleted.
        ''' </summary>
        Public Overloads Sub EnumLowerAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchAddressCode1 As String, ByVal Items() As AddressItem, ByVal GeoInfo As GeoInfo)
            Me.EnumLowerAddressByCodeAsync(Environ, Param, SearchAddressCode1, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub EnumLowerAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchAddressCode1 As String, ByVal Items() As AddressItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound on first use and reused.
            If (Me.EnumLowerAddressByCodeOperationCompleted Is Nothing) Then
                Me.EnumLowerAddressByCodeOperationCompleted = AddressOf Me.OnEnumLowerAddressByCodeOperationCompleted
            End If
            Me.InvokeAsync("EnumLowerAddressByCode", New Object() {Environ, Param, SearchAddressCode1, Items, GeoInfo}, Me.EnumLowerAddressByCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing without a handler on EnumLowerAddressByCodeCompleted.
        ''' </summary>
        Private Sub OnEnumLowerAddressByCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnumLowerAddressByCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnumLowerAddressByCodeCompleted(Me, New EnumLowerAddressByCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items go out and come back as CreateFullAddressByCodeItem values, so entries the caller
        ''' filled in are replaced by the reply's copies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/CreateFullAddressByCode", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFullAddressByCode(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As CreateFullAddressByCodeItem, ByRef GeoInfo As GeoInfo) As Integer
            ' Reply layout: Integer at 0, Items at 1, GeoInfo at 2.
            Dim results() As Object = Me.Invoke("CreateFullAddressByCode", New Object() {Environ, Param, Items, GeoInfo})
            Items = CType(results(1),CreateFullAddressByCodeItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through CreateFullAddressByCodeCompleted.
        ''' </summary>
        Public Overloads Sub CreateFullAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As CreateFullAddressByCodeItem, ByVal GeoInfo As GeoInfo)
            Me.CreateFullAddressByCodeAsync(Environ, Param, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub CreateFullAddressByCodeAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As CreateFullAddressByCodeItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused by later calls.
            If (Me.CreateFullAddressByCodeOperationCompleted Is Nothing) Then
                Me.CreateFullAddressByCodeOperationCompleted = AddressOf Me.OnCreateFullAddressByCodeOperationCompleted
            End If
            Me.InvokeAsync("CreateFullAddressByCode", New Object() {Environ, Param, Items, GeoInfo}, Me.CreateFullAddressByCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards to CreateFullAddressByCodeCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnCreateFullAddressByCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFullAddressByCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateFullAddressByCodeCompleted(Me, New CreateFullAddressByCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as CreateFullAddressByCode: items in and out, Integer result, GeoInfo
        ''' replaced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/GetNearestAddress", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestAddress(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As GetNearestAddressItem, ByRef GeoInfo As GeoInfo) As Integer
            ' Reply layout: Integer at 0, Items at 1, GeoInfo at 2.
            Dim results() As Object = Me.Invoke("GetNearestAddress", New Object() {Environ, Param, Items, GeoInfo})
            Items = CType(results(1),GetNearestAddressItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through GetNearestAddressCompleted.
        ''' </summary>
        Public Overloads Sub GetNearestAddressAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As GetNearestAddressItem, ByVal GeoInfo As GeoInfo)
            Me.GetNearestAddressAsync(Environ, Param, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub GetNearestAddressAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As GetNearestAddressItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused.
            If (Me.GetNearestAddressOperationCompleted Is Nothing) Then
                Me.GetNearestAddressOperationCompleted = AddressOf Me.OnGetNearestAddressOperationCompleted
            End If
            Me.InvokeAsync("GetNearestAddress", New Object() {Environ, Param, Items, GeoInfo}, Me.GetNearestAddressOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Drops the completion when GetNearestAddressCompleted has no handler.
        ''' </summary>
        Private Sub OnGetNearestAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNearestAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNearestAddressCompleted(Me, New GetNearestAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items of SearchZipItem go out and are replaced by the reply's array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/SearchZip", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchZip(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As SearchZipItem, ByRef GeoInfo As GeoInfo) As Integer
            ' Reply layout: Integer at 0, Items at 1, GeoInfo at 2.
            Dim results() As Object = Me.Invoke("SearchZip", New Object() {Environ, Param, Items, GeoInfo})
            Items = CType(results(1),SearchZipItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through SearchZipCompleted.
        ''' </summary>
        Public Overloads Sub SearchZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As SearchZipItem, ByVal GeoInfo As GeoInfo)
            Me.SearchZipAsync(Environ, Param, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub SearchZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal Items() As SearchZipItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused.
            If (Me.SearchZipOperationCompleted Is Nothing) Then
                Me.SearchZipOperationCompleted = AddressOf Me.OnSearchZipOperationCompleted
            End If
            Me.InvokeAsync("SearchZip", New Object() {Environ, Param, Items, GeoInfo}, Me.SearchZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards to SearchZipCompleted if a handler is attached.
        ''' </summary>
        Private Sub OnSearchZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchZipCompleted(Me, New SearchZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The zip string is sent under the element name SearchZip, the same name as the SearchZip
        ''' operation's element, so the request matches what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/CountAddressByZip", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountAddressByZip(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlElementAttribute("SearchZip")> ByVal SearchZip1 As String, ByRef Count As Integer, ByRef GeoInfo As GeoInfo) As Integer
            ' Count is sent with its current value and comes back at results(1), GeoInfo at 2. An
            ' exception from Invoke leaves both unchanged.
            Dim results() As Object = Me.Invoke("CountAddressByZip", New Object() {Environ, Param, SearchZip1, Count, GeoInfo})
            Count = CType(results(1),Integer)
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Count is ByVal here; read the returned count from the CountAddressByZipCompleted event
        ''' args.
        ''' </summary>
        Public Overloads Sub CountAddressByZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchZip1 As String, ByVal Count As Integer, ByVal GeoInfo As GeoInfo)
            Me.CountAddressByZipAsync(Environ, Param, SearchZip1, Count, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub CountAddressByZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchZip1 As String, ByVal Count As Integer, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused.
            If (Me.CountAddressByZipOperationCompleted Is Nothing) Then
                Me.CountAddressByZipOperationCompleted = AddressOf Me.OnCountAddressByZipOperationCompleted
            End If
            Me.InvokeAsync("CountAddressByZip", New Object() {Environ, Param, SearchZip1, Count, GeoInfo}, Me.CountAddressByZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards to CountAddressByZipCompleted if a handler is attached.
        ''' </summary>
        Private Sub OnCountAddressByZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.CountAddressByZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CountAddressByZipCompleted(Me, New CountAddressByZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same zip argument as CountAddressByZip, but it returns the entries as ZipItem values
        ''' instead of a count.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/EnumAddressByZip", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnumAddressByZip(ByVal Environ As Environ, ByVal Param As CommonParam, <System.Xml.Serialization.XmlElementAttribute("SearchZip")> ByVal SearchZip1 As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Items() As ZipItem, ByRef GeoInfo As GeoInfo) As Integer
            ' Reply layout: Integer at 0, Items at 1, GeoInfo at 2.
            Dim results() As Object = Me.Invoke("EnumAddressByZip", New Object() {Environ, Param, SearchZip1, Items, GeoInfo})
            Items = CType(results(1),ZipItem())
            GeoInfo = CType(results(2),GeoInfo)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Result available only through EnumAddressByZipCompleted.
        ''' </summary>
        Public Overloads Sub EnumAddressByZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchZip1 As String, ByVal Items() As ZipItem, ByVal GeoInfo As GeoInfo)
            Me.EnumAddressByZipAsync(Environ, Param, SearchZip1, Items, GeoInfo, Nothing)
        End Sub
        
        Public Overloads Sub EnumAddressByZipAsync(ByVal Environ As Environ, ByVal Param As CommonParam, ByVal SearchZip1 As String, ByVal Items() As ZipItem, ByVal GeoInfo As GeoInfo, ByVal userState As Object)
            ' Bound once and reused.
            If (Me.EnumAddressByZipOperationCompleted Is Nothing) Then
                Me.EnumAddressByZipOperationCompleted = AddressOf Me.OnEnumAddressByZipOperationCompleted
            End If
            Me.InvokeAsync("EnumAddressByZip", New Object() {Environ, Param, SearchZip1, Items, GeoInfo}, Me.EnumAddressByZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Drops the completion when EnumAddressByZipCompleted has no handler.
        ''' </summary>
        Private Sub OnEnumAddressByZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnumAddressByZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnumAddressByZipCompleted(Me, New EnumAddressByZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation with no ByRef outputs: the environment and message number are sent,
        ''' and the string comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.zalsano.co.jp/GCWS/GetGCWSMessage", RequestNamespace:="http://distcalc.zalsano.co.jp/GCWS", ResponseNamespace:="http://distcalc.zalsano.co.jp/GCWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGCWSMessage(ByVal Environ As Environ, ByVal MsgNumber As Integer) As String
            ' The reply array has a single entry, the string at 0.
            Dim results() As Object = Me.Invoke("GetGCWSMessage", New Object() {Environ, MsgNumber})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Result available only through GetGCWSMessageCompleted.
        ''' </summary>
        Public Overloads Sub GetGCWSMessageAsync(ByVal Environ As Environ, ByVal MsgNumber As Integer)
            Me.GetGCWSMessageAsync(Environ, MsgNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetGCWSMessageAsync(ByVal Environ As Environ, ByVal MsgNumber As Integer, ByVal userState As Object)
            ' Bound once and reused.
            If (Me.GetGCWSMessageOperationCompleted Is Nothing) Then
                Me.GetGCWSMessageOperationCompleted = AddressOf Me.OnGetGCWSMessageOperationCompleted
            End If
            Me.InvokeAsync("GetGCWSMessage", New Object() {Environ, MsgNumber}, Me.GetGCWSMessageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards to GetGCWSMessageCompleted if a handler is attached.
        ''' </summary>
        Private Sub OnGetGCWSMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGCWSMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGCWSMessageCompleted(Me, New GetGCWSMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the outstanding Async call whose userState matches. Its Completed event is still
        ''' raised with Cancelled set, so handlers should check that before reading results.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or empty counts as not local, so an endpoint with no address yet never
            ' triggers the credentials logic and is never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, and that
            ' reaches whoever set the Url, including the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The OrdinalIgnoreCase comparison makes the literal's casing irrelevant: LOCALHOST,
            ' localhost and localHost all match.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
