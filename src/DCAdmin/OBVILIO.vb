' Calls a remote SOAP service over HTTP through a client class derived from
' SoapHttpClientProtocol, with one blocking function and two non-blocking overloads for each
' remote operation. Each blocking function packs its arguments into an object array and hands it
' to the base Invoke, then copies the reply back: element 0 becomes the Boolean return, and later
' elements overwrite the ByRef arguments in order. Each non-blocking call goes through InvokeAsync
' with a per-operation callback field, and that callback raises the matching Completed event
' carrying the raw result array. The Url and UseDefaultCredentials properties share one flag, so
' default credentials that the constructor switched on for a localhost endpoint are dropped when
' the endpoint moves elsewhere, while a credential choice made by the caller is kept.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DCAdmin
    
    ''' <summary>
    ''' The XML this class sends and expects is built from the binding name and namespace here and
    ''' from each method's SOAP action and namespaces, so these values must match what the service
    ''' publishes. DebuggerStepThrough keeps the debugger from stepping into these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="OBVILIOSoap", [Namespace]:="http://distcalc.example/DCADMIN")>  _
    Public Class OBVILIO
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these thirteen callback fields starts as Nothing and is filled the first time
        ''' its operation's async overload runs. The same delegate is then reused for every later
        ''' call of that operation.
        ''' </summary>
        Private GetUsableNWInfosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsableDCServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsableGeoServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserInformation2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private VarifyStartInvokeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NoticeEndInvokeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSpeedChangeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDCListenerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDCListenerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSpeedChangeStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSpeedChangeStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set to True once the caller assigns UseDefaultCredentials, or when the constructor did
        ''' not switch it on itself. Only while this flag is False can a change of Url turn default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url property, so its setter's credential
            ' rule runs here as well.
            Me.Url = "http://distcalc.example/dcadmin/admin.asmx"
            ' For a localhost endpoint on port 1024 or above, the default credentials of the
            ' running process are switched on. The flag is reset to False after that, because the
            ' shadowed UseDefaultCredentials setter has just set it to True. Leaving it True would
            ' stop a later Url change from switching those credentials back off.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' The endpoint assigned above does not name localhost, so this is the branch taken
                ' as written. It marks credentials as settled, so a later Url change leaves
                ' UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this property uses Shadows, the rule in the setter runs only when the object is
        ''' used through an OBVILIO reference. Setting Url through a SoapHttpClientProtocol
        ''' reference goes straight to the base property and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' endpoint is localhost on port 1024 or above, the constructor rather than the
                ' caller turned them on, and the new value is not such an endpoint. Example:
                ' moving from localhost:8080 to a remote host turns them off, while moving from
                ' localhost:8080 to localhost:9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes through MyBase rather than Me, so the change does not count as a
                    ' caller's choice and the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the value already held, marks the choice as explicit.
                ' After that, changing Url never alters it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised by the matching On…OperationCompleted handler once an
        ''' async call finishes, fails or is cancelled. When no handler is attached, the outcome is
        ''' dropped silently.
        ''' </summary>
        Public Event GetUsableNWInfosCompleted As GetUsableNWInfosCompletedEventHandler
        
        Public Event GetUsableDCServerCompleted As GetUsableDCServerCompletedEventHandler
        
        Public Event GetUsableGeoServerCompleted As GetUsableGeoServerCompletedEventHandler
        
        Public Event GetUserInformationCompleted As GetUserInformationCompletedEventHandler
        
        Public Event GetUserInformation2Completed As GetUserInformation2CompletedEventHandler
        
        Public Event VarifyStartInvokeCompleted As VarifyStartInvokeCompletedEventHandler
        
        Public Event NoticeEndInvokeCompleted As NoticeEndInvokeCompletedEventHandler
        
        Public Event AddUserInfoCompleted As AddUserInfoCompletedEventHandler
        
        Public Event CheckSpeedChangeCompleted As CheckSpeedChangeCompletedEventHandler
        
        Public Event SetDCListenerStatusCompleted As SetDCListenerStatusCompletedEventHandler
        
        Public Event GetDCListenerStatusCompleted As GetDCListenerStatusCompletedEventHandler
        
        Public Event SetSpeedChangeStatusCompleted As SetSpeedChangeStatusCompletedEventHandler
        
        Public Event GetSpeedChangeStatusCompleted As GetSpeedChangeStatusCompletedEventHandler
        
        ''' <summary>
        ''' Literal use with the Wrapped parameter style puts the parameters inside one element
        ''' named after the operation, each as a child element named after the VB parameter.
        ''' Renaming a parameter therefore changes the XML that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetUsableNWInfos", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsableNWInfos(ByVal Environ As Environ, ByRef NWInfos() As NWInfo) As Boolean
            ' The first argument to Invoke names the method whose attributes drive the call, so it
            ' must stay equal to this function's own name. The caller's current NWInfos array is
            ' sent with the request as well as Environ.
            Dim results() As Object = Me.Invoke("GetUsableNWInfos", New Object() {Environ, NWInfos})
            ' The caller's variable is replaced by the array taken from results(1), the first out
            ' value in the reply; the Boolean result sits at results(0).
            NWInfos = CType(results(1),NWInfo())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. Callers that run several calls at once, and need to
        ''' tell the results apart or cancel one, should use the three-argument overload.
        ''' </summary>
        Public Overloads Sub GetUsableNWInfosAsync(ByVal Environ As Environ, ByVal NWInfos() As NWInfo)
            Me.GetUsableNWInfosAsync(Environ, NWInfos, Nothing)
        End Sub
        
        ''' <summary>
        ''' NWInfos is ByVal here, so nothing is written back to the caller's variable. The returned
        ''' array is reachable only through the Completed event, which receives the full result
        ''' array.
        ''' </summary>
        Public Overloads Sub GetUsableNWInfosAsync(ByVal Environ As Environ, ByVal NWInfos() As NWInfo, ByVal userState As Object)
            If (Me.GetUsableNWInfosOperationCompleted Is Nothing) Then
                Me.GetUsableNWInfosOperationCompleted = AddressOf Me.OnGetUsableNWInfosOperationCompleted
            End If
            Me.InvokeAsync("GetUsableNWInfos", New Object() {Environ, NWInfos}, Me.GetUsableNWInfosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsableNWInfosOperationCompleted(ByVal arg As Object)
            ' Testing the event's hidden backing field skips building event arguments when no
            ' handler is attached.
            If (Not (Me.GetUsableNWInfosCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync hands back. Its Error and
                ' Cancelled values are forwarded unchanged, so a handler has to check them before
                ' reading any results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsableNWInfosCompleted(Me, New GetUsableNWInfosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetUsableDCServer", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsableDCServer(ByRef Environ As Environ, ByVal NWInfo As NWInfo) As Boolean
            ' Unlike GetUsableNWInfos, the value returned here is Environ. The passed Environ goes
            ' out together with NWInfo, then is replaced by results(1), so the caller's Environ
            ' variable ends up referring to the object read from the reply.
            Dim results() As Object = Me.Invoke("GetUsableDCServer", New Object() {Environ, NWInfo})
            Environ = CType(results(1),Environ)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUsableDCServerAsync(ByVal Environ As Environ, ByVal NWInfo As NWInfo)
            Me.GetUsableDCServerAsync(Environ, NWInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Environ is ByVal in this overload. The updated Environ appears only at index 1 of the
        ''' result array carried by GetUsableDCServerCompleted.
        ''' </summary>
        Public Overloads Sub GetUsableDCServerAsync(ByVal Environ As Environ, ByVal NWInfo As NWInfo, ByVal userState As Object)
            If (Me.GetUsableDCServerOperationCompleted Is Nothing) Then
                Me.GetUsableDCServerOperationCompleted = AddressOf Me.OnGetUsableDCServerOperationCompleted
            End If
            Me.InvokeAsync("GetUsableDCServer", New Object() {Environ, NWInfo}, Me.GetUsableDCServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsableDCServerOperationCompleted(ByVal arg As Object)
            ' Same pattern as the other handlers: the result array is passed through whole and is
            ' not unpacked here.
            If (Not (Me.GetUsableDCServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsableDCServerCompleted(Me, New GetUsableDCServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetUsableGeoServer", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsableGeoServer(ByRef Environ As Environ) As Boolean
            ' Environ is both the only request value and the only out value. The reply gives the
            ' Boolean at results(0) and the new Environ at results(1).
            Dim results() As Object = Me.Invoke("GetUsableGeoServer", New Object() {Environ})
            Environ = CType(results(1),Environ)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUsableGeoServerAsync(ByVal Environ As Environ)
            Me.GetUsableGeoServerAsync(Environ, Nothing)
        End Sub
        
        ''' <summary>
        ''' With this single-argument operation, the userState is the only way to link a completion
        ''' back to the Environ that started it.
        ''' </summary>
        Public Overloads Sub GetUsableGeoServerAsync(ByVal Environ As Environ, ByVal userState As Object)
            If (Me.GetUsableGeoServerOperationCompleted Is Nothing) Then
                Me.GetUsableGeoServerOperationCompleted = AddressOf Me.OnGetUsableGeoServerOperationCompleted
            End If
            Me.InvokeAsync("GetUsableGeoServer", New Object() {Environ}, Me.GetUsableGeoServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsableGeoServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsableGeoServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsableGeoServerCompleted(Me, New GetUsableGeoServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetUserInformation", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserInformation(ByVal Environ As Environ, ByRef UserInformation As UserInformation) As Boolean
            ' The given UserInformation goes out in the request and is then overwritten by
            ' results(1).
            Dim results() As Object = Me.Invoke("GetUserInformation", New Object() {Environ, UserInformation})
            UserInformation = CType(results(1),UserInformation)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUserInformationAsync(ByVal Environ As Environ, ByVal UserInformation As UserInformation)
            Me.GetUserInformationAsync(Environ, UserInformation, Nothing)
        End Sub
        
        Public Overloads Sub GetUserInformationAsync(ByVal Environ As Environ, ByVal UserInformation As UserInformation, ByVal userState As Object)
            If (Me.GetUserInformationOperationCompleted Is Nothing) Then
                Me.GetUserInformationOperationCompleted = AddressOf Me.OnGetUserInformationOperationCompleted
            End If
            Me.InvokeAsync("GetUserInformation", New Object() {Environ, UserInformation}, Me.GetUserInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserInformationCompleted(Me, New GetUserInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetUserInformation2", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserInformation2(ByVal Environ As Environ, ByRef UserInformation As UserInformation2) As Boolean
            ' Same shape as GetUserInformation, but it uses the UserInformation2 type and its own
            ' SOAP action, so the two are separate operations on the wire. Mixing up the two types
            ' would fail the CType on results(1).
            Dim results() As Object = Me.Invoke("GetUserInformation2", New Object() {Environ, UserInformation})
            UserInformation = CType(results(1),UserInformation2)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUserInformation2Async(ByVal Environ As Environ, ByVal UserInformation As UserInformation2)
            Me.GetUserInformation2Async(Environ, UserInformation, Nothing)
        End Sub
        
        Public Overloads Sub GetUserInformation2Async(ByVal Environ As Environ, ByVal UserInformation As UserInformation2, ByVal userState As Object)
            If (Me.GetUserInformation2OperationCompleted Is Nothing) Then
                Me.GetUserInformation2OperationCompleted = AddressOf Me.OnGetUserInformation2OperationCompleted
            End If
            Me.InvokeAsync("GetUserInformation2", New Object() {Environ, UserInformation}, Me.GetUserInformation2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserInformation2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserInformation2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserInformation2Completed(Me, New GetUserInformation2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/VarifyStartInvoke", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VarifyStartInvoke(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByRef ResultMessage As String, ByRef ParamList As String) As Boolean
            ' The current contents of ResultMessage and ParamList are sent along with the four
            ' input values.
            Dim results() As Object = Me.Invoke("VarifyStartInvoke", New Object() {ServerKindCode, Command, Environ, SiteIP, ResultMessage, ParamList})
            ' Out values come back in request order. For a reply of {True, message, list},
            ' results(1) goes to ResultMessage and results(2) goes to ParamList, so swapping these
            ' two assignments would mix them up.
            ResultMessage = CType(results(1),String)
            ParamList = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub VarifyStartInvokeAsync(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByVal ResultMessage As String, ByVal ParamList As String)
            Me.VarifyStartInvokeAsync(ServerKindCode, Command, Environ, SiteIP, ResultMessage, ParamList, Nothing)
        End Sub
        
        ''' <summary>
        ''' All six values are sent as given. The returned message and parameter list reach the
        ''' caller only at indexes 1 and 2 of the result array in VarifyStartInvokeCompleted.
        ''' </summary>
        Public Overloads Sub VarifyStartInvokeAsync(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByVal ResultMessage As String, ByVal ParamList As String, ByVal userState As Object)
            If (Me.VarifyStartInvokeOperationCompleted Is Nothing) Then
                Me.VarifyStartInvokeOperationCompleted = AddressOf Me.OnVarifyStartInvokeOperationCompleted
            End If
            Me.InvokeAsync("VarifyStartInvoke", New Object() {ServerKindCode, Command, Environ, SiteIP, ResultMessage, ParamList}, Me.VarifyStartInvokeOperationCompleted, userState)
        End Sub
        
        Private Sub OnVarifyStartInvokeOperationCompleted(ByVal arg As Object)
            If (Not (Me.VarifyStartInvokeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VarifyStartInvokeCompleted(Me, New VarifyStartInvokeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/NoticeEndInvoke", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NoticeEndInvoke(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByRef ResultMessage As String) As Boolean
            ' Works like VarifyStartInvoke but without ParamList: only ResultMessage comes back,
            ' at results(1).
            Dim results() As Object = Me.Invoke("NoticeEndInvoke", New Object() {ServerKindCode, Command, Environ, SiteIP, ResultMessage})
            ResultMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub NoticeEndInvokeAsync(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByVal ResultMessage As String)
            Me.NoticeEndInvokeAsync(ServerKindCode, Command, Environ, SiteIP, ResultMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' ResultMessage is ByVal here. The returned text is at index 1 of the result array passed
        ''' to NoticeEndInvokeCompleted.
        ''' </summary>
        Public Overloads Sub NoticeEndInvokeAsync(ByVal ServerKindCode As Integer, ByVal Command As String, ByVal Environ As Environ, ByVal SiteIP As String, ByVal ResultMessage As String, ByVal userState As Object)
            If (Me.NoticeEndInvokeOperationCompleted Is Nothing) Then
                Me.NoticeEndInvokeOperationCompleted = AddressOf Me.OnNoticeEndInvokeOperationCompleted
            End If
            Me.InvokeAsync("NoticeEndInvoke", New Object() {ServerKindCode, Command, Environ, SiteIP, ResultMessage}, Me.NoticeEndInvokeOperationCompleted, userState)
        End Sub
        
        Private Sub OnNoticeEndInvokeOperationCompleted(ByVal arg As Object)
            If (Not (Me.NoticeEndInvokeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NoticeEndInvokeCompleted(Me, New NoticeEndInvokeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/AddUserInfo", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUserInfo(ByVal UserInfo As UserInfo) As Boolean
            ' There are no ByRef arguments, so only index 0 of the reply array is read.
            Dim results() As Object = Me.Invoke("AddUserInfo", New Object() {UserInfo})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AddUserInfoAsync(ByVal UserInfo As UserInfo)
            Me.AddUserInfoAsync(UserInfo, Nothing)
        End Sub
        
        Public Overloads Sub AddUserInfoAsync(ByVal UserInfo As UserInfo, ByVal userState As Object)
            If (Me.AddUserInfoOperationCompleted Is Nothing) Then
                Me.AddUserInfoOperationCompleted = AddressOf Me.OnAddUserInfoOperationCompleted
            End If
            ' The only value AddUserInfoCompleted can report is the Boolean at index 0, plus any
            ' error or cancellation.
            Me.InvokeAsync("AddUserInfo", New Object() {UserInfo}, Me.AddUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddUserInfoCompleted(Me, New AddUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/CheckSpeedChange", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSpeedChange(ByVal Environ As Environ, ByRef ResultMessage As String) As Boolean
            ' ResultMessage is sent as it stands and is then replaced by the string at results(1).
            Dim results() As Object = Me.Invoke("CheckSpeedChange", New Object() {Environ, ResultMessage})
            ResultMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckSpeedChangeAsync(ByVal Environ As Environ, ByVal ResultMessage As String)
            Me.CheckSpeedChangeAsync(Environ, ResultMessage, Nothing)
        End Sub
        
        Public Overloads Sub CheckSpeedChangeAsync(ByVal Environ As Environ, ByVal ResultMessage As String, ByVal userState As Object)
            If (Me.CheckSpeedChangeOperationCompleted Is Nothing) Then
                Me.CheckSpeedChangeOperationCompleted = AddressOf Me.OnCheckSpeedChangeOperationCompleted
            End If
            Me.InvokeAsync("CheckSpeedChange", New Object() {Environ, ResultMessage}, Me.CheckSpeedChangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckSpeedChangeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckSpeedChangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckSpeedChangeCompleted(Me, New CheckSpeedChangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/SetDCListenerStatus", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDCListenerStatus(ByVal IP As String, ByVal Port As String, ByVal DCListenerStatus As Integer) As Boolean
            ' All three values go to the server and only the Boolean comes back. No check is made
            ' here on the form of IP or Port, since both are passed as strings.
            Dim results() As Object = Me.Invoke("SetDCListenerStatus", New Object() {IP, Port, DCListenerStatus})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetDCListenerStatusAsync(ByVal IP As String, ByVal Port As String, ByVal DCListenerStatus As Integer)
            Me.SetDCListenerStatusAsync(IP, Port, DCListenerStatus, Nothing)
        End Sub
        
        Public Overloads Sub SetDCListenerStatusAsync(ByVal IP As String, ByVal Port As String, ByVal DCListenerStatus As Integer, ByVal userState As Object)
            If (Me.SetDCListenerStatusOperationCompleted Is Nothing) Then
                Me.SetDCListenerStatusOperationCompleted = AddressOf Me.OnSetDCListenerStatusOperationCompleted
            End If
            Me.InvokeAsync("SetDCListenerStatus", New Object() {IP, Port, DCListenerStatus}, Me.SetDCListenerStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDCListenerStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDCListenerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDCListenerStatusCompleted(Me, New SetDCListenerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetDCListenerStatus", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDCListenerStatus(ByVal IP As String, ByVal Port As String, ByRef DCListenerStatus As Integer) As Boolean
            ' The current DCListenerStatus is sent in the request, and results(1) then overwrites
            ' it; the CType unboxes the Integer from the Object array.
            Dim results() As Object = Me.Invoke("GetDCListenerStatus", New Object() {IP, Port, DCListenerStatus})
            DCListenerStatus = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetDCListenerStatusAsync(ByVal IP As String, ByVal Port As String, ByVal DCListenerStatus As Integer)
            Me.GetDCListenerStatusAsync(IP, Port, DCListenerStatus, Nothing)
        End Sub
        
        ''' <summary>
        ''' The status passed here only goes out in the request. The value read back is at index 1
        ''' of the result array in GetDCListenerStatusCompleted.
        ''' </summary>
        Public Overloads Sub GetDCListenerStatusAsync(ByVal IP As String, ByVal Port As String, ByVal DCListenerStatus As Integer, ByVal userState As Object)
            If (Me.GetDCListenerStatusOperationCompleted Is Nothing) Then
                Me.GetDCListenerStatusOperationCompleted = AddressOf Me.OnGetDCListenerStatusOperationCompleted
            End If
            Me.InvokeAsync("GetDCListenerStatus", New Object() {IP, Port, DCListenerStatus}, Me.GetDCListenerStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDCListenerStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDCListenerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDCListenerStatusCompleted(Me, New GetDCListenerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/SetSpeedChangeStatus", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSpeedChangeStatus(ByVal Environ As Environ, ByVal SpeedChangeStatus As Integer) As Boolean
            ' This setter is keyed by Environ, while the matching getter below is keyed by IP and
            ' Port, so the two calls do not take the same arguments.
            Dim results() As Object = Me.Invoke("SetSpeedChangeStatus", New Object() {Environ, SpeedChangeStatus})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetSpeedChangeStatusAsync(ByVal Environ As Environ, ByVal SpeedChangeStatus As Integer)
            Me.SetSpeedChangeStatusAsync(Environ, SpeedChangeStatus, Nothing)
        End Sub
        
        Public Overloads Sub SetSpeedChangeStatusAsync(ByVal Environ As Environ, ByVal SpeedChangeStatus As Integer, ByVal userState As Object)
            If (Me.SetSpeedChangeStatusOperationCompleted Is Nothing) Then
                Me.SetSpeedChangeStatusOperationCompleted = AddressOf Me.OnSetSpeedChangeStatusOperationCompleted
            End If
            ' Only the Boolean outcome reaches SetSpeedChangeStatusCompleted.
            Me.InvokeAsync("SetSpeedChangeStatus", New Object() {Environ, SpeedChangeStatus}, Me.SetSpeedChangeStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSpeedChangeStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSpeedChangeStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSpeedChangeStatusCompleted(Me, New SetSpeedChangeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://distcalc.example/DCADMIN/GetSpeedChangeStatus", RequestNamespace:="http://distcalc.example/DCADMIN", ResponseNamespace:="http://distcalc.example/DCADMIN", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSpeedChangeStatus(ByVal IP As String, ByVal Port As String, ByRef SpeedChangeStatus As Integer) As Boolean
            ' Same exchange as GetDCListenerStatus: the passed SpeedChangeStatus goes out, and
            ' results(1) replaces it with the server's value.
            Dim results() As Object = Me.Invoke("GetSpeedChangeStatus", New Object() {IP, Port, SpeedChangeStatus})
            SpeedChangeStatus = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSpeedChangeStatusAsync(ByVal IP As String, ByVal Port As String, ByVal SpeedChangeStatus As Integer)
            Me.GetSpeedChangeStatusAsync(IP, Port, SpeedChangeStatus, Nothing)
        End Sub
        
        ''' <summary>
        ''' The returned status is read from index 1 of the result array in
        ''' GetSpeedChangeStatusCompleted, not from the argument.
        ''' </summary>
        Public Overloads Sub GetSpeedChangeStatusAsync(ByVal IP As String, ByVal Port As String, ByVal SpeedChangeStatus As Integer, ByVal userState As Object)
            If (Me.GetSpeedChangeStatusOperationCompleted Is Nothing) Then
                Me.GetSpeedChangeStatusOperationCompleted = AddressOf Me.OnGetSpeedChangeStatusOperationCompleted
            End If
            Me.InvokeAsync("GetSpeedChangeStatus", New Object() {IP, Port, SpeedChangeStatus}, Me.GetSpeedChangeStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSpeedChangeStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSpeedChangeStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSpeedChangeStatusCompleted(Me, New GetSpeedChangeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base class, which cancels the pending call started with the same
        ''' userState object. That object must be the one given to a three-argument async overload,
        ''' and the matching Completed event then reports the call as cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A value that is not an absolute URI makes the Uri constructor throw, and that
            ' exception reaches whoever set Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
