' Defines the data shapes and asynchronous completion results used when exchanging messages with
' an XML web service. Five plain classes carry values that XmlSerializer writes and reads as
' elements in one fixed XML namespace. The remaining classes wrap the positional object arrays
' handed back when an asynchronous call finishes. A completion object keeps its array as given,
' and each typed property first rethrows any recorded failure or cancellation and only then casts
' one slot. Slot 0 is the Boolean outcome in every completion class, and later slots hold the
' other returned values in order, for example an Environ in slot 1. No setter in the file checks
' or converts a value.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DCAdmin
    
    ''' <summary>
    ''' XmlType gives no TypeName, so the class name Environ becomes the XML type name and each
    ''' public property name becomes an element name. Renaming the class or any property changes
    ''' what is written and what is expected on read. DebuggerStepThrough makes the debugger step
    ''' over these accessors, and DesignerCategory("code") opens the file in code view rather than a
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.act-inc.co.jp/DCADMIN")>  _
    Public Class Environ
        
        ''' <summary>
        ''' Starts as Nothing and stays Nothing after deserialization when the incoming XML has no
        ''' UserID element, so callers must allow for a missing value.
        ''' </summary>
        Private userIDField As String
        
        Private uUIDField As String
        
        ''' <summary>
        ''' Carried as an opaque string: nothing here parses it or checks its format.
        ''' </summary>
        Private hWUIDField As String
        
        ''' <summary>
        ''' Stored exactly as received; no URI parsing or validation happens in this class, so a
        ''' malformed value only fails later, wherever it is used.
        ''' </summary>
        Private wSURLField As String
        
        Private hostField As String
        
        ''' <summary>
        ''' An Integer defaults to 0, so a reply that omits Port and one that sends 0 look the same
        ''' once deserialized.
        ''' </summary>
        Private portField As Integer
        
        '''<remarks/>
        Public Property UserID() As String
            Get
                ' Returns the stored reference itself, with no copy and no default substituted for
                ' Nothing.
                Return Me.userIDField
            End Get
            Set
                ' Plain assignment: any value, including Nothing or an empty string, is accepted
                ' and written back out unchanged on the next serialization.
                Me.userIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UUID() As String
            Get
                Return Me.uUIDField
            End Get
            Set
                Me.uUIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HWUID() As String
            Get
                Return Me.hWUIDField
            End Get
            Set
                Me.hWUIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WSURL() As String
            Get
                Return Me.wSURLField
            End Get
            Set
                Me.wSURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Host() As String
            Get
                Return Me.hostField
            End Get
            Set
                Me.hostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Port() As Integer
            Get
                Return Me.portField
            End Get
            Set
                ' Any Integer is accepted, negative values included; no range check is made here.
                Me.portField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.act-inc.co.jp/DCADMIN")>  _
    Public Class UserInfo
        
        ''' <summary>
        ''' Each member of UserInfo is a String, so every value travels as text and any numeric or
        ''' date meaning is left to the code that reads it.
        ''' </summary>
        Private userIDField As String
        
        ''' <summary>
        ''' Serialized as an ordinary element in the same way as the other fields, with no
        ''' transformation applied by this class.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' Kept as a String, so leading zeros survive a round trip through XML; an Integer field
        ''' would drop them.
        ''' </summary>
        Private pINField As String
        
        ''' <summary>
        ''' No address parsing happens here; the text is passed on exactly as set.
        ''' </summary>
        Private ipField As String
        
        Private serviceCodeField As String
        
        ''' <summary>
        ''' Held as text rather than a date type, so its format is whatever the sender used; nothing
        ''' in this class parses it or compares it with EndDate.
        ''' </summary>
        Private startDateField As String
        
        ''' <summary>
        ''' Like StartDate, an unparsed string; an end earlier than the start is not detected here.
        ''' </summary>
        Private endDateField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' The underscore is part of the property name, so the XML element is named Name_Kana
        ''' verbatim.
        ''' </summary>
        Private name_KanaField As String
        
        Private companyField As String
        
        Private company_KanaField As String
        
        Private departmentField As String
        
        ''' <summary>
        ''' Text storage keeps leading zeros and any separator characters exactly as supplied.
        ''' </summary>
        Private zipCodeField As String
        
        Private addressField As String
        
        Private telNoField As String
        
        Private faxNoField As String
        
        ''' <summary>
        ''' Not checked for address syntax; any string round-trips unchanged.
        ''' </summary>
        Private mailField As String
        
        Private salesCompanyField As String
        
        '''<remarks/>
        Public Property UserID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Password() As String
            Get
                ' Returns the stored string directly, so every caller sees the same instance that
                ' was set or deserialized.
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PIN() As String
            Get
                Return Me.pINField
            End Get
            Set
                ' Accepts any string, including Nothing; a Nothing value leaves the element out
                ' when serialized.
                Me.pINField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IP() As String
            Get
                Return Me.ipField
            End Get
            Set
                Me.ipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceCode() As String
            Get
                Return Me.serviceCodeField
            End Get
            Set
                Me.serviceCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StartDate() As String
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EndDate() As String
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name_Kana() As String
            Get
                Return Me.name_KanaField
            End Get
            Set
                Me.name_KanaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company_Kana() As String
            Get
                Return Me.company_KanaField
            End Get
            Set
                Me.company_KanaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Department() As String
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TelNo() As String
            Get
                Return Me.telNoField
            End Get
            Set
                Me.telNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FaxNo() As String
            Get
                Return Me.faxNoField
            End Get
            Set
                Me.faxNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Mail() As String
            Get
                Return Me.mailField
            End Get
            Set
                Me.mailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SalesCompany() As String
            Get
                Return Me.salesCompanyField
            End Get
            Set
                Me.salesCompanyField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.act-inc.co.jp/DCADMIN")>  _
    Public Class UserInformation2
        
        ''' <summary>
        ''' UserInformation2 repeats all twelve members of UserInformation in the same order and
        ''' then adds four counters and eight spare fields. It does not inherit from
        ''' UserInformation, so an instance of one type cannot be passed where the other is
        ''' expected; values have to be copied member by member.
        ''' </summary>
        Private memberKindField As String
        
        ''' <summary>
        ''' A string, not a date: no expiry comparison is made in this class, and the text is passed
        ''' through as received.
        ''' </summary>
        Private expiryDateField As String
        
        ''' <summary>
        ''' Integer members default to 0, so a missing element in the reply reads back as 0 rather
        ''' than as absent.
        ''' </summary>
        Private calcIntervalField As Integer
        
        Private calcRouteMaxLocsField As Integer
        
        Private calcOptRouteMaxLocsField As Integer
        
        Private calcAreaMaxTimeField As Integer
        
        Private calcAreaMaxDistField As Integer
        
        Private calcAreaMaxLocsField As Integer
        
        Private geoMaxAddressLevelField As Integer
        
        Private geoIntervalField As Integer
        
        Private geoEnumIntervalField As Integer
        
        Private geoMaxLocsField As Integer
        
        ''' <summary>
        ''' Carried alongside MaxCalcCount, but nothing here compares the two; a count above its
        ''' maximum is stored without complaint.
        ''' </summary>
        Private calcCountField As Integer
        
        ''' <summary>
        ''' Paired with CalcCount; any limit check has to be done by the code that reads both
        ''' values.
        ''' </summary>
        Private maxCalcCountField As Integer
        
        ''' <summary>
        ''' Like CalcCount, a plain stored counter with no increment or bound logic of its own.
        ''' </summary>
        Private geoCountField As Integer
        
        Private maxGeoCountField As Integer
        
        ''' <summary>
        ''' The four Integer spare fields are carried as received; no code in this file gives them a
        ''' meaning.
        ''' </summary>
        Private expand_I32_1Field As Integer
        
        Private expand_I32_2Field As Integer
        
        Private expand_I32_3Field As Integer
        
        Private expand_I32_4Field As Integer
        
        ''' <summary>
        ''' The four String spare fields likewise round-trip unchanged and default to Nothing.
        ''' </summary>
        Private expand_Str_1Field As String
        
        Private expand_Str_2Field As String
        
        Private expand_Str_3Field As String
        
        Private expand_Str_4Field As String
        
        '''<remarks/>
        Public Property MemberKind() As String
            Get
                ' Same pass-through shape as every other accessor in the file: no side effects, so
                ' reading a property never changes state.
                Return Me.memberKindField
            End Get
            Set
                Me.memberKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcInterval() As Integer
            Get
                Return Me.calcIntervalField
            End Get
            Set
                Me.calcIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcRouteMaxLocs() As Integer
            Get
                Return Me.calcRouteMaxLocsField
            End Get
            Set
                Me.calcRouteMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcOptRouteMaxLocs() As Integer
            Get
                Return Me.calcOptRouteMaxLocsField
            End Get
            Set
                Me.calcOptRouteMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxTime() As Integer
            Get
                Return Me.calcAreaMaxTimeField
            End Get
            Set
                Me.calcAreaMaxTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxDist() As Integer
            Get
                Return Me.calcAreaMaxDistField
            End Get
            Set
                Me.calcAreaMaxDistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxLocs() As Integer
            Get
                Return Me.calcAreaMaxLocsField
            End Get
            Set
                Me.calcAreaMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoMaxAddressLevel() As Integer
            Get
                Return Me.geoMaxAddressLevelField
            End Get
            Set
                Me.geoMaxAddressLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoInterval() As Integer
            Get
                Return Me.geoIntervalField
            End Get
            Set
                Me.geoIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoEnumInterval() As Integer
            Get
                Return Me.geoEnumIntervalField
            End Get
            Set
                Me.geoEnumIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoMaxLocs() As Integer
            Get
                Return Me.geoMaxLocsField
            End Get
            Set
                Me.geoMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcCount() As Integer
            Get
                Return Me.calcCountField
            End Get
            Set
                ' Setting this only changes the stored value; it triggers no recalculation and no
                ' service call.
                Me.calcCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MaxCalcCount() As Integer
            Get
                Return Me.maxCalcCountField
            End Get
            Set
                Me.maxCalcCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoCount() As Integer
            Get
                Return Me.geoCountField
            End Get
            Set
                Me.geoCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MaxGeoCount() As Integer
            Get
                Return Me.maxGeoCountField
            End Get
            Set
                Me.maxGeoCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_I32_1() As Integer
            Get
                Return Me.expand_I32_1Field
            End Get
            Set
                Me.expand_I32_1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_I32_2() As Integer
            Get
                Return Me.expand_I32_2Field
            End Get
            Set
                Me.expand_I32_2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_I32_3() As Integer
            Get
                Return Me.expand_I32_3Field
            End Get
            Set
                Me.expand_I32_3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_I32_4() As Integer
            Get
                Return Me.expand_I32_4Field
            End Get
            Set
                Me.expand_I32_4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_Str_1() As String
            Get
                Return Me.expand_Str_1Field
            End Get
            Set
                Me.expand_Str_1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_Str_2() As String
            Get
                Return Me.expand_Str_2Field
            End Get
            Set
                Me.expand_Str_2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_Str_3() As String
            Get
                Return Me.expand_Str_3Field
            End Get
            Set
                Me.expand_Str_3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expand_Str_4() As String
            Get
                Return Me.expand_Str_4Field
            End Get
            Set
                Me.expand_Str_4Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.act-inc.co.jp/DCADMIN")>  _
    Public Class UserInformation
        
        ''' <summary>
        ''' Same first twelve members as UserInformation2 with the same types, so the XML for these
        ''' elements has the same names in the same order in both types.
        ''' </summary>
        Private memberKindField As String
        
        Private expiryDateField As String
        
        ''' <summary>
        ''' Value-type fields start at 0, so a newly constructed instance reports 0 for every limit
        ''' until values are set or deserialized.
        ''' </summary>
        Private calcIntervalField As Integer
        
        Private calcRouteMaxLocsField As Integer
        
        Private calcOptRouteMaxLocsField As Integer
        
        Private calcAreaMaxTimeField As Integer
        
        Private calcAreaMaxDistField As Integer
        
        Private calcAreaMaxLocsField As Integer
        
        Private geoMaxAddressLevelField As Integer
        
        Private geoIntervalField As Integer
        
        Private geoEnumIntervalField As Integer
        
        Private geoMaxLocsField As Integer
        
        '''<remarks/>
        Public Property MemberKind() As String
            Get
                Return Me.memberKindField
            End Get
            Set
                Me.memberKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcInterval() As Integer
            Get
                Return Me.calcIntervalField
            End Get
            Set
                Me.calcIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcRouteMaxLocs() As Integer
            Get
                Return Me.calcRouteMaxLocsField
            End Get
            Set
                Me.calcRouteMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcOptRouteMaxLocs() As Integer
            Get
                Return Me.calcOptRouteMaxLocsField
            End Get
            Set
                Me.calcOptRouteMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxTime() As Integer
            Get
                Return Me.calcAreaMaxTimeField
            End Get
            Set
                Me.calcAreaMaxTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxDist() As Integer
            Get
                Return Me.calcAreaMaxDistField
            End Get
            Set
                Me.calcAreaMaxDistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcAreaMaxLocs() As Integer
            Get
                Return Me.calcAreaMaxLocsField
            End Get
            Set
                Me.calcAreaMaxLocsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoMaxAddressLevel() As Integer
            Get
                Return Me.geoMaxAddressLevelField
            End Get
            Set
                Me.geoMaxAddressLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoInterval() As Integer
            Get
                Return Me.geoIntervalField
            End Get
            Set
                Me.geoIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoEnumInterval() As Integer
            Get
                Return Me.geoEnumIntervalField
            End Get
            Set
                Me.geoEnumIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GeoMaxLocs() As Integer
            Get
                Return Me.geoMaxLocsField
            End Get
            Set
                Me.geoMaxLocsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.act-inc.co.jp/DCADMIN")>  _
    Public Class NWInfo
        
        ''' <summary>
        ''' Two strings, two Booleans and two Guids describe one NWInfo entry; instances reach
        ''' callers as the array in slot 1 of GetUsableNWInfosCompletedEventArgs.
        ''' </summary>
        Private folderField As String
        
        Private noteField As String
        
        ''' <summary>
        ''' A Boolean defaults to False, so a reply that omits the element reads the same as an
        ''' explicit False.
        ''' </summary>
        Private isDetailExistField As Boolean
        
        Private isTollExistField As Boolean
        
        ''' <summary>
        ''' Guid is a value type, so an unset or missing value reads back as Guid.Empty rather than
        ''' Nothing; compare with Guid.Empty to tell whether it was supplied.
        ''' </summary>
        Private nWIDField As System.Guid
        
        ''' <summary>
        ''' A second, independent identifier with the same default rules as NWID; nothing here links
        ''' the two values.
        ''' </summary>
        Private nWID_WithoutSpeedField As System.Guid
        
        '''<remarks/>
        Public Property Folder() As String
            Get
                Return Me.folderField
            End Get
            Set
                Me.folderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsDetailExist() As Boolean
            Get
                Return Me.isDetailExistField
            End Get
            Set
                Me.isDetailExistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsTollExist() As Boolean
            Get
                Return Me.isTollExistField
            End Get
            Set
                Me.isTollExistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NWID() As System.Guid
            Get
                ' Returns a copy of the Guid value, since Guid is a structure; changing the result
                ' does not alter the stored field.
                Return Me.nWIDField
            End Get
            Set
                Me.nWIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NWID_WithoutSpeed() As System.Guid
            Get
                Return Me.nWID_WithoutSpeedField
            End Get
            Set
                Me.nWID_WithoutSpeedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsableNWInfosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the returned values by position; the array is stored by reference, so changing it
        ''' after construction changes what the properties return.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly; the error, cancel flag and user
        ''' state go to AsyncCompletedEventArgs, which owns them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before any slot is read: a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled, so a
                ' failed call never yields a default value.
                Me.RaiseExceptionIfNecessary
                ' Unboxes slot 0. A Nothing element converts to False under Visual Basic rules, a
                ' non-Boolean element throws InvalidCastException, and an empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfos() As NWInfo()
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is cast to an NWInfo array. With results {True, arr} this returns arr
                ' itself, not a copy, and a Nothing element returns Nothing.
                Return CType(Me.results(1),NWInfo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsableDCServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same positional layout as the other completion classes: slot 0 holds the outcome and
        ''' slot 1 holds the Environ.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array without copying or checking its length; a short array only
            ' fails when a property reads the missing slot.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Each property repeats the check independently, so reading Result and then
                ' Environ on a failed call throws on both reads.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Environ() As Environ
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {False, Nothing} gives Result False and Environ Nothing, so a
                ' False outcome may come with no Environ at all.
                Return CType(Me.results(1),Environ)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsableGeoServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shape is identical to GetUsableDCServerCompletedEventArgs: a Boolean in slot 0 and an
        ''' Environ in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Environ() As Environ
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference-type cast: Nothing passes through as Nothing, and an element of
                ' another type throws InvalidCastException.
                Return CType(Me.results(1),Environ)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 1 holds a UserInformation, the shorter of the two user information types.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property UserInformation() As UserInformation
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts to UserInformation exactly; an element that is a UserInformation2 throws,
                ' because the two types are unrelated.
                Return CType(Me.results(1),UserInformation)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserInformation2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as GetUserInformationCompletedEventArgs, but slot 1 is typed as
        ''' UserInformation2.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property UserInformation() As UserInformation2
            Get
                Me.RaiseExceptionIfNecessary
                ' The property is named UserInformation even though it returns UserInformation2,
                ' so callers switching between the two result classes get different types under
                ' the same name.
                Return CType(Me.results(1),UserInformation2)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VarifyStartInvokeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' VarifyStartInvokeCompletedEventArgs uses three slots: 0 holds the Boolean outcome, 1 the
        ''' message text and 2 the parameter text.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ResultMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {False, "text", Nothing} gives Result False, ResultMessage
                ' "text" and ParamList Nothing; a string cast does not turn Nothing into an empty
                ' string.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ParamList() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the third slot, so a two-element array makes this property throw
                ' IndexOutOfRangeException while Result and ResultMessage still work.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NoticeEndInvokeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the Boolean outcome in 0 and a message string in 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ResultMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddUserInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only slot 0 is read, so extra elements in the array are ignored and a one-element array
        ''' is enough.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckSpeedChangeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout as NoticeEndInvokeCompletedEventArgs: Boolean in slot 0 and message
        ''' text in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ResultMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDCListenerStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the Boolean outcome is exposed; nothing else from the array is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDCListenerStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 1 is an Integer status whose values this class leaves uninterpreted.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DCListenerStatus() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Unboxes slot 1 to Integer. A Nothing element yields 0 under Visual Basic
                ' conversion rules, so a missing status and a status of 0 look the same.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSpeedChangeStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Exposes only slot 0, like SetDCListenerStatusCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSpeedChangeStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 1 carries an Integer status, read in the same way as DCListenerStatus.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SpeedChangeStatus() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {True, 2} gives Result True and SpeedChangeStatus 2; if Error
                ' is set, the earlier RaiseExceptionIfNecessary throws before either value is
                ' read.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
End Namespace
