' Defines the XML data classes for one service message format. DCCommand is the envelope: it
' carries a command string, a result message, an Environ block, a Param object, the Loc, Pnt, Rn
' and Trd arrays and an NWInfo object. The other classes are flat property bags for parameters,
' points, result rows and single-array list wrappers. No class inherits from another, and no
' accessor checks or changes its value, so nothing here enforces any range, required field or link
' between fields. XmlSerializer builds XML by walking the public properties in the order they are
' declared, and reads it back the same way. Option Strict rules out implicit narrowing conversions
' and late binding in this file.
Option Strict On
Option Explicit On


Namespace DCService
    
    ''' <summary>
    ''' Every class in the file repeats this attribute block. XmlType puts the type in the service's
    ''' XML namespace. Serializable lets runtime serializers copy the private fields.
    ''' DebuggerStepThrough makes the debugger step over the accessors. DesignerCategory("code")
    ''' opens the file as code, not in a designer. XmlSerializer needs a public parameterless
    ''' constructor, which the class gets implicitly. Adding only a constructor that takes
    ''' parameters would stop the class from being serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class DCCommand
        
        ''' <summary>
        ''' Command is free text. Any string is accepted, and when it is Nothing the serializer
        ''' leaves the element out of the XML.
        ''' </summary>
        Private commandField As String
        
        ''' <summary>
        ''' ResultMessage shares the envelope with the request fields, so one DCCommand shape is
        ''' used both for sending and for receiving.
        ''' </summary>
        Private resultMessageField As String
        
        ''' <summary>
        ''' When this is Nothing, no Environ element is written. Reading a message that has no such
        ''' element leaves it Nothing, so readers must check it before using it.
        ''' </summary>
        Private environField As Environ
        
        ''' <summary>
        ''' None of the parameter classes in this file (CSLParam through CA3Param) declares Param as
        ''' its base type.
        ''' </summary>
        Private paramField As Param
        
        ''' <summary>
        ''' The array fields start as Nothing, not as empty arrays. After deserialization, Nothing
        ''' means the wrapper element was absent, and an empty array means the wrapper was present
        ''' with no items.
        ''' </summary>
        Private locsField() As Loc
        
        ''' <summary>
        ''' Holds the Pnt items. It has the same shape as PntList.Pnts, so both produce the same
        ''' wrapper-and-item XML.
        ''' </summary>
        Private pntsField() As Pnt
        
        ''' <summary>
        ''' Holds the Rn items, which match the element layout of RnList.Rns.
        ''' </summary>
        Private rnsField() As Rn
        
        ''' <summary>
        ''' Holds the Trd items, which match the element layout of TrdList.Trds.
        ''' </summary>
        Private trdsField() As Trd
        
        ''' <summary>
        ''' The NWInfo object is serialized as one nested element, or left out when Nothing.
        ''' </summary>
        Private nWInfoField As NWInfo
        
        ''' <summary>
        ''' Property names become XML element names. Renaming a property changes what is written and
        ''' what is recognised when reading.
        ''' </summary>
        Public Property Command() As String
            Get
                Return Me.commandField
            End Get
            Set
                ' The value is stored as given, with no trimming or checking.
                Me.commandField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declaration order sets the element order in the XML. Moving this property above Command
        ''' would write ResultMessage first.
        ''' </summary>
        Public Property ResultMessage() As String
            Get
                Return Me.resultMessageField
            End Get
            Set
                Me.resultMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Within the ZaldeZa.DCService namespace, the name Environ resolves to this class and
        ''' property. The Visual Basic runtime function of the same name must be called by its full
        ''' name in any code placed here.
        ''' </summary>
        Public Property Environ() As Environ
            Get
                Return Me.environField
            End Get
            Set
                ' The property and its type share the name Environ, so the type name in this
                ' declaration resolves to the class declared further down in this namespace.
                Me.environField = value
            End Set
        End Property
        
        Public Property Param() As Param
            Get
                Return Me.paramField
            End Get
            Set
                ' The object is stored by reference. Changing it after assignment changes what
                ' this DCCommand will serialize.
                Me.paramField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable false, Nothing entries inside the array are skipped, not written as nil
        ''' elements. For example, a three-item array whose middle slot is Nothing writes two Loc
        ''' elements and reads back as an array of length 2.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Locs() As Loc()
            Get
                ' The stored array itself is returned, not a copy. Changing an element through the
                ' result changes this object.
                Return Me.locsField
            End Get
            Set
                ' The setter keeps the caller's array reference, so the caller and this object
                ' share one array.
                Me.locsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule for Pnts: Nothing items are dropped on write, and the array's length can
        ''' shrink after a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Pnts() As Pnt()
            Get
                ' The array reference is returned directly, so it may be Nothing after reading a
                ' message without a Pnts element.
                Return Me.pntsField
            End Get
            Set
                Me.pntsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Rn items follow the same rule: the wrapper element is named Rns and each non-Nothing
        ''' item is written as one child element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Rns() As Rn()
            Get
                ' Rns may be Nothing, and element order inside it follows the array order exactly.
                Return Me.rnsField
            End Get
            Set
                Me.rnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Trd items follow the same rule. The wrapper element is Trds, and Nothing entries are
        ''' dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Trds() As Trd()
            Get
                ' The shared array reference is returned, so sorting it in place changes this
                ' command's content.
                Return Me.trdsField
            End Get
            Set
                Me.trdsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here connects NWInfo to the other properties. Each one is set and serialized on
        ''' its own.
        ''' </summary>
        Public Property NWInfo() As NWInfo
            Get
                Return Me.nWInfoField
            End Get
            Set
                Me.nWInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Environ groups identity strings with a host and port. Its fields carry no defaults other
    ''' than Nothing for strings and 0 for the port.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class Environ
        
        ''' <summary>
        ''' UserID is stored and sent as given, with no format check.
        ''' </summary>
        Private userIDField As String
        
        ''' <summary>
        ''' UUID is a plain String, not a Guid. Any text is accepted, and no check is made that it
        ''' parses as a GUID.
        ''' </summary>
        Private uUIDField As String
        
        ''' <summary>
        ''' HWUID is a free-form string, written as an element only when it is not Nothing.
        ''' </summary>
        Private hWUIDField As String
        
        ''' <summary>
        ''' WSUrl is a String, not a Uri, so a malformed value is accepted here and only fails where
        ''' it is used.
        ''' </summary>
        Private wSUrlField As String
        
        ''' <summary>
        ''' Host is kept separate from WSUrl. Nothing keeps the two consistent, so changing one
        ''' leaves the other as it was.
        ''' </summary>
        Private hostField As String
        
        ''' <summary>
        ''' Port is an Integer with no companion Specified flag, so it is always written. An unset
        ''' port goes out as 0, and a receiver cannot tell it from an explicit 0.
        ''' </summary>
        Private portField As Integer
        
        Public Property UserID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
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
        
        Public Property WSUrl() As String
            Get
                Return Me.wSUrlField
            End Get
            Set
                Me.wSUrlField = value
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
        
        Public Property Port() As Integer
            Get
                Return Me.portField
            End Get
            Set
                ' No range check is made: negative numbers or values above 65535 are stored and
                ' serialized unchanged.
                Me.portField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' RoadInfo holds a link's attributes and its shape. Neither DCCommand nor any list wrapper
    ''' here refers to it, so it appears only where some operation names it directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class RoadInfo
        
        ''' <summary>
        ''' LinkCode has the same name and type as SSParam.LinkCode and GSParam.LinkCode. The three
        ''' are separate properties on unrelated classes.
        ''' </summary>
        Private linkCodeField As String
        
        ''' <summary>
        ''' The integer fields default to 0 and are always written, so an unset CensusTraffic goes
        ''' out as 0.
        ''' </summary>
        Private censusTrafficField As Integer
        
        ''' <summary>
        ''' RoadKind is a raw Integer with no enumeration behind it, so any value round-trips
        ''' unchanged.
        ''' </summary>
        Private roadKindField As Integer
        
        ''' <summary>
        ''' RoadWidthCode is likewise an unchecked Integer.
        ''' </summary>
        Private roadWidthCodeField As Integer
        
        ''' <summary>
        ''' Distance is an Integer, so values above 2,147,483,647 cannot be held. With Visual
        ''' Basic's default overflow checks, summing many distances into an Integer raises
        ''' OverflowException instead of wrapping.
        ''' </summary>
        Private distanceField As Integer
        
        ''' <summary>
        ''' LinkShape holds an ordered list of Pnt objects. The serializer keeps their order, so the
        ''' shape reads back in the same sequence.
        ''' </summary>
        Private linkShapeField() As Pnt
        
        Public Property LinkCode() As String
            Get
                Return Me.linkCodeField
            End Get
            Set
                Me.linkCodeField = value
            End Set
        End Property
        
        Public Property CensusTraffic() As Integer
            Get
                Return Me.censusTrafficField
            End Get
            Set
                Me.censusTrafficField = value
            End Set
        End Property
        
        Public Property RoadKind() As Integer
            Get
                Return Me.roadKindField
            End Get
            Set
                Me.roadKindField = value
            End Set
        End Property
        
        Public Property RoadWidthCode() As Integer
            Get
                Return Me.roadWidthCodeField
            End Get
            Set
                Me.roadWidthCodeField = value
            End Set
        End Property
        
        Public Property Distance() As Integer
            Get
                Return Me.distanceField
            End Get
            Set
                Me.distanceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wrapper element is LinkShape and its items are Pnt elements. Nothing entries are
        ''' skipped, as with the arrays on DCCommand.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property LinkShape() As Pnt()
            Get
                ' The shape array is returned by reference and may be Nothing when a message has
                ' no LinkShape element.
                Return Me.linkShapeField
            End Get
            Set
                Me.linkShapeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pnt is the smallest coordinate shape: Lon and Lat as strings. NodePnt, GeoPnt and GeoLoc
    ''' repeat these names but do not inherit from Pnt, so converting between them means copying
    ''' fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class Pnt
        
        ''' <summary>
        ''' Lon is held as text, so whatever characters are supplied are sent exactly, with no
        ''' numeric rounding. Parsing, and choosing a format to parse, is left to the code that
        ''' reads the value.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat is independent of Lon. If only Lon is set, only a Lon element is written, and Lat
        ''' reads back as Nothing.
        ''' </summary>
        Private latField As String
        
        Public Property Lon() As String
            Get
                Return Me.lonField
            End Get
            Set
                ' The string is stored with no check that it matches any CoordinateFormat value
                ' set on a parameter object.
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
    ''' CSLParam carries only Datum and CoordinateFormat. These two integers open every parameter
    ''' class in this file except SSParam.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class CSLParam
        
        ''' <summary>
        ''' Datum defaults to 0 and is always written, so leaving it unset still sends an explicit
        ''' 0.
        ''' </summary>
        Private datumField As Integer
        
        ''' <summary>
        ''' CoordinateFormat is an unchecked Integer. Nothing here links it to how the Lon and Lat
        ''' strings are written.
        ''' </summary>
        Private coordinateFormatField As Integer
        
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
    End Class
    
    ''' <summary>
    ''' SSParam combines one LinkCode with a SpeedFlag and a pair of speeds, SpeedAB and SpeedBA. It
    ''' has no Datum or CoordinateFormat.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class SSParam
        
        ''' <summary>
        ''' The LinkCode text is stored as given. A Nothing value leaves the element out, while the
        ''' integer fields below are still written.
        ''' </summary>
        Private linkCodeField As String
        
        ''' <summary>
        ''' SpeedFlag defaults to 0 and is always serialized.
        ''' </summary>
        Private speedFlagField As Integer
        
        ''' <summary>
        ''' SpeedAB and SpeedBA are stored separately, and nothing ties one to the other. Setting
        ''' only one sends 0 for the other.
        ''' </summary>
        Private speedABField As Integer
        
        ''' <summary>
        ''' SpeedBA follows SpeedAB in the XML because it is declared after it.
        ''' </summary>
        Private speedBAField As Integer
        
        Public Property LinkCode() As String
            Get
                Return Me.linkCodeField
            End Get
            Set
                Me.linkCodeField = value
            End Set
        End Property
        
        Public Property SpeedFlag() As Integer
            Get
                Return Me.speedFlagField
            End Get
            Set
                Me.speedFlagField = value
            End Set
        End Property
        
        Public Property SpeedAB() As Integer
            Get
                Return Me.speedABField
            End Get
            Set
                Me.speedABField = value
            End Set
        End Property
        
        Public Property SpeedBA() As Integer
            Get
                Return Me.speedBAField
            End Get
            Set
                Me.speedBAField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' GSParam is CSLParam's two fields followed by SSParam's LinkCode and SpeedFlag, without the
    ''' two speeds. The types are unrelated, so values must be copied field by field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class GSParam
        
        ''' <summary>
        ''' Datum is an unchecked Integer that defaults to 0 and is always written.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' LinkCode is the only string here, and so the only field that can be left out of the XML.
        ''' </summary>
        Private linkCodeField As String
        
        ''' <summary>
        ''' SpeedFlag is an Integer with no validation, written after LinkCode.
        ''' </summary>
        Private speedFlagField As Integer
        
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
        
        Public Property LinkCode() As String
            Get
                Return Me.linkCodeField
            End Get
            Set
                Me.linkCodeField = value
            End Set
        End Property
        
        Public Property SpeedFlag() As Integer
            Get
                Return Me.speedFlagField
            End Get
            Set
                Me.speedFlagField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ENNParam adds Transport and a NodePnt start point to the Datum and CoordinateFormat pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class ENNParam
        
        ''' <summary>
        ''' Datum is written even when unset, as 0.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' Transport is a raw Integer with no defined set of values in this file. Any value is
        ''' accepted and sent.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' StartPnt is the only reference-typed field here. When it is Nothing, the whole StartPnt
        ''' element is left out while the three integers are still written.
        ''' </summary>
        Private startPntField As NodePnt
        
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
        
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
        
        Public Property StartPnt() As NodePnt
            Get
                ' The NodePnt object itself is returned, so editing its Lon, Lat or Node changes
                ' this parameter object.
                Return Me.startPntField
            End Get
            Set
                Me.startPntField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' NodePnt holds Pnt's two coordinate strings plus a Node string, written in the order Lon,
    ''' Lat, Node.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class NodePnt
        
        ''' <summary>
        ''' Lon is text, passed through unchanged in both directions.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat is text, and independent of Lon when it is Nothing.
        ''' </summary>
        Private latField As String
        
        ''' <summary>
        ''' Node is an opaque string. Nothing here checks that it agrees with Lon and Lat, so all
        ''' three can be set independently.
        ''' </summary>
        Private nodeField As String
        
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
        
        Public Property Node() As String
            Get
                Return Me.nodeField
            End Get
            Set
                Me.nodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' GNNParam has the same three integers as ENNParam in the same order, but no StartPnt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class GNNParam
        
        ''' <summary>
        ''' Datum defaults to 0 and is serialized unconditionally.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' Transport is the last element written for this type.
        ''' </summary>
        Private transportField As Integer
        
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
        
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' TrdList wraps one Trd array. It uses the same item attribute as DCCommand.Trds, so its Trds
    ''' element has the same layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class TrdList
        
        ''' <summary>
        ''' The array starts as Nothing. A TrdList built with no assignment serializes with no Trds
        ''' element at all.
        ''' </summary>
        Private trdsField() As Trd
        
        ''' <summary>
        ''' Nothing entries are skipped on write, so the deserialized count can be lower than the
        ''' count assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Trds() As Trd()
            Get
                ' The internal array is returned, not a copy.
                Return Me.trdsField
            End Get
            Set
                Me.trdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Trd holds four name strings, five toll integers and a distance. The toll property names
    ''' match those on Rn and GeoLoc, but the classes are unrelated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class Trd
        
        ''' <summary>
        ''' InRdName and the other name strings are written only when not Nothing.
        ''' </summary>
        Private inRdNameField As String
        
        ''' <summary>
        ''' InICName is independent of InRdName, and either may be absent.
        ''' </summary>
        Private inICNameField As String
        
        ''' <summary>
        ''' OutRdName mirrors InRdName for the out side, with the same rules.
        ''' </summary>
        Private outRdNameField As String
        
        ''' <summary>
        ''' OutICName is stored as given.
        ''' </summary>
        Private outICNameField As String
        
        ''' <summary>
        ''' The toll fields are Integers that default to 0 and are always written, so the XML cannot
        ''' show a missing toll as different from a toll of 0.
        ''' </summary>
        Private toll_SSField As Integer
        
        ''' <summary>
        ''' Toll_S, like the other tolls, has no range check. Negative values are stored and sent.
        ''' </summary>
        Private toll_SField As Integer
        
        ''' <summary>
        ''' Toll_M is written third among the tolls, following declaration order.
        ''' </summary>
        Private toll_MField As Integer
        
        ''' <summary>
        ''' Toll_L follows the same rules as the other tolls.
        ''' </summary>
        Private toll_LField As Integer
        
        ''' <summary>
        ''' Toll_LL is the last toll element written.
        ''' </summary>
        Private toll_LLField As Integer
        
        ''' <summary>
        ''' Dist is an Integer. Totals built by adding Dist across many Trd rows can overflow it,
        ''' which raises OverflowException under Visual Basic's default checks.
        ''' </summary>
        Private distField As Integer
        
        Public Property InRdName() As String
            Get
                Return Me.inRdNameField
            End Get
            Set
                Me.inRdNameField = value
            End Set
        End Property
        
        Public Property InICName() As String
            Get
                Return Me.inICNameField
            End Get
            Set
                Me.inICNameField = value
            End Set
        End Property
        
        Public Property OutRdName() As String
            Get
                Return Me.outRdNameField
            End Get
            Set
                Me.outRdNameField = value
            End Set
        End Property
        
        Public Property OutICName() As String
            Get
                Return Me.outICNameField
            End Get
            Set
                Me.outICNameField = value
            End Set
        End Property
        
        Public Property Toll_SS() As Integer
            Get
                Return Me.toll_SSField
            End Get
            Set
                Me.toll_SSField = value
            End Set
        End Property
        
        Public Property Toll_S() As Integer
            Get
                Return Me.toll_SField
            End Get
            Set
                Me.toll_SField = value
            End Set
        End Property
        
        Public Property Toll_M() As Integer
            Get
                Return Me.toll_MField
            End Get
            Set
                Me.toll_MField = value
            End Set
        End Property
        
        Public Property Toll_L() As Integer
            Get
                Return Me.toll_LField
            End Get
            Set
                Me.toll_LField = value
            End Set
        End Property
        
        Public Property Toll_LL() As Integer
            Get
                Return Me.toll_LLField
            End Get
            Set
                Me.toll_LLField = value
            End Set
        End Property
        
        Public Property Dist() As Integer
            Get
                Return Me.distField
            End Get
            Set
                Me.distField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' RnList wraps one Rn array, with the same XML layout as DCCommand.Rns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class RnList
        
        ''' <summary>
        ''' The array is Nothing until set, and stays Nothing after reading a message without an Rns
        ''' element.
        ''' </summary>
        Private rnsField() As Rn
        
        ''' <summary>
        ''' Nothing items are dropped when written, so Nothing slots do not survive a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Rns() As Rn()
            Get
                ' The array is returned by reference, and changes made through it affect this
                ' list.
                Return Me.rnsField
            End Get
            Set
                Me.rnsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Rn is a row holding two flags, a code, a name, three timing or distance integers, an ICType,
    ''' five tolls, and Lon and Lat as strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class Rn
        
        ''' <summary>
        ''' LocFlag is a plain Integer and always written, 0 when unset.
        ''' </summary>
        Private locFlagField As Integer
        
        ''' <summary>
        ''' LinkFlag is independent of LocFlag, and nothing here checks how the two combine.
        ''' </summary>
        Private linkFlagField As Integer
        
        ''' <summary>
        ''' NLCode is an opaque string, stored as given.
        ''' </summary>
        Private nLCodeField As String
        
        ''' <summary>
        ''' Name is left out of the XML when Nothing.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Time is an Integer that defaults to 0, so an unset value cannot be told from a zero
        ''' time.
        ''' </summary>
        Private timeField As Integer
        
        ''' <summary>
        ''' DSec is stored alongside Time with no check that the two agree.
        ''' </summary>
        Private dSecField As Integer
        
        ''' <summary>
        ''' Dist is an unchecked Integer. Summing across rows can overflow it.
        ''' </summary>
        Private distField As Integer
        
        ''' <summary>
        ''' ICType is a raw Integer with no enumeration behind it here.
        ''' </summary>
        Private iCTypeField As Integer
        
        ''' <summary>
        ''' The five toll fields match Trd's toll fields in name and type, so copying between the
        ''' two classes maps field by field.
        ''' </summary>
        Private toll_SSField As Integer
        
        ''' <summary>
        ''' Toll_S is always written, 0 when unset.
        ''' </summary>
        Private toll_SField As Integer
        
        ''' <summary>
        ''' Toll_M is always written, 0 when unset.
        ''' </summary>
        Private toll_MField As Integer
        
        ''' <summary>
        ''' Toll_L is always written, 0 when unset.
        ''' </summary>
        Private toll_LField As Integer
        
        ''' <summary>
        ''' Toll_LL is always written, 0 when unset.
        ''' </summary>
        Private toll_LLField As Integer
        
        ''' <summary>
        ''' Lon comes near the end of the row. Because declaration order sets element order, it is
        ''' written after all the tolls.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat is the final element of an Rn.
        ''' </summary>
        Private latField As String
        
        Public Property LocFlag() As Integer
            Get
                Return Me.locFlagField
            End Get
            Set
                Me.locFlagField = value
            End Set
        End Property
        
        Public Property LinkFlag() As Integer
            Get
                Return Me.linkFlagField
            End Get
            Set
                Me.linkFlagField = value
            End Set
        End Property
        
        Public Property NLCode() As String
            Get
                Return Me.nLCodeField
            End Get
            Set
                Me.nLCodeField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Time() As Integer
            Get
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property
        
        Public Property DSec() As Integer
            Get
                Return Me.dSecField
            End Get
            Set
                Me.dSecField = value
            End Set
        End Property
        
        Public Property Dist() As Integer
            Get
                Return Me.distField
            End Get
            Set
                Me.distField = value
            End Set
        End Property
        
        Public Property ICType() As Integer
            Get
                Return Me.iCTypeField
            End Get
            Set
                Me.iCTypeField = value
            End Set
        End Property
        
        Public Property Toll_SS() As Integer
            Get
                Return Me.toll_SSField
            End Get
            Set
                Me.toll_SSField = value
            End Set
        End Property
        
        Public Property Toll_S() As Integer
            Get
                Return Me.toll_SField
            End Get
            Set
                Me.toll_SField = value
            End Set
        End Property
        
        Public Property Toll_M() As Integer
            Get
                Return Me.toll_MField
            End Get
            Set
                Me.toll_MField = value
            End Set
        End Property
        
        Public Property Toll_L() As Integer
            Get
                Return Me.toll_LField
            End Get
            Set
                Me.toll_LField = value
            End Set
        End Property
        
        Public Property Toll_LL() As Integer
            Get
                Return Me.toll_LLField
            End Get
            Set
                Me.toll_LLField = value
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
    End Class
    
    ''' <summary>
    ''' PntList wraps one Pnt array, with the same XML layout as DCCommand.Pnts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class PntList
        
        ''' <summary>
        ''' The array starts as Nothing, so an untouched PntList writes no Pnts element.
        ''' </summary>
        Private pntsField() As Pnt
        
        ''' <summary>
        ''' Nothing entries are dropped on write.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Pnts() As Pnt()
            Get
                ' The stored array is handed out directly.
                Return Me.pntsField
            End Get
            Set
                Me.pntsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' COW4Param has COW3Param's ten fields in the same order, followed by PntsOutput, RnsOutput,
    ''' TrdsOutput and RouteKind. The two classes are unrelated, so data moves between them by
    ''' copying.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class COW4Param
        
        ''' <summary>
        ''' Datum defaults to 0 and is always written.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind is an unchecked Integer. Any value is accepted and sent.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' Transport appears here and in COW3Param, ENNParam, GNNParam and CA3Param, each as a
        ''' separate property.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' StartPnt is a NodePnt. When it is Nothing, the element is left out and the integers
        ''' around it are still written.
        ''' </summary>
        Private startPntField As NodePnt
        
        ''' <summary>
        ''' AreaKind, AreaRange and AreaDirection are three independent Integers with no
        ''' cross-checks.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' AreaRange has no range limit here. Negative values and 0 are stored and sent.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' AreaDirection defaults to 0 when not set.
        ''' </summary>
        Private areaDirectionField As Integer
        
        ''' <summary>
        ''' HighwayOutput and TollOutput are plain Integers. Nothing in this class limits them to on
        ''' and off values.
        ''' </summary>
        Private highwayOutputField As Integer
        
        ''' <summary>
        ''' TollOutput follows HighwayOutput in the XML.
        ''' </summary>
        Private tollOutputField As Integer
        
        ''' <summary>
        ''' PntsOutput, RnsOutput and TrdsOutput share names with DCCommand's Pnts, Rns and Trds
        ''' arrays. No code here links them.
        ''' </summary>
        Private pntsOutputField As Integer
        
        ''' <summary>
        ''' RnsOutput defaults to 0 and is always written.
        ''' </summary>
        Private rnsOutputField As Integer
        
        ''' <summary>
        ''' TrdsOutput defaults to 0 and is always written.
        ''' </summary>
        Private trdsOutputField As Integer
        
        ''' <summary>
        ''' RouteKind is written last and exists only on COW4Param among the parameter classes in
        ''' this file.
        ''' </summary>
        Private routeKindField As Integer
        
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
        
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
        
        Public Property StartPnt() As NodePnt
            Get
                Return Me.startPntField
            End Get
            Set
                Me.startPntField = value
            End Set
        End Property
        
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                Me.areaRangeField = value
            End Set
        End Property
        
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
        
        Public Property HighwayOutput() As Integer
            Get
                Return Me.highwayOutputField
            End Get
            Set
                Me.highwayOutputField = value
            End Set
        End Property
        
        Public Property TollOutput() As Integer
            Get
                Return Me.tollOutputField
            End Get
            Set
                Me.tollOutputField = value
            End Set
        End Property
        
        Public Property PntsOutput() As Integer
            Get
                Return Me.pntsOutputField
            End Get
            Set
                Me.pntsOutputField = value
            End Set
        End Property
        
        Public Property RnsOutput() As Integer
            Get
                Return Me.rnsOutputField
            End Get
            Set
                Me.rnsOutputField = value
            End Set
        End Property
        
        Public Property TrdsOutput() As Integer
            Get
                Return Me.trdsOutputField
            End Get
            Set
                Me.trdsOutputField = value
            End Set
        End Property
        
        Public Property RouteKind() As Integer
            Get
                Return Me.routeKindField
            End Get
            Set
                Me.routeKindField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' COW3Param has the first ten fields of COW4Param in the same order, without the three output
    ''' flags and RouteKind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class COW3Param
        
        ''' <summary>
        ''' Datum is always serialized, 0 when unset.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind is an unchecked Integer.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' Transport takes the place of the NotUseHiway field found in COW2Param and COWParam.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' StartPnt is a NodePnt, where COW2Param uses a GeoPnt. Switching between the two types
        ''' means mapping Lon, Lat and Node by hand.
        ''' </summary>
        Private startPntField As NodePnt
        
        ''' <summary>
        ''' AreaKind defaults to 0.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' AreaRange is not range-checked.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' AreaDirection is stored as given.
        ''' </summary>
        Private areaDirectionField As Integer
        
        ''' <summary>
        ''' HighwayOutput is always written.
        ''' </summary>
        Private highwayOutputField As Integer
        
        ''' <summary>
        ''' TollOutput is the last element for this type.
        ''' </summary>
        Private tollOutputField As Integer
        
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
        
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
        
        Public Property StartPnt() As NodePnt
            Get
                Return Me.startPntField
            End Get
            Set
                Me.startPntField = value
            End Set
        End Property
        
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                Me.areaRangeField = value
            End Set
        End Property
        
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
        
        Public Property HighwayOutput() As Integer
            Get
                Return Me.highwayOutputField
            End Get
            Set
                Me.highwayOutputField = value
            End Set
        End Property
        
        Public Property TollOutput() As Integer
            Get
                Return Me.tollOutputField
            End Get
            Set
                Me.tollOutputField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' COW2Param is COWParam followed by HighwayOutput and TollOutput. It starts from a GeoPnt
    ''' rather than a NodePnt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class COW2Param
        
        ''' <summary>
        ''' Datum defaults to 0 and is always written.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind is an unchecked Integer.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' NotUseHiway is an Integer, not a Boolean, so values other than 0 and 1 are accepted and
        ''' sent unchanged.
        ''' </summary>
        Private notUseHiwayField As Integer
        
        ''' <summary>
        ''' StartGeoPnt is left out when Nothing. The integers that follow it are still written.
        ''' </summary>
        Private startGeoPntField As GeoPnt
        
        ''' <summary>
        ''' AreaKind defaults to 0.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' AreaRange is not checked.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' AreaDirection is stored as given.
        ''' </summary>
        Private areaDirectionField As Integer
        
        ''' <summary>
        ''' HighwayOutput is always written, 0 when unset.
        ''' </summary>
        Private highwayOutputField As Integer
        
        ''' <summary>
        ''' TollOutput is the final element.
        ''' </summary>
        Private tollOutputField As Integer
        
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
        
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        Public Property NotUseHiway() As Integer
            Get
                Return Me.notUseHiwayField
            End Get
            Set
                Me.notUseHiwayField = value
            End Set
        End Property
        
        Public Property StartGeoPnt() As GeoPnt
            Get
                Return Me.startGeoPntField
            End Get
            Set
                Me.startGeoPntField = value
            End Set
        End Property
        
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                Me.areaRangeField = value
            End Set
        End Property
        
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
        
        Public Property HighwayOutput() As Integer
            Get
                Return Me.highwayOutputField
            End Get
            Set
                Me.highwayOutputField = value
            End Set
        End Property
        
        Public Property TollOutput() As Integer
            Get
                Return Me.tollOutputField
            End Get
            Set
                Me.tollOutputField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' GeoPnt pairs search and address strings with Lon, Lat and Node, plus one GeoLevel Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class GeoPnt
        
        ''' <summary>
        ''' SearchString is free text, sent only when not Nothing.
        ''' </summary>
        Private searchStringField As String
        
        ''' <summary>
        ''' GeoLevel is the only integer here, so it is always written, 0 when unset.
        ''' </summary>
        Private geoLevelField As Integer
        
        ''' <summary>
        ''' AddrCode is an opaque string with no format check.
        ''' </summary>
        Private addrCodeField As String
        
        ''' <summary>
        ''' Address and RestAddress are separate strings. Nothing joins or splits them.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' RestAddress is independent of Address, and either may be absent.
        ''' </summary>
        Private restAddressField As String
        
        ''' <summary>
        ''' ZipCode is held as text, so leading zeros and separators are kept exactly.
        ''' </summary>
        Private zipCodeField As String
        
        ''' <summary>
        ''' Lon is text, placed after the address fields in the XML.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat follows Lon.
        ''' </summary>
        Private latField As String
        
        ''' <summary>
        ''' Node comes last here. In GeoLoc it comes before Lon, so the two classes write these
        ''' three elements in different orders.
        ''' </summary>
        Private nodeField As String
        
        Public Property SearchString() As String
            Get
                Return Me.searchStringField
            End Get
            Set
                Me.searchStringField = value
            End Set
        End Property
        
        Public Property GeoLevel() As Integer
            Get
                Return Me.geoLevelField
            End Get
            Set
                Me.geoLevelField = value
            End Set
        End Property
        
        Public Property AddrCode() As String
            Get
                Return Me.addrCodeField
            End Get
            Set
                Me.addrCodeField = value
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
        
        Public Property RestAddress() As String
            Get
                Return Me.restAddressField
            End Get
            Set
                Me.restAddressField = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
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
        
        Public Property Node() As String
            Get
                Return Me.nodeField
            End Get
            Set
                Me.nodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' GeoLoc holds GeoPnt's nine fields, then time, distance, highway figures, five tolls and a
    ''' Tag. Node sits before Lon and Lat, whereas GeoPnt puts it after them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class GeoLoc
        
        ''' <summary>
        ''' SearchString is free text.
        ''' </summary>
        Private searchStringField As String
        
        ''' <summary>
        ''' GeoLevel defaults to 0 and is always written.
        ''' </summary>
        Private geoLevelField As Integer
        
        ''' <summary>
        ''' AddrCode is stored unchanged.
        ''' </summary>
        Private addrCodeField As String
        
        ''' <summary>
        ''' Address is left out when Nothing.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' RestAddress is independent of Address.
        ''' </summary>
        Private restAddressField As String
        
        ''' <summary>
        ''' ZipCode is kept as text.
        ''' </summary>
        Private zipCodeField As String
        
        ''' <summary>
        ''' Node is declared before Lon here, so XML copied from a GeoPnt has a different element
        ''' order from what this class writes.
        ''' </summary>
        Private nodeField As String
        
        ''' <summary>
        ''' Lon is text.
        ''' </summary>
        Private lonField As String
        
        ''' <summary>
        ''' Lat is text.
        ''' </summary>
        Private latField As String
        
        ''' <summary>
        ''' Time defaults to 0. An unset value cannot be told apart from a zero time.
        ''' </summary>
        Private timeField As Integer
        
        ''' <summary>
        ''' DSec is stored alongside Time with no consistency check.
        ''' </summary>
        Private dSecField As Integer
        
        ''' <summary>
        ''' Dist is an Integer. Summing across many GeoLoc objects can overflow it.
        ''' </summary>
        Private distField As Integer
        
        ''' <summary>
        ''' The three highway fields are separate from Time, DSec and Dist. Nothing here requires
        ''' them to be smaller or equal.
        ''' </summary>
        Private highwayTimeField As Integer
        
        ''' <summary>
        ''' HighwayDSec defaults to 0.
        ''' </summary>
        Private highwayDSecField As Integer
        
        ''' <summary>
        ''' HighwayDist defaults to 0.
        ''' </summary>
        Private highwayDistField As Integer
        
        ''' <summary>
        ''' The five toll fields match those on Trd and Rn in name and order.
        ''' </summary>
        Private toll_SSField As Integer
        
        ''' <summary>
        ''' Toll_S is always written.
        ''' </summary>
        Private toll_SField As Integer
        
        ''' <summary>
        ''' Toll_M is always written.
        ''' </summary>
        Private toll_MField As Integer
        
        ''' <summary>
        ''' Toll_L is always written.
        ''' </summary>
        Private toll_LField As Integer
        
        ''' <summary>
        ''' Toll_LL is always written.
        ''' </summary>
        Private toll_LLField As Integer
        
        ''' <summary>
        ''' Tag is a free string written last. When it is Nothing, it is left out.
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
        
        Public Property GeoLevel() As Integer
            Get
                Return Me.geoLevelField
            End Get
            Set
                Me.geoLevelField = value
            End Set
        End Property
        
        Public Property AddrCode() As String
            Get
                Return Me.addrCodeField
            End Get
            Set
                Me.addrCodeField = value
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
        
        Public Property RestAddress() As String
            Get
                Return Me.restAddressField
            End Get
            Set
                Me.restAddressField = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        Public Property Node() As String
            Get
                Return Me.nodeField
            End Get
            Set
                Me.nodeField = value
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
        
        Public Property Time() As Integer
            Get
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property
        
        Public Property DSec() As Integer
            Get
                Return Me.dSecField
            End Get
            Set
                Me.dSecField = value
            End Set
        End Property
        
        Public Property Dist() As Integer
            Get
                Return Me.distField
            End Get
            Set
                Me.distField = value
            End Set
        End Property
        
        Public Property HighwayTime() As Integer
            Get
                Return Me.highwayTimeField
            End Get
            Set
                Me.highwayTimeField = value
            End Set
        End Property
        
        Public Property HighwayDSec() As Integer
            Get
                Return Me.highwayDSecField
            End Get
            Set
                Me.highwayDSecField = value
            End Set
        End Property
        
        Public Property HighwayDist() As Integer
            Get
                Return Me.highwayDistField
            End Get
            Set
                Me.highwayDistField = value
            End Set
        End Property
        
        Public Property Toll_SS() As Integer
            Get
                Return Me.toll_SSField
            End Get
            Set
                Me.toll_SSField = value
            End Set
        End Property
        
        Public Property Toll_S() As Integer
            Get
                Return Me.toll_SField
            End Get
            Set
                Me.toll_SField = value
            End Set
        End Property
        
        Public Property Toll_M() As Integer
            Get
                Return Me.toll_MField
            End Get
            Set
                Me.toll_MField = value
            End Set
        End Property
        
        Public Property Toll_L() As Integer
            Get
                Return Me.toll_LField
            End Get
            Set
                Me.toll_LField = value
            End Set
        End Property
        
        Public Property Toll_LL() As Integer
            Get
                Return Me.toll_LLField
            End Get
            Set
                Me.toll_LLField = value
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
    ''' COWParam is COW2Param's first eight fields, without the two output flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class COWParam
        
        ''' <summary>
        ''' Datum is always written, 0 when unset.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind is stored unchecked.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' NotUseHiway is an Integer rather than a Boolean, so any number is accepted.
        ''' </summary>
        Private notUseHiwayField As Integer
        
        ''' <summary>
        ''' StartGeoPnt is left out of the XML when Nothing.
        ''' </summary>
        Private startGeoPntField As GeoPnt
        
        ''' <summary>
        ''' AreaKind defaults to 0.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' AreaRange is not range-checked.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' AreaDirection is the last element.
        ''' </summary>
        Private areaDirectionField As Integer
        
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
        
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        Public Property NotUseHiway() As Integer
            Get
                Return Me.notUseHiwayField
            End Get
            Set
                Me.notUseHiwayField = value
            End Set
        End Property
        
        Public Property StartGeoPnt() As GeoPnt
            Get
                Return Me.startGeoPntField
            End Get
            Set
                Me.startGeoPntField = value
            End Set
        End Property
        
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                Me.areaRangeField = value
            End Set
        End Property
        
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CA3Param has COW3Param's first eight fields, with four polygon integers placed among them.
    ''' PolygonKind comes before StartPnt, PolygonLevel and DonutPolygonLevel come after AreaRange,
    ''' and PolygonDetail comes last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://distcalc.example/DCWS")>  _
    Public Class CA3Param
        
        ''' <summary>
        ''' Datum defaults to 0.
        ''' </summary>
        Private datumField As Integer
        
        Private coordinateFormatField As Integer
        
        ''' <summary>
        ''' CalcKind is unchecked.
        ''' </summary>
        Private calcKindField As Integer
        
        ''' <summary>
        ''' Transport is stored as given.
        ''' </summary>
        Private transportField As Integer
        
        ''' <summary>
        ''' PolygonKind is written between Transport and StartPnt, following declaration order.
        ''' </summary>
        Private polygonKindField As Integer
        
        ''' <summary>
        ''' StartPnt is a NodePnt and is left out when Nothing.
        ''' </summary>
        Private startPntField As NodePnt
        
        ''' <summary>
        ''' AreaKind defaults to 0.
        ''' </summary>
        Private areaKindField As Integer
        
        ''' <summary>
        ''' AreaRange is not checked.
        ''' </summary>
        Private areaRangeField As Integer
        
        ''' <summary>
        ''' PolygonLevel and DonutPolygonLevel are independent. Nothing here requires one to be
        ''' greater than the other.
        ''' </summary>
        Private polygonLevelField As Integer
        
        ''' <summary>
        ''' DonutPolygonLevel defaults to 0 and is always written.
        ''' </summary>
        Private donutPolygonLevelField As Integer
        
        ''' <summary>
        ''' AreaDirection comes after the two level fields.
        ''' </summary>
        Private areaDirectionField As Integer
        
        ''' <summary>
        ''' PolygonDetail is the last element written for this type.
        ''' </summary>
        Private polygonDetailField As Integer
        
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
        
        Public Property CalcKind() As Integer
            Get
                Return Me.calcKindField
            End Get
            Set
                Me.calcKindField = value
            End Set
        End Property
        
        Public Property Transport() As Integer
            Get
                Return Me.transportField
            End Get
            Set
                Me.transportField = value
            End Set
        End Property
        
        Public Property PolygonKind() As Integer
            Get
                Return Me.polygonKindField
            End Get
            Set
                Me.polygonKindField = value
            End Set
        End Property
        
        Public Property StartPnt() As NodePnt
            Get
                Return Me.startPntField
            End Get
            Set
                Me.startPntField = value
            End Set
        End Property
        
        Public Property AreaKind() As Integer
            Get
                Return Me.areaKindField
            End Get
            Set
                Me.areaKindField = value
            End Set
        End Property
        
        Public Property AreaRange() As Integer
            Get
                Return Me.areaRangeField
            End Get
            Set
                Me.areaRangeField = value
            End Set
        End Property
        
        Public Property PolygonLevel() As Integer
            Get
                Return Me.polygonLevelField
            End Get
            Set
                Me.polygonLevelField = value
            End Set
        End Property
        
        Public Property DonutPolygonLevel() As Integer
            Get
                Return Me.donutPolygonLevelField
            End Get
            Set
                Me.donutPolygonLevelField = value
            End Set
        End Property
        
        Public Property AreaDirection() As Integer
            Get
                Return Me.areaDirectionField
            End Get
            Set
                Me.areaDirectionField = value
            End Set
        End Property
        
        Public Property PolygonDetail() As Integer
            Get
                Return Me.polygonDetailField
            End Get
            Set
                Me.polygonDetailField = value
            End Set
        End Property
    End Class
    
End Namespace
