' Defines the data classes that XmlSerializer maps to and from the filing service's XML messages.
' Each class keeps its state only in private backing fields, exposed through plain get/set
' properties with no validation or logic. Record gathers one filing's coded transaction details,
' debtor and secured-party names, collateral, real-estate details and authorizing party.
' ResponseDocument carries a header plus repeated ResponseRecord entries, each of which may hold
' an Acknowledgement and a FileImage. Many small classes pair a coded value, written as an XML
' attribute, with free text written as the element's content. The serialization attributes fix
' element names, array wrapping and the accepted runtime types, so renaming a property or editing
' an attribute changes the wire format.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BulkFilingService
    
    ''' <summary>
    ''' Holds a person's name as four separate strings. With no XmlElement attributes, each property
    ''' becomes a child element named after the property: LastName is written as a LastName element,
    ''' and a Nothing value leaves that element out. This is one of the two forms accepted by the
    ''' choice properties of AuthSecuredParty and CurrentName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IndividualName
        
        ''' <summary>
        ''' Like the other three name fields, this starts as Nothing and keeps that value until the
        ''' setter or the deserializer assigns it.
        ''' </summary>
        Private lastNameField As String
        
        Private firstNameField As String
        
        Private middleNameField As String
        
        Private suffixField As String
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                ' The setter does no null, trim or length check, so any string, including Nothing
                ' or an empty string, is stored as given.
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property MiddleName() As String
            Get
                Return Me.middleNameField
            End Get
            Set
                Me.middleNameField = value
            End Set
        End Property
        
        Public Property Suffix() As String
            Get
                Return Me.suffixField
            End Get
            Set
                Me.suffixField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a status element whose coded value sits in an attribute named Value and whose inner
    ''' text is kept in Value1. For example, an element with a Value attribute and the text "abc"
    ''' deserializes into Value holding the parsed attribute and Value1 holding "abc".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseStatus
        
        Private valueField As ResponseStatusValue
        
        Private value1Field As String
        
        ''' <summary>
        ''' XmlAttribute moves this property out of the child elements and into an attribute named
        ''' Value on the enclosing status element.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Value() As ResponseStatusValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlText makes this string the element's inner text. The name Value1 only keeps it apart
        ''' from the Value property, because the two cannot share a name. The property name itself
        ''' never appears in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value1() As String
            Get
                Return Me.value1Field
            End Get
            Set
                Me.value1Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Header of a ResponseDocument: a timestamp, a packet number, an overall status and a list of
    ''' error texts. Date is a value type here, so it has no Nothing state. It is written even when
    ''' never set, in which case it carries the default Date value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseDocumentHeader
        
        ''' <summary>
        ''' Holds Date's default value, midnight on 1 January of year 1, until something assigns it,
        ''' because a Date field cannot be Nothing.
        ''' </summary>
        Private dateField As Date
        
        Private packetNumField As String
        
        Private statusField As ResponseStatus
        
        Private errorsField() As String
        
        ''' <summary>
        ''' The brackets escape the Date keyword so that both the property and its XML element can
        ''' be called Date. XmlSerializer writes and reads it as an xs:dateTime value.
        ''' </summary>
        Public Property [Date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a String, so leading zeros or non-digit characters in the XML survive a round
        ''' trip unchanged.
        ''' </summary>
        Public Property PacketNum() As String
            Get
                Return Me.packetNumField
            End Get
            Set
                Me.packetNumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nested ResponseStatus object. Nothing leaves the Status element out of the header
        ''' entirely.
        ''' </summary>
        Public Property Status() As ResponseStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem names the children. The array {"x","y"} is written as an Errors element
        ''' holding two ErrorText elements. An empty array writes an empty Errors element, and
        ''' Nothing writes no Errors element at all. On reading, each ErrorText child becomes one
        ''' entry in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ErrorText")>  _
        Public Property Errors() As String()
            Get
                ' Returns the stored array itself rather than a copy, so assigning to an element
                ' of the result changes this header's errors.
                Return Me.errorsField
            End Get
            Set
                Me.errorsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a single coded status carried only as an attribute named Status, so the FileStatus
    ''' element has no text and no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileStatus
        
        Private statusField As FileStatusValue
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Status() As FileStatusValue
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds exactly one name, in either of two forms, and the form is chosen by the runtime type
    ''' of the object stored in Item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthSecuredParty
        
        Private itemField As Object
        
        ''' <summary>
        ''' The two XmlElement attributes make Item a choice. A String is written as an
        ''' OrganizationName element and an IndividualName object as an IndividualName element; on
        ''' reading, the element name decides which type is created. Storing any other type makes
        ''' XmlSerializer fail with an InvalidOperationException, so code that reads Item must test
        ''' its type before casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("OrganizationName", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("IndividualName", GetType(IndividualName))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds one element level around AuthSecuredParty. The authorizing name therefore sits two
    ''' levels down: AuthorizingParty, then AuthSecuredParty, then OrganizationName or
    ''' IndividualName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthorizingParty
        
        Private authSecuredPartyField As AuthSecuredParty
        
        Public Property AuthSecuredParty() As AuthSecuredParty
            Get
                Return Me.authSecuredPartyField
            End Get
            Set
                Me.authSecuredPartyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Coded collateral designation in a Type attribute, with optional free text as the element
    ''' content. Record.CollateralDesignation holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CollateralDesignationType
        
        Private typeField As CollateralDesignationTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As CollateralDesignationTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes the content type of a FileImage: the coded Type is written as an attribute and
    ''' Value as the element text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MIMEType
        
        Private typeField As MIMETypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As MIMETypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a MIMEType description with the data itself, held as one String in TextData. No
    ''' encoding or decoding happens in this class. TextData is written and read as element text,
    ''' with only the XML escaping that the serializer applies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileImage
        
        Private mIMETypeField As MIMEType
        
        Private textDataField As String
        
        ''' <summary>
        ''' The property shares its name with its type, which VB permits. Nothing omits the MIMEType
        ''' element and leaves the data with no stated type.
        ''' </summary>
        Public Property MIMEType() As MIMEType
            Get
                Return Me.mIMETypeField
            End Get
            Set
                Me.mIMETypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as a single text node, so the entire payload is held in memory as one string on
        ''' both writing and reading.
        ''' </summary>
        Public Property TextData() As String
            Get
                Return Me.textDataField
            End Get
            Set
                Me.textDataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One product entry of Collateral.FSAProducts: lists of years and counties, plus unit,
    ''' quantity, location and description as text. Quantity is a String, so there is no numeric
    ''' parsing or range check, and a value such as "1,200" is kept exactly as written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FSAProduct
        
        Private yearsField() As String
        
        Private countiesField() As String
        
        Private unitField As String
        
        Private quantityField As String
        
        Private locationField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Written as a Years element with one Year child per entry, so a two-entry array produces
        ''' two Year children. Nothing omits the Years element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Year")>  _
        Public Property Years() As String()
            Get
                Return Me.yearsField
            End Get
            Set
                Me.yearsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same wrapping as Years: a Counties element with one County child per entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("County")>  _
        Public Property Counties() As String()
            Get
                Return Me.countiesField
            End Get
            Set
                Me.countiesField = value
            End Set
        End Property
        
        Public Property Unit() As String
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property
        
        Public Property Quantity() As String
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Collateral description that can combine free text, a list of product entries and an attached
    ''' file image. The three parts are independent, and any of them may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Collateral
        
        Private colTextField As String
        
        Private fSAProductsField() As FSAProduct
        
        Private attachmentField As FileImage
        
        Public Property ColText() As String
            Get
                Return Me.colTextField
            End Get
            Set
                Me.colTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each FSAProduct is written as a Name-Code element inside an FSAProducts wrapper, not as
        ''' an FSAProduct element. The hyphenated name can only be set through the attribute,
        ''' because a VB identifier cannot contain a hyphen.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Name-Code")>  _
        Public Property FSAProducts() As FSAProduct()
            Get
                Return Me.fSAProductsField
            End Get
            Set
                Me.fSAProductsField = value
            End Set
        End Property
        
        Public Property Attachment() As FileImage
            Get
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds a named element level around a Names object. Record uses it for every secured-party
    ''' entry and for the assignor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UCCName
        
        Private namesField As Names
        
        Public Property Names() As Names
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Alternative capacity of a debtor: the coded value goes in an AltCapacity attribute, and free
    ''' text forms the element content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DebtorAltCapacity
        
        Private altCapacityField As DebtorAltCapacityValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property AltCapacity() As DebtorAltCapacityValue
            Get
                Return Me.altCapacityField
            End Get
            Set
                Me.altCapacityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One debtor entry: its names, an optional alternative capacity and an optional text reason.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DebtorName
        
        Private namesField As Names
        
        Private debtorAltCapacityField As DebtorAltCapacity
        
        Private notIndexedReasonField As String
        
        Public Property Names() As Names
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=True changes what Nothing produces. Instead of dropping the element, the
        ''' serializer writes DebtorAltCapacity with xsi:nil="true". Reading that nil element gives
        ''' Nothing, and an absent element also reads as Nothing, so callers cannot tell the two
        ''' apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DebtorAltCapacity() As DebtorAltCapacity
            Get
                Return Me.debtorAltCapacityField
            End Get
            Set
                Me.debtorAltCapacityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Maps the property to a Not-Indexed-Reason element, a name that no VB identifier can
        ''' carry. The text is read and written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Not-Indexed-Reason")>  _
        Public Property NotIndexedReason() As String
            Get
                Return Me.notIndexedReasonField
            End Get
            Set
                Me.notIndexedReasonField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single-name choice with the same shape as AuthSecuredParty. Record.CurrentName holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CurrentName
        
        Private itemField As Object
        
        ''' <summary>
        ''' The two XmlElement attributes are listed in the opposite order to AuthSecuredParty,
        ''' which has no effect. The serializer maps by runtime type, so an IndividualName instance
        ''' becomes an IndividualName element and a String becomes an OrganizationName element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IndividualName", GetType(IndividualName)),  _
         System.Xml.Serialization.XmlElementAttribute("OrganizationName", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Coded real-estate designation in a Type attribute, with free text content. It is the
    ''' Designation of FileInRealEstate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RealEstateDesignationType
        
        Private typeField As RealEstateDesignationTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As RealEstateDesignationTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups the real-estate details of a filing: a designation, a free-text description and the
    ''' related names. Nothing in this class requires the three to be set together, and each one may
    ''' be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileInRealEstate
        
        Private designationField As RealEstateDesignationType
        
        Private realEstateDescriptionField As String
        
        Private namesField As Names
        
        Public Property Designation() As RealEstateDesignationType
            Get
                Return Me.designationField
            End Get
            Set
                Me.designationField = value
            End Set
        End Property
        
        Public Property RealEstateDescription() As String
            Get
                Return Me.realEstateDescriptionField
            End Get
            Set
                Me.realEstateDescriptionField = value
            End Set
        End Property
        
        Public Property Names() As Names
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Coded name designation held in an AltName attribute, with text content.
    ''' Record.NameDesignation holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NameDesignation
        
        Private altNameField As NameDesignationValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property AltName() As NameDesignationValue
            Get
                Return Me.altNameField
            End Get
            Set
                Me.altNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as AltFilingType but with its own value type, AltFilingType1Value. Record holds
    ''' both as separate properties, so they are written as two differently named elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AltFilingType1
        
        Private altTypeField As AltFilingType1Value
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property AltType() As AltFilingType1Value
            Get
                Return Me.altTypeField
            End Get
            Set
                Me.altTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Alternative filing type: a coded value in an AltType attribute and free text as the content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AltFilingType
        
        Private altTypeField As AltFilingTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property AltType() As AltFilingTypeValue
            Get
                Return Me.altTypeField
            End Get
            Set
                Me.altTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Differs from NameDesignation only in its value type, AltNameDesignationValue. In both
    ''' classes the attribute property is named AltName, so the XML attribute is AltName either way,
    ''' and only the enclosing element name tells the two apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AltNameDesignation
        
        Private altNameField As AltNameDesignationValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property AltName() As AltNameDesignationValue
            Get
                Return Me.altNameField
            End Get
            Set
                Me.altNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Correction kind as a Type attribute plus text. The longer correction wording is kept
    ''' separately in Record.CorrectionText.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CorrectionType
        
        Private typeField As CorrectionTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As CorrectionTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Amendment action as a coded Action attribute plus text. Record keeps it beside
    ''' AmendmentType, which codes the kind of amendment separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AmendmentAction
        
        Private actionField As AmendmentActionValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Action() As AmendmentActionValue
            Get
                Return Me.actionField
            End Get
            Set
                Me.actionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Amendment type coded in a Type attribute, with free text content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AmendmentType
        
        Private typeField As AmendmentTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As AmendmentTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Transaction type of a Record, coded in a Type attribute with optional text content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransType
        
        Private typeField As TransTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As TransTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a coded Choice attribute with text content, following the same attribute-plus-text
    ''' layout as the other coded classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestChoice
        
        Private choiceField As TestChoiceValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Choice() As TestChoiceValue
            Get
                Return Me.choiceField
            End Get
            Set
                Me.choiceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Organization type, coded in a Type attribute with text content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OrganizationalType
        
        Private typeField As OrganizationalTypeValue
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Type() As OrganizationalTypeValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Empty abstract base class for the message types. The XmlInclude list tells XmlSerializer in
    ''' advance about Document, Record, Names, ResponseRecord, Acknowledgement and ResponseDocument,
    ''' so a member or parameter typed as B2BObjectBase can hold any of them. The serializer then
    ''' writes an xsi:type attribute naming the actual class and uses it to rebuild that class on
    ''' reading. A new subclass sent through a base-typed reference must be added to this list, or
    ''' serialization fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Document)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Record)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Names)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResponseRecord)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Acknowledgement)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResponseDocument)),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public MustInherit Class B2BObjectBase
    End Class
    
    ''' <summary>
    ''' Response message made of one header followed by a flat sequence of per-record results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseDocument
        Inherits B2BObjectBase
        
        Private headerField As ResponseDocumentHeader
        
        Private recordField() As ResponseRecord
        
        Public Property Header() As ResponseDocumentHeader
            Get
                Return Me.headerField
            End Get
            Set
                Me.headerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement("Record") on an array drops the wrapper element. Each entry is written as its
        ''' own Record element directly inside the document, so three results give three sibling
        ''' Record elements. On reading, those siblings are gathered into the array in order. The
        ''' element is named Record even though it holds ResponseRecord objects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Record")>  _
        Public Property Record() As ResponseRecord()
            Get
                ' Returns the stored array reference, so replacing an entry through the result
                ' changes this document's records.
                Return Me.recordField
            End Get
            Set
                Me.recordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Per-record result inside a ResponseDocument. It carries identifiers (packet, sequence,
    ''' receipt ID and two submitter references), an Acknowledgement with the filing details and an
    ''' optional FileImage. Every identifier is a String, so none is parsed or checked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseRecord
        Inherits B2BObjectBase
        
        Private packetNumberField As String
        
        Private seqNumberField As String
        
        Private documentReceiptIDField As String
        
        Private submitterRefField As String
        
        Private originalSubmitterRefField As String
        
        Private acknowledgementField As Acknowledgement
        
        Private fileImageField As FileImage
        
        Public Property PacketNumber() As String
            Get
                Return Me.packetNumberField
            End Get
            Set
                Me.packetNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sequence number kept as text, with the same String type as Record.SeqNumber. Comparing
        ''' two values therefore compares text, so "10" orders before "9" unless the caller converts
        ''' them.
        ''' </summary>
        Public Property SeqNumber() As String
            Get
                Return Me.seqNumberField
            End Get
            Set
                Me.seqNumberField = value
            End Set
        End Property
        
        Public Property DocumentReceiptID() As String
            Get
                Return Me.documentReceiptIDField
            End Get
            Set
                Me.documentReceiptIDField = value
            End Set
        End Property
        
        Public Property SubmitterRef() As String
            Get
                Return Me.submitterRefField
            End Get
            Set
                Me.submitterRefField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an Original-Submitter-Ref element; the hyphenated name needs the attribute
        ''' because a VB identifier cannot contain a hyphen.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Original-Submitter-Ref")>  _
        Public Property OriginalSubmitterRef() As String
            Get
                Return Me.originalSubmitterRefField
            End Get
            Set
                Me.originalSubmitterRefField = value
            End Set
        End Property
        
        Public Property Acknowledgement() As Acknowledgement
            Get
                Return Me.acknowledgementField
            End Get
            Set
                Me.acknowledgementField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional file image for this result. Nothing omits the element, and when it is present
        ''' its MIMEType says how TextData is to be read.
        ''' </summary>
        Public Property FileImage() As FileImage
            Get
                Return Me.fileImageField
            End Get
            Set
                Me.fileImageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filing details for one record: file number, date and time, fee, office, status, filing type
    ''' and any errors. Date, time and fee are Strings, so no parsing, culture formatting or range
    ''' check happens here. A fee of "25.00" comes back exactly as the XML held it, and any
    ''' conversion is left to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Acknowledgement
        Inherits B2BObjectBase
        
        Private fileNumberField As String
        
        Private fileDateField As String
        
        Private fileTimeField As String
        
        Private feeAmountField As String
        
        Private filingOfficeField As String
        
        ''' <summary>
        ''' FileStatus object whose only content is its Status attribute. Nothing omits the element.
        ''' </summary>
        Private fileStatusField As FileStatus
        
        Private filingTypeField As String
        
        Private errorsField() As String
        
        Public Property FileNumber() As String
            Get
                Return Me.fileNumberField
            End Get
            Set
                Me.fileNumberField = value
            End Set
        End Property
        
        Public Property FileDate() As String
            Get
                Return Me.fileDateField
            End Get
            Set
                Me.fileDateField = value
            End Set
        End Property
        
        Public Property FileTime() As String
            Get
                Return Me.fileTimeField
            End Get
            Set
                Me.fileTimeField = value
            End Set
        End Property
        
        Public Property FeeAmount() As String
            Get
                Return Me.feeAmountField
            End Get
            Set
                Me.feeAmountField = value
            End Set
        End Property
        
        Public Property FilingOffice() As String
            Get
                Return Me.filingOfficeField
            End Get
            Set
                Me.filingOfficeField = value
            End Set
        End Property
        
        Public Property FileStatus() As FileStatus
            Get
                Return Me.fileStatusField
            End Get
            Set
                Me.fileStatusField = value
            End Set
        End Property
        
        Public Property FilingType() As String
            Get
                Return Me.filingTypeField
            End Get
            Set
                Me.filingTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same ErrorText wrapping as ResponseDocumentHeader.Errors, but this list is held
        ''' per acknowledgement rather than once in the header.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ErrorText")>  _
        Public Property Errors() As String()
            Get
                Return Me.errorsField
            End Get
            Set
                Me.errorsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One filing record that can carry every element the message defines. Nothing here enforces
    ''' which combination is filled, so a given record may leave most properties Nothing, and each
    ''' of those elements is then left out. Element order in the XML follows the order in which the
    ''' properties are declared, so moving a property changes the sequence the receiving side sees.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://uccfiling.example/ws_v1/"),  _
     Serializable(),  _
     DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Record
        Inherits B2BObjectBase
        
        Private seqNumberField As String
        
        Private transTypeField As TransType
        
        Private amendmentTypeField As AmendmentType
        
        Private amendmentActionField As AmendmentAction
        
        Private correctionTypeField As CorrectionType
        
        Private correctionTextField As String
        
        Private trackingNumberField As String
        
        Private initialFileNumberField As String
        
        Private initialFileDateField As String
        
        Private submitterRefField As String
        
        Private altNameDesignationField As AltNameDesignation
        
        Private altFilingTypeField As AltFilingType
        
        Private altFilingType1Field As AltFilingType1
        
        Private nameDesignationField As NameDesignation
        
        Private fileInRealEstateField As FileInRealEstate
        
        ''' <summary>
        ''' Stored directly instead of inside an attribute-plus-text class, so its element carries
        ''' only the value, with no extra text.
        ''' </summary>
        Private searchToReflectField As SearchToReflectValue
        
        Private miscInfoField As String
        
        Private currentNameField As CurrentName
        
        Private debtorsField() As DebtorName
        
        Private securedField() As UCCName
        
        Private assignorField As UCCName
        
        Private collateralField As Collateral
        
        Private collateralDesignationField As CollateralDesignationType
        
        Private authorizingPartyField As AuthorizingParty
        
        Private acknowledgementField As Acknowledgement
        
        ''' <summary>
        ''' Sequence number as text. It is never parsed here, so its format is whatever the caller
        ''' supplies.
        ''' </summary>
        Public Property SeqNumber() As String
            Get
                Return Me.seqNumberField
            End Get
            Set
                Me.seqNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is named after its type TransType. Nothing omits the TransType element.
        ''' </summary>
        Public Property TransType() As TransType
            Get
                Return Me.transTypeField
            End Get
            Set
                Me.transTypeField = value
            End Set
        End Property
        
        Public Property AmendmentType() As AmendmentType
            Get
                Return Me.amendmentTypeField
            End Get
            Set
                Me.amendmentTypeField = value
            End Set
        End Property
        
        Public Property AmendmentAction() As AmendmentAction
            Get
                Return Me.amendmentActionField
            End Get
            Set
                Me.amendmentActionField = value
            End Set
        End Property
        
        Public Property CorrectionType() As CorrectionType
            Get
                Return Me.correctionTypeField
            End Get
            Set
                Me.correctionTypeField = value
            End Set
        End Property
        
        Public Property CorrectionText() As String
            Get
                Return Me.correctionTextField
            End Get
            Set
                Me.correctionTextField = value
            End Set
        End Property
        
        Public Property TrackingNumber() As String
            Get
                Return Me.trackingNumberField
            End Get
            Set
                Me.trackingNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Initial file number and, below, initial file date are both Strings. InitialFileDate
        ''' keeps whatever date format the caller or the XML uses, with no parsing or check.
        ''' </summary>
        Public Property InitialFileNumber() As String
            Get
                Return Me.initialFileNumberField
            End Get
            Set
                Me.initialFileNumberField = value
            End Set
        End Property
        
        Public Property InitialFileDate() As String
            Get
                Return Me.initialFileDateField
            End Get
            Set
                Me.initialFileDateField = value
            End Set
        End Property
        
        Public Property SubmitterRef() As String
            Get
                Return Me.submitterRefField
            End Get
            Set
                Me.submitterRefField = value
            End Set
        End Property
        
        Public Property AltNameDesignation() As AltNameDesignation
            Get
                Return Me.altNameDesignationField
            End Get
            Set
                Me.altNameDesignationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AltFilingType and AltFilingType1 are different classes with different coded value types.
        ''' Each is written under its own element name, and either can be set without the other.
        ''' </summary>
        Public Property AltFilingType() As AltFilingType
            Get
                Return Me.altFilingTypeField
            End Get
            Set
                Me.altFilingTypeField = value
            End Set
        End Property
        
        Public Property AltFilingType1() As AltFilingType1
            Get
                Return Me.altFilingType1Field
            End Get
            Set
                Me.altFilingType1Field = value
            End Set
        End Property
        
        Public Property NameDesignation() As NameDesignation
            Get
                Return Me.nameDesignationField
            End Get
            Set
                Me.nameDesignationField = value
            End Set
        End Property
        
        Public Property FileInRealEstate() As FileInRealEstate
            Get
                Return Me.fileInRealEstateField
            End Get
            Set
                Me.fileInRealEstateField = value
            End Set
        End Property
        
        Public Property SearchToReflect() As SearchToReflectValue
            Get
                Return Me.searchToReflectField
            End Get
            Set
                Me.searchToReflectField = value
            End Set
        End Property
        
        Public Property MiscInfo() As String
            Get
                Return Me.miscInfoField
            End Get
            Set
                Me.miscInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Choice holder whose Item is either an IndividualName or a String organization name,
        ''' decided by the runtime type stored in it.
        ''' </summary>
        Public Property CurrentName() As CurrentName
            Get
                Return Me.currentNameField
            End Get
            Set
                Me.currentNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no XmlArrayItem attribute, each entry is written as a DebtorName element inside a
        ''' Debtors wrapper, so two debtors produce two DebtorName children. Nothing omits the
        ''' wrapper.
        ''' </summary>
        Public Property Debtors() As DebtorName()
            Get
                Return Me.debtorsField
            End Get
            Set
                Me.debtorsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Secured entries are written as SecuredName elements inside a Secured wrapper, each
        ''' holding one UCCName's Names. Assignor below is a single UCCName, not an array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SecuredName")>  _
        Public Property Secured() As UCCName()
            Get
                Return Me.securedField
            End Get
            Set
                Me.securedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single assignor name written as one Assignor element. Nothing omits it.
        ''' </summary>
        Public Property Assignor() As UCCName
            Get
                Return Me.assignorField
            End Get
            Set
                Me.assignorField = value
            End Set
        End Property
        
        Public Property Collateral() As Collateral
            Get
                Return Me.collateralField
            End Get
            Set
                Me.collateralField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Coded collateral designation kept beside the Collateral content. The two are set
        ''' independently.
        ''' </summary>
        Public Property CollateralDesignation() As CollateralDesignationType
            Get
                Return Me.collateralDesignationField
            End Get
            Set
                Me.collateralDesignationField = value
            End Set
        End Property
        
        Public Property AuthorizingParty() As AuthorizingParty
            Get
                Return Me.authorizingPartyField
            End Get
            Set
                Me.authorizingPartyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Record can carry its own Acknowledgement, of the same type that ResponseRecord uses.
        ''' Nothing omits the element.
        ''' </summary>
        Public Property Acknowledgement() As Acknowledgement
            Get
                Return Me.acknowledgementField
            End Get
            Set
                Me.acknowledgementField = value
            End Set
        End Property
    End Class
    
End Namespace
