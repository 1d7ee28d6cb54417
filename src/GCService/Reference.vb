Option Strict On
Option Explicit On


Namespace GCService
    
    ''' <summary>
    ''' GeoCommand is the request and reply envelope that InvokeServiceCompletedEventArgs returns at
    ''' index 1. XmlSerializer maps each public read/write property to a child element of the same
    ''' name, in the XML namespace given below. Renaming a property or changing that namespace
    ''' changes what the service receives and what it reads back. XmlSerializer also needs a public
    ''' parameterless constructor. The implicit one serves, but adding a constructor with parameters
    ''' removes it unless a parameterless one is declared too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class GeoCommand
        
        ''' <summary>
        ''' Reference-type fields start as Nothing. When the object is written, a property that is
        ''' Nothing produces no element. When a reply is read, an element it leaves out keeps its
        ''' field at Nothing, so callers check each one before use.
        ''' </summary>
        Private commandField As String
        
        ''' <summary>
        ''' Nothing is also what a newly built request holds, so a request sent without setting
        ''' ResultMessage omits the element. The field gives no hint whether the caller or the
        ''' service left it empty.
        ''' </summary>
        Private resultMessageField As String
        
        ''' <summary>
        ''' The Environ object is held by reference. Properties filled in on it after it is assigned
        ''' here still change what is written, because serialization reads the object's current
        ''' values when the envelope is written.
        ''' </summary>
        Private environField As Environ
        
        ''' <summary>
        ''' Leaving this field Nothing drops the whole Param element. Param's Integers are written
        ''' as 0 only when a Param object is attached.
        ''' </summary>
        Private paramField As Param
        
        ''' <summary>
        ''' Nothing and an empty array differ on the wire. Nothing writes no GeoItems element, while
        ''' an empty array writes an empty one.
        ''' </summary>
        Private geoItemsField() As GeoItem
        
        ''' <summary>
        ''' This envelope's GeoInfo is separate from the GeoInfo that the search completion classes
        ''' return. Those come back at their own result index, not through a GeoCommand.
        ''' </summary>
        Private geoInfoField As GeoInfo
        
        ''' <summary>
        ''' Setters store the value as given, with no check. Nothing, empty or unknown command text
        ''' goes to the service unchanged.
        ''' </summary>
        Public Property Command() As String
            Get
                ' Returns the stored reference unchanged. Reading the property never supplies a
                ' default, so an unset Command reads as Nothing.
                Return Me.commandField
            End Get
            Set
                ' No trimming or case change happens here, so leading spaces or a different letter
                ' case reach the service exactly as written.
                Me.commandField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Being read/write, this property is written into outgoing requests as well as read from
        ''' replies. A reply object reused as a request sends its old message back to the service.
        ''' </summary>
        Public Property ResultMessage() As String
            Get
                ' An empty ResultMessage element reads as an empty string, while a missing one
                ' reads as Nothing. The two cases differ here.
                Return Me.resultMessageField
            End Get
            Set
                ' Stored as given. A Nothing value removes the element from the next serialized
                ' request.
                Me.resultMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property shares its name with its type. In an expression inside GeoCommand, a bare
        ''' Environ means this property, not the type.
        ''' </summary>
        Public Property Environ() As Environ
            Get
                ' Returns the live object, not a copy. Changing UserID or Port on the returned
                ' Environ edits this envelope directly.
                Return Me.environField
            End Get
            Set
                ' Assigning Nothing drops the whole Environ element and all six values with it,
                ' including Port, which would otherwise be written even as 0.
                Me.environField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Param shares its name with its type, as Environ does. Inside GeoCommand, a bare Param in
        ''' an expression means this property.
        ''' </summary>
        Public Property Param() As Param
            Get
                ' Returns the held Param reference. Two envelopes given the same Param object
                ' share it, so an edit made through one shows in the other.
                Return Me.paramField
            End Get
            Set
                ' No copy is made. A Param reused across several requests carries whatever values
                ' it holds when each request is written.
                Me.paramField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable false, a Nothing entry is skipped instead of being sent as a nil
        ''' element, so positions shift. An array of 3 with its middle entry Nothing arrives as 2
        ''' items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property GeoItems() As GeoItem()
            Get
                ' Returns the stored array itself. Replacing an element of the returned array
                ' changes the envelope, but the array cannot grow, so adding items means assigning
                ' a new, longer array.
                Return Me.geoItemsField
            End Get
            Set
                ' Stored by reference. A caller that keeps the same array and fills it later
                ' changes what the next serialization writes.
                Me.geoItemsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with Environ, a bare GeoInfo in an expression here means this property, not the type.
        ''' </summary>
        Public Property GeoInfo() As GeoInfo
            Get
                ' Returns the held GeoInfo. Edits made to Folder or Note through it change this
                ' envelope.
                Return Me.geoInfoField
            End Get
            Set
                ' A Nothing value omits GeoInfo from the request. A reply without it leaves this
                ' property Nothing, so check the object before reading GeoID.
                Me.geoInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identity and endpoint values carried inside a GeoCommand. All are plain text except Port,
    ''' and none is checked here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class Environ
        
        ''' <summary>
        ''' Like every String member of Environ, UserID is written only when set. An unset value
        ''' produces no UserID element at all, not an empty one.
        ''' </summary>
        Private userIDField As String
        
        ''' <summary>
        ''' UUID is held as a String, not as System.Guid, so its format is not checked. Any text,
        ''' including text that is not a GUID, is written as given.
        ''' </summary>
        Private uUIDField As String
        
        ''' <summary>
        ''' Stored as raw text. Nothing here derives the value from the machine or checks its form.
        ''' </summary>
        Private hWUIDField As String
        
        ''' <summary>
        ''' WSURL is a String rather than a Uri, so a malformed or relative address is kept and sent
        ''' unchanged. Nothing in this class uses it to decide where a request goes.
        ''' </summary>
        Private wSURLField As String
        
        ''' <summary>
        ''' Host is kept apart from WSURL. Nothing here keeps the two consistent or extracts one
        ''' from the other.
        ''' </summary>
        Private hostField As String
        
        ''' <summary>
        ''' As an Integer, the port accepts negative numbers and values above 65535. Both are stored
        ''' and sent without complaint.
        ''' </summary>
        Private portField As Integer
        
        ''' <summary>
        ''' XML element names are case-sensitive, so the service sees UserID with exactly this
        ''' casing. Renaming the property to UserId would send a differently named element.
        ''' </summary>
        Public Property UserID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element written is named after the property, UUID, not after the private uUIDField.
        ''' Field names never appear in the XML.
        ''' </summary>
        Public Property UUID() As String
            Get
                Return Me.uUIDField
            End Get
            Set
                Me.uUIDField = value
            End Set
        End Property
        
        
        Public Property HWUID() As String
			Get
				Return Me.hWUIDField
			End Get
			Set
				Me.hWUIDField = value
			End Set
        End Property
        
        Public Property WSURL() As String
            Get
                Return Me.wSURLField
            End Get
            Set
                ' Setting WSURL does not change Host or Port, and setting either of those does not
                ' change WSURL.
                Me.wSURLField = value
            End Set
        End Property
        
        Public Property Host() As String
            Get
                Return Me.hostField
            End Get
            Set
                Me.hostField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Port is an Integer, so it is always written, even as 0. On read, an absent element
        ''' leaves 0, which cannot be told apart from a port sent as 0.
        ''' </summary>
        Public Property Port() As Integer
            Get
                Return Me.portField
            End Get
            Set
                ' Any Integer is accepted. A value of 70000 is stored and sent as 70000, with no
                ' wrapping or clamping.
                Me.portField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of EnumAddressByZipCompletedEventArgs.Items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class ZipItem
        
        ''' <summary>
        ''' An absent AddressLevel reads as 0, so 0 cannot mark a missing level apart from a real
        ''' level 0. The same holds for every Integer level in the classes below.
        ''' </summary>
        Private addressLevelField As Integer
        
        ''' <summary>
        ''' AddressCode is text, so codes with leading zeros keep them. Stored as a number, a code
        ''' written 0123 would lose its leading 0.
        ''' </summary>
        Private addressCodeField As String
        
        ''' <summary>
        ''' FullAddress is carried as a single string. It is not built from AddressCode, Zip or any
        ''' other member of ZipItem.
        ''' </summary>
        Private fullAddressField As String
        
        ''' <summary>
        ''' Zip stays text for the same reason as AddressCode. A postal code that starts with 0
        ''' keeps that digit, and any punctuation the service includes is kept as sent.
        ''' </summary>
        Private zipField As String
        
        ''' <summary>
        ''' Lon and Lat are strings in every item class, so no numeric parse or range check happens
        ''' on this side. Their text is whatever the service sends, and callers that need numbers
        ''' parse it themselves.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat is paired with Lon, but the two are independent strings. One can be present while
        ''' the other is Nothing, so code that needs a point checks both.
        ''' </summary>
        Private latField As String
        
        Public Property AddressLevel() As Integer
            Get
                ' Returns 0 when the element is absent. A filter that keeps only levels greater
                ' than 0 also drops any item the service sent at level 0.
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        Public Property FullAddress() As String
            Get
                Return Me.fullAddressField
            End Get
            Set
                Me.fullAddressField = value
            End Set
        End Property
        
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Lon and Lat are two separate strings, not a point object. Swapping them when building a
        ''' point goes unnoticed here, since both have the same type.
        ''' </summary>
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of SearchZipCompletedEventArgs.Items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class SearchZipItem
        
        ''' <summary>
        ''' SearchZip is the only postal code this class carries, because SearchZipItem has no Zip
        ''' member, unlike ZipItem.
        ''' </summary>
        Private searchZipField As String
        
        Private addressLevelField As Integer
        
        Private addressCodeField As String
        
        Private fullAddressField As String
        
        Private lonField As String
        
        Private latField As String
        
        ''' <summary>
        ''' Tag is opaque text. Nothing in this class reads or sets it, so its meaning lies with the
        ''' service and with callers.
        ''' </summary>
        Private tagField As String
        
        Public Property SearchZip() As String
            Get
                Return Me.searchZipField
            End Get
            Set
                Me.searchZipField = value
            End Set
        End Property
        
        Public Property AddressLevel() As Integer
            Get
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        Public Property FullAddress() As String
            Get
                Return Me.fullAddressField
            End Get
            Set
                Me.fullAddressField = value
            End Set
        End Property
        
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing when the reply had no Tag element.
        ''' </summary>
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of GetNearestAddressCompletedEventArgs.Items. SearchLon and SearchLat are strings,
    ''' like Lon and Lat in the other item classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class GetNearestAddressItem
        
        ''' <summary>
        ''' SearchLon and SearchLat sit apart from the Lon and Lat inside the nested AddressItem.
        ''' The two pairs are separate strings, and nothing compares them.
        ''' </summary>
        Private searchLonField As String
        
        Private searchLatField As String
        
        Private fullAddressField As String
        
        ''' <summary>
        ''' The nested AddressItem is Nothing when the reply omits it. FullAddress is a separate
        ''' string and is not read from it.
        ''' </summary>
        Private addressItemField As AddressItem
        
        ''' <summary>
        ''' Distance is a Double, so an absent element reads as 0 and looks like a result at zero
        ''' distance. No unit is fixed by this class.
        ''' </summary>
        Private distanceField As Double
        
        Private tagField As String
        
        Public Property SearchLon() As String
            Get
                Return Me.searchLonField
            End Get
            Set
                Me.searchLonField = value
            End Set
        End Property
        
        Public Property SearchLat() As String
            Get
                Return Me.searchLatField
            End Get
            Set
                Me.searchLatField = value
            End Set
        End Property
        
        Public Property FullAddress() As String
            Get
                Return Me.fullAddressField
            End Get
            Set
                Me.fullAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing if the reply left AddressItem out. Reading AddressItem.Lat without
        ''' checking first would then throw NullReferenceException.
        ''' </summary>
        Public Property AddressItem() As AddressItem
            Get
                Return Me.addressItemField
            End Get
            Set
                Me.addressItemField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Distance is read from XML as a number, so unlike Lon and Lat, callers get a Double and
        ''' do no parsing. Distance text that is not a valid number makes the read fail rather than
        ''' being kept as text.
        ''' </summary>
        Public Property Distance() As Double
            Get
                Return Me.distanceField
            End Get
            Set
                ' Stored as given. Negative values and NaN are kept.
                Me.distanceField = value
            End Set
        End Property
        
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Used by EnumLowerAddressByCodeCompletedEventArgs.Items and nested inside
    ''' GetNearestAddressItem and SearchAddressCodeItem. A change here alters all three replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class AddressItem
        
        ''' <summary>
        ''' AddressLevel, UpperAddressLevel and LowerAddressLevel are three separate Integers. A
        ''' reply that sets only AddressLevel leaves the other two at 0.
        ''' </summary>
        Private addressLevelField As Integer
        
        ''' <summary>
        ''' UpperAddressLevel and LowerAddressLevel are independent Integers. Nothing here keeps
        ''' them in any order relative to AddressLevel.
        ''' </summary>
        Private upperAddressLevelField As Integer
        
        Private lowerAddressLevelField As Integer
        
        ''' <summary>
        ''' The code is text, and no structure is imposed on it here. Codes of any length, or with
        ''' leading zeros, pass through unchanged.
        ''' </summary>
        Private addressCodeField As String
        
        ''' <summary>
        ''' Address is the only address text in this class, which has no FullAddress member. Code
        ''' that moves data between item classes reads Address here and FullAddress in the others.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' Kana and KataKana are separate strings. Neither is converted from Address, or from each
        ''' other, on this side.
        ''' </summary>
        Private kanaField As String
        
        Private kataKanaField As String
        
        ''' <summary>
        ''' Zip is stored as text, so leading zeros and separators survive the round trip.
        ''' </summary>
        Private zipField As String
        
        Private lonField As String
        
        Private latField As String
        
        Public Property AddressLevel() As Integer
            Get
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A reply carrying AddressLevel 3, UpperAddressLevel 5 and LowerAddressLevel 1 is stored
        ''' exactly so, even though the upper value exceeds the level.
        ''' </summary>
        Public Property UpperAddressLevel() As Integer
            Get
                Return Me.upperAddressLevelField
            End Get
            Set
                Me.upperAddressLevelField = value
            End Set
        End Property
        
        Public Property LowerAddressLevel() As Integer
            Get
                Return Me.lowerAddressLevelField
            End Get
            Set
                Me.lowerAddressLevelField = value
            End Set
        End Property
        
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        Public Property Kana() As String
            Get
                Return Me.kanaField
            End Get
            Set
                Me.kanaField = value
            End Set
        End Property
        
        Public Property KataKana() As String
            Get
                Return Me.kataKanaField
            End Get
            Set
                Me.kataKanaField = value
            End Set
        End Property
        
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These Lon and Lat members are the same ones read inside GetNearestAddressItem and
        ''' SearchAddressCodeItem. A parse helper written for this class serves those replies too.
        ''' </summary>
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of CreateFullAddressByCodeCompletedEventArgs.Items. FullAddress and the six part
    ''' fields are stored independently. Setting a part does not rebuild FullAddress, and nothing
    ''' checks that the parts join up to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class CreateFullAddressByCodeItem
        
        ''' <summary>
        ''' SearchAddressCode is kept apart from AddressCode. The two can differ, and nothing here
        ''' compares them.
        ''' </summary>
        Private searchAddressCodeField As String
        
        Private addressLevelField As Integer
        
        Private addressCodeField As String
        
        ''' <summary>
        ''' Because the parts are independent, a caller that edits CityAddress and then reads
        ''' FullAddress still gets the old full text.
        ''' </summary>
        Private fullAddressField As String
        
        Private prefAddressField As String
        
        Private cityAddressField As String
        
        Private streetAddressField As String
        
        Private blockAddressField As String
        
        Private houseAddressField As String
        
        ''' <summary>
        ''' OtherAddress is one more independent part. An empty part is written as an empty element,
        ''' while a Nothing part is not written at all.
        ''' </summary>
        Private otherAddressField As String
        
        Private tagField As String
        
        Public Property SearchAddressCode() As String
            Get
                Return Me.searchAddressCodeField
            End Get
            Set
                Me.searchAddressCodeField = value
            End Set
        End Property
        
        Public Property AddressLevel() As Integer
            Get
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        Public Property FullAddress() As String
            Get
                Return Me.fullAddressField
            End Get
            Set
                Me.fullAddressField = value
            End Set
        End Property
        
        Public Property PrefAddress() As String
            Get
                Return Me.prefAddressField
            End Get
            Set
                Me.prefAddressField = value
            End Set
        End Property
        
        Public Property CityAddress() As String
            Get
                Return Me.cityAddressField
            End Get
            Set
                Me.cityAddressField = value
            End Set
        End Property
        
        Public Property StreetAddress() As String
            Get
                Return Me.streetAddressField
            End Get
            Set
                Me.streetAddressField = value
            End Set
        End Property
        
        Public Property BlockAddress() As String
            Get
                Return Me.blockAddressField
            End Get
            Set
                Me.blockAddressField = value
            End Set
        End Property
        
        Public Property HouseAddress() As String
            Get
                Return Me.houseAddressField
            End Get
            Set
                Me.houseAddressField = value
            End Set
        End Property
        
        Public Property OtherAddress() As String
            Get
                Return Me.otherAddressField
            End Get
            Set
                Me.otherAddressField = value
            End Set
        End Property
        
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of SearchAddressCodeCompletedEventArgs.Items. The matched address sits in the
    ''' nested AddressItem, which can be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class SearchAddressCodeItem
        
        ''' <summary>
        ''' Kept as received. It is not checked against the AddressCode of the nested AddressItem.
        ''' </summary>
        Private searchAddressCodeField As String
        
        ''' <summary>
        ''' This is the shared AddressItem class, so any member added there also appears in this
        ''' reply.
        ''' </summary>
        Private addressItemField As AddressItem
        
        Private tagField As String
        
        Public Property SearchAddressCode() As String
            Get
                Return Me.searchAddressCodeField
            End Get
            Set
                Me.searchAddressCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing when the reply omits the address. An entry can therefore sit in Items
        ''' with no address attached.
        ''' </summary>
        Public Property AddressItem() As AddressItem
            Get
                Return Me.addressItemField
            End Get
            Set
                Me.addressItemField = value
            End Set
        End Property
        
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of SearchAddressCompletedEventArgs.Items. AnalyzedAddress, RestAddress and
    ''' FullAddress are kept exactly as received. None of them is computed from SearchAddress here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class SearchAddressItem
        
        ''' <summary>
        ''' SearchAddress is stored separately from the result strings, so the original text stays
        ''' available even when the others are Nothing.
        ''' </summary>
        Private searchAddressField As String
        
        Private addressLevelField As Integer
        
        Private addressCodeField As String
        
        ''' <summary>
        ''' AnalyzedAddress and RestAddress are independent. Nothing here checks that, joined
        ''' together, they reproduce SearchAddress.
        ''' </summary>
        Private analyzedAddressField As String
        
        Private restAddressField As String
        
        Private lonField As String
        
        Private latField As String
        
        Private fullAddressField As String
        
        Private tagField As String
        
        Public Property SearchAddress() As String
            Get
                Return Me.searchAddressField
            End Get
            Set
                Me.searchAddressField = value
            End Set
        End Property
        
        Public Property AddressLevel() As Integer
            Get
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        Public Property AnalyzedAddress() As String
            Get
                Return Me.analyzedAddressField
            End Get
            Set
                Me.analyzedAddressField = value
            End Set
        End Property
        
        Public Property RestAddress() As String
            Get
                Return Me.restAddressField
            End Get
            Set
                Me.restAddressField = value
            End Set
        End Property
        
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
        
        Public Property FullAddress() As String
            Get
                Return Me.fullAddressField
            End Get
            Set
                Me.fullAddressField = value
            End Set
        End Property
        
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CommonParam has the same Datum, CoordinateFormat and SearchFlag members as Param, but it is
    ''' an unrelated type. Neither converts to the other, so values are copied field by field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class CommonParam
        
        ''' <summary>
        ''' All three members are Integers and are always written, so leaving one unset sends 0
        ''' instead of omitting it.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' CoordinateFormat here and CoordinateFormat in Param are separate fields. Setting one
        ''' never updates the other.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        Private searchFlagField As Integer
        
        ''' <summary>
        ''' The setter stores any Integer and does not limit Datum to a set of known values. An
        ''' unknown number reaches the service unchanged.
        ''' </summary>
        Public Property Datum() As Integer
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SearchFlag is a bare Integer with no named constants here, so callers pass raw numbers,
        ''' and any combining of values is left to them.
        ''' </summary>
        Public Property SearchFlag() As Integer
            Get
                Return Me.searchFlagField
            End Get
            Set
                Me.searchFlagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returned with every search reply, and as InvokeServiceSeparateCompletedEventArgs.outGeoInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class GeoInfo
        
        ''' <summary>
        ''' Folder and Note are plain strings, each written only when it is not Nothing.
        ''' </summary>
        Private folderField As String
        
        Private noteField As String
        
        ''' <summary>
        ''' GeoID is a Guid structure, so it is never Nothing and is always written. Test it against
        ''' a known value, not for Nothing.
        ''' </summary>
        Private geoIDField As System.Guid
        
        Public Property Folder() As String
            Get
                Return Me.folderField
            End Get
            Set
                Me.folderField = value
            End Set
        End Property
        
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guid is a structure, so the getter returns a copy. Changing what the getter returns
        ''' cannot change GeoID.
        ''' </summary>
        Public Property GeoID() As System.Guid
            Get
                Return Me.geoIDField
            End Get
            Set
                ' Any Guid is accepted, including one already used by another GeoInfo. Nothing
                ' here enforces uniqueness.
                Me.geoIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carried in GeoCommand.GeoItems and InvokeServiceSeparateCompletedEventArgs.outGeoItems.
    ''' ResultLevel, UpperLevel and LowerLevel read as 0 when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class GeoItem
        
        ''' <summary>
        ''' SearchString is kept apart from the Result members. A reply can carry it while every
        ''' Result member is Nothing.
        ''' </summary>
        Private searchStringField As String
        
        ''' <summary>
        ''' These level names differ from AddressItem's AddressLevel, UpperAddressLevel and
        ''' LowerAddressLevel. No conversion between GeoItem and AddressItem exists here, so moving
        ''' data between them is a copy, member by member.
        ''' </summary>
        Private resultLevelField As Integer
        
        Private upperLevelField As Integer
        
        Private lowerLevelField As Integer
        
        ''' <summary>
        ''' ResultCode is text, like the address codes in the other classes, so leading zeros are
        ''' kept.
        ''' </summary>
        Private resultCodeField As String
        
        Private resultAddressField As String
        
        ''' <summary>
        ''' ResultRestAddress is separate from ResultAddress. Nothing here joins them or splits one
        ''' into the other.
        ''' </summary>
        Private resultRestAddressField As String
        
        ''' <summary>
        ''' ResultKana and ResultKataKana are two independent strings. Neither is filled from the
        ''' other on this side.
        ''' </summary>
        Private resultKanaField As String
        
        Private resultKataKanaField As String
        
        Private resultZipField As String
        
        Private lonField As String
        
        Private latField As String
        
        ''' <summary>
        ''' Opaque text that nothing in this class reads. Whatever a caller sets is written with the
        ''' item.
        ''' </summary>
        Private tagField As String
        
        Public Property SearchString() As String
            Get
                Return Me.searchStringField
            End Get
            Set
                Me.searchStringField = value
            End Set
        End Property
        
        Public Property ResultLevel() As Integer
            Get
                Return Me.resultLevelField
            End Get
            Set
                Me.resultLevelField = value
            End Set
        End Property
        
        Public Property UpperLevel() As Integer
            Get
                Return Me.upperLevelField
            End Get
            Set
                Me.upperLevelField = value
            End Set
        End Property
        
        Public Property LowerLevel() As Integer
            Get
                Return Me.lowerLevelField
            End Get
            Set
                Me.lowerLevelField = value
            End Set
        End Property
        
        Public Property ResultCode() As String
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        Public Property ResultAddress() As String
            Get
                Return Me.resultAddressField
            End Get
            Set
                Me.resultAddressField = value
            End Set
        End Property
        
        Public Property ResultRestAddress() As String
            Get
                Return Me.resultRestAddressField
            End Get
            Set
                Me.resultRestAddressField = value
            End Set
        End Property
        
        Public Property ResultKana() As String
            Get
                Return Me.resultKanaField
            End Get
            Set
                Me.resultKanaField = value
            End Set
        End Property
        
        Public Property ResultKataKana() As String
            Get
                Return Me.resultKataKanaField
            End Get
            Set
                Me.resultKataKanaField = value
            End Set
        End Property
        
        Public Property ResultZip() As String
            Get
                Return Me.resultZipField
            End Get
            Set
                Me.resultZipField = value
            End Set
        End Property
        
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
        
        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sent through GeoCommand.Param. SearchEnumString is its only reference member, so it alone
    ''' can be left out of the XML. The four Integers are always written, as 0 if unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.zalsano.co.jp/GCWS")>  _
    Public Class Param
        
        ''' <summary>
        ''' Datum, CoordinateFormat and SearchFlag repeat CommonParam's members. AddressLevel and
        ''' SearchEnumString exist only in this class.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' Because an unset AddressLevel is written as 0, a request cannot signal that no level was
        ''' chosen by leaving it out.
        ''' </summary>
        Private addressLevelField As Integer
        
        ''' <summary>
        ''' Written only when not Nothing. An empty string is sent as an empty element, which the
        ''' service receives as a value.
        ''' </summary>
        Private searchEnumStringField As String
        
        Private searchFlagField As Integer
        
        Public Property Datum() As Integer
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        Public Property AddressLevel() As Integer
            Get
                Return Me.addressLevelField
            End Get
            Set
                Me.addressLevelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No parsing or splitting happens here. The whole text goes out as a single element.
        ''' </summary>
        Public Property SearchEnumString() As String
            Get
                Return Me.searchEnumStringField
            End Get
            Set
                Me.searchEnumStringField = value
            End Set
        End Property
        
        Public Property SearchFlag() As Integer
            Get
                Return Me.searchFlagField
            End Get
            Set
                Me.searchFlagField = value
            End Set
        End Property
    End Class
End Namespace

Namespace GCService
    
    ''' <summary>
    ''' Completion data for the asynchronous InvokeService call. The results array holds the return
    ''' value at index 0, followed by the out values in the order the proxy stores them. Every
    ''' property below hard-codes its index, so any change to that order must be mirrored here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InvokeServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The properties read fixed positions in this array. It must be at least as long as the
        ''' highest index read, or reading a property throws IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly creates these objects. The array is kept by reference, not
        ''' copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, the cancelled flag and the user state. These
            ' back Error, Cancelled and UserState and decide whether RaiseExceptionIfNecessary
            ' throws.
            MyBase.New(exception, cancelled, userState)
            ' No length check happens here. A short or Nothing array shows up only when a property
            ' is first read.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is a Boolean here, while the search classes return an Integer Result. Handlers
        ''' cannot share one reader across both kinds of event data.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws TargetInvocationException wrapping Error if the call failed, and
                ' InvalidOperationException if it was cancelled. Handlers should test Error and
                ' Cancelled before reading any result property.
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict this is a runtime conversion from Object, so a Nothing entry
                ' gives False instead of throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Each read returns the same stored reference. Edits made to the returned GeoCommand are
        ''' seen by later reads from the same event data.
        ''' </summary>
        Public ReadOnly Property GCWSGeoCommand() As GeoCommand
            Get
                ' Running this check before the cast means a failed call reports its own exception
                ' before the array is touched.
                Me.RaiseExceptionIfNecessary
                ' A reference cast: Nothing stays Nothing, and an object of another type throws
                ' InvalidCastException.
                Return CType(Me.results(1),GeoCommand)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns the envelope pieces separately: the Boolean result at index 0, then the message,
    ''' items and info at indexes 1 to 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InvokeServiceSeparateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four entries, indexes 0 to 3, are read from this array, so it needs at least four
        ''' elements.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built exactly as InvokeServiceCompletedEventArgs is. Only the properties that read the
        ''' array differ.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The check runs again for every property. Reading several properties of a failed
                ' call throws each time, not just once.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' These properties keep the out-prefixed parameter names, including the lower-case first
        ''' letter, so their casing differs from the other classes.
        ''' </summary>
        Public ReadOnly Property outResultMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion from Object to String also accepts a non-string value and
                ' returns its text. A Nothing entry gives Nothing.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property outGeoItems() As GeoItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array cast. The entry must already be a GeoItem array or Nothing, and an
                ' Object array that holds GeoItems would throw InvalidCastException.
                Return CType(Me.results(2),GeoItem())
            End Get
        End Property
        
        Public ReadOnly Property outGeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' outGeoInfo has the same type as the GeoInfo property of the search classes, but
                ' is read here from index 3 instead of 2.
                Return CType(Me.results(3),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The search completion classes that follow share one layout. Index 0 is an Integer result,
    ''' index 1 holds the items array or a count, and index 2 holds the GeoInfo. The meaning of the
    ''' Integer result is set by the service, not here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three entries are read from this array, so it needs at least three elements.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing entry converts to 0, so a missing result cannot be told apart from a
                ' real 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As SearchAddressItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' The items array may be Nothing or empty, so callers check both before indexing.
                Return CType(Me.results(1),SearchAddressItem())
            End Get
        End Property
        
        ''' <summary>
        ''' Read from index 2 here. InvokeServiceSeparateCompletedEventArgs keeps GeoInfo at index
        ''' 3, so copying a property between these classes also means changing its index.
        ''' </summary>
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each SearchAddressCodeItem in Items can hold a Nothing AddressItem. A non-empty Items array
    ''' does not mean every entry has an address.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchAddressCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The results array is stored as passed. Changing it afterwards would change what the
        ''' properties return.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion also accepts a boxed value of another numeric type and
                ' converts it, rather than rejecting it.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As SearchAddressCodeItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' The entry at index 1 must be exactly a SearchAddressCodeItem array, or Nothing,
                ' as with outGeoItems.
                Return CType(Me.results(1),SearchAddressCodeItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Index 1 holds a count rather than an array, so this class has no Items property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CountLowerAddressByCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        ''' <summary>
        ''' Count sits at index 1, where the other search classes keep their items array. It reads
        ''' as 0 if that entry is Nothing.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer converts directly. If the entry held an array instead, reading
                ' Count would throw InvalidCastException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Items are shared AddressItem objects, the same class nested in GetNearestAddressItem and
    ''' SearchAddressCodeItem, so one display routine can serve all three replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnumLowerAddressByCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As AddressItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array at index 1 without copying it, so every read of Items gives
                ' the same array object.
                Return CType(Me.results(1),AddressItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each item carries both FullAddress and its parts, which the item class keeps independent.
    ''' Callers choose which of the two to show.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFullAddressByCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As CreateFullAddressByCodeItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),CreateFullAddressByCodeItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Nothing here sorts Items by Distance. Entries come in the order the array holds them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNearestAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As GetNearestAddressItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),GetNearestAddressItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Items are SearchZipItem entries, which carry SearchZip but no Zip member, unlike the ZipItem
    ''' entries of EnumAddressByZipCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As SearchZipItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),SearchZipItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as CountLowerAddressByCodeCompletedEventArgs: a result, a count and GeoInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CountAddressByZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The count at index 1 converts to 0 when the entry is Nothing, so an absent count reads
        ''' as zero matches.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-numeric entry throws InvalidCastException rather than returning 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Items are ZipItem entries. Nothing here checks that Items.Length equals the count from
    ''' CountAddressByZipCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnumAddressByZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Items() As ZipItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),ZipItem())
            End Get
        End Property
        
        Public ReadOnly Property GeoInfo() As GeoInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),GeoInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds only a String at index 0. No GeoInfo comes with this call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGCWSMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read, so an array with a single element is enough.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Runs before index 0 is read, so a failed call raises its wrapped error instead
                ' of returning a message.
                Me.RaiseExceptionIfNecessary
                ' A Nothing entry stays Nothing and does not throw.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class


    ''' <summary>
    ''' The sender parameter is typed Object, so a handler that needs the raising object casts it
    ''' itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub InvokeServiceCompletedEventHandler(ByVal sender As Object, ByVal e As InvokeServiceCompletedEventArgs)


    ''' <summary>
    ''' Its event data exposes outResultMessage, outGeoItems and outGeoInfo separately, instead of
    ''' one GeoCommand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub InvokeServiceSeparateCompletedEventHandler(ByVal sender As Object, ByVal e As InvokeServiceSeparateCompletedEventArgs)


    ''' <summary>
    ''' The event data's Items is an array of SearchAddressItem. A handler written for another
    ''' search delegate cannot be attached here, because the event data types differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SearchAddressCompletedEventHandler(ByVal sender As Object, ByVal e As SearchAddressCompletedEventArgs)


    ''' <summary>
    ''' The event data holds SearchAddressCodeItem entries, each of which may have a Nothing
    ''' AddressItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SearchAddressCodeCompletedEventHandler(ByVal sender As Object, ByVal e As SearchAddressCodeCompletedEventArgs)


    ''' <summary>
    ''' This delegate delivers a Count in place of an Items array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CountLowerAddressByCodeCompletedEventHandler(ByVal sender As Object, ByVal e As CountLowerAddressByCodeCompletedEventArgs)


    ''' <summary>
    ''' The event data's Items holds AddressItem entries, the class shared with two other replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub EnumLowerAddressByCodeCompletedEventHandler(ByVal sender As Object, ByVal e As EnumLowerAddressByCodeCompletedEventArgs)


    ''' <summary>
    ''' Each entry in the event data carries FullAddress alongside its separate part strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CreateFullAddressByCodeCompletedEventHandler(ByVal sender As Object, ByVal e As CreateFullAddressByCodeCompletedEventArgs)


    ''' <summary>
    ''' Entries in the event data carry Distance as a Double, which reads 0 when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetNearestAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetNearestAddressCompletedEventArgs)


    ''' <summary>
    ''' The event data's Items are SearchZipItem entries, with no Zip member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SearchZipCompletedEventHandler(ByVal sender As Object, ByVal e As SearchZipCompletedEventArgs)


    ''' <summary>
    ''' Like the CountLowerAddressByCode delegate, this one delivers a Count and GeoInfo, with no
    ''' items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CountAddressByZipCompletedEventHandler(ByVal sender As Object, ByVal e As CountAddressByZipCompletedEventArgs)


    ''' <summary>
    ''' The event data's Items are ZipItem entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub EnumAddressByZipCompletedEventHandler(ByVal sender As Object, ByVal e As EnumAddressByZipCompletedEventArgs)


    ''' <summary>
    ''' The event data carries only a String Result, with no GeoInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetGCWSMessageCompletedEventHandler(ByVal sender As Object, ByVal e As GetGCWSMessageCompletedEventArgs)

End Namespace
