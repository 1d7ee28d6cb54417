Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DCService
    
    ''' <summary>
    ''' Request settings for an area calculation. This class has every member of CAParam plus
    ''' PolygonDetail, and the same type comes back at index 1 of CalcArea2CompletedEventArgs. The
    ''' XmlType namespace must match the service's namespace, or XmlSerializer will not recognise
    ''' the elements. Serializable lets the runtime copy the private fields, and that form depends
    ''' on the field names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class CA2Param
        Inherits Object
        
        ''' <summary>
        ''' Every Integer member is always written by XmlSerializer, because no matching Specified
        ''' member exists. A member never set therefore reaches the service as 0, and it cannot be
        ''' left out of the request.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' CalcSettings.CoordinateFormat is 1, but no constructor sets this field, so a CA2Param
        ''' whose CoordinateFormat is never assigned sends 0.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcSettings.CalcKind is 0, so leaving this member unset and copying that setting send
        ''' the same number.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' This is Integer rather than Boolean, so the setter accepts any whole number and nothing
        ''' here restricts which one is sent.
        ''' </summary>
        Private notUseHiwayField As Integer
        
        ''' <summary>
        ''' PolygonKind exists here and in CAParam. Param has no member for it, so this setting
        ''' cannot travel through a Param.
        ''' </summary>
        Private polygonKindField As Integer
        
        ''' <summary>
        ''' StartGeoPnt is the only reference-type member. When it is Nothing, XmlSerializer leaves
        ''' its element out of the request rather than sending an empty one.
        ''' </summary>
        Private startGeoPntField As GeoPnt
        
        ''' <summary>
        ''' Param holds the same setting as CalcArea_AreaKind, so moving a value between the two
        ''' types needs a rename.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' A fractional range cannot be stored and must become an Integer before it is set. Visual
        ''' Basic's CInt rounds halves to even, so CInt(2.5) gives 2 and CInt(3.5) gives 4.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' Param's counterpart is CalcArea_PolygonLevel.
        ''' </summary>
        Private polygonLevelField As Integer
        
        ''' <summary>
        ''' This is stored apart from PolygonLevel, and nothing here orders, compares or relates the
        ''' two levels.
        ''' </summary>
        Private donutPolygonLevelField As Integer
        
        ''' <summary>
        ''' Param's counterpart is CalcArea_AreaDirection.
        ''' </summary>
        Private areaDirectionField As Integer
        
        ''' <summary>
        ''' PolygonDetail has no counterpart in CAParam, so copying values from this type into a
        ''' CAParam drops it.
        ''' </summary>
        Private polygonDetailField As Integer
        
        '''<remarks/>
        Public Property Datum() As Integer
            Get
                ' Returns the field with no defaulting. When CA2Param is read back from a
                ' CalcArea2 response, an absent Datum element leaves 0 here.
                Return Me.datumField
            End Get
            Set
                ' The value is stored as given. No range or value check runs, so any Integer set
                ' here goes into the request unchanged, negative numbers included.
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoordinateFormat() As Integer
            Get
                ' No XmlElement attribute renames this property, so its name CoordinateFormat is
                ' also the element name the service sees, and renaming the property changes the
                ' request.
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                ' The last assignment before the request is serialized wins. Nothing records
                ' whether CalcKind was ever set.
                Me.calcKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NotUseHiway() As Integer
            Get
                ' A response that omits NotUseHiway gives 0 here, the same as a real 0.
                Return Me.notUseHiwayField
            End Get
            Set
                Me.notUseHiwayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolygonKind() As Integer
            Get
                Return Me.polygonKindField
            End Get
            Set
                ' PolygonKind takes any Integer. This type has no list of accepted values.
                Me.polygonKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StartGeoPnt() As GeoPnt
            Get
                ' Returns Nothing until a start point is assigned, or when a response carries no
                ' StartGeoPnt element, so check for Nothing before reading members of the result.
                Return Me.startGeoPntField
            End Get
            Set
                ' No check runs here, so a request can go out with no start point, and nothing in
                ' this type requires one.
                Me.startGeoPntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaKind() As Integer
            Get
                ' Reads back exactly what was stored. No mapping to or from CalcArea_AreaKind
                ' happens inside this type.
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                ' Nothing here checks the range for being positive, so 0 or a negative value is
                ' sent as it stands.
                Me.areaRangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolygonLevel() As Integer
            Get
                Return Me.polygonLevelField
            End Get
            Set
                ' PolygonLevel and DonutPolygonLevel are set independently, and setting one does
                ' not change the other.
                Me.polygonLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DonutPolygonLevel() As Integer
            Get
                Return Me.donutPolygonLevelField
            End Get
            Set
                Me.donutPolygonLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaDirection() As Integer
            Get
                ' In a CalcArea2 response, an absent AreaDirection element reads as 0.
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolygonDetail() As Integer
            Get
                ' Returned at index 1 by CalcArea2, this reflects whatever the response carries
                ' for PolygonDetail, and 0 when that element is absent.
                Return Me.polygonDetailField
            End Get
            Set
                ' Like the other Integer setters, this accepts any value and stores it unchecked.
                Me.polygonDetailField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class CAParam
        Inherits Object
        
        ''' <summary>
        ''' Same members as CA2Param except PolygonDetail. The XmlType namespace must match the
        ''' service's. As with CA2Param, unset Integer members are sent as 0, and a Nothing
        ''' StartGeoPnt is left out.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' Fields follow the same order as CA2Param's, so the two types line up member for member
        ''' until CA2Param's extra PolygonDetail.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind also appears in CRParam and Param, so one chosen value can be set on all three
        ''' types.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' NotUseHiway appears here, in CA2Param and in Param. CRParam has no member of that name.
        ''' </summary>
        Private notUseHiwayField As Integer
        
        Private polygonKindField As Integer
        
        Private startGeoPntField As GeoPnt
        
        ''' <summary>
        ''' When copied into a Param, this value becomes CalcArea_AreaKind.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' When unset, the 0 held here is sent like any other number, so a zero range and a
        ''' forgotten one look the same to the service.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' Param names this CalcArea_PolygonLevel.
        ''' </summary>
        Private polygonLevelField As Integer
        
        ''' <summary>
        ''' Neither CRParam nor Param has a counterpart for DonutPolygonLevel.
        ''' </summary>
        Private donutPolygonLevelField As Integer
        
        ''' <summary>
        ''' This is the last field. CA2Param goes on past this point with PolygonDetail.
        ''' </summary>
        Private areaDirectionField As Integer
        
        '''<remarks/>
        Public Property Datum() As Integer
            Get
                ' The getter and setter pairs below mirror CA2Param one for one, and both types
                ' send each value under its property name, so a rename in one type is not carried
                ' over to the other.
                Return Me.datumField
            End Get
            Set
                ' No validation runs, so Datum = 0 is sent as 0 even though CalcSettings.Datum is
                ' 1.
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NotUseHiway() As Integer
            Get
                Return Me.notUseHiwayField
            End Get
            Set
                Me.notUseHiwayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolygonKind() As Integer
            Get
                Return Me.polygonKindField
            End Get
            Set
                Me.polygonKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StartGeoPnt() As GeoPnt
            Get
                ' Returns the stored reference, or Nothing when no start point was set.
                Return Me.startGeoPntField
            End Get
            Set
                ' Assigning Nothing removes the start point from the next request that serializes
                ' this object.
                Me.startGeoPntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                ' The value goes out as a whole number. A range held as Double elsewhere must be
                ' converted before it is assigned here.
                Me.areaRangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PolygonLevel() As Integer
            Get
                Return Me.polygonLevelField
            End Get
            Set
                Me.polygonLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DonutPolygonLevel() As Integer
            Get
                Return Me.donutPolygonLevelField
            End Get
            Set
                Me.donutPolygonLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                ' No cross-check with AreaKind or AreaRange runs, so every combination of values
                ' can be set.
                Me.areaDirectionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class CRParam
        Inherits Object
        
        ''' <summary>
        ''' Request settings for a route calculation. Unlike CAParam and Param, it has no
        ''' NotUseHiway member. Every Integer member is always serialized, so an unset one is sent
        ''' as 0.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' CalcSettings.CoordinateFormat is 1, so a CRParam that skips this member sends 0 instead.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcSettings holds one shared value for each of CRParam's ten members under the same
        ''' names, so filling a CRParam from it is a name-for-name copy.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' Transport also appears in GNLParam but not in CAParam, CA2Param or Param.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' CalcSettings.PntsOutput is 0, the same value an unset field sends.
        ''' </summary>
        Private pntsOutputField As Integer
        
        Private rnsOutputField As Integer
        
        ''' <summary>
        ''' Param carries TrdsOutput under this same name, with no prefix.
        ''' </summary>
        Private trdsOutputField As Integer
        
        ''' <summary>
        ''' Param names the counterpart CalcRoute_HighwayOutput, and TollOutput and RouteKind
        ''' likewise gain the CalcRoute_ prefix there.
        ''' </summary>
        Private highwayOutputField As Integer
        
        Private tollOutputField As Integer
        
        ''' <summary>
        ''' CalcSettings.RouteKind is 0, so an unset RouteKind and one copied from there send the
        ''' same number.
        ''' </summary>
        Private routeKindField As Integer
        
        '''<remarks/>
        Public Property Datum() As Integer
            Get
                ' Example: a CRParam built with only Transport set still reads Datum = 0 here and
                ' sends 0, while CalcSettings.Datum is 1.
                Return Me.datumField
            End Get
            Set
                ' Stored unchecked. Every member has to be assigned explicitly when a value other
                ' than 0 is wanted.
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                ' Any Integer is accepted, and nothing here lists the transport values the service
                ' understands.
                Me.transportField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PntsOutput() As Integer
            Get
                Return Me.pntsOutputField
            End Get
            Set
                ' PntsOutput, RnsOutput and TrdsOutput are independent switches, so setting one
                ' affects none of the others.
                Me.pntsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RnsOutput() As Integer
            Get
                Return Me.rnsOutputField
            End Get
            Set
                Me.rnsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TrdsOutput() As Integer
            Get
                Return Me.trdsOutputField
            End Get
            Set
                Me.trdsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HighwayOutput() As Integer
            Get
                Return Me.highwayOutputField
            End Get
            Set
                ' HighwayOutput and TollOutput are separate members, and turning one on does not
                ' turn on the other.
                Me.highwayOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TollOutput() As Integer
            Get
                Return Me.tollOutputField
            End Get
            Set
                Me.tollOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RouteKind() As Integer
            Get
                Return Me.routeKindField
            End Get
            Set
                ' RouteKind is the last member, and the setter stores it without checks like the
                ' rest.
                Me.routeKindField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class GNLParam
        Inherits Object
        
        ''' <summary>
        ''' Request settings for the nearest-link lookup. Integer members are always sent, with 0
        ''' when unset.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' CalcSettings.CoordinateFormat is 1, but an unset CoordinateFormat here sends 0. The
        ''' caller must also format Lon and Lat to match whatever it sets.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcSettings.Transport is 0, which matches the unset value.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' Lon and Lat are plain text: nothing here parses them or checks their range. A Nothing
        ''' value is left out of the request.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat and Lon are set independently, so setting one and leaving the other Nothing sends a
        ''' request that carries only one of them.
        ''' </summary>
        Private latField As String
        
        ''' <summary>
        ''' Range is Integer, so only whole values can be sent.
        ''' </summary>
        Private rangeField As Integer
        
        '''<remarks/>
        Public Property Datum() As Integer
            Get
                ' Reads back whatever was stored, 0 if nothing was.
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lon() As String
            Get
                ' Returns the same text that was set. No trimming, parsing or reformatting happens
                ' here.
                Return Me.lonField
            End Get
            Set
                ' Formatting is up to the caller: Double.ToString follows the current culture, so
                ' 139.5 can become "139,5" unless CultureInfo.InvariantCulture is passed.
                Me.lonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                ' An empty string is not Nothing. It is sent as an empty Lat element instead of
                ' being left out.
                Me.latField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Range() As Integer
            Get
                ' Reads back the stored whole number, 0 when Range was never set.
                Return Me.rangeField
            End Get
            Set
                ' No lower or upper bound is checked, so 0 or a negative range is sent as it
                ' stands.
                Me.rangeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class NWInfo
        Inherits Object
        
        ''' <summary>
        ''' Network information returned alongside results. Folder and Note are Nothing when their
        ''' elements are absent from the response.
        ''' </summary>
        Private folderField As String
        
        ''' <summary>
        ''' Nothing here reads or parses Note. It is stored and returned as text.
        ''' </summary>
        Private noteField As String
        
        ''' <summary>
        ''' The Boolean members default to False, so an absent element reads the same as a real
        ''' False.
        ''' </summary>
        Private isDetailExistField As Boolean
        
        ''' <summary>
        ''' IsDetailExist and IsTollExist are independent flags, and nothing here relates either one
        ''' to the toll members of Loc.
        ''' </summary>
        Private isTollExistField As Boolean
        
        ''' <summary>
        ''' The Guid members are value types. An absent element leaves Guid.Empty, so test against
        ''' Guid.Empty rather than Nothing.
        ''' </summary>
        Private nWIDField As System.Guid
        
        ''' <summary>
        ''' NWID_WithoutSpeed is stored apart from NWID. Nothing here keeps the two equal or
        ''' related.
        ''' </summary>
        Private nWID_WithoutSpeedField As System.Guid
        
        '''<remarks/>
        Public Property Folder() As String
            Get
                ' Returns the Folder text as received, or Nothing when the response had no Folder
                ' element.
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
                ' Reads False both when the response said false and when it left the element out.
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
                ' NWID.ToString() gives the hyphenated 8-4-4-4-12 form that
                ' CalcSettings.NWIDPattern is written against, with eight digits first, then fixed
                ' zero groups and a final group ending in 1.
                Return Me.nWIDField
            End Get
            Set
                ' A Guid value is stored, so any later change the caller makes to its own Guid
                ' variable does not reach this field.
                Me.nWIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NWID_WithoutSpeed() As System.Guid
            Get
                ' Returned by value like NWID, and read separately from it.
                Return Me.nWID_WithoutSpeedField
            End Get
            Set
                Me.nWID_WithoutSpeedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class Loc
        Inherits Object
        
        ''' <summary>
        ''' One location in a result. Node, Lon and Lat are text and are Nothing when absent. Every
        ''' measure is a whole Integer, so no fractional part survives.
        ''' </summary>
        Private nodeField As String
        
        ''' <summary>
        ''' Lon and Lat arrive as text exactly as the response gives them. Turning them into numbers
        ''' is left to the reader, and Double.Parse without a culture argument uses the current one.
        ''' </summary>
        Private lonField As String
        
        Private latField As String
        
        ''' <summary>
        ''' Time sits beside DSec, and nothing here relates the two or converts one into the other.
        ''' </summary>
        Private timeField As Integer
        
        ''' <summary>
        ''' DSec has a highway counterpart, HighwayDSec, and each is stored on its own.
        ''' </summary>
        Private dSecField As Integer
        
        ''' <summary>
        ''' Dist, Time and DSec are Integer. With Visual Basic's default integer checks, adding
        ''' values past 2,147,483,647 throws OverflowException. For example, 1,500,000,000 +
        ''' 700,000,000 overflows, so keep running totals in Long.
        ''' </summary>
        Private distField As Integer
        
        ''' <summary>
        ''' HighwayTime pairs with Time in the same way HighwayDSec pairs with DSec and HighwayDist
        ''' with Dist.
        ''' </summary>
        Private highwayTimeField As Integer
        
        Private highwayDSecField As Integer
        
        ''' <summary>
        ''' The highway values are separate members. Nothing here derives them from, or keeps them
        ''' consistent with, Time, DSec and Dist.
        ''' </summary>
        Private highwayDistField As Integer
        
        ''' <summary>
        ''' Toll_SS, Toll_S, Toll_M, Toll_L and Toll_LL are five independent Integer values. Nothing
        ''' here sums them or picks one, so callers choose the member they need.
        ''' </summary>
        Private toll_SSField As Integer
        
        ''' <summary>
        ''' Each toll member defaults to 0, so a Loc from a response without toll elements reads 0
        ''' for all five, the same as five real zero tolls.
        ''' </summary>
        Private toll_SField As Integer
        
        Private toll_MField As Integer
        
        Private toll_LField As Integer
        
        Private toll_LLField As Integer
        
        ''' <summary>
        ''' Tag is text, is Nothing when absent, and is not read by any other code here.
        ''' </summary>
        Private tagField As String
        
        '''<remarks/>
        Public Property Node() As String
            Get
                ' Nothing when the response had no Node element. An empty element gives an empty
                ' string instead.
                Return Me.nodeField
            End Get
            Set
                Me.nodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                Me.lonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                Me.latField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Time() As Integer
            Get
                ' A plain field read. Each call returns the value last stored, whether by the
                ' caller or by deserialization.
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DSec() As Integer
            Get
                Return Me.dSecField
            End Get
            Set
                Me.dSecField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Dist() As Integer
            Get
                ' Summing Dist into an Integer variable fails at run time only once the total
                ' passes 2,147,483,647, so small test data will not show the limit.
                Return Me.distField
            End Get
            Set
                Me.distField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HighwayTime() As Integer
            Get
                Return Me.highwayTimeField
            End Get
            Set
                Me.highwayTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HighwayDSec() As Integer
            Get
                Return Me.highwayDSecField
            End Get
            Set
                Me.highwayDSecField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HighwayDist() As Integer
            Get
                ' HighwayDist comes back on its own, and a reader wanting both distances reads
                ' Dist and HighwayDist separately.
                Return Me.highwayDistField
            End Get
            Set
                Me.highwayDistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toll_SS() As Integer
            Get
                ' Toll_SS is the first of five parallel toll getters, each of which returns its
                ' own stored Integer.
                Return Me.toll_SSField
            End Get
            Set
                Me.toll_SSField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toll_S() As Integer
            Get
                Return Me.toll_SField
            End Get
            Set
                Me.toll_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toll_M() As Integer
            Get
                Return Me.toll_MField
            End Get
            Set
                Me.toll_MField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toll_L() As Integer
            Get
                Return Me.toll_LField
            End Get
            Set
                Me.toll_LField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toll_LL() As Integer
            Get
                Return Me.toll_LLField
            End Get
            Set
                Me.toll_LLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tag() As String
            Get
                ' Returns the Tag text unchanged, or Nothing when it was absent.
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/DCWS")>  _
    Public Class Param
        Inherits Object
        
        ''' <summary>
        ''' Request settings for a combined call, returned at index 2 of
        ''' InvokeServiceSeparateCompletedEventArgs. Members prefixed CalcRoute_ and CalcArea_ sit
        ''' in this one flat type. Every Integer member is always sent, with 0 when unset.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' Param has one CoordinateFormat member for the whole request, not one for the CalcRoute_
        ''' group and another for the CalcArea_ group.
        ''' </summary>
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' Like CoordinateFormat, CalcKind is a single member with no copy per group.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' NotUseHiway is the same name as in CAParam and CA2Param, so it maps across without a
        ''' rename.
        ''' </summary>
        Private notUseHiwayField As Integer
        
        ''' <summary>
        ''' LocsOutput has no counterpart in CRParam. PntsOutput, RnsOutput and TrdsOutput share
        ''' their names with CRParam members.
        ''' </summary>
        Private locsOutputField As Integer
        
        ''' <summary>
        ''' CalcSettings.PntsOutput, RnsOutput and TrdsOutput are all 0, which is also what unset
        ''' members here send.
        ''' </summary>
        Private pntsOutputField As Integer
        
        Private rnsOutputField As Integer
        
        Private trdsOutputField As Integer
        
        ''' <summary>
        ''' CalcRoute_HighwayOutput is CRParam's HighwayOutput under a prefixed name, and
        ''' CalcRoute_TollOutput and CalcRoute_RouteKind follow the same rule.
        ''' </summary>
        Private calcRoute_HighwayOutputField As Integer
        
        Private calcRoute_TollOutputField As Integer
        
        Private calcRoute_RouteKindField As Integer
        
        ''' <summary>
        ''' Unlike CAParam, the area start here is given as three text members rather than a GeoPnt.
        ''' Any of them left Nothing is omitted from the request.
        ''' </summary>
        Private calcArea_StartNodeField As String
        
        ''' <summary>
        ''' These are text members, so the number format is whatever the caller wrote, and nothing
        ''' here checks that StartLon and StartLat are both set.
        ''' </summary>
        Private calcArea_StartLonField As String
        
        Private calcArea_StartLatField As String
        
        ''' <summary>
        ''' CAParam's AreaKind under the CalcArea_ prefix.
        ''' </summary>
        Private calcArea_AreaKindField As Integer
        
        ''' <summary>
        ''' CalcArea_Range is the counterpart of AreaRange in CAParam under a different name, so
        ''' mapping between the two types must rename it.
        ''' </summary>
        Private calcArea_RangeField As Integer
        
        ''' <summary>
        ''' Param has no DonutPolygonLevel, PolygonKind or PolygonDetail, so those area settings
        ''' cannot be expressed through a Param.
        ''' </summary>
        Private calcArea_PolygonLevelField As Integer
        
        ''' <summary>
        ''' CAParam's AreaDirection under the CalcArea_ prefix.
        ''' </summary>
        Private calcArea_AreaDirectionField As Integer
        
        '''<remarks/>
        Public Property Datum() As Integer
            Get
                ' When Param comes back at index 2 of InvokeServiceSeparate, these getters show
                ' the values from the response, with 0 for any absent Integer element.
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoordinateFormat() As Integer
            Get
                Return Me.coordinateFormatField
            End Get
            Set
                Me.coordinateFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NotUseHiway() As Integer
            Get
                Return Me.notUseHiwayField
            End Get
            Set
                Me.notUseHiwayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocsOutput() As Integer
            Get
                ' LocsOutput is read and written like the other switches, and no other member
                ' depends on it.
                Return Me.locsOutputField
            End Get
            Set
                ' Stored unchecked, like every Integer setter in this type.
                Me.locsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PntsOutput() As Integer
            Get
                Return Me.pntsOutputField
            End Get
            Set
                Me.pntsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RnsOutput() As Integer
            Get
                Return Me.rnsOutputField
            End Get
            Set
                Me.rnsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TrdsOutput() As Integer
            Get
                Return Me.trdsOutputField
            End Get
            Set
                Me.trdsOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcRoute_HighwayOutput() As Integer
            Get
                Return Me.calcRoute_HighwayOutputField
            End Get
            Set
                Me.calcRoute_HighwayOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcRoute_TollOutput() As Integer
            Get
                Return Me.calcRoute_TollOutputField
            End Get
            Set
                Me.calcRoute_TollOutputField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcRoute_RouteKind() As Integer
            Get
                Return Me.calcRoute_RouteKindField
            End Get
            Set
                Me.calcRoute_RouteKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_StartNode() As String
            Get
                ' Returns Nothing until a start node is set. An empty string would instead be sent
                ' as an empty element.
                Return Me.calcArea_StartNodeField
            End Get
            Set
                Me.calcArea_StartNodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_StartLon() As String
            Get
                Return Me.calcArea_StartLonField
            End Get
            Set
                Me.calcArea_StartLonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_StartLat() As String
            Get
                Return Me.calcArea_StartLatField
            End Get
            Set
                Me.calcArea_StartLatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_AreaKind() As Integer
            Get
                Return Me.calcArea_AreaKindField
            End Get
            Set
                Me.calcArea_AreaKindField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_Range() As Integer
            Get
                ' Reads what CAParam calls AreaRange, so code moving values between the two reads
                ' this member and writes AreaRange.
                Return Me.calcArea_RangeField
            End Get
            Set
                Me.calcArea_RangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_PolygonLevel() As Integer
            Get
                Return Me.calcArea_PolygonLevelField
            End Get
            Set
                Me.calcArea_PolygonLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcArea_AreaDirection() As Integer
            Get
                Return Me.calcArea_AreaDirectionField
            End Get
            Set
                ' The last setter in Param. Like the others, it accepts any Integer.
                Me.calcArea_AreaDirectionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InvokeServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response values in the order the operation returns them. Each property below
        ''' reads one fixed position.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments. The results array must
        ''' already be in response order when it is passed in.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes exception, cancelled and userState to AsyncCompletedEventArgs, where they
            ' surface as Error, Cancelled and UserState, the state that RaiseExceptionIfNecessary
            ' checks in every accessor.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, not copied. Every accessor hands out the same
            ' element objects to every handler, so changing a returned array or object is seen by
            ' any later reader of these args.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when the call was
                ' cancelled. It throws TargetInvocationException, with the service error as
                ' InnerException, when the call failed. A handler that must not throw checks
                ' Cancelled and Error before reading any property of these args.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the operation's return value. A Nothing element converts to False
                ' rather than throwing, so a missing value reads the same as a real False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DistCalc() As DCCommand
            Get
                ' Runs on every property read, and on each failing read it throws a new
                ' TargetInvocationException wrapping the same Error object.
                Me.RaiseExceptionIfNecessary
                ' Index 1 holds the DCCommand passed back by the call. The indices follow the
                ' order of the response values, so they must change together with the code that
                ' fills this array.
                Return CType(Me.results(1),DCCommand)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InvokeServiceSeparateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Eight positions are read here, indices 0 to 7. The constructor does not check the array
        ''' length, so a shorter array fails only when a property reads past its end.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so code outside this assembly can receive these args but cannot create them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps Error, Cancelled and UserState, and this class keeps only the
            ' results array.
            MyBase.New(exception, cancelled, userState)
            ' Not copied, so a holder of the original array that replaces element 3 changes what
            ' outLocs returns afterwards.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Every accessor starts with this check, so results is indexed only after the call
                ' has neither failed nor been cancelled.
                Me.RaiseExceptionIfNecessary
                ' Boolean here as in InvokeServiceCompletedEventArgs. CType on an Object uses
                ' Visual Basic's runtime conversion, so an element that cannot become Boolean
                ' throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outResultMessage() As String
            Get
                ' Reading outResultMessage on a failed call throws instead of returning a message.
                ' Error holds the failure there.
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the result message. A Nothing element comes back as Nothing, not as
                ' an empty string, so check it before use.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outParam() As Param
            Get
                ' Cancellation is checked here as in every accessor, so a cancelled call throws
                ' InvalidOperationException on this read.
                Me.RaiseExceptionIfNecessary
                ' Indices 2 to 7 carry the returned values in a fixed order: Param, Loc(), Pnt(),
                ' Rn(), Trd(), NWInfo. Inserting or removing one shifts every later index.
                Return CType(Me.results(2),Param)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outLocs() As Loc()
            Get
                ' The check runs before the cast, so on a failed call this throws even when the
                ' results array is present.
                Me.RaiseExceptionIfNecessary
                ' An array element that is Nothing is returned as Nothing, not as an empty array,
                ' so check each array before taking Length or indexing.
                Return CType(Me.results(3),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outPnts() As Pnt()
            Get
                ' Each getter repeats the same failure check, and reading all eight properties
                ' runs it eight times.
                Me.RaiseExceptionIfNecessary
                ' A Pnt array at index 4, between outLocs at 3 and outRns at 5.
                Return CType(Me.results(4),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outRns() As Rn()
            Get
                ' The failure check comes first, then index 5.
                Me.RaiseExceptionIfNecessary
                ' An Rn array at index 5. If the element holds another array type, the cast throws
                ' InvalidCastException.
                Return CType(Me.results(5),Rn())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outTrds() As Trd()
            Get
                ' Same check before the index-6 read.
                Me.RaiseExceptionIfNecessary
                ' A Trd array at index 6, the last array before outNWInfo.
                Return CType(Me.results(6),Trd())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outNWInfo() As NWInfo
            Get
                ' Same check before the final index.
                Me.RaiseExceptionIfNecessary
                ' NWInfo is last, at index 7. With eight elements expected, an array of seven
                ' makes this read throw IndexOutOfRangeException.
                Return CType(Me.results(7),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNearestLinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two positions are read: 0 Result, 1 LinkCode.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend like the other args constructors, so only this assembly builds GetNearestLink
        ''' results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as passed, so its length and order are whatever the caller
            ' supplied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws when the call failed or was cancelled, so a handler checks e.Error and
                ' e.Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Unlike InvokeService, Result here is Integer. A Nothing element converts to 0,
                ' so a missing value cannot be told apart from a real 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkCode() As String
            Get
                ' The same check runs again here, so LinkCode cannot be read on a failed call even
                ' after Result was skipped.
                Me.RaiseExceptionIfNecessary
                ' LinkCode is text at index 1. It is Nothing when the element is Nothing.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNearestLink2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 LinkCode and 2 NWInfo.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four arguments as every other args constructor in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference, like every other args class here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' The check runs before any index is read.
                Me.RaiseExceptionIfNecessary
                ' Integer at index 0. A Nothing element reads as 0, which cannot be told apart
                ' from a real 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkCode() As String
            Get
                ' The failure check repeats for LinkCode.
                Me.RaiseExceptionIfNecessary
                ' LinkCode is the same index 1 as in GetNearestLinkCompletedEventArgs.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                ' Reading NWInfo on a cancelled call throws InvalidOperationException before index
                ' 2 is read.
                Me.RaiseExceptionIfNecessary
                ' GetNearestLink2 keeps Result and LinkCode at indices 0 and 1 as in
                ' GetNearestLink, and adds NWInfo at index 2. Code reading the first two can be
                ' shared, but the types are unrelated apart from AsyncCompletedEventArgs.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCensusTrafficAndLinkShapeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 CensusTraffic, 2 LinkShape.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, the same pattern as the other args classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the results array without checking that it has three elements.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws on failure or cancellation before index 0 is read.
                Me.RaiseExceptionIfNecessary
                ' Result at index 0 is Integer, with 0 when the element is Nothing.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CensusTraffic() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CensusTraffic is Integer at index 1, so a Nothing element reads as 0. LinkShape
                ' follows at index 2 as a Pnt array.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkShape() As Pnt()
            Get
                ' The same check precedes the LinkShape read.
                Me.RaiseExceptionIfNecessary
                ' A Pnt array at index 2. GetRoadInfoAndLinkShape returns LinkShape at index 4
                ' instead.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Six positions are read: 0 Result, 1 Locs, 2 Pnts, 3 Rns, 4 Trds and 5 NWInfo.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction stays inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Handlers share this one array through every accessor.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Result is checked first in the usual order, but nothing forces Result to be read
                ' before Locs.
                Me.RaiseExceptionIfNecessary
                ' Layout for this operation: 0 Result, 1 Locs, 2 Pnts, 3 Rns, 4 Trds, 5 NWInfo.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                ' Locs fails the same way as Result on an errored call.
                Me.RaiseExceptionIfNecessary
                ' A Loc array at index 1. It is Nothing when the element is Nothing, so check it
                ' before taking Length.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 2, the same position as in CalcStraightLineCompletedEventArgs.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Rns() As Rn()
            Get
                Me.RaiseExceptionIfNecessary
                ' Rns at index 3. CalcStraightLine returns no Rn array.
                Return CType(Me.results(3),Rn())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Trds() As Trd()
            Get
                Me.RaiseExceptionIfNecessary
                ' Trds at index 4, just before NWInfo.
                Return CType(Me.results(4),Trd())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 5. In CalcStraightLine it is at index 3 because that operation
                ' returns no Rns or Trds.
                Return CType(Me.results(5),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcOptRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Six positions are read, in the same order as CalcRouteCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed, without copying.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same index layout as CalcRouteCompletedEventArgs, but a separate type. A handler
                ' typed for one cannot receive the other's args.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' A Loc array at index 1, as in CalcRoute.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 2.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Rns() As Rn()
            Get
                Me.RaiseExceptionIfNecessary
                ' Rns at index 3.
                Return CType(Me.results(3),Rn())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Trds() As Trd()
            Get
                Me.RaiseExceptionIfNecessary
                ' Trds at index 4.
                Return CType(Me.results(4),Trd())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 5.
                Return CType(Me.results(5),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcAreaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 Pnts and 2 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as is. A shorter array fails only when an accessor reads past its end.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Layout: 0 Result, 1 Pnts, 2 NWInfo. The numbered CalcArea variants insert their
                ' parameter object at index 1, which moves Pnts and NWInfo up by one.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 1. In CalcArea2 and CalcArea3 this index holds the parameter
                ' object instead.
                Return CType(Me.results(1),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2, where CalcArea2 and CalcArea3 read Pnts.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcArea2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four positions are read: 0 Result, 1 CA2Param, 2 Pnts and 3 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference like the others.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Result at index 0, the one position shared by every CalcArea variant.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CA2Param() As CA2Param
            Get
                Me.RaiseExceptionIfNecessary
                ' CA2Param sits at index 1, so Pnts is at 2 and NWInfo at 3 here, not at 1 and 2
                ' as in CalcAreaCompletedEventArgs. Copying an accessor between these types
                ' requires changing its index.
                Return CType(Me.results(1),CA2Param)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 2.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 3.
                Return CType(Me.results(3),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcArea3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four positions are read: 0 Result, 1 CA3Param, 2 Pnts and 3 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CA3Param() As CA3Param
            Get
                Me.RaiseExceptionIfNecessary
                ' Same shifted layout as CalcArea2: CA3Param at 1, Pnts at 2, NWInfo at 3.
                Return CType(Me.results(1),CA3Param)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 2, as in CalcArea2.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 3, as in CalcArea2.
                Return CType(Me.results(3),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcOneWayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 GeoLocs, 2 NWInfo.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, the same pattern as the rest.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Result at index 0 is Integer.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property GeoLocs() As GeoLoc()
            Get
                Me.RaiseExceptionIfNecessary
                ' Layout: 0 Result, 1 GeoLocs, 2 NWInfo. CalcOneWay2 uses the same layout.
                Return CType(Me.results(1),GeoLoc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcOneWay2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 GeoLocs and 2 NWInfo, the same as CalcOneWay.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property GeoLocs() As GeoLoc()
            Get
                Me.RaiseExceptionIfNecessary
                ' A GeoLoc array at index 1, as in CalcOneWay. CalcOneWay3 returns a Loc array at
                ' this index.
                Return CType(Me.results(1),GeoLoc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcOneWay3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 Locs, 2 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' Here index 1 is a Loc array, not a GeoLoc array as in CalcOneWay and
                ' CalcOneWay2. Casting it to the other array type would fail.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2, as in CalcOneWay and CalcOneWay2.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcOneWay4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Six positions are read, indices 0 to 5.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction stays inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference. Six elements are expected.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' Locs at index 1 is a Loc array, as in CalcOneWay3.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property PntList() As PntList()
            Get
                Me.RaiseExceptionIfNecessary
                ' Indices 2 to 4 hold arrays of list objects (PntList, RnList, TrdList) rather
                ' than flat Pnt, Rn and Trd arrays. NWInfo therefore moves to index 5.
                Return CType(Me.results(2),PntList())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RnList() As RnList()
            Get
                Me.RaiseExceptionIfNecessary
                ' An RnList array at index 3.
                Return CType(Me.results(3),RnList())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property TrdList() As TrdList()
            Get
                Me.RaiseExceptionIfNecessary
                ' A TrdList array at index 4.
                Return CType(Me.results(4),TrdList())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 5, not at 2 as in the other CalcOneWay variants.
                Return CType(Me.results(5),NWInfo)
            End Get
        End Property
    End Class
    
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNearestNodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 Locs and 2 NWInfo, the same layout as EnumNearNode
        ''' and CalcOneWay3.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' A Loc array at index 1. It is Nothing when the element is Nothing.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnumNearNodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as GetNearestNodeCompletedEventArgs but a separate type.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' A Loc array at index 1.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 2.
                Return CType(Me.results(2),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two positions are read: 0 Result and 1 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo sits at index 1 here, earlier than in any other operation in this file.
                Return CType(Me.results(1),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSpeedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Seven positions are read: 0 Result, 1 SpeedAB, 2 SpeedBA, then the two node coordinates
        ''' as four strings at 3 to 6. No NWInfo is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SpeedAB() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' SpeedAB at index 1 is Integer, so a Nothing element reads as 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SpeedBA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' SpeedBA at index 2 is held separately from SpeedAB.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeALon() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Text at index 3. It is Nothing when the element is Nothing, and no parsing
                ' happens here.
                Return CType(Me.results(3),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeALat() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' NodeALat at index 4.
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeBLon() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' NodeBLon at index 5.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeBLat() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' NodeBLat at index 6, the last position read.
                Return CType(Me.results(6),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSpeed2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Six positions are read: 0 Result, 1 SpeedAB, 2 SpeedBA, 3 NodeA, 4 NodeB and 5 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SpeedAB() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' SpeedAB at index 1, as in GetSpeed.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SpeedBA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' SpeedBA at index 2, as in GetSpeed.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeA() As NodePnt
            Get
                Me.RaiseExceptionIfNecessary
                ' NodeA at index 3 is a NodePnt, where GetSpeed puts NodeALon as text.
                Return CType(Me.results(3),NodePnt)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NodeB() As NodePnt
            Get
                Me.RaiseExceptionIfNecessary
                ' NodeB at index 4 is a NodePnt, so GetSpeed's index layout does not carry over
                ' past index 2.
                Return CType(Me.results(4),NodePnt)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 5.
                Return CType(Me.results(5),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSpeedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 OldSpeedAB and 2 OldSpeedBA.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OldSpeedAB() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' OldSpeedAB at index 1 is Integer, with 0 when the element is Nothing.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OldSpeedBA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' OldSpeedBA at index 2, the last position read here.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSpeed2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four positions are read: SetSpeed's three plus NWInfo at 3.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OldSpeedAB() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' OldSpeedAB at index 1, as in SetSpeed.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OldSpeedBA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' OldSpeedBA at index 2.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 3, the only position SetSpeed does not have.
                Return CType(Me.results(3),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListenerProcessInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Result is String here, not Integer, so a Nothing element stays Nothing instead
                ' of becoming 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDCWSMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Result is String, as in GetListenerProcessInfo, and it is Nothing when the
                ' element is Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLinkWithinRectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 LinkCodes and 2 LinkCodesNum.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer Result at index 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkCodes() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' A String array at index 1, or Nothing. Nothing here ties its Length to
                ' LinkCodesNum.
                Return CType(Me.results(1),String())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkCodesNum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' LinkCodesNum at index 2 is read independently of LinkCodes, so a loop bounded by
                ' one should not assume the size of the other.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcStraightLineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four positions are read: 0 Result, 1 Locs, 2 Pnts and 3 NWInfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Locs() As Loc()
            Get
                Me.RaiseExceptionIfNecessary
                ' A Loc array at index 1, as in CalcRoute.
                Return CType(Me.results(1),Loc())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Pnts() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' Pnts at index 2, as in CalcRoute.
                Return CType(Me.results(2),Pnt())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property NWInfo() As NWInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' NWInfo at index 3, because this layout has no Rns or Trds.
                Return CType(Me.results(3),NWInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRoadKindCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two positions are read: 0 Result and 1 RoadKind.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadKind() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadKind at index 1. GetRoadInfoAndLinkShape returns it at index 2.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRoadWidthCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two positions are read: 0 Result and 1 RoadWidthCode.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadWidthCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadWidthCode at index 1. GetRoadInfoAndLinkShape returns it at index 3.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRoadInfoAndLinkShapeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Five positions are read: 0 Result, 1 CensusTraffic, 2 RoadKind, 3 RoadWidthCode and 4
        ''' LinkShape.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CensusTraffic() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CensusTraffic at index 1, the same as GetCensusTrafficAndLinkShape.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadKind() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadKind at index 2.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadWidthCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadWidthCode at index 3.
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property LinkShape() As Pnt()
            Get
                Me.RaiseExceptionIfNecessary
                ' LinkShape at index 4, not 2 as in GetCensusTrafficAndLinkShape, because RoadKind
                ' and RoadWidthCode come before it.
                Return CType(Me.results(4),Pnt())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRoadInfoWithinRectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three positions are read: 0 Result, 1 RoadInfos and 2 RoadInfosNum.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadInfos() As RoadInfo()
            Get
                Me.RaiseExceptionIfNecessary
                ' A RoadInfo array at index 1, or Nothing. Its Length is not checked against
                ' RoadInfosNum.
                Return CType(Me.results(1),RoadInfo())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadInfosNum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadInfosNum at index 2 is read independently of RoadInfos.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRoadInfoDistanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The same layout as GetRoadInfoWithinRect, in a separate type.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadInfos() As RoadInfo()
            Get
                Me.RaiseExceptionIfNecessary
                ' A RoadInfo array at index 1.
                Return CType(Me.results(1),RoadInfo())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property RoadInfosNum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' RoadInfosNum at index 2, with 0 when the element is Nothing.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Handlers get InvokeServiceCompletedEventArgs. Check e.Error and e.Cancelled first, because
    ''' Result and DistCalc throw on a failed or cancelled call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub InvokeServiceCompletedEventHandler(ByVal sender As Object, ByVal e As InvokeServiceCompletedEventArgs)


    ''' <summary>
    ''' The args expose eight results, Result through outNWInfo, and each read runs the same failure
    ''' check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub InvokeServiceSeparateCompletedEventHandler(ByVal sender As Object, ByVal e As InvokeServiceSeparateCompletedEventArgs)


    ''' <summary>
    ''' e.Result and e.LinkCode are read at indices 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetNearestLinkCompletedEventHandler(ByVal sender As Object, ByVal e As GetNearestLinkCompletedEventArgs)


    ''' <summary>
    ''' Same first two reads as GetNearestLink, plus e.NWInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetNearestLink2CompletedEventHandler(ByVal sender As Object, ByVal e As GetNearestLink2CompletedEventArgs)


    ''' <summary>
    ''' e.LinkShape is a Pnt array, and Nothing when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetCensusTrafficAndLinkShapeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCensusTrafficAndLinkShapeCompletedEventArgs)


    ''' <summary>
    ''' e.Locs, e.Pnts, e.Rns and e.Trds are arrays that can each be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcRouteCompletedEventHandler(ByVal sender As Object, ByVal e As CalcRouteCompletedEventArgs)


    ''' <summary>
    ''' The args have the same members as CalcRoute's but a different type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcOptRouteCompletedEventHandler(ByVal sender As Object, ByVal e As CalcOptRouteCompletedEventArgs)


    ''' <summary>
    ''' e.Pnts comes from index 1 in these args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcAreaCompletedEventHandler(ByVal sender As Object, ByVal e As CalcAreaCompletedEventArgs)


    ''' <summary>
    ''' e.CA2Param carries the area settings back with the result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcArea2CompletedEventHandler(ByVal sender As Object, ByVal e As CalcArea2CompletedEventArgs)


    ''' <summary>
    ''' e.CA3Param sits where CalcArea2 puts CA2Param.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcArea3CompletedEventHandler(ByVal sender As Object, ByVal e As CalcArea3CompletedEventArgs)


    ''' <summary>
    ''' e.GeoLocs is a GeoLoc array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcOneWayCompletedEventHandler(ByVal sender As Object, ByVal e As CalcOneWayCompletedEventArgs)


    ''' <summary>
    ''' Same members as CalcOneWay, under its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcOneWay2CompletedEventHandler(ByVal sender As Object, ByVal e As CalcOneWay2CompletedEventArgs)


    ''' <summary>
    ''' e.Locs is a Loc array, not GeoLoc.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcOneWay3CompletedEventHandler(ByVal sender As Object, ByVal e As CalcOneWay3CompletedEventArgs)


    ''' <summary>
    ''' e.PntList, e.RnList and e.TrdList are arrays of list objects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcOneWay4CompletedEventHandler(ByVal sender As Object, ByVal e As CalcOneWay4CompletedEventArgs)


    ''' <summary>
    ''' e.Locs and e.NWInfo follow Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetNearestNodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetNearestNodeCompletedEventArgs)


    ''' <summary>
    ''' Same members as GetNearestNode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub EnumNearNodeCompletedEventHandler(ByVal sender As Object, ByVal e As EnumNearNodeCompletedEventArgs)


    ''' <summary>
    ''' e.NWInfo is the only value after Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetNetworkInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkInfoCompletedEventArgs)


    ''' <summary>
    ''' Node coordinates arrive as four strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetSpeedCompletedEventHandler(ByVal sender As Object, ByVal e As GetSpeedCompletedEventArgs)


    ''' <summary>
    ''' Node coordinates arrive as two NodePnt values plus e.NWInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetSpeed2CompletedEventHandler(ByVal sender As Object, ByVal e As GetSpeed2CompletedEventArgs)


    ''' <summary>
    ''' e.OldSpeedAB and e.OldSpeedBA are Integers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SetSpeedCompletedEventHandler(ByVal sender As Object, ByVal e As SetSpeedCompletedEventArgs)


    ''' <summary>
    ''' Adds e.NWInfo after the two old speeds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SetSpeed2CompletedEventHandler(ByVal sender As Object, ByVal e As SetSpeed2CompletedEventArgs)


    ''' <summary>
    ''' e.Result is String here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetListenerProcessInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetListenerProcessInfoCompletedEventArgs)


    ''' <summary>
    ''' e.Result is String, Nothing when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetDCWSMessageCompletedEventHandler(ByVal sender As Object, ByVal e As GetDCWSMessageCompletedEventArgs)


    ''' <summary>
    ''' e.LinkCodes and e.LinkCodesNum are read separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetLinkWithinRectCompletedEventHandler(ByVal sender As Object, ByVal e As GetLinkWithinRectCompletedEventArgs)


    ''' <summary>
    ''' e.Pnts and e.NWInfo follow e.Locs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CalcStraightLineCompletedEventHandler(ByVal sender As Object, ByVal e As CalcStraightLineCompletedEventArgs)


    ''' <summary>
    ''' e.RoadKind follows Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetRoadKindCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoadKindCompletedEventArgs)


    ''' <summary>
    ''' e.RoadWidthCode follows Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetRoadWidthCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoadWidthCodeCompletedEventArgs)


    ''' <summary>
    ''' Five values, with LinkShape last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetRoadInfoAndLinkShapeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoadInfoAndLinkShapeCompletedEventArgs)


    ''' <summary>
    ''' e.RoadInfos and e.RoadInfosNum are read separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetRoadInfoWithinRectCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoadInfoWithinRectCompletedEventArgs)


    ''' <summary>
    ''' Same members as GetRoadInfoWithinRect, under its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetRoadInfoDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoadInfoDistanceCompletedEventArgs)

End Namespace
