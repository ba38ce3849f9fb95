' Carries the results of finished asynchronous web-service calls to event handlers, and defines
' the enumerations that the XML serializer maps to and from message values. Each completion class
' keeps the call's raw result array beside the error, cancellation flag and caller state held by
' AsyncCompletedEventArgs. Its Result property first rethrows any failure or cancellation and only
' then casts element 0 to the call's return type. The delegate types give each completion event
' its handler signature; the LogIn and LogOut handlers take the base arguments because those
' events expose no Result. The two namespaces hold parallel enum sets that are distinct types
' whose members differ in places, so matching them by underlying number can change meaning: value
' 7 is RealEstate in UCCB2B.AltFilingTypeValue but FoodSecurityAct in
' BulkFilingService.AltFilingTypeValue.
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
    ''' Wraps the outcome of a call whose return value is a string. DebuggerStepThrough makes the
    ''' debugger step over these members rather than into them, and DesignerCategory("code") makes
    ''' the designer open the class as code. The same three attributes and the same field,
    ''' constructor and Result layout repeat on every completion class below, so a change to one
    ''' pattern usually belongs in all seven.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitFilingXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's return values as received. Only index 0 is ever read, by Result. The
        ''' array reference is stored directly, so the caller's array and this field are the same
        ''' object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly; handlers only receive these
        ''' objects. The base class exposes exception, cancelled and userState as Error, Cancelled
        ''' and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor records the error and cancellation state that
            ' RaiseExceptionIfNecessary inspects each time Result is read.
            MyBase.New(exception, cancelled, userState)
            ' No check is made here, so an empty or Nothing array is only noticed when Result
            ' indexes element 0 and indexing throws.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException with Error as its inner exception when the
                ' call failed, and an InvalidOperationException when it was cancelled. Either way
                ' the result slot is never read for a call that did not complete normally.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String is a runtime conversion. An element that is Nothing
                ' comes back as Nothing, so handlers must allow for a Nothing Result even on
                ' success.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitFilingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a ResponseDocument. The array type is Object, so nothing
        ''' enforces that until Result casts it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Has the same shape as every other completion constructor, so one construction site can
        ''' build any of them from the same four values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing the state upward first matters because Error and Cancelled are read-only
            ' afterwards. They cannot be set later from this class.
            MyBase.New(exception, cancelled, userState)
            ' The field is assigned after the base call but before any handler can see the object.
            ' That means Result always finds either a real array or whatever the creator passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseDocument
            Get
                ' Guard first: reading Result on a failed or cancelled call throws here rather
                ' than returning a partial or default document.
                Me.RaiseExceptionIfNecessary
                ' Unlike the string results, this is a direct cast to ResponseDocument. An element
                ' of any other type makes it throw an InvalidCastException.
                Return CType(Me.results(0),ResponseDocument)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFilingXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the return values of a call whose result is a string. Element 0 is the only one
        ''' used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Every argument is stored without validation. A cancelled call can therefore pass results
        ''' as Nothing, and Result never reaches it because the guard throws first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState goes to the base class unchanged. This lets a handler match the completion
            ' to the request that started it when several calls are in flight.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference directly. Later writes to that array by its creator would
            ' be visible through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Result can be read several times; each read repeats this check. Reading it on a
                ' failed call throws on every read, not only the first.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String at run time. For a string element this returns the
                ' same string, and for Nothing it returns Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFilingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries this call's ResponseDocument. The array may hold more elements, but none
        ''' beyond index 0 is exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes exactly the four values the base class and the Result property need. No other
        ''' state is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The exception and cancellation state passed here decide whether Result throws or
            ' returns.
            MyBase.New(exception, cancelled, userState)
            ' The last step of construction. After it the object is not changed by this class
            ' again.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseDocument
            Get
                ' Checking Error and Cancelled before touching the array keeps a failed call from
                ' surfacing as an indexing or cast exception instead of the real cause.
                Me.RaiseExceptionIfNecessary
                ' The cast fails with an exception if element 0 holds something other than a
                ' ResponseDocument. A handler that wants the document should read Result inside
                ' its own error handling.
                Return CType(Me.results(0),ResponseDocument)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFilingByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array for the lookup that returns a ResponseDocument. Its shape matches the
        ''' other document-returning completions, so handlers for either can share code that reads
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend construction keeps handlers from creating these with arbitrary state. They only
        ''' consume what the raising code supplied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards to AsyncCompletedEventArgs, which owns Error, Cancelled and UserState for
            ' this object.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given. An empty array leads to an IndexOutOfRangeException on
            ' the first successful Result read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseDocument
            Get
                ' Throws instead of returning when the lookup failed or was cancelled. Checking
                ' e.Error and e.Cancelled before reading Result avoids the exception.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast straight to ResponseDocument. The array contents are not
                ' copied.
                Return CType(Me.results(0),ResponseDocument)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFilingXmlByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the single string result of the lookup. Element 0 is read and any other element is
        ''' ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The parameter names mirror the base class's arguments. Only results is kept here; the
        ''' rest is handed to the base constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor must be the first statement. It records the completion state
            ' that later guards read.
            MyBase.New(exception, cancelled, userState)
            ' Keeping the array instead of extracting element 0 here defers both the index and the
            ' conversion to the point where Result is read, after the failure check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' An exception from this guard describes the original failure. Its inner exception
                ' is the Error passed to the constructor.
                Me.RaiseExceptionIfNecessary
                ' The returned string is element 0 as converted by CType. No trimming, parsing or
                ' empty-string check is applied here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSessionIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 of this array becomes the string that Result returns for this call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly. A handler receives it already populated and cannot
        ''' replace the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the failure, cancellation flag and caller state. Result depends on them to
            ' decide whether to throw.
            MyBase.New(exception, cancelled, userState)
            ' No copy or validation: whatever array the creator passes is exactly what Result
            ' later reads.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without first checking Error gets an exception
                ' whenever the call failed, not a Nothing value.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String. For example, a results array holding one string
                ' gives that same string back, while an array whose first element is Nothing gives
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum AltFilingType1Value
        
        '''<remarks/>
        NOAltType
        
        '''<remarks/>
        AgLien
        
        '''<remarks/>
        NonUCCFiling
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum AltFilingTypeValue
        
        '''<remarks/>
        NOAltType
        
        '''<remarks/>
        UCC
        
        '''<remarks/>
        TransmittingUtility
        
        '''<remarks/>
        ManufacturedHome
        
        '''<remarks/>
        PublicFinance
        
        '''<remarks/>
        AgLien
        
        '''<remarks/>
        NonUCCFiling
        
        '''<remarks/>
        FoodSecurityAct
        
        '''<remarks/>
        FederalLien
        
        '''<remarks/>
        StateLien
        
        '''<remarks/>
        JudgementLien
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum AltNameDesignationValue
        
        '''<remarks/>
        NOAltName
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Lessee-Lessor")>  _
        LesseeLessor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Consignee-Consignor")>  _
        ConsigneeConsignor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bailee-Bailor")>  _
        BaileeBailor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Seller-Buyer")>  _
        SellerBuyer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Licensee-Licensor")>  _
        LicenseeLicensor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Benefactor")>  _
        BeneficiaryBenefactor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-Creditor")>  _
        DebtorCreditor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Trustee")>  _
        BeneficiaryTrustee
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-SecuredParty")>  _
        DebtorSecuredParty
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum AmendmentActionValue
        
        '''<remarks/>
        NOAction
        
        '''<remarks/>
        DebtorAdd
        
        '''<remarks/>
        DebtorChange
        
        '''<remarks/>
        DebtorDelete
        
        '''<remarks/>
        SecuredPartyAdd
        
        '''<remarks/>
        SecuredPartyChange
        
        '''<remarks/>
        SecuredPartyDelete
        
        '''<remarks/>
        CollateralAdd
        
        '''<remarks/>
        CollateralChange
        
        '''<remarks/>
        CollateralDelete
        
        '''<remarks/>
        CollateralRestate
        
        '''<remarks/>
        CollateralAssign
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum AmendmentTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        AmendmentCollateral
        
        '''<remarks/>
        AmendmentParties
        
        '''<remarks/>
        Assignment
        
        '''<remarks/>
        Continuation
        
        '''<remarks/>
        TerminationDebtor
        
        '''<remarks/>
        TerminationSecuredParty
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum CollateralDesignationTypeValue
        
        '''<remarks/>
        NODesignation
        
        '''<remarks/>
        PersonalRepresentative
        
        '''<remarks/>
        Trust
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum CorrectionTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        Inaccurate
        
        '''<remarks/>
        WrongfullyFiled
        
        '''<remarks/>
        FiledByPersonNotEntitled
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum DebtorAltCapacityValue
        
        '''<remarks/>
        NOAltCapacity
        
        '''<remarks/>
        Estate
        
        '''<remarks/>
        Trust
        
        '''<remarks/>
        Trustee
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum FileStatusValue
        
        '''<remarks/>
        NOStatus
        
        '''<remarks/>
        Accepted
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Accepted with Errors")>  _
        AcceptedwithErrors
        
        '''<remarks/>
        Rejected
        
        '''<remarks/>
        InProgress
        
        '''<remarks/>
        IDNotFound
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetFilingByIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFilingByIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetFilingCompletedEventHandler(ByVal sender As Object, ByVal e As GetFilingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetFilingXmlByIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFilingXmlByIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetFilingXmlCompletedEventHandler(ByVal sender As Object, ByVal e As GetFilingXmlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetSessionIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LogInCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LogOutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum MIMETypeValue
        
        '''<remarks/>
        Text
        
        '''<remarks/>
        PDF
        
        '''<remarks/>
        Word
        
        '''<remarks/>
        Excel
        
        '''<remarks/>
        DOCX
        
        '''<remarks/>
        XLSX
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum NameDesignationValue
        
        '''<remarks/>
        NOAltName
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Lessee-Lessor")>  _
        LesseeLessor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Consignee-Consignor")>  _
        ConsigneeConsignor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bailee-Bailor")>  _
        BaileeBailor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Seller-Buyer")>  _
        SellerBuyer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Licensee-Licensor")>  _
        LicenseeLicensor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Benefactor")>  _
        BeneficiaryBenefactor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-Creditor")>  _
        DebtorCreditor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Trustee")>  _
        BeneficiaryTrustee
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-SecuredParty")>  _
        DebtorSecuredParty
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum OrganizationalTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        Corporation
        
        '''<remarks/>
        ForeignAssociation
        
        '''<remarks/>
        GeneralPartnership
        
        '''<remarks/>
        LimitedLiabilityCompany
        
        '''<remarks/>
        LimitedLiabilityLimitedPartnership
        
        '''<remarks/>
        LimitedLiabilityPartnership
        
        '''<remarks/>
        LimitedPartnership
        
        '''<remarks/>
        RegisteredLimitedLiabilityLimitedPartnership
        
        '''<remarks/>
        SoleProprietorship
        
        '''<remarks/>
        UnincorporatedAssociation
        
        '''<remarks/>
        UnincorporatedNonprofitAssociation
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum RealEstateDesignationTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        Timber
        
        '''<remarks/>
        AsExtractedCollateral
        
        '''<remarks/>
        Fixture
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum ResponseStatusValue
        
        '''<remarks/>
        OK
        
        '''<remarks/>
        NoValue
        
        '''<remarks/>
        InvalidXML
        
        '''<remarks/>
        EmptyDocument
        
        '''<remarks/>
        InternalProcessingError
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum SearchToReflectValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("")>  _
        Item
        
        '''<remarks/>
        Debtor1
        
        '''<remarks/>
        Debtor2
        
        '''<remarks/>
        AllDebtors
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SubmitFilingCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitFilingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SubmitFilingXmlCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitFilingXmlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum TestChoiceValue
        
        '''<remarks/>
        No
        
        '''<remarks/>
        Yes
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://star.ixrano.com/ws_v1/")>  _
    Public Enum TransTypeValue
        
        '''<remarks/>
        Initial
        
        '''<remarks/>
        Amendment
        
        '''<remarks/>
        Correction
        
        '''<remarks/>
        InformationRequest
    End Enum
    
End Namespace

Namespace UCCB2B
    
    '''<remarks/>
    Public Enum AltFilingTypeValue
        
        '''<remarks/>
        NOAltType
        
        '''<remarks/>
        UCC
        
        '''<remarks/>
        TransmittingUtility
        
        '''<remarks/>
        ManufacturedHome
        
        '''<remarks/>
        PublicFinance
        
        '''<remarks/>
        AGLien
        
        '''<remarks/>
        NonUCC
        
        '''<remarks/>
        RealEstate
    End Enum
    
    '''<remarks/>
    Public Enum AltNameDesignationValue
        
        '''<remarks/>
        NOAltName
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Lessee-Lessor")>  _
        LesseeLessor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Consignee-Consignor")>  _
        ConsigneeConsignor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bailee-Bailor")>  _
        BaileeBailor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Seller-Buyer")>  _
        SellerBuyer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Licensee-Licensor")>  _
        LicenseeLicensor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Benefactor")>  _
        BeneficiaryBenefactor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-Creditor")>  _
        DebtorCreditor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Trustee")>  _
        BeneficiaryTrustee
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-SecuredParty")>  _
        DebtorSecuredParty
    End Enum
    
    '''<remarks/>
    Public Enum AmendmentActionValue
        
        '''<remarks/>
        NOAction
        
        '''<remarks/>
        DebtorAdd
        
        '''<remarks/>
        DebtorChange
        
        '''<remarks/>
        DebtorDelete
        
        '''<remarks/>
        SecuredPartyAdd
        
        '''<remarks/>
        SecuredPartyChange
        
        '''<remarks/>
        SecuredPartyDelete
        
        '''<remarks/>
        CollateralAdd
        
        '''<remarks/>
        CollateralChange
        
        '''<remarks/>
        CollateralDelete
        
        '''<remarks/>
        CollateralRestate
        
        '''<remarks/>
        CollateralAssign
    End Enum
    
    '''<remarks/>
    Public Enum AmendmentTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        AmendmentCollateral
        
        '''<remarks/>
        AmendmentParties
        
        '''<remarks/>
        Assignment
        
        '''<remarks/>
        Continuation
        
        '''<remarks/>
        TerminationDebtor
        
        '''<remarks/>
        TerminationSecuredParty
    End Enum
    
    '''<remarks/>
    Public Enum DebtorAltCapacityValue
        
        '''<remarks/>
        NOAltCapacity
        
        '''<remarks/>
        Estate
        
        '''<remarks/>
        Trust
        
        '''<remarks/>
        Trustee
    End Enum
    
    '''<remarks/>
    Public Enum FileStatusValue
        
        '''<remarks/>
        NOStatus
        
        '''<remarks/>
        Accepted
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Accepted with Errors")>  _
        AcceptedWithErrors
        
        '''<remarks/>
        Rejected
    End Enum
    
    '''<remarks/>
    Public Enum FilingTypeValue
        
        '''<remarks/>
        UCC
        
        '''<remarks/>
        ManufacturedHome
        
        '''<remarks/>
        TransmittingUtility
        
        '''<remarks/>
        RealEstate
    End Enum
    
    '''<remarks/>
    Public Enum MIMETypeValue
        
        '''<remarks/>
        Text
        
        '''<remarks/>
        PDF
        
        '''<remarks/>
        Word
        
        '''<remarks/>
        Excel
    End Enum
    
    '''<remarks/>
    Public Enum NameDesignationValue
        
        '''<remarks/>
        NOAltName
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Lessee-Lessor")>  _
        LesseeLessor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Consignee-Consignor")>  _
        ConsigneeConsignor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bailee-Bailor")>  _
        BaileeBailor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Seller-Buyer")>  _
        SellerBuyer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Licensee-Licensor")>  _
        LicenseeLicensor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Benefactor")>  _
        BeneficiaryBenefactor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-Creditor")>  _
        DebtorCreditor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beneficiary-Trustee")>  _
        BeneficiaryTrustee
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Debtor-SecuredParty")>  _
        DebtorSecuredParty
    End Enum
    
    '''<remarks/>
    Public Enum OrganizationalTypeValue
        
        '''<remarks/>
        NOType
        
        '''<remarks/>
        Corporation
        
        '''<remarks/>
        ForeignAssociation
        
        '''<remarks/>
        GeneralPartnership
        
        '''<remarks/>
        LimitedLiabilityCompany
        
        '''<remarks/>
        LimitedLiabilityLimitedPartnership
        
        '''<remarks/>
        LimitedLiabilityPartnership
        
        '''<remarks/>
        LimitedPartnership
        
        '''<remarks/>
        RegisteredLimitedLiabilityLimitedPartnership
        
        '''<remarks/>
        SoleProprietorship
        
        '''<remarks/>
        UnincorporatedAssociation
        
        '''<remarks/>
        UnincorporatedNonprofitAssociation
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute()>  _
    Public Enum ResponseStatusValue
        
        '''<remarks/>
        OK
        
        '''<remarks/>
        NoValue
        
        '''<remarks/>
        InvalidXML
        
        '''<remarks/>
        EmptyDocument
        
        '''<remarks/>
        InternalProcessingError
    End Enum
    
    '''<remarks/>
    Public Enum SearchToReflectValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("")>  _
        Blank
        
        '''<remarks/>
        Debtor1
        
        '''<remarks/>
        Debtor2
        
        '''<remarks/>
        AllDebtors
    End Enum
    
    '''<remarks/>
    Public Enum TestChoiceValue
        
        '''<remarks/>
        No
        
        '''<remarks/>
        Yes
    End Enum
    
    '''<remarks/>
    Public Enum TransTypeValue
        
        '''<remarks/>
        Initial
        
        '''<remarks/>
        Amendment
    End Enum
    
End Namespace
