' Maps the XML messages of a set of remote calls to classes and enums that XmlSerializer reads and
' writes. Each Svc_…Request class is a root element with an admin header (client credentials and
' context) and usually a request body. Each Svc_…Response class is a root element with a result
' status block and, for most calls, a response body. Shared types such as Id, Country, Address,
' Product and Item recur across messages, and the enums fix the allowed attribute and element
' text. Constructors pre-create children, so those children are written even when left empty.
' Order values fix element order, members equal to their DefaultValue are omitted, and …Specified
' flags govern optional values.
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema

Namespace Ellisphere
''' <summary>
''' Acts only as an enclosing scope: every message class and enum below is nested in it, so outside
''' code reaches them through this class name. The XML names never come from this class; they come
''' from the XmlRoot, XmlType, XmlElement and XmlAttribute settings on each nested type and member.
''' It has no members of its own.
''' </summary>
Public Class requestEllisphere

#Region "Report : méthode synchrone"
    ''' <summary>
    ''' Maps the &lt;reports&gt; root element. XmlType names the schema type Reports, so the .NET
    ''' name Reports1 never shows up in the XML. The only content is a flat run of &lt;report&gt;
    ''' children whose content is left untyped.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(TypeName:="Reports"),
    System.Xml.Serialization.XmlRootAttribute("reports", Namespace:="", IsNullable:=False)> _
    Public Class Reports1

        ''' <summary>
        ''' Backing list for report. It is never Nothing after construction unless a caller assigns
        ''' Nothing through the setter.
        ''' </summary>
        Private reportField As System.Collections.Generic.List(Of Object)

        ''' <summary>
        ''' Each list entry becomes one &lt;report&gt; sibling directly under &lt;reports&gt;, with
        ''' no wrapper element, and an empty list writes a bare &lt;reports/&gt;. Because entries
        ''' are typed Object, writing only succeeds for objects whose runtime type the serializer
        ''' can handle. On read, callers must test the runtime type of each entry before casting it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("report", Order:=0)> _
        Public Property report() As System.Collections.Generic.List(Of Object)
            Get
                Return Me.reportField
            End Get
            Set(value As System.Collections.Generic.List(Of Object))
                Me.reportField = value
            End Set
        End Property

        ''' <summary>
        ''' Creates the empty list so callers can Add report entries at once without a null check.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.reportField = New System.Collections.Generic.List(Of Object)()
        End Sub
    End Class
#End Region

#Region "Svc_StopMonitoring"
    ''' <summary>
    ''' Root &lt;svcStopMonitoringRequest&gt; message. Like every request class here, it carries the
    ''' admin header and the request body as child elements in that order, plus lang and version
    ''' attributes on the root. The body names the company by country and id, together with the
    ''' product concerned.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcStopMonitoringRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_StopMonitoringRequest

        ''' <summary>
        ''' Header holding client credentials and call context, always serialized as the first
        ''' child.
        ''' </summary>
        Private adminField As Admin

        ''' <summary>
        ''' Body of the call, serialized after admin.
        ''' </summary>
        Private requestField As Svc_StopMonitoringRequestRequest

        ''' <summary>
        ''' The language enum is shared by every request and response in this scope even though its
        ''' name ties it to one call. It offers only FR, EN and DE, so any other language cannot be
        ''' expressed on the root.
        ''' </summary>
        Private langField As Svc_AllowedCompaniesRequestLang

        ''' <summary>
        ''' Stays Nothing unless a caller sets it. XmlSerializer skips an attribute whose value is
        ''' Nothing, so the message then carries no version attribute at all.
        ''' </summary>
        Private versionField As String

        ''' <summary>
        ''' Pre-creates request and admin so callers can write through chains such as
        ''' admin.client.userId without null checks. The flip side is that both elements are always
        ''' written, even when nothing inside them was filled.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_StopMonitoringRequestRequest()
            Me.adminField = New Admin()
            ' Matches the DefaultValue on lang, so a freshly built request serializes without any
            ' lang attribute.
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        ''' <summary>
        ''' Order fixes admin as the first child and request as the second. XmlSerializer requires
        ''' that once one element member of a class carries an Order, every element member of that
        ''' class does too, so a new element added here also needs an Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing here drops the &lt;request&gt; element from the output instead of
        ''' writing an empty one, because the element is not marked nullable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_StopMonitoringRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_StopMonitoringRequestRequest)
                Me.requestField = value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue(FR) makes XmlSerializer omit lang whenever it equals FR; setting EN writes
        ''' lang="EN" on the root. The attribute only controls output, so the constructor is what
        ''' actually sets FR in memory.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text written as version="…" on the root element; nothing in this class fills it, so
        ''' its content is whatever the caller assigns.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcStopMonitoringResponse&gt;. The reply carries only a result status block and the
    ''' lang/version attributes, with no response body, so success or failure is read entirely from
    ''' result.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcStopMonitoringResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_StopMonitoringResponse

        ''' <summary>
        ''' Status block of the reply; see ErrorResponse for how its code must be read.
        ''' </summary>
        Private resultField As ErrorResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        ''' <summary>
        ''' Pre-creates result, so result is never Nothing after reading, even when the incoming XML
        ''' lacks a &lt;result&gt; element.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Because result is pre-created, a reply with no <result> element still gives a result
            ' whose code reads as OK while codeSpecified stays False. Callers therefore check
            ' codeSpecified rather than trusting code alone.
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        ''' <summary>
        ''' Sole child element of the reply.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' On read, an absent lang attribute leaves the FR set by the constructor, so FR here
        ''' cannot tell "the reply said FR" apart from "the reply said nothing".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Copied from the reply's root attribute when present, otherwise left Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Status block reused as result in every reply in this scope (and as the base of the
    ''' online-order result). The code attribute reports OK or ERR, and the child elements give
    ''' major and minor codes, their messages, then any number of additionalInfo lines, in that
    ''' order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class ErrorResponse

        ''' <summary>
        ''' The four code and message fields are plain strings with no defaults; each is Nothing
        ''' when its element was absent and is then skipped on write.
        ''' </summary>
        Private majorCodeField As String

        Private majorMessageField As String

        Private minorCodeField As String

        Private minorMessageField As String

        ''' <summary>
        ''' Free-text detail lines; on read, each &lt;additionalInfo&gt; element found adds one
        ''' entry.
        ''' </summary>
        Private additionalInfoField As System.Collections.Generic.List(Of String)

        ''' <summary>
        ''' Read together with codeFieldSpecified; on its own it cannot tell OK from absent.
        ''' </summary>
        Private codeField As ErrorResponseCode

        ''' <summary>
        ''' Records whether the code attribute was present on read, or whether it should be written.
        ''' </summary>
        Private codeFieldSpecified As Boolean

        ''' <summary>
        ''' Only the list is pre-created; the code, message and flag fields keep their language
        ''' defaults (Nothing, OK, False).
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.additionalInfoField = New System.Collections.Generic.List(Of String)()
        End Sub

        ''' <summary>
        ''' First of five ordered elements: majorCode, majorMessage, minorCode, minorMessage, then
        ''' the additionalInfo run.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property majorCode() As String
            Get
                Return Me.majorCodeField
            End Get
            Set(value As String)
                Me.majorCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property majorMessage() As String
            Get
                Return Me.majorMessageField
            End Get
            Set(value As String)
                Me.majorMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' The minor code refines the major one in position only; nothing here checks that the two
        ''' agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property minorCode() As String
            Get
                Return Me.minorCodeField
            End Get
            Set(value As String)
                Me.minorCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property minorMessage() As String
            Get
                Return Me.minorMessageField
            End Get
            Set(value As String)
                Me.minorMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' Each string becomes its own &lt;additionalInfo&gt; sibling after minorMessage, with no
        ''' wrapper. Two entries "a" and "b" give
        ''' &lt;additionalInfo&gt;a&lt;/additionalInfo&gt;&lt;additionalInfo&gt;b&lt;/additionalInfo&gt;,
        ''' and an empty list writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("additionalInfo", Order:=4)> _
        Public Property additionalInfo() As System.Collections.Generic.List(Of String)
            Get
                Return Me.additionalInfoField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.additionalInfoField = value
            End Set
        End Property

        ''' <summary>
        ''' OK is the first enum member (value 0), so a code never read or never set reports OK. A
        ''' reply carrying code="ERR" reads as ERR with codeSpecified True, while a reply without
        ''' the attribute reads as OK with codeSpecified False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property code() As ErrorResponseCode
            Get
                Return Me.codeField
            End Get
            Set(value As ErrorResponseCode)
                Me.codeField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this flag with code by name. On write, code is emitted only when the
        ''' flag is True; on read, the flag is set True when the attribute was present. Setting code
        ''' to ERR alone on an outgoing object therefore writes no code attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property codeSpecified() As Boolean
            Get
                Return Me.codeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.codeFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Header placed first in every request. client identifies the contract, user and password,
    ''' together with any private references, and context carries the application id and a date.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Admin

        Private clientField As Client

        Private contextField As Context

        ''' <summary>
        ''' Pre-creates both parts so callers can fill admin.client and admin.context directly. A
        ''' header built but never filled is still written as
        ''' &lt;admin&gt;&lt;client/&gt;&lt;context&gt;…&lt;/context&gt;&lt;/admin&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.contextField = New Context()
            Me.clientField = New Client()
        End Sub

        ''' <summary>
        ''' First child of &lt;admin&gt;, holding the caller identity.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property client() As Client
            Get
                Return Me.clientField
            End Get
            Set(value As Client)
                Me.clientField = value
            End Set
        End Property

        ''' <summary>
        ''' Second child of &lt;admin&gt;. Because context.date is a value type, this element always
        ''' carries a date even if the caller never set one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property context() As Context
            Get
                Return Me.contextField
            End Get
            Set(value As Context)
                Me.contextField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Caller identity: contractId, userPrefix, userId and password are written as separate child
    ''' elements in that order, followed by any privateReference elements. Fields left Nothing are
    ''' simply omitted.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Client

        ''' <summary>
        ''' Each of these four strings maps to one element of the same name, in declaration order.
        ''' </summary>
        Private contractIdField As String

        Private userPrefixField As String

        Private userIdField As String

        Private passwordField As String

        ''' <summary>
        ''' Optional caller-side references attached to the request.
        ''' </summary>
        Private privateReferenceField As System.Collections.Generic.List(Of PrivateReference)

        ''' <summary>
        ''' Pre-creates the reference list; the identity strings stay Nothing until the caller sets
        ''' them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.privateReferenceField = New System.Collections.Generic.List(Of PrivateReference)()
        End Sub

        ''' <summary>
        ''' Written as &lt;contractId&gt;; an unset value (Nothing) is left out rather than written
        ''' empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property contractId() As String
            Get
                Return Me.contractIdField
            End Get
            Set(value As String)
                Me.contractIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property userPrefix() As String
            Get
                Return Me.userPrefixField
            End Get
            Set(value As String)
                Me.userPrefixField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property userId() As String
            Get
                Return Me.userIdField
            End Get
            Set(value As String)
                Me.userIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as the fourth child element, after userId and before any privateReference
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set(value As String)
                Me.passwordField = value
            End Set
        End Property

        ''' <summary>
        ''' Each list entry becomes its own &lt;privateReference&gt; sibling after password, with no
        ''' wrapper. An empty list writes none, and an entry written with type=transaction and Value
        ''' "R1" gives &lt;privateReference type="transaction"&gt;R1&lt;/privateReference&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("privateReference", Order:=4)> _
        Public Property privateReference() As System.Collections.Generic.List(Of PrivateReference)
            Get
                Return Me.privateReferenceField
            End Get
            Set(value As System.Collections.Generic.List(Of PrivateReference))
                Me.privateReferenceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Caller reference with no XmlRoot, so it only ever appears as a child element, named by the
    ''' property that holds it. It has three attributes and the reference itself as element text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class PrivateReference

        ''' <summary>
        ''' Defaults to order through the constructor.
        ''' </summary>
        Private typeField As PrivateReferenceType

        Private listidField As String

        Private listnameField As String

        Private valueField As String

        ''' <summary>
        ''' Sets type to order to match the DefaultValue below, so a fresh reference writes no type
        ''' attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.typeField = PrivateReferenceType.order
        End Sub

        ''' <summary>
        ''' Omitted on write when equal to order; only transaction produces an explicit type
        ''' attribute. On read, an element without type keeps the constructor's order.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(PrivateReferenceType.order)> _
        Public Property type() As PrivateReferenceType
            Get
                Return Me.typeField
            End Get
            Set(value As PrivateReferenceType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' listid and listname are plain attributes written only when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property listid() As String
            Get
                Return Me.listidField
            End Get
            Set(value As String)
                Me.listidField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property listname() As String
            Get
                Return Me.listnameField
            End Get
            Set(value As String)
                Me.listnameField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlText puts this string between the element's tags instead of in a child element, so
        ''' the reference is the element's whole text content.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Call context inside the admin header: the application id element first, then the date
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Context

        ''' <summary>
        ''' Pre-created by the constructor so appId can be filled in place.
        ''' </summary>
        Private appIdField As ContextAppId

        ''' <summary>
        ''' Date is a value type, so this field always has a value. If never set it is Date.MinValue
        ''' and is written as 0001-01-01T00:00:00, since XmlSerializer renders Date as an
        ''' xs:dateTime string.
        ''' </summary>
        Private dateField As Date

        ''' <summary>
        ''' Only appId is created; date keeps Date.MinValue until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.appIdField = New ContextAppId()
        End Sub

        ''' <summary>
        ''' Written as &lt;appId version="…"&gt;text&lt;/appId&gt;, the first child of
        ''' &lt;context&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property appId() As ContextAppId
            Get
                Return Me.appIdField
            End Get
            Set(value As ContextAppId)
                Me.appIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets let the reserved word date serve as the property name; the XML element is
        ''' still named date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property [date]() As Date
            Get
                Return Me.dateField
            End Get
            Set(value As Date)
                Me.dateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Application identifier with a version attribute and the identifier as text; AnonymousType
    ''' keeps it from being a named schema type of its own. Setting version "2" and Value "X" gives
    ''' &lt;appId version="2"&gt;X&lt;/appId&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class ContextAppId

        Private versionField As String

        Private valueField As String

        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property

        ''' <summary>
        ''' Element text of &lt;appId&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the stop-monitoring request: country, id and product as child elements in that
    ''' order, naming which company's monitoring of which product is addressed.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_StopMonitoringRequestRequest

        ''' <summary>
        ''' The three parts are all pre-created by the constructor below.
        ''' </summary>
        Private countryField As Country

        Private idField As Id

        Private productField As Product

        ''' <summary>
        ''' Pre-creates all three children, so an unfilled body still writes &lt;country/&gt;, an
        ''' &lt;id&gt; element and &lt;product/&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.productField = New Product()
            Me.idField = New Id()
            Me.countryField = New Country()
        End Sub

        ''' <summary>
        ''' First child of the body; see Country for how code and text map.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Second child; its type attribute defaults to src and is omitted while it stays src.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        ''' <summary>
        ''' Third child; every Product attribute is optional, so only the attributes set by the
        ''' caller appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property product() As Product
            Get
                Return Me.productField
            End Get
            Set(value As Product)
                Me.productField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Country element with a code attribute and a name as text. Unlike the other types here, the
    ''' XML mapping sits on two public fields, while the properties are only pass-throughs that the
    ''' serializer ignores.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Country

        ''' <summary>
        ''' The serializer reads and writes this public field, not the code property. Setting code
        ''' "FR" and Value "France" gives &lt;country code="FR"&gt;France&lt;/country&gt;, and
        ''' EditorBrowsable Advanced hides the field from default IntelliSense lists.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute("code", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="string"),
        System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public __code As String

        ''' <summary>
        ''' Public field mapped to the element text; it must stay public, because the serializer
        ''' only maps public members.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="string"),
        System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public __Value As String

        ''' <summary>
        ''' XmlIgnore keeps this property out of the XML, so there is no second code attribute; it
        ''' only copies to and from __code.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property code() As String
            Get
                Dim retVal As String = Me.__code
                Return retVal
            End Get
            Set(value As String)
                Me.__code = value
            End Set
        End Property

        ''' <summary>
        ''' Same pass-through for the text content, backed by __Value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Value() As String
            Get
                Dim retVal As String = Me.__Value
                Return retVal
            End Get
            Set(value As String)
                Me.__Value = value
            End Set
        End Property

        Public Sub MakeSchemaCompliant()

        End Sub
    End Class

    ''' <summary>
    ''' Identifier element: a type attribute naming the kind of identifier, an optional idName
    ''' attribute, and the identifier itself as text. It is also the base of EntityID and
    ''' EntityDetailsID, which add an orderable attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Id

        ''' <summary>
        ''' Defaults to src through the constructor.
        ''' </summary>
        Private typeField As IdType

        Private idNameField As String

        Private valueField As String

        ''' <summary>
        ''' Sets type to src to match its DefaultValue, so a fresh Id writes no type attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.typeField = IdType.src
        End Sub

        ''' <summary>
        ''' Omitted on write while it equals src. Setting vat writes type="vat", and registerestb
        ''' writes type="register-estb" through the XmlEnum mapping on IdType.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(IdType.src)> _
        Public Property type() As IdType
            Get
                Return Me.typeField
            End Get
            Set(value As IdType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Optional extra attribute, written only when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property idName() As String
            Get
                Return Me.idNameField
            End Get
            Set(value As String)
                Me.idNameField = value
            End Set
        End Property

        ''' <summary>
        ''' The identifier string itself, placed as element text.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Product element described entirely by six optional attributes plus text. There is no
    ''' constructor and no default, so every attribute left Nothing is omitted and an unfilled
    ''' product writes as &lt;product/&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Product

        ''' <summary>
        ''' All six fields are plain strings; none is checked or constrained here.
        ''' </summary>
        Private rangeField As String

        Private versionField As String

        Private typeField As String

        Private codeField As String

        Private selfverField As String

        Private valueField As String

        ''' <summary>
        ''' Each of range, version, type, code and selfver maps to an attribute of the same name.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property range() As String
            Get
                Return Me.rangeField
            End Get
            Set(value As String)
                Me.rangeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set(value As String)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
            End Set
        End Property

        ''' <summary>
        ''' selfver is one more optional string attribute on &lt;product&gt;, written only when not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property selfver() As String
            Get
                Return Me.selfverField
            End Get
            Set(value As String)
                Me.selfverField = value
            End Set
        End Property

        ''' <summary>
        ''' Element text of &lt;product&gt;, after the attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_ConsultList"
    ''' <summary>
    ''' Root &lt;svcConsultListResponse&gt;: the result status block followed by the response body
    ''' with the total hit count and the listed companies.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcConsultListResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ConsultListResponse

        ''' <summary>
        ''' Status block; check its codeSpecified before relying on its code.
        ''' </summary>
        Private resultField As ErrorResponse

        ''' <summary>
        ''' Body with totalHits and the company entries.
        ''' </summary>
        Private responseField As Svc_ConsultListResponseResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        ''' <summary>
        ''' Pre-creates response and result, so neither is Nothing after reading even if the reply
        ''' omitted them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.responseField = New Svc_ConsultListResponseResponse()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        ''' <summary>
        ''' First child element of the reply.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' Second child element; stays the empty pre-created object when the reply had no
        ''' &lt;response&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Svc_ConsultListResponseResponse
            Get
                Return Me.responseField
            End Get
            Set(value As Svc_ConsultListResponseResponse)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the list consultation reply: a total hit count, then one &lt;company&gt; element per
    ''' listed company.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListResponseResponse

        ''' <summary>
        ''' Kept as a string because the schema type nonNegativeInteger has no fixed .NET width.
        ''' Callers convert it themselves, so "120" becomes 120 through Long.Parse, and it is
        ''' Nothing when the element was absent.
        ''' </summary>
        Private totalHitsField As String

        ''' <summary>
        ''' Listed companies in reply order.
        ''' </summary>
        Private companyField As System.Collections.Generic.List(Of Svc_ConsultListResponseResponseCompany)

        ''' <summary>
        ''' Pre-creates the company list so callers can loop over it without a null check, even when
        ''' the reply held no company.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.companyField = New System.Collections.Generic.List(Of Svc_ConsultListResponseResponseCompany)()
        End Sub

        ''' <summary>
        ''' DataType records the schema type for the serializer while the value stays text. It
        ''' precedes the company run in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=0)> _
        Public Property totalHits() As String
            Get
                Return Me.totalHitsField
            End Get
            Set(value As String)
                Me.totalHitsField = value
            End Set
        End Property

        ''' <summary>
        ''' Each entry is one &lt;company&gt; sibling after totalHits, with no wrapper element; a
        ''' reply with three companies fills three entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("company", Order:=1)> _
        Public Property company() As System.Collections.Generic.List(Of Svc_ConsultListResponseResponseCompany)
            Get
                Return Me.companyField
            End Get
            Set(value As System.Collections.Generic.List(Of Svc_ConsultListResponseResponseCompany))
                Me.companyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One listed company: identifier, name, address, score, the caller's references, credit limit
    ''' and two credit opinions, monitoring details and the user lists it belongs to, as ten child
    ''' elements ordered 0 to 9.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListResponseResponseCompany

        Private idField As Id

        Private nameField As String

        Private addressField As Address

        Private scoreField As Svc_ConsultListResponseResponseCompanyScore

        ''' <summary>
        ''' Several references may be attached to one company.
        ''' </summary>
        Private myReferenceField As System.Collections.Generic.List(Of String)

        ''' <summary>
        ''' The three credit values share the Item shape (format, currency code, currency unit and
        ''' text value).
        ''' </summary>
        Private myCreditLimitField As Item

        Private requestedCreditOpinionField As Item

        Private recommendedCreditOpinionField As Item

        Private monitoringField As Svc_ConsultListResponseResponseCompanyMonitoring

        ''' <summary>
        ''' The lists this company appears in.
        ''' </summary>
        Private userListField As System.Collections.Generic.List(Of UserListIdentifier)

        ''' <summary>
        ''' Pre-creates every child and list. Assignment order here is irrelevant to the XML, which
        ''' follows the Order values on the properties (id first, userList last).
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.userListField = New System.Collections.Generic.List(Of UserListIdentifier)()
            Me.monitoringField = New Svc_ConsultListResponseResponseCompanyMonitoring()
            Me.recommendedCreditOpinionField = New Item()
            Me.requestedCreditOpinionField = New Item()
            Me.myCreditLimitField = New Item()
            Me.myReferenceField = New System.Collections.Generic.List(Of String)()
            Me.scoreField = New Svc_ConsultListResponseResponseCompanyScore()
            Me.addressField = New Address()
            Me.idField = New Id()
        End Sub

        ''' <summary>
        ''' Order 0: identifier of the listed company.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set(value As Address)
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property score() As Svc_ConsultListResponseResponseCompanyScore
            Get
                Return Me.scoreField
            End Get
            Set(value As Svc_ConsultListResponseResponseCompanyScore)
                Me.scoreField = value
            End Set
        End Property

        ''' <summary>
        ''' Each reference string becomes its own &lt;myReference&gt; sibling; an empty list writes
        ''' none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("myReference", Order:=4)> _
        Public Property myReference() As System.Collections.Generic.List(Of String)
            Get
                Return Me.myReferenceField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.myReferenceField = value
            End Set
        End Property

        ''' <summary>
        ''' Orders 5 to 7 are three Item values; an Item's format attribute is omitted while it is
        ''' text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property myCreditLimit() As Item
            Get
                Return Me.myCreditLimitField
            End Get
            Set(value As Item)
                Me.myCreditLimitField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property requestedCreditOpinion() As Item
            Get
                Return Me.requestedCreditOpinionField
            End Get
            Set(value As Item)
                Me.requestedCreditOpinionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property recommendedCreditOpinion() As Item
            Get
                Return Me.recommendedCreditOpinionField
            End Get
            Set(value As Item)
                Me.recommendedCreditOpinionField = value
            End Set
        End Property

        ''' <summary>
        ''' Monitoring details for this company: products, deadline, remaining days, a private
        ''' reference and a renewal flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property monitoring() As Svc_ConsultListResponseResponseCompanyMonitoring
            Get
                Return Me.monitoringField
            End Get
            Set(value As Svc_ConsultListResponseResponseCompanyMonitoring)
                Me.monitoringField = value
            End Set
        End Property

        ''' <summary>
        ''' Each entry is a separate &lt;userList&gt; sibling at the end of the company element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("userList", Order:=9)> _
        Public Property userList() As System.Collections.Generic.List(Of UserListIdentifier)
            Get
                Return Me.userListField
            End Get
            Set(value As System.Collections.Generic.List(Of UserListIdentifier))
                Me.userListField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Postal address: country, subdivisions, city name, city codes, location details, PO box and
    ''' free address lines as ordered elements, with type, lang and former as attributes. It is used
    ''' both in replies and as a search criterion.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Address

        Private countryField As Country

        ''' <summary>
        ''' Region-level parts of the address; several may be present.
        ''' </summary>
        Private countrySubdivisionField As System.Collections.Generic.List(Of CountrySubdivision)

        Private cityNameField As String

        ''' <summary>
        ''' Several codes may be attached to one city.
        ''' </summary>
        Private cityCodeField As System.Collections.Generic.List(Of CityCode)

        Private locationDetailsField As LocationDetails

        Private poBoxField As String

        ''' <summary>
        ''' Free address lines in reading order.
        ''' </summary>
        Private addressLineField As System.Collections.Generic.List(Of AddressAddressLine)

        ''' <summary>
        ''' Kind of address; only meaningful when typeFieldSpecified is True.
        ''' </summary>
        Private typeField As AddressType

        ''' <summary>
        ''' Controls whether the type attribute is written, and reports whether it was read.
        ''' </summary>
        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' Plain string attribute, unrelated to the root-level lang enum.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Marks an address as former; defaults to False.
        ''' </summary>
        Private formerField As Boolean

        ''' <summary>
        ''' Pre-creates country, location details and the three lists. As a result, an Address
        ''' written from a fresh object carries empty &lt;country/&gt; and &lt;locationDetails/&gt;
        ''' elements, even in a search request that only meant to set a city name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.addressLineField = New System.Collections.Generic.List(Of AddressAddressLine)()
            Me.locationDetailsField = New LocationDetails()
            Me.cityCodeField = New System.Collections.Generic.List(Of CityCode)()
            Me.countrySubdivisionField = New System.Collections.Generic.List(Of CountrySubdivision)()
            Me.countryField = New Country()
            ' Matches the DefaultValue(False) on former, so a fresh address writes no former
            ' attribute.
            Me.formerField = False
        End Sub

        ''' <summary>
        ''' Order 0; comes before any subdivision.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Each subdivision is its own &lt;countrySubdivision&gt; sibling, written between country
        ''' and cityName.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("countrySubdivision", Order:=1)> _
        Public Property countrySubdivision() As System.Collections.Generic.List(Of CountrySubdivision)
            Get
                Return Me.countrySubdivisionField
            End Get
            Set(value As System.Collections.Generic.List(Of CountrySubdivision))
                Me.countrySubdivisionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property cityName() As String
            Get
                Return Me.cityNameField
            End Get
            Set(value As String)
                Me.cityNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Each code is its own &lt;cityCode&gt; sibling, written after cityName.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("cityCode", Order:=3)> _
        Public Property cityCode() As System.Collections.Generic.List(Of CityCode)
            Get
                Return Me.cityCodeField
            End Get
            Set(value As System.Collections.Generic.List(Of CityCode))
                Me.cityCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property locationDetails() As LocationDetails
            Get
                Return Me.locationDetailsField
            End Get
            Set(value As LocationDetails)
                Me.locationDetailsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property poBox() As String
            Get
                Return Me.poBoxField
            End Get
            Set(value As String)
                Me.poBoxField = value
            End Set
        End Property

        ''' <summary>
        ''' Each line is its own &lt;addressLine&gt; element holding only text, written last among
        ''' the children.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("addressLine", Order:=6)> _
        Public Property addressLine() As System.Collections.Generic.List(Of AddressAddressLine)
            Get
                Return Me.addressLineField
            End Get
            Set(value As System.Collections.Generic.List(Of AddressAddressLine))
                Me.addressLineField = value
            End Set
        End Property

        ''' <summary>
        ''' registered is the first enum member, so when the attribute was absent this reads as
        ''' registered with typeSpecified False. Callers test typeSpecified before trusting it.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As AddressType
            Get
                Return Me.typeField
            End Get
            Set(value As AddressType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set True alongside type on outgoing addresses, otherwise no type attribute is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written only when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while False, so only former="true" ever appears in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property former() As Boolean
            Get
                Return Me.formerField
            End Get
            Set(value As Boolean)
                Me.formerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Region-level address part: type, code and localname attributes with the subdivision name as
    ''' text. There is no constructor, so type starts at state with typeSpecified False.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class CountrySubdivision

        ''' <summary>
        ''' Meaningful only when typeFieldSpecified is True.
        ''' </summary>
        Private typeField As CountrySubdivisionType

        Private typeFieldSpecified As Boolean

        Private codeField As String

        Private localnameField As String

        Private valueField As String

        ''' <summary>
        ''' Written only when typeSpecified is True; on read, an absent attribute leaves state.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As CountrySubdivisionType
            Get
                Return Me.typeField
            End Get
            Set(value As CountrySubdivisionType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with type by name, following the serializer's …Specified convention.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property localname() As String
            Get
                Return Me.localnameField
            End Get
            Set(value As String)
                Me.localnameField = value
            End Set
        End Property

        ''' <summary>
        ''' Subdivision name as element text.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' City code as element text, with a type attribute saying whether it is a postal code or a
    ''' city code.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class CityCode

        Private typeField As CityCodeType

        Private typeFieldSpecified As Boolean

        Private valueField As String

        ''' <summary>
        ''' postalcode is the first member, so an unread type reads as postalcode; check
        ''' typeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As CityCodeType
            Get
                Return Me.typeField
            End Get
            Set(value As CityCodeType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be True for the type attribute to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The code itself; kept as a string so leading zeros and letters survive.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Detailed location inside an address: number and letter ranges, an untyped location type,
    ''' then any number of codification entries, as six ordered elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class LocationDetails

        ''' <summary>
        ''' Street number and letter bounds, all kept as strings and each written only when not
        ''' Nothing.
        ''' </summary>
        Private numberFromField As String

        Private letterFromField As String

        Private numberToField As String

        Private letterToField As String

        ''' <summary>
        ''' Untyped content; see locationType.
        ''' </summary>
        Private locationTypeField As Object

        Private codificationField As System.Collections.Generic.List(Of LocationDetailsCodification)

        ''' <summary>
        ''' Pre-creates the codification list only; the string and object fields stay Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.codificationField = New System.Collections.Generic.List(Of LocationDetailsCodification)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property numberFrom() As String
            Get
                Return Me.numberFromField
            End Get
            Set(value As String)
                Me.numberFromField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property letterFrom() As String
            Get
                Return Me.letterFromField
            End Get
            Set(value As String)
                Me.letterFromField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property numberTo() As String
            Get
                Return Me.numberToField
            End Get
            Set(value As String)
                Me.numberToField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property letterTo() As String
            Get
                Return Me.letterToField
            End Get
            Set(value As String)
                Me.letterToField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed Object, so the serializer does not map it to a class from this scope. On read,
        ''' callers inspect the runtime type of whatever it holds, and on write only values the
        ''' serializer can handle may be assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property locationType() As Object
            Get
                Return Me.locationTypeField
            End Get
            Set(value As Object)
                Me.locationTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Each entry is its own &lt;codification label="…"&gt;text&lt;/codification&gt; sibling,
        ''' written last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codification", Order:=5)> _
        Public Property codification() As System.Collections.Generic.List(Of LocationDetailsCodification)
            Get
                Return Me.codificationField
            End Get
            Set(value As System.Collections.Generic.List(Of LocationDetailsCodification))
                Me.codificationField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Labelled code: a label attribute with the code as text; AnonymousType keeps it out of the
    ''' schema as a named type.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class LocationDetailsCodification

        Private labelField As String

        Private valueField As String

        ''' <summary>
        ''' Written only when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property label() As String
            Get
                Return Me.labelField
            End Get
            Set(value As String)
                Me.labelField = value
            End Set
        End Property

        ''' <summary>
        ''' The coded value as element text.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One free-text address line, written as the whole text content of an &lt;addressLine&gt;
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class AddressAddressLine

        Private valueField As String

        ''' <summary>
        ''' Setting "12 rue X" gives &lt;addressLine&gt;12 rue X&lt;/addressLine&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Company score with its scale as an attribute and the score itself as text, both kept as
    ''' strings. A reply of &lt;score scale="10"&gt;7&lt;/score&gt; gives scale "10" and Value "7".
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListResponseResponseCompanyScore

        Private scaleField As String

        Private valueField As String

        ''' <summary>
        ''' positiveInteger is recorded as the schema type only; callers parse the string when they
        ''' need a number.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
        Public Property scale() As String
            Get
                Return Me.scaleField
            End Get
            Set(value As String)
                Me.scaleField = value
            End Set
        End Property

        ''' <summary>
        ''' The score text, left unparsed.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Value with formatting hints: a format attribute, an optional currency code and currency
    ''' unit, and the value itself as text. It is reused for credit limits, credit opinions and
    ''' requested credit.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Item

        ''' <summary>
        ''' Defaults to text through the constructor.
        ''' </summary>
        Private formatField As ItemFormat

        Private currencyCodeField As String

        ''' <summary>
        ''' Integer value type, so it needs currencyUnitFieldSpecified to say whether it is present.
        ''' </summary>
        Private currencyUnitField As Integer

        Private currencyUnitFieldSpecified As Boolean

        Private valueField As String

        ''' <summary>
        ''' Sets format to text to match its DefaultValue, so a fresh Item writes no format
        ''' attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.formatField = ItemFormat.text
        End Sub

        ''' <summary>
        ''' Omitted while text. With format currency, currencyCode "EUR", currencyUnit 1000
        ''' (Specified True) and Value "50", the element is written as &lt;…  format="currency"
        ''' currencyCode="EUR" currencyUnit="1000"&gt;50&lt;/…&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(ItemFormat.text)> _
        Public Property format() As ItemFormat
            Get
                Return Me.formatField
            End Get
            Set(value As ItemFormat)
                Me.formatField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property currencyCode() As String
            Get
                Return Me.currencyCodeField
            End Get
            Set(value As String)
                Me.currencyCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Without currencyUnitSpecified True, this value is never written, even when non-zero.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property currencyUnit() As Integer
            Get
                Return Me.currencyUnitField
            End Get
            Set(value As Integer)
                Me.currencyUnitField = value
            End Set
        End Property

        ''' <summary>
        ''' Set True on read when the currencyUnit attribute was present; a reply without it leaves
        ''' currencyUnit at 0 with this flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property currencyUnitSpecified() As Boolean
            Get
                Return Me.currencyUnitFieldSpecified
            End Get
            Set(value As Boolean)
                Me.currencyUnitFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The value as text; numeric formatting is left to callers.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Monitoring details of a listed company: products (repeated), deadline and remaining days as
    ''' elements, a private reference, then a renewal attribute that is optional through its
    ''' Specified flag.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListResponseResponseCompanyMonitoring

        ''' <summary>
        ''' Products under monitoring; several may be listed.
        ''' </summary>
        Private productField As System.Collections.Generic.List(Of Product)

        ''' <summary>
        ''' Kept as a string; no date parsing happens here.
        ''' </summary>
        Private deadlineField As String

        ''' <summary>
        ''' Text form of a nonNegativeInteger; parse before doing arithmetic.
        ''' </summary>
        Private remainingDaysField As String

        Private privateReferenceField As PrivateReference

        ''' <summary>
        ''' Boolean value type, so its presence is tracked by renewalFieldSpecified.
        ''' </summary>
        Private renewalField As Boolean

        Private renewalFieldSpecified As Boolean

        ''' <summary>
        ''' Pre-creates the private reference and product list. An outgoing monitoring element
        ''' therefore always contains a &lt;privateReference/&gt;, empty unless filled.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.privateReferenceField = New PrivateReference()
            Me.productField = New System.Collections.Generic.List(Of Product)()
        End Sub

        ''' <summary>
        ''' Each product is its own &lt;product&gt; sibling, written first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("product", Order:=0)> _
        Public Property product() As System.Collections.Generic.List(Of Product)
            Get
                Return Me.productField
            End Get
            Set(value As System.Collections.Generic.List(Of Product))
                Me.productField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property deadline() As String
            Get
                Return Me.deadlineField
            End Get
            Set(value As String)
                Me.deadlineField = value
            End Set
        End Property

        ''' <summary>
        ''' Stays text; "30" must be converted by the caller before comparing with a number of days.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)> _
        Public Property remainingDays() As String
            Get
                Return Me.remainingDaysField
            End Get
            Set(value As String)
                Me.remainingDaysField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property privateReference() As PrivateReference
            Get
                Return Me.privateReferenceField
            End Get
            Set(value As PrivateReference)
                Me.privateReferenceField = value
            End Set
        End Property

        ''' <summary>
        ''' Only written when renewalSpecified is True; a reply without the attribute reads as False
        ''' with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property renewal() As Boolean
            Get
                Return Me.renewalField
            End Get
            Set(value As Boolean)
                Me.renewalField = value
            End Set
        End Property

        ''' <summary>
        ''' Distinguishes an explicit renewal="false" (flag True) from an absent attribute (flag
        ''' False).
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property renewalSpecified() As Boolean
            Get
                Return Me.renewalFieldSpecified
            End Get
            Set(value As Boolean)
                Me.renewalFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifier of a user list: type, id and contract attributes with a name or label as text. It
    ''' is used in list requests, list replies and company entries.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class UserListIdentifier

        ''' <summary>
        ''' Meaningful only when typeFieldSpecified is True.
        ''' </summary>
        Private typeField As CompaniesListType

        Private typeFieldSpecified As Boolean

        Private idField As String

        Private contractField As String

        Private valueField As String

        ''' <summary>
        ''' customized is the first member, so an unread type reads as customized; check
        ''' typeSpecified. centralizedmonitoring is written as "centralized-monitoring".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As CompaniesListType
            Get
                Return Me.typeField
            End Get
            Set(value As CompaniesListType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be True for the type attribute to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property contract() As String
            Get
                Return Me.contractField
            End Get
            Set(value As String)
                Me.contractField = value
            End Set
        End Property

        ''' <summary>
        ''' Element text of the list identifier.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Paging attributes for list consultation, both kept as positiveInteger text. There is no
    ''' constructor, so an unfilled Page writes as &lt;page/&gt; with no attributes.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Page

        Private numberField As String

        Private sizeField As String

        ''' <summary>
        ''' Page number as text, e.g. "2"; omitted while Nothing. Whether numbering starts at 1 is
        ''' not decided here.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set(value As String)
                Me.numberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
        Public Property size() As String
            Get
                Return Me.sizeField
            End Get
            Set(value As String)
                Me.sizeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One sort instruction, written as &lt;sort field="…" order="…"/&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class SortField

        Private fieldField As String

        Private orderField As SortFieldOrder

        ''' <summary>
        ''' Sets ascending order to match the DefaultValue, so only descending sorts write an order
        ''' attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.orderField = SortFieldOrder.asc
        End Sub

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property field() As String
            Get
                Return Me.fieldField
            End Get
            Set(value As String)
                Me.fieldField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while asc; setting desc writes order="desc".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(SortFieldOrder.asc)> _
        Public Property order() As SortFieldOrder
            Get
                Return Me.orderField
            End Get
            Set(value As SortFieldOrder)
                Me.orderField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcConsultListRequest&gt;: admin header, then a body with list criteria, sort
    ''' instructions and paging.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcConsultListRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ConsultListRequest

        Private adminField As Admin

        Private requestField As Svc_ConsultListRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_ConsultListRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_ConsultListRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_ConsultListRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the list consultation: listCriteria, any number of sort elements, then page.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListRequestRequest

        Private listCriteriaField As Svc_ConsultListRequestRequestListCriteria

        Private sortListField As System.Collections.Generic.List(Of SortField)

        Private pageField As Page

        ''' <summary>
        ''' Pre-creates all three parts, so an unfilled body still writes &lt;listCriteria/&gt; and
        ''' &lt;page/&gt;; the empty sort list writes nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.pageField = New Page()
            Me.sortListField = New System.Collections.Generic.List(Of SortField)()
            Me.listCriteriaField = New Svc_ConsultListRequestRequestListCriteria()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property listCriteria() As Svc_ConsultListRequestRequestListCriteria
            Get
                Return Me.listCriteriaField
            End Get
            Set(value As Svc_ConsultListRequestRequestListCriteria)
                Me.listCriteriaField = value
            End Set
        End Property

        ''' <summary>
        ''' The property is named sort while its backing field is sortListField. Each SortField
        ''' becomes its own &lt;sort&gt; sibling in list order, e.g. two entries give &lt;sort
        ''' field="a"/&gt;&lt;sort field="b" order="desc"/&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("sort", Order:=1)> _
        Public Property sort() As System.Collections.Generic.List(Of SortField)
            Get
                Return Me.sortListField
            End Get
            Set(value As System.Collections.Generic.List(Of SortField))
                Me.sortListField = value
            End Set
        End Property

        ''' <summary>
        ''' Written last; an untouched Page writes as an empty &lt;page/&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property page() As Page
            Get
                Return Me.pageField
            End Get
            Set(value As Page)
                Me.pageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Criteria of a list consultation: the user lists to read as repeated elements, with an
    ''' optional type attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ConsultListRequestRequestListCriteria

        Private userListField As System.Collections.Generic.List(Of UserListIdentifier)

        Private typeField As CompaniesListType

        Private typeFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
            Me.userListField = New System.Collections.Generic.List(Of UserListIdentifier)()
        End Sub

        ''' <summary>
        ''' Each identifier becomes its own &lt;userList&gt; sibling inside &lt;listCriteria&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("userList", Order:=0)> _
        Public Property userList() As System.Collections.Generic.List(Of UserListIdentifier)
            Get
                Return Me.userListField
            End Get
            Set(value As System.Collections.Generic.List(Of UserListIdentifier))
                Me.userListField = value
            End Set
        End Property

        ''' <summary>
        ''' Written only when typeSpecified is True; otherwise no type attribute appears on
        ''' &lt;listCriteria&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As CompaniesListType
            Get
                Return Me.typeField
            End Get
            Set(value As CompaniesListType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_ManageUserList"
    ''' <summary>
    ''' Root &lt;svcManageUserListResponse&gt;: only a result status block, no response body.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcManageUserListResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ManageUserListResponse

        Private resultField As ErrorResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Caller data attached to a company when managing a list: a single reference string and a
    ''' credit limit. The class name is kept as it stands.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class PersonnalData

        ''' <summary>
        ''' A single string here, whereas the consultation reply carries a list of myReference
        ''' values.
        ''' </summary>
        Private myReferenceField As String

        Private myCreditLimitField As Item

        ''' <summary>
        ''' Pre-creates the credit limit, so an outgoing personnalData always contains a
        ''' &lt;myCreditLimit/&gt; element.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.myCreditLimitField = New Item()
        End Sub

        ''' <summary>
        ''' Order 0, before myCreditLimit.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property myReference() As String
            Get
                Return Me.myReferenceField
            End Get
            Set(value As String)
                Me.myReferenceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property myCreditLimit() As Item
            Get
                Return Me.myCreditLimitField
            End Get
            Set(value As Item)
                Me.myCreditLimitField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcManageUserListRequest&gt;: admin header, then a body naming the list, the
    ''' action, the company and the caller data.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcManageUserListRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ManageUserListRequest

        Private adminField As Admin

        Private requestField As Svc_ManageUserListRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_ManageUserListRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_ManageUserListRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_ManageUserListRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of a list management call: userList, action, country, id and personnalData, in that
    ''' order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ManageUserListRequestRequest

        ''' <summary>
        ''' A single list identifier here, unlike the repeated userList elements elsewhere.
        ''' </summary>
        Private userListField As UserListIdentifier

        Private actionField As Svc_ManageUserListRequestRequestAction

        Private countryField As Country

        Private idField As Id

        Private personnalDataField As PersonnalData

        ''' <summary>
        ''' Pre-creates all five parts. The action is therefore always written, and stays an empty
        ''' &lt;action/&gt; until its type and typeSpecified are set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.personnalDataField = New PersonnalData()
            Me.idField = New Id()
            Me.countryField = New Country()
            Me.actionField = New Svc_ManageUserListRequestRequestAction()
            Me.userListField = New UserListIdentifier()
        End Sub

        ''' <summary>
        ''' Order 0: which list the action applies to.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property userList() As UserListIdentifier
            Get
                Return Me.userListField
            End Get
            Set(value As UserListIdentifier)
                Me.userListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property action() As Svc_ManageUserListRequestRequestAction
            Get
                Return Me.actionField
            End Get
            Set(value As Svc_ManageUserListRequestRequestAction)
                Me.actionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property personnalData() As PersonnalData
            Get
                Return Me.personnalDataField
            End Get
            Set(value As PersonnalData)
                Me.personnalDataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Action to perform on a list, carried only as a type attribute. There is no constructor, so
    ''' type starts at add with typeSpecified False.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ManageUserListRequestRequestAction

        Private typeField As Svc_ManageUserListRequestRequestActionType

        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' add is the first enum member, so an unset action reads as add. It is written only with
        ''' typeSpecified True; delete with the flag set gives &lt;action type="delete"/&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As Svc_ManageUserListRequestRequestActionType
            Get
                Return Me.typeField
            End Get
            Set(value As Svc_ManageUserListRequestRequestActionType)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaving this False writes an &lt;action/&gt; element with no attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_ListUserList"
    ''' <summary>
    ''' Root &lt;svcListUserListResponse&gt;: the result status block and a wrapped list of user
    ''' list identifiers.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListUserListResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListUserListResponse

        Private resultField As ErrorResponse

        ''' <summary>
        ''' One entry per user list returned.
        ''' </summary>
        Private responseField As System.Collections.Generic.List(Of UserListIdentifier)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        ''' <summary>
        ''' Pre-creates the list, so a reply without a &lt;response&gt; element still gives an
        ''' empty, non-Nothing list.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of UserListIdentifier)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlArray wraps the entries in one &lt;response&gt; element, and XmlArrayItem names each
        ''' entry userList, giving &lt;response&gt;&lt;userList …/&gt;&lt;userList
        ''' …/&gt;&lt;/response&gt;. An empty list on write still produces an empty
        ''' &lt;response/&gt; wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("userList", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of UserListIdentifier)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of UserListIdentifier))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcListUserListRequest&gt;: only the admin header and root attributes, with no
    ''' request body.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListUserListRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListUserListRequest

        Private adminField As Admin

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        ''' <summary>
        ''' Only admin and lang are initialized, since there is no body to create.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_Search, Svc_SearchByName, Svc_SearchByManager, Svc_SearchById"
    ''' <summary>
    ''' Root &lt;svcSearchRequest&gt;: admin header, then a body with search criteria and search
    ''' options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcSearchRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_SearchRequest

        Private adminField As Admin

        Private requestField As Svc_SearchRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_SearchRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_SearchRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_SearchRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the general search: searchCriteria first, then searchOptions.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchRequestRequest

        Private searchCriteriaField As Svc_SearchRequestRequestSearchCriteria

        Private searchOptionsField As SearchOptions

        ''' <summary>
        ''' Pre-creates both parts, so options are always written; a default SearchOptions writes as
        ''' an empty &lt;searchOptions/&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.searchOptionsField = New SearchOptions()
            Me.searchCriteriaField = New Svc_SearchRequestRequestSearchCriteria()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property searchCriteria() As Svc_SearchRequestRequestSearchCriteria
            Get
                Return Me.searchCriteriaField
            End Get
            Set(value As Svc_SearchRequestRequestSearchCriteria)
                Me.searchCriteriaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property searchOptions() As SearchOptions
            Get
                Return Me.searchOptionsField
            End Get
            Set(value As SearchOptions)
                Me.searchOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' General search criteria: name, id, address and manager as ordered elements. Only the name
    ''' starts as Nothing; the id, address and manager objects are pre-created.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchRequestRequestSearchCriteria

        Private nameField As String

        Private idField As Id

        Private addressField As Address

        Private managerField As Svc_SearchRequestRequestSearchCriteriaManager

        ''' <summary>
        ''' Pre-creates manager, address and id, so each is written as an element even when
        ''' unfilled, e.g. an address carrying an empty &lt;country/&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.managerField = New Svc_SearchRequestRequestSearchCriteriaManager()
            Me.addressField = New Address()
            Me.idField = New Id()
        End Sub

        ''' <summary>
        ''' Left out when Nothing, so a search by id alone sends no &lt;name&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set(value As Address)
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property manager() As Svc_SearchRequestRequestSearchCriteriaManager
            Get
                Return Me.managerField
            End Get
            Set(value As Svc_SearchRequestRequestSearchCriteriaManager)
                Me.managerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Manager criteria for the general search: first name, last name and birth date as strings,
    ''' with no constructor, so each is omitted until set.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchRequestRequestSearchCriteriaManager

        Private firstNameField As String

        Private lastNameField As String

        Private birthDateField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(value As String)
                Me.firstNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(value As String)
                Me.lastNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string; any date format is left to the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property birthDate() As String
            Get
                Return Me.birthDateField
            End Get
            Set(value As String)
                Me.birthDateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Search tuning shared by the four search calls. Each constructor value equals its
    ''' DefaultValue, so a fresh SearchOptions writes as an empty &lt;searchOptions/&gt;, and only
    ''' changed options appear. For example, setting maxHits 50 writes
    ''' &lt;maxHits&gt;50&lt;/maxHits&gt;, and setting mainOnly False writes
    ''' &lt;mainOnly&gt;false&lt;/mainOnly&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class SearchOptions

        ''' <summary>
        ''' Flags below are value types with defaults; none uses a Specified flag.
        ''' </summary>
        Private mainOnlyField As Boolean

        Private phoneticSearchField As Boolean

        Private historicalValuesField As Boolean

        ''' <summary>
        ''' Long rather than the text form used for counts elsewhere.
        ''' </summary>
        Private maxHitsField As Long

        Private cityListField As Boolean

        Private customContentField As Boolean

        Private companyStatusField As SearchOptionsCompanyStatus

        Private establishmentStatusField As SearchOptionsEstablishmentStatus

        ''' <summary>
        ''' These assignments must stay in step with the DefaultValue attributes. If one differed, a
        ''' fresh object would write that option explicitly, because DefaultValue only decides what
        ''' is omitted and never sets a value.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.mainOnlyField = True
            Me.phoneticSearchField = False
            Me.historicalValuesField = False
            ' 30 is the preset hit count; it is omitted on write because it equals the
            ' DefaultValue below.
            Me.maxHitsField = CType(30, Long)
            Me.cityListField = True
            Me.customContentField = False
            Me.companyStatusField = SearchOptionsCompanyStatus.all
            Me.establishmentStatusField = SearchOptionsEstablishmentStatus.all
        End Sub

        ''' <summary>
        ''' Omitted while True, so only &lt;mainOnly&gt;false&lt;/mainOnly&gt; can appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0),
        System.ComponentModel.DefaultValueAttribute(True)> _
        Public Property mainOnly() As Boolean
            Get
                Return Me.mainOnlyField
            End Get
            Set(value As Boolean)
                Me.mainOnlyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property phoneticSearch() As Boolean
            Get
                Return Me.phoneticSearchField
            End Get
            Set(value As Boolean)
                Me.phoneticSearchField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property historicalValues() As Boolean
            Get
                Return Me.historicalValuesField
            End Get
            Set(value As Boolean)
                Me.historicalValuesField = value
            End Set
        End Property

        ''' <summary>
        ''' The DefaultValue is given as the string "30" with type Long, so it converts to the Long
        ''' 30 and compares equal to the field. Any other value, such as 10, is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3),
        System.ComponentModel.DefaultValueAttribute(GetType(Long), "30")> _
        Public Property maxHits() As Long
            Get
                Return Me.maxHitsField
            End Get
            Set(value As Long)
                Me.maxHitsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4),
        System.ComponentModel.DefaultValueAttribute(True)> _
        Public Property cityList() As Boolean
            Get
                Return Me.cityListField
            End Get
            Set(value As Boolean)
                Me.cityListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property customContent() As Boolean
            Get
                Return Me.customContentField
            End Get
            Set(value As Boolean)
                Me.customContentField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while all; active or inactive is written as an element, not an attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6),
        System.ComponentModel.DefaultValueAttribute(SearchOptionsCompanyStatus.all)> _
        Public Property companyStatus() As SearchOptionsCompanyStatus
            Get
                Return Me.companyStatusField
            End Get
            Set(value As SearchOptionsCompanyStatus)
                Me.companyStatusField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7),
        System.ComponentModel.DefaultValueAttribute(SearchOptionsEstablishmentStatus.all)> _
        Public Property establishmentStatus() As SearchOptionsEstablishmentStatus
            Get
                Return Me.establishmentStatusField
            End Get
            Set(value As SearchOptionsEstablishmentStatus)
                Me.establishmentStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcSearchResponse&gt; shared by the search calls: the result status block, then a
    ''' body with hit counts and matched items.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcSearchResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_SearchResponse

        Private resultField As ErrorResponse

        Private responseField As Svc_SearchResponseResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New Svc_SearchResponseResponse()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Svc_SearchResponseResponse
            Get
                Return Me.responseField
            End Get
            Set(value As Svc_SearchResponseResponse)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Search results: total and provided hit counts, then a mixed run of city and establishment
    ''' elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchResponseResponse

        ''' <summary>
        ''' Present only when totalHitsFieldSpecified is True.
        ''' </summary>
        Private totalHitsField As Long

        Private totalHitsFieldSpecified As Boolean

        ''' <summary>
        ''' No Specified flag, so it is always written, and it reads as 0 when the reply omits it.
        ''' </summary>
        Private providedHitsField As Long

        ''' <summary>
        ''' Holds CityDetails and Entity objects side by side, in reply order.
        ''' </summary>
        Private itemsField As System.Collections.Generic.List(Of Object)

        Public Sub New()
            MyBase.New()
            Me.itemsField = New System.Collections.Generic.List(Of Object)()
        End Sub

        ''' <summary>
        ''' Read only together with totalHitsSpecified; an absent element leaves 0 with the flag
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property totalHits() As Long
            Get
                Return Me.totalHitsField
            End Get
            Set(value As Long)
                Me.totalHitsField = value
            End Set
        End Property

        ''' <summary>
        ''' Distinguishes a reported total of 0 from a missing total.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property totalHitsSpecified() As Boolean
            Get
                Return Me.totalHitsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.totalHitsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Count of items actually in this reply; it may be lower than totalHits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property providedHits() As Long
            Get
                Return Me.providedHitsField
            End Get
            Set(value As Long)
                Me.providedHitsField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name picks the type: each &lt;city&gt; becomes a CityDetails and each
        ''' &lt;establishment&gt; becomes an Entity, in document order. A reply with one city and
        ''' two establishments gives three entries, and callers test each with TypeOf before
        ''' casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("city", GetType(CityDetails), Order:=2),
        System.Xml.Serialization.XmlElementAttribute("establishment", GetType(Entity), Order:=2)> _
        Public Property Items() As System.Collections.Generic.List(Of Object)
            Get
                Return Me.itemsField
            End Get
            Set(value As System.Collections.Generic.List(Of Object))
                Me.itemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' City entry in search results: country, subdivisions, a single city code, then the city name.
    ''' Here cityCode comes before cityName, unlike Address.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class CityDetails

        Private countryField As Country

        Private countrySubdivisionField As System.Collections.Generic.List(Of CountrySubdivision)

        ''' <summary>
        ''' One code here, while Address allows several.
        ''' </summary>
        Private cityCodeField As CityCode

        Private cityNameField As String

        Public Sub New()
            MyBase.New()
            Me.cityCodeField = New CityCode()
            Me.countrySubdivisionField = New System.Collections.Generic.List(Of CountrySubdivision)()
            Me.countryField = New Country()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("countrySubdivision", Order:=1)> _
        Public Property countrySubdivision() As System.Collections.Generic.List(Of CountrySubdivision)
            Get
                Return Me.countrySubdivisionField
            End Get
            Set(value As System.Collections.Generic.List(Of CountrySubdivision))
                Me.countrySubdivisionField = value
            End Set
        End Property

        ''' <summary>
        ''' Order 2, ahead of cityName.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property cityCode() As CityCode
            Get
                Return Me.cityCodeField
            End Get
            Set(value As CityCode)
                Me.cityCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property cityName() As String
            Get
                Return Me.cityNameField
            End Get
            Set(value As String)
                Me.cityNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Activity description: a type attribute defaulting to undefined, ref and code attributes, and
    ''' the activity label as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class ActDesc

        Private typeField As ActDescType

        Private refField As String

        Private codeField As String

        Private valueField As String

        ''' <summary>
        ''' Sets undefined to match the DefaultValue, so a fresh ActDesc writes no type attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.typeField = ActDescType.undefined
        End Sub

        ''' <summary>
        ''' Omitted while undefined; primary and secondary are written explicitly.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(ActDescType.undefined)> _
        Public Property type() As ActDescType
            Get
                Return Me.typeField
            End Get
            Set(value As ActDescType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ref() As String
            Get
                Return Me.refField
            End Get
            Set(value As String)
                Me.refField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Establishment found by a search: names, ids, location type, addresses, activity,
    ''' communications, managers and custom data as ordered elements, with type, former and
    ''' companystatus as attributes.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Entity

        ''' <summary>
        ''' A company may carry several names of different kinds.
        ''' </summary>
        Private nameField As System.Collections.Generic.List(Of CompanyName)

        ''' <summary>
        ''' EntityID adds an orderable flag to each Id.
        ''' </summary>
        Private idField As System.Collections.Generic.List(Of EntityID)

        Private typeOfLocationField As String

        Private addressField As System.Collections.Generic.List(Of Address)

        Private activityField As ActDesc

        Private communicationField As System.Collections.Generic.List(Of Communication)

        Private managerField As System.Collections.Generic.List(Of EntityManager)

        ''' <summary>
        ''' Untyped; see customData.
        ''' </summary>
        Private customDataField As Object

        Private typeField As EntityType

        Private formerField As Boolean

        Private companystatusField As EntityCompanystatus

        ''' <summary>
        ''' Pre-creates the lists and the activity, and sets the three attribute defaults that match
        ''' their DefaultValue settings, so a fresh Entity writes none of those attributes.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.managerField = New System.Collections.Generic.List(Of EntityManager)()
            Me.communicationField = New System.Collections.Generic.List(Of Communication)()
            Me.activityField = New ActDesc()
            Me.addressField = New System.Collections.Generic.List(Of Address)()
            Me.idField = New System.Collections.Generic.List(Of EntityID)()
            Me.nameField = New System.Collections.Generic.List(Of CompanyName)()
            Me.typeField = EntityType.main
            Me.formerField = False
            Me.companystatusField = EntityCompanystatus.undefined
        End Sub

        ''' <summary>
        ''' Each name is its own &lt;name&gt; sibling, written first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("name", Order:=0)> _
        Public Property name() As System.Collections.Generic.List(Of CompanyName)
            Get
                Return Me.nameField
            End Get
            Set(value As System.Collections.Generic.List(Of CompanyName))
                Me.nameField = value
            End Set
        End Property

        ''' <summary>
        ''' Each identifier is its own &lt;id&gt; sibling; EntityID adds the orderable attribute
        ''' beside the inherited type and idName.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("id", Order:=1)> _
        Public Property id() As System.Collections.Generic.List(Of EntityID)
            Get
                Return Me.idField
            End Get
            Set(value As System.Collections.Generic.List(Of EntityID))
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property typeOfLocation() As String
            Get
                Return Me.typeOfLocationField
            End Get
            Set(value As String)
                Me.typeOfLocationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("address", Order:=3)> _
        Public Property address() As System.Collections.Generic.List(Of Address)
            Get
                Return Me.addressField
            End Get
            Set(value As System.Collections.Generic.List(Of Address))
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property activity() As ActDesc
            Get
                Return Me.activityField
            End Get
            Set(value As ActDesc)
                Me.activityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("communication", Order:=5)> _
        Public Property communication() As System.Collections.Generic.List(Of Communication)
            Get
                Return Me.communicationField
            End Get
            Set(value As System.Collections.Generic.List(Of Communication))
                Me.communicationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("manager", Order:=6)> _
        Public Property manager() As System.Collections.Generic.List(Of EntityManager)
            Get
                Return Me.managerField
            End Get
            Set(value As System.Collections.Generic.List(Of EntityManager))
                Me.managerField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed Object, so its content has no class here; callers check the runtime type of what
        ''' was read before using it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property customData() As Object
            Get
                Return Me.customDataField
            End Get
            Set(value As Object)
                Me.customDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while main; only branch is written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(EntityType.main)> _
        Public Property type() As EntityType
            Get
                Return Me.typeField
            End Get
            Set(value As EntityType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property former() As Boolean
            Get
                Return Me.formerField
            End Get
            Set(value As Boolean)
                Me.formerField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while undefined, so only active or inactive shows up.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(EntityCompanystatus.undefined)> _
        Public Property companystatus() As EntityCompanystatus
            Get
                Return Me.companystatusField
            End Get
            Set(value As EntityCompanystatus)
                Me.companystatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Company name with type, lang and former attributes, and the name itself as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class CompanyName

        Private typeField As CompanyNameType

        Private langField As String

        Private formerField As Boolean

        Private valueField As String

        ''' <summary>
        ''' Both defaults match the DefaultValue settings, so a plain business name writes with no
        ''' type or former attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.typeField = CompanyNameType.businessname
            Me.formerField = False
        End Sub

        ''' <summary>
        ''' Omitted while businessname; the other kinds, such as tradename or acronym, are written
        ''' explicitly.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(CompanyNameType.businessname)> _
        Public Property type() As CompanyNameType
            Get
                Return Me.typeField
            End Get
            Set(value As CompanyNameType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Only former="true" is ever written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property former() As Boolean
            Get
                Return Me.formerField
            End Get
            Set(value As Boolean)
                Me.formerField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifier that also says whether it is orderable. It inherits type, idName and the text
    ''' from Id, so all attributes end up on one element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class EntityID
        Inherits Id

        ''' <summary>
        ''' Defaults to False through the constructor.
        ''' </summary>
        Private orderableField As Boolean

        Public Sub New()
            MyBase.New()
            Me.orderableField = False
        End Sub

        ''' <summary>
        ''' Omitted while False. An identifier with type vat and orderable True is written as &lt;id
        ''' type="vat" orderable="true"&gt;…&lt;/id&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property orderable() As Boolean
            Get
                Return Me.orderableField
            End Get
            Set(value As Boolean)
                Me.orderableField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Contact channel: a type attribute (phone, fax, mail or url) optional through its Specified
    ''' flag, with the contact value as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Communication

        Private typeField As CommunicationType

        Private typeFieldSpecified As Boolean

        Private valueField As String

        ''' <summary>
        ''' phone is the first member, so an unread type reads as phone; check typeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As CommunicationType
            Get
                Return Me.typeField
            End Get
            Set(value As CommunicationType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Manager entry of an establishment: the position held, then the person.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class EntityManager

        Private positionField As Position

        Private personField As Person

        ''' <summary>
        ''' Pre-creates both, so each manager element always contains &lt;position&gt; and
        ''' &lt;person&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.personField = New Person()
            Me.positionField = New Position()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property position() As Position
            Get
                Return Me.positionField
            End Get
            Set(value As Position)
                Me.positionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property person() As Person
            Get
                Return Me.personField
            End Get
            Set(value As Person)
                Me.personField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Position details: roles, dates, signature and comment lines as ordered elements, three of
    ''' them repeatable.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Position

        Private roleField As System.Collections.Generic.List(Of Role)

        Private dateField As System.Collections.Generic.List(Of PositionDate)

        Private signatureField As String

        Private commentField As System.Collections.Generic.List(Of CommentLine)

        ''' <summary>
        ''' Pre-creates the three lists; signature stays Nothing until set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.commentField = New System.Collections.Generic.List(Of CommentLine)()
            Me.dateField = New System.Collections.Generic.List(Of PositionDate)()
            Me.roleField = New System.Collections.Generic.List(Of Role)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute("role", Order:=0)> _
        Public Property role() As System.Collections.Generic.List(Of Role)
            Get
                Return Me.roleField
            End Get
            Set(value As System.Collections.Generic.List(Of Role))
                Me.roleField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed name for the reserved word date; each PositionDate becomes its own
        ''' &lt;date&gt; sibling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("date", Order:=1)> _
        Public Property [date]() As System.Collections.Generic.List(Of PositionDate)
            Get
                Return Me.dateField
            End Get
            Set(value As System.Collections.Generic.List(Of PositionDate))
                Me.dateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property signature() As String
            Get
                Return Me.signatureField
            End Get
            Set(value As String)
                Me.signatureField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("comment", Order:=3)> _
        Public Property comment() As System.Collections.Generic.List(Of CommentLine)
            Get
                Return Me.commentField
            End Get
            Set(value As System.Collections.Generic.List(Of CommentLine))
                Me.commentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Role description with optional origin and sortcode attributes (each guarded by a Specified
    ''' flag), ref and code attributes, and the role label as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Role

        ''' <summary>
        ''' Enum value type; presence is tracked by originFieldSpecified.
        ''' </summary>
        Private originField As Origin

        Private originFieldSpecified As Boolean

        ''' <summary>
        ''' Integer value type; presence is tracked by sortcodeFieldSpecified.
        ''' </summary>
        Private sortcodeField As Integer

        Private sortcodeFieldSpecified As Boolean

        Private refField As String

        Private codeField As String

        Private valueField As String

        ''' <summary>
        ''' src is the first member, so an unread origin reads as src; check originSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property origin() As Origin
            Get
                Return Me.originField
            End Get
            Set(value As Origin)
                Me.originField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property originSpecified() As Boolean
            Get
                Return Me.originFieldSpecified
            End Get
            Set(value As Boolean)
                Me.originFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written only with sortcodeSpecified True; a reply without it leaves 0 with the flag
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property sortcode() As Integer
            Get
                Return Me.sortcodeField
            End Get
            Set(value As Integer)
                Me.sortcodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property sortcodeSpecified() As Boolean
            Get
                Return Me.sortcodeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sortcodeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ref() As String
            Get
                Return Me.refField
            End Get
            Set(value As String)
                Me.refField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Dated event of a position: a type attribute (since, until, nomination or publication) with
    ''' the date as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class PositionDate

        Private typeField As PositionDateType

        Private typeFieldSpecified As Boolean

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As PositionDateType
            Get
                Return Me.typeField
            End Get
            Set(value As PositionDateType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One line of comment text with lang, emphasis and pre attributes.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class CommentLine

        Private langField As String

        Private emphasisField As Emphasis

        Private preField As Boolean

        Private valueField As String

        ''' <summary>
        ''' Both defaults match the DefaultValue settings, so plain lines carry no emphasis or pre
        ''' attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.emphasisField = Emphasis.normal
            Me.preField = False
        End Sub

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while normal; light and bold are written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Emphasis.normal)> _
        Public Property emphasis() As Emphasis
            Get
                Return Me.emphasisField
            End Get
            Set(value As Emphasis)
                Me.emphasisField = value
            End Set
        End Property

        ''' <summary>
        ''' Only pre="true" is written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property pre() As Boolean
            Get
                Return Me.preField
            End Get
            Set(value As Boolean)
                Me.preField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Person details: fourteen ordered elements, from salutation to communication, with firstName,
    ''' id, address and communication repeatable. Here sex is an element rather than an attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Person

        Private salutationField As String

        Private titleField As String

        ''' <summary>
        ''' Several first names are kept as separate entries, in order.
        ''' </summary>
        Private firstNameField As System.Collections.Generic.List(Of String)

        Private lastNameField As String

        Private maidenNameField As String

        Private fullNameField As String

        ''' <summary>
        ''' Plain Id entries, not EntityID, so they carry no orderable attribute.
        ''' </summary>
        Private idField As System.Collections.Generic.List(Of Id)

        Private addressField As System.Collections.Generic.List(Of Address)

        Private birthDateField As String

        Private birthPlaceField As String

        Private birthCountryField As String

        Private nationalityField As String

        ''' <summary>
        ''' Enum value type; presence is tracked by sexFieldSpecified.
        ''' </summary>
        Private sexField As PersonSex

        Private sexFieldSpecified As Boolean

        Private communicationField As System.Collections.Generic.List(Of Communication)

        ''' <summary>
        ''' Pre-creates the four lists; every single-value string stays Nothing and is omitted until
        ''' set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.communicationField = New System.Collections.Generic.List(Of Communication)()
            Me.addressField = New System.Collections.Generic.List(Of Address)()
            Me.idField = New System.Collections.Generic.List(Of Id)()
            Me.firstNameField = New System.Collections.Generic.List(Of String)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set(value As String)
                Me.salutationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property title() As String
            Get
                Return Me.titleField
            End Get
            Set(value As String)
                Me.titleField = value
            End Set
        End Property

        ''' <summary>
        ''' Each first name becomes its own &lt;firstName&gt; sibling; two entries give two elements
        ''' in list order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("firstName", Order:=2)> _
        Public Property firstName() As System.Collections.Generic.List(Of String)
            Get
                Return Me.firstNameField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.firstNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(value As String)
                Me.lastNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property maidenName() As String
            Get
                Return Me.maidenNameField
            End Get
            Set(value As String)
                Me.maidenNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property fullName() As String
            Get
                Return Me.fullNameField
            End Get
            Set(value As String)
                Me.fullNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("id", Order:=6)> _
        Public Property id() As System.Collections.Generic.List(Of Id)
            Get
                Return Me.idField
            End Get
            Set(value As System.Collections.Generic.List(Of Id))
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("address", Order:=7)> _
        Public Property address() As System.Collections.Generic.List(Of Address)
            Get
                Return Me.addressField
            End Get
            Set(value As System.Collections.Generic.List(Of Address))
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property birthDate() As String
            Get
                Return Me.birthDateField
            End Get
            Set(value As String)
                Me.birthDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property birthPlace() As String
            Get
                Return Me.birthPlaceField
            End Get
            Set(value As String)
                Me.birthPlaceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property birthCountry() As String
            Get
                Return Me.birthCountryField
            End Get
            Set(value As String)
                Me.birthCountryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set(value As String)
                Me.nationalityField = value
            End Set
        End Property

        ''' <summary>
        ''' M is the first member, so an unread sex reads as M. Check sexSpecified, which the
        ''' serializer sets only when a &lt;sex&gt; element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property sex() As PersonSex
            Get
                Return Me.sexField
            End Get
            Set(value As PersonSex)
                Me.sexField = value
            End Set
        End Property

        ''' <summary>
        ''' Also governs output: with it False, no &lt;sex&gt; element is written whatever the
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property sexSpecified() As Boolean
            Get
                Return Me.sexFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sexFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("communication", Order:=13)> _
        Public Property communication() As System.Collections.Generic.List(Of Communication)
            Get
                Return Me.communicationField
            End Get
            Set(value As System.Collections.Generic.List(Of Communication))
                Me.communicationField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcSearchByManagerRequest&gt;: admin header, then a body with manager-oriented
    ''' criteria and the shared search options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcSearchByManagerRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_SearchByManagerRequest

        Private adminField As Admin

        Private requestField As Svc_SearchByManagerRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_SearchByManagerRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_SearchByManagerRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_SearchByManagerRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the search by manager: searchCriteria first, then searchOptions.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByManagerRequestRequest

        Private searchCriteriaField As Svc_SearchByManagerRequestRequestSearchCriteria

        Private searchOptionsField As SearchOptions

        Public Sub New()
            MyBase.New()
            Me.searchOptionsField = New SearchOptions()
            Me.searchCriteriaField = New Svc_SearchByManagerRequestRequestSearchCriteria()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property searchCriteria() As Svc_SearchByManagerRequestRequestSearchCriteria
            Get
                Return Me.searchCriteriaField
            End Get
            Set(value As Svc_SearchByManagerRequestRequestSearchCriteria)
                Me.searchCriteriaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property searchOptions() As SearchOptions
            Get
                Return Me.searchOptionsField
            End Get
            Set(value As SearchOptions)
                Me.searchOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Criteria of the search by manager: manager first, then address, which is the reverse of
    ''' their order in the general search criteria.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByManagerRequestRequestSearchCriteria

        Private managerField As Svc_SearchByManagerRequestRequestSearchCriteriaManager

        Private addressField As Address

        Public Sub New()
            MyBase.New()
            Me.addressField = New Address()
            Me.managerField = New Svc_SearchByManagerRequestRequestSearchCriteriaManager()
        End Sub

        ''' <summary>
        ''' Order 0 here, whereas the general search criteria put manager last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property manager() As Svc_SearchByManagerRequestRequestSearchCriteriaManager
            Get
                Return Me.managerField
            End Get
            Set(value As Svc_SearchByManagerRequestRequestSearchCriteriaManager)
                Me.managerField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set(value As Address)
                Me.addressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same three strings as the general search's manager criteria, but a separate type, so values
    ''' cannot be assigned across the two without copying.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByManagerRequestRequestSearchCriteriaManager

        Private firstNameField As String

        Private lastNameField As String

        Private birthDateField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(value As String)
                Me.firstNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(value As String)
                Me.lastNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property birthDate() As String
            Get
                Return Me.birthDateField
            End Get
            Set(value As String)
                Me.birthDateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcSearchByNameRequest&gt;: admin header, then a body using the shared
    ''' SearchCriteria and SearchOptions.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcSearchByNameRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_SearchByNameRequest

        Private adminField As Admin

        Private requestField As Svc_SearchByNameRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_SearchByNameRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_SearchByNameRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_SearchByNameRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the search by name: searchCriteria first, then searchOptions.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByNameRequestRequest

        Private searchCriteriaField As SearchCriteria

        Private searchOptionsField As SearchOptions

        Public Sub New()
            MyBase.New()
            Me.searchOptionsField = New SearchOptions()
            Me.searchCriteriaField = New SearchCriteria()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property searchCriteria() As SearchCriteria
            Get
                Return Me.searchCriteriaField
            End Get
            Set(value As SearchCriteria)
                Me.searchCriteriaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property searchOptions() As SearchOptions
            Get
                Return Me.searchOptionsField
            End Get
            Set(value As SearchOptions)
                Me.searchOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Name, id and address criteria, shared by the search by name and the offline order body. It
    ''' has no manager part, unlike the general search criteria.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class SearchCriteria

        Private nameField As String

        Private idField As Id

        Private addressField As Address

        Public Sub New()
            MyBase.New()
            Me.addressField = New Address()
            Me.idField = New Id()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set(value As Address)
                Me.addressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcSearchByIdRequest&gt;: admin header, then a body with country and id criteria
    ''' and the shared options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcSearchByIdRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_SearchByIdRequest

        Private adminField As Admin

        Private requestField As Svc_SearchByIdRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_SearchByIdRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_SearchByIdRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_SearchByIdRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the search by id: searchCriteria first, then searchOptions.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByIdRequestRequest

        Private searchCriteriaField As Svc_SearchByIdRequestRequestSearchCriteria

        Private searchOptionsField As SearchOptions

        Public Sub New()
            MyBase.New()
            Me.searchOptionsField = New SearchOptions()
            Me.searchCriteriaField = New Svc_SearchByIdRequestRequestSearchCriteria()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property searchCriteria() As Svc_SearchByIdRequestRequestSearchCriteria
            Get
                Return Me.searchCriteriaField
            End Get
            Set(value As Svc_SearchByIdRequestRequestSearchCriteria)
                Me.searchCriteriaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property searchOptions() As SearchOptions
            Get
                Return Me.searchOptionsField
            End Get
            Set(value As SearchOptions)
                Me.searchOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Criteria of the search by id: country, then id; both are pre-created, so both are always
    ''' written.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_SearchByIdRequestRequestSearchCriteria

        Private countryField As Country

        Private idField As Id

        Public Sub New()
            MyBase.New()
            Me.idField = New Id()
            Me.countryField = New Country()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcOfflineOrderResponse&gt;: the result status block, then a body holding the order
    ''' reference.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOfflineOrderResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OfflineOrderResponse

        Private resultField As ErrorResponse

        ''' <summary>
        ''' Holds only orderReference; it stays pre-created and empty when the reply has no body.
        ''' </summary>
        Private responseField As Svc_OfflineOrderResponseResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New Svc_OfflineOrderResponseResponse()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Svc_OfflineOrderResponseResponse
            Get
                Return Me.responseField
            End Get
            Set(value As Svc_OfflineOrderResponseResponse)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_OfflineOrder"
    ''' <summary>
    ''' Body of the offline order reply, carrying the reference assigned to the order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OfflineOrderResponseResponse

        Private orderReferenceField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property orderReference() As String
            Get
                Return Me.orderReferenceField
            End Get
            Set(value As String)
                Me.orderReferenceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Length of time: a unit attribute with the amount as integer text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Class Duration

        Private unitField As DurationUnit

        ''' <summary>
        ''' Integer value type with no Specified flag, so it is always written, as 0 when unset.
        ''' </summary>
        Private valueField As Integer

        ''' <summary>
        ''' Sets month to match the DefaultValue, so a monthly duration writes no unit attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.unitField = DurationUnit.month
        End Sub

        ''' <summary>
        ''' Omitted while month. Setting year and Value 2 gives &lt;duration
        ''' unit="year"&gt;2&lt;/duration&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(DurationUnit.month)> _
        Public Property unit() As DurationUnit
            Get
                Return Me.unitField
            End Get
            Set(value As DurationUnit)
                Me.unitField = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer as XmlText is written as its decimal form, e.g. 6 becomes "6".
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set(value As Integer)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Enquiry options of an offline order: requested credit, duration, a special question and
    ''' additional information lines, as ordered elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class EnquiryOptions

        Private creditRequestedField As Item

        Private durationField As Duration

        ''' <summary>
        ''' Written only when not Nothing.
        ''' </summary>
        Private specialQuestionField As String

        Private additionalInformationField As System.Collections.Generic.List(Of String)

        ''' <summary>
        ''' Pre-creates duration and requested credit. An untouched enquiryOptions therefore writes
        ''' &lt;creditRequested/&gt; and &lt;duration&gt;0&lt;/duration&gt;, because the duration's
        ''' integer value is always written.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.additionalInformationField = New System.Collections.Generic.List(Of String)()
            Me.durationField = New Duration()
            Me.creditRequestedField = New Item()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property creditRequested() As Item
            Get
                Return Me.creditRequestedField
            End Get
            Set(value As Item)
                Me.creditRequestedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property duration() As Duration
            Get
                Return Me.durationField
            End Get
            Set(value As Duration)
                Me.durationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property specialQuestion() As String
            Get
                Return Me.specialQuestionField
            End Get
            Set(value As String)
                Me.specialQuestionField = value
            End Set
        End Property

        ''' <summary>
        ''' Each line becomes its own &lt;additionalInformation&gt; sibling, written last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("additionalInformation", Order:=3)> _
        Public Property additionalInformation() As System.Collections.Generic.List(Of String)
            Get
                Return Me.additionalInformationField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.additionalInformationField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcOfflineOrderRequest&gt;: admin header, then a body with product, criteria,
    ''' enquiry, order and delivery options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOfflineOrderRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OfflineOrderRequest

        Private adminField As Admin

        Private requestField As Svc_OfflineOrderRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_OfflineOrderRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_OfflineOrderRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_OfflineOrderRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the offline order: product, searchCriteria, enquiryOptions, orderOptions and
    ''' deliveryOptions, in that order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OfflineOrderRequestRequest

        Private productField As Product

        Private searchCriteriaField As SearchCriteria

        Private enquiryOptionsField As EnquiryOptions

        Private orderOptionsField As OrderOptions

        Private deliveryOptionsField As DeliveryOptions

        ''' <summary>
        ''' Pre-creates all five parts, so each is written even when the caller fills only some.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.deliveryOptionsField = New DeliveryOptions()
            Me.orderOptionsField = New OrderOptions()
            Me.enquiryOptionsField = New EnquiryOptions()
            Me.searchCriteriaField = New SearchCriteria()
            Me.productField = New Product()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property product() As Product
            Get
                Return Me.productField
            End Get
            Set(value As Product)
                Me.productField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property searchCriteria() As SearchCriteria
            Get
                Return Me.searchCriteriaField
            End Get
            Set(value As SearchCriteria)
                Me.searchCriteriaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property enquiryOptions() As EnquiryOptions
            Get
                Return Me.enquiryOptionsField
            End Get
            Set(value As EnquiryOptions)
                Me.enquiryOptionsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property orderOptions() As OrderOptions
            Get
                Return Me.orderOptionsField
            End Get
            Set(value As OrderOptions)
                Me.orderOptionsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property deliveryOptions() As DeliveryOptions
            Get
                Return Me.deliveryOptionsField
            End Get
            Set(value As DeliveryOptions)
                Me.deliveryOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Order options: lang as a plain string element, speed, currency, financials and the
    ''' monitoring flag.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class OrderOptions

        ''' <summary>
        ''' A string element, not the root-level lang enum, so any language code can be sent.
        ''' </summary>
        Private langField As String

        Private speedField As OrderOptionsSpeed

        Private currencyField As String

        Private financialsField As OrderOptionsFinancials

        Private monitoringRequestedField As Boolean

        ''' <summary>
        ''' Speed, currency and monitoring defaults match their DefaultValue settings and are
        ''' omitted until changed. Financials, by contrast, is pre-created and always written.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.financialsField = New OrderOptionsFinancials()
            Me.speedField = OrderOptionsSpeed.normal
            ' "EUR" is the preset currency; changing it to "USD" writes <currency>USD</currency>.
            Me.currencyField = "EUR"
            Me.monitoringRequestedField = False
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while normal; urgent and flash are written as elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1),
        System.ComponentModel.DefaultValueAttribute(OrderOptionsSpeed.normal)> _
        Public Property speed() As OrderOptionsSpeed
            Get
                Return Me.speedField
            End Get
            Set(value As OrderOptionsSpeed)
                Me.speedField = value
            End Set
        End Property

        ''' <summary>
        ''' The string comparison with "EUR" decides omission, so any other text, including "eur",
        ''' is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2),
        System.ComponentModel.DefaultValueAttribute("EUR")> _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set(value As String)
                Me.currencyField = value
            End Set
        End Property

        ''' <summary>
        ''' Pre-created, so it is written as &lt;financials/&gt; even when no choice was made.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property financials() As OrderOptionsFinancials
            Get
                Return Me.financialsField
            End Get
            Set(value As OrderOptionsFinancials)
                Me.financialsField = value
            End Set
        End Property

        ''' <summary>
        ''' Only &lt;monitoringRequested&gt;true&lt;/monitoringRequested&gt; is ever written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property monitoringRequested() As Boolean
            Get
                Return Me.monitoringRequestedField
            End Get
            Set(value As Boolean)
                Me.monitoringRequestedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Choice of one financial selector: number of accounts, number of years, or a year element.
    ''' Item holds the value and ItemElementName says which one it is.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class OrderOptionsFinancials

        ''' <summary>
        ''' Holds an Integer for the two counts, or an OrderOptionsFinancialsYear for the year form.
        ''' </summary>
        Private itemField As Object

        ''' <summary>
        ''' Names which element Item stands for.
        ''' </summary>
        Private itemElementNameField As ItemChoiceType

        ''' <summary>
        ''' XmlChoiceIdentifier links Item to ItemElementName, because two choices share the Integer
        ''' type and cannot be told apart by type alone. Item 3 with ItemElementName numberOfYears
        ''' writes &lt;numberOfYears&gt;3&lt;/numberOfYears&gt;; Item and ItemElementName must
        ''' agree, otherwise serialization fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("numberOfAccounts", GetType(Integer), Order:=0),
        System.Xml.Serialization.XmlElementAttribute("numberOfYears", GetType(Integer), Order:=0),
        System.Xml.Serialization.XmlElementAttribute("year", GetType(OrderOptionsFinancialsYear), Order:=0),
        System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(value As Object)
                Me.itemField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps it out of the XML; the serializer reads it through the choice link on
        ''' write and sets it from the element name on read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),
        System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property ItemElementName() As ItemChoiceType
            Get
                Return Me.itemElementNameField
            End Get
            Set(value As ItemChoiceType)
                Me.itemElementNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Year selector: a date element and an option element that picks ALL or LAST.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class OrderOptionsFinancialsYear

        ''' <summary>
        ''' Kept as text; no date parsing happens here.
        ''' </summary>
        Private dateField As String

        Private optionField As OrderOptionsFinancialsYearOption

        Public Sub New()
            MyBase.New()
            Me.optionField = OrderOptionsFinancialsYearOption.LAST
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set(value As String)
                Me.dateField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while LAST; ALL is written as &lt;option&gt;ALL&lt;/option&gt;. The brackets
        ''' allow the reserved word option as the name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1),
        System.ComponentModel.DefaultValueAttribute(OrderOptionsFinancialsYearOption.LAST)> _
        Public Property [option]() As OrderOptionsFinancialsYearOption
            Get
                Return Me.optionField
            End Get
            Set(value As OrderOptionsFinancialsYearOption)
                Me.optionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Delivery options: output method (optional through its Specified flag), document format and
    ''' delivery media, as ordered elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class DeliveryOptions

        ''' <summary>
        ''' Enum value type; presence is tracked by outputMethodFieldSpecified.
        ''' </summary>
        Private outputMethodField As DeliveryOptionsOutputMethod

        Private outputMethodFieldSpecified As Boolean

        Private formatField As DeliveryOptionsFormat

        Private mediaField As DeliveryOptionsMedia

        ''' <summary>
        ''' Pre-creates media and sets format to XML, so a fresh object writes media and omits
        ''' format.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.mediaField = New DeliveryOptionsMedia()
            Me.formatField = DeliveryOptionsFormat.XML
        End Sub

        ''' <summary>
        ''' raw is the first member, so it reads as raw when absent; written only with
        ''' outputMethodSpecified True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property outputMethod() As DeliveryOptionsOutputMethod
            Get
                Return Me.outputMethodField
            End Get
            Set(value As DeliveryOptionsOutputMethod)
                Me.outputMethodField = value
            End Set
        End Property

        ''' <summary>
        ''' Also applies to this element form, not only to attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property outputMethodSpecified() As Boolean
            Get
                Return Me.outputMethodFieldSpecified
            End Get
            Set(value As Boolean)
                Me.outputMethodFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while XML; XMLHTML is written as "XML+HTML".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1),
        System.ComponentModel.DefaultValueAttribute(DeliveryOptionsFormat.XML)> _
        Public Property format() As DeliveryOptionsFormat
            Get
                Return Me.formatField
            End Get
            Set(value As DeliveryOptionsFormat)
                Me.formatField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property media() As DeliveryOptionsMedia
            Get
                Return Me.mediaField
            End Get
            Set(value As DeliveryOptionsMedia)
                Me.mediaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Delivery medium: exactly one of a fax, ftp or mail element, plus a type attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class DeliveryOptionsMedia

        ''' <summary>
        ''' Holds a DeliveryOptionsMediaFax, DeliveryOptionsMediaFtp or DeliveryOptionsMediaMail.
        ''' </summary>
        Private itemField As Object

        ''' <summary>
        ''' Separate from Item; nothing here keeps the two in step.
        ''' </summary>
        Private typeField As DeliveryOptionsMediaType

        ''' <summary>
        ''' Leaves Item as Nothing, so an unfilled media writes only its type attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The runtime type of Item chooses the element name: a DeliveryOptionsMediaMail is written
        ''' as &lt;mail&gt;. Item must hold one of these three types, and Nothing writes no child.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("fax", GetType(DeliveryOptionsMediaFax), Order:=0),
        System.Xml.Serialization.XmlElementAttribute("ftp", GetType(DeliveryOptionsMediaFtp), Order:=0),
        System.Xml.Serialization.XmlElementAttribute("mail", GetType(DeliveryOptionsMediaMail), Order:=0)> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(value As Object)
                Me.itemField = value
            End Set
        End Property

        ''' <summary>
        ''' No DefaultValue or Specified flag, so it is always written; left unset it is fax, the
        ''' first member, even when Item holds a mail object.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As DeliveryOptionsMediaType
            Get
                Return Me.typeField
            End Get
            Set(value As DeliveryOptionsMediaType)
                Me.typeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fax delivery: optional international code, fax number, and an untyped attendee element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class DeliveryOptionsMediaFax

        ''' <summary>
        ''' Integer guarded by internationalCodeFieldSpecified.
        ''' </summary>
        Private internationalCodeField As Integer

        Private internationalCodeFieldSpecified As Boolean

        ''' <summary>
        ''' Long value type, always written, as 0 when unset.
        ''' </summary>
        Private faxNumberField As Long

        ''' <summary>
        ''' Typed Object, so what it holds is left to the caller.
        ''' </summary>
        Private attendeeField As Object

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property internationalCode() As Integer
            Get
                Return Me.internationalCodeField
            End Get
            Set(value As Integer)
                Me.internationalCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be True for &lt;internationalCode&gt; to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property internationalCodeSpecified() As Boolean
            Get
                Return Me.internationalCodeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.internationalCodeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property faxNumber() As Long
            Get
                Return Me.faxNumberField
            End Get
            Set(value As Long)
                Me.faxNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property attendee() As Object
            Get
                Return Me.attendeeField
            End Get
            Set(value As Object)
                Me.attendeeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' FTP delivery: url, login, password, sub-login, sub-password, directory, file name and
    ''' transfer mode, as ordered elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class DeliveryOptionsMediaFtp

        Private urlField As String

        Private loginField As String

        Private passwordField As String

        Private subLoginField As String

        Private subPasswordField As String

        Private directoryField As String

        Private fileNameField As String

        ''' <summary>
        ''' Defaults to ascii through the constructor.
        ''' </summary>
        Private transferModeField As DeliveryOptionsMediaFtpTransferMode

        Public Sub New()
            MyBase.New()
            Me.transferModeField = DeliveryOptionsMediaFtpTransferMode.ascii
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set(value As String)
                Me.urlField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property login() As String
            Get
                Return Me.loginField
            End Get
            Set(value As String)
                Me.loginField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set(value As String)
                Me.passwordField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property subLogin() As String
            Get
                Return Me.subLoginField
            End Get
            Set(value As String)
                Me.subLoginField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property subPassword() As String
            Get
                Return Me.subPasswordField
            End Get
            Set(value As String)
                Me.subPasswordField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property directory() As String
            Get
                Return Me.directoryField
            End Get
            Set(value As String)
                Me.directoryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property fileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(value As String)
                Me.fileNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted while ascii; binary is written as
        ''' &lt;transferMode&gt;binary&lt;/transferMode&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7),
        System.ComponentModel.DefaultValueAttribute(DeliveryOptionsMediaFtpTransferMode.ascii)> _
        Public Property transferMode() As DeliveryOptionsMediaFtpTransferMode
            Get
                Return Me.transferModeField
            End Get
            Set(value As DeliveryOptionsMediaFtpTransferMode)
                Me.transferModeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Mail delivery: an address element and a recipient element, both optional strings.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class DeliveryOptionsMediaMail

        Private addressField As String

        Private recipientField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set(value As String)
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property recipient() As String
            Get
                Return Me.recipientField
            End Get
            Set(value As String)
                Me.recipientField = value
            End Set
        End Property
    End Class

#End Region

#Region "Svc_OnlineOrder"
    ''' <summary>
    ''' Root &lt;svcOnlineOrderResponse&gt;: a result block of its own subtype, then an untyped
    ''' response body.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOnlineOrderResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OnlineOrderResponse

        ''' <summary>
        ''' Svc_OnlineOrderResponseResult, which carries the same fields as ErrorResponse.
        ''' </summary>
        Private resultField As Svc_OnlineOrderResponseResult

        ''' <summary>
        ''' Untyped content of the report returned.
        ''' </summary>
        Private responseField As Object

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        ''' <summary>
        ''' Only result is pre-created; response stays Nothing until read.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.resultField = New Svc_OnlineOrderResponseResult()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As Svc_OnlineOrderResponseResult
            Get
                Return Me.resultField
            End Get
            Set(value As Svc_OnlineOrderResponseResult)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed Object, so the report content is not mapped to any class here. After reading,
        ''' callers must test the runtime type of whatever the serializer placed here before using
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Object
            Get
                Return Me.responseField
            End Get
            Set(value As Object)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Description du résultat de la commande.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OnlineOrderResponseResult
        Inherits ErrorResponse

    End Class

    ''' <summary>
    ''' Root &lt;svcOnlineOrderRequest&gt;: admin header, then a body with company, product, order
    ''' and delivery options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOnlineOrderRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OnlineOrderRequest

        Private adminField As Admin

        Private requestField As Svc_OnlineOrderRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_OnlineOrderRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_OnlineOrderRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_OnlineOrderRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the online order: country, id, product, orderOptions and deliveryOptions, in that
    ''' order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OnlineOrderRequestRequest

        Private countryField As Country

        Private idField As Id

        Private productField As Product

        Private orderOptionsField As OrderOptions

        Private deliveryOptionsField As DeliveryOptions

        ''' <summary>
        ''' Pre-creates all five parts, so each is always written, e.g.
        ''' &lt;orderOptions&gt;&lt;financials/&gt;&lt;/orderOptions&gt; when left unset.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.deliveryOptionsField = New DeliveryOptions()
            Me.orderOptionsField = New OrderOptions()
            Me.productField = New Product()
            Me.idField = New Id()
            Me.countryField = New Country()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property product() As Product
            Get
                Return Me.productField
            End Get
            Set(value As Product)
                Me.productField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property orderOptions() As OrderOptions
            Get
                Return Me.orderOptionsField
            End Get
            Set(value As OrderOptions)
                Me.orderOptionsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property deliveryOptions() As DeliveryOptions
            Get
                Return Me.deliveryOptionsField
            End Get
            Set(value As DeliveryOptions)
                Me.deliveryOptionsField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_Catalogue"
    ''' <summary>
    ''' Ways a catalogue product can be delivered: currencies, languages and formats as repeated
    ''' elements, and an optional mode attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Availability

        ''' <summary>
        ''' Currency codes as plain strings.
        ''' </summary>
        Private currencyField As System.Collections.Generic.List(Of String)

        Private langField As System.Collections.Generic.List(Of String)

        Private formatField As System.Collections.Generic.List(Of DocumentFormat)

        ''' <summary>
        ''' Enum value type; presence is tracked by modeFieldSpecified.
        ''' </summary>
        Private modeField As AvailabilityMode

        Private modeFieldSpecified As Boolean

        ''' <summary>
        ''' Pre-creates the three lists; mode stays normal with the flag False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.formatField = New System.Collections.Generic.List(Of DocumentFormat)()
            Me.langField = New System.Collections.Generic.List(Of String)()
            Me.currencyField = New System.Collections.Generic.List(Of String)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute("currency", Order:=0)> _
        Public Property currency() As System.Collections.Generic.List(Of String)
            Get
                Return Me.currencyField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.currencyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("lang", Order:=1)> _
        Public Property lang() As System.Collections.Generic.List(Of String)
            Get
                Return Me.langField
            End Get
            Set(value As System.Collections.Generic.List(Of String))
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Each format is its own &lt;format&gt; sibling; XMLHTML reads from and writes to
        ''' "XML+HTML".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("format", Order:=2)> _
        Public Property format() As System.Collections.Generic.List(Of DocumentFormat)
            Get
                Return Me.formatField
            End Get
            Set(value As System.Collections.Generic.List(Of DocumentFormat))
                Me.formatField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property mode() As AvailabilityMode
            Get
                Return Me.modeField
            End Get
            Set(value As AvailabilityMode)
                Me.modeField = value
            End Set
        End Property

        ''' <summary>
        ''' Distinguishes an explicit mode="normal" from no mode attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property modeSpecified() As Boolean
            Get
                Return Me.modeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.modeFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One catalogue line: the product, then its availability options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class CatalogueEntry

        Private productField As Product

        Private availabilityField As System.Collections.Generic.List(Of Availability)

        Public Sub New()
            MyBase.New()
            Me.availabilityField = New System.Collections.Generic.List(Of Availability)()
            Me.productField = New Product()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property product() As Product
            Get
                Return Me.productField
            End Get
            Set(value As Product)
                Me.productField = value
            End Set
        End Property

        ''' <summary>
        ''' Each availability is its own &lt;availability&gt; sibling after the product.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("availability", Order:=1)> _
        Public Property availability() As System.Collections.Generic.List(Of Availability)
            Get
                Return Me.availabilityField
            End Get
            Set(value As System.Collections.Generic.List(Of Availability))
                Me.availabilityField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Company details in a catalogue reply: ids, dates and financial periods as repeated elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class EntityDetails

        ''' <summary>
        ''' EntityDetailsID adds an orderable flag to each Id.
        ''' </summary>
        Private idField As System.Collections.Generic.List(Of EntityDetailsID)

        Private dateField As System.Collections.Generic.List(Of EntityDetailsDate)

        Private financialsField As System.Collections.Generic.List(Of EntityDetailsFinancials)

        Public Sub New()
            MyBase.New()
            Me.financialsField = New System.Collections.Generic.List(Of EntityDetailsFinancials)()
            Me.dateField = New System.Collections.Generic.List(Of EntityDetailsDate)()
            Me.idField = New System.Collections.Generic.List(Of EntityDetailsID)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute("id", Order:=0)> _
        Public Property id() As System.Collections.Generic.List(Of EntityDetailsID)
            Get
                Return Me.idField
            End Get
            Set(value As System.Collections.Generic.List(Of EntityDetailsID))
                Me.idField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed reserved word; each entry becomes its own &lt;date&gt; element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("date", Order:=1)> _
        Public Property [date]() As System.Collections.Generic.List(Of EntityDetailsDate)
            Get
                Return Me.dateField
            End Get
            Set(value As System.Collections.Generic.List(Of EntityDetailsDate))
                Me.dateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("financials", Order:=2)> _
        Public Property financials() As System.Collections.Generic.List(Of EntityDetailsFinancials)
            Get
                Return Me.financialsField
            End Get
            Set(value As System.Collections.Generic.List(Of EntityDetailsFinancials))
                Me.financialsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same shape as EntityID but a distinct type, so values are not interchangeable without
    ''' copying.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class EntityDetailsID
        Inherits Id

        Private orderableField As Boolean

        Public Sub New()
            MyBase.New()
            Me.orderableField = False
        End Sub

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property orderable() As Boolean
            Get
                Return Me.orderableField
            End Get
            Set(value As Boolean)
                Me.orderableField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Dated event of the company details: a type attribute (lastupdate or lastenquiry) with the
    ''' date as text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class EntityDetailsDate

        Private typeField As EntityDetailsDateType

        Private typeFieldSpecified As Boolean

        Private valueField As String

        ''' <summary>
        ''' lastupdate is the first member, so it reads as lastupdate when absent; check
        ''' typeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As EntityDetailsDateType
            Get
                Return Me.typeField
            End Get
            Set(value As EntityDetailsDateType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Financial period: consolidated flag, currency, closing date and duration as ordered
    ''' elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class EntityDetailsFinancials

        ''' <summary>
        ''' Defaults to False through the constructor.
        ''' </summary>
        Private consolidatedField As Boolean

        Private currencyField As String

        Private closingDateField As String

        ''' <summary>
        ''' Integer guarded by durationFieldSpecified.
        ''' </summary>
        Private durationField As Integer

        Private durationFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
            Me.consolidatedField = False
        End Sub

        ''' <summary>
        ''' Omitted while False, so only &lt;consolidated&gt;true&lt;/consolidated&gt; appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0),
        System.ComponentModel.DefaultValueAttribute(False)> _
        Public Property consolidated() As Boolean
            Get
                Return Me.consolidatedField
            End Get
            Set(value As Boolean)
                Me.consolidatedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set(value As String)
                Me.currencyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property closingDate() As String
            Get
                Return Me.closingDateField
            End Get
            Set(value As String)
                Me.closingDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property duration() As Integer
            Get
                Return Me.durationField
            End Get
            Set(value As Integer)
                Me.durationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property durationSpecified() As Boolean
            Get
                Return Me.durationFieldSpecified
            End Get
            Set(value As Boolean)
                Me.durationFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcCatalogueResponse&gt;: the result status block, then company details and
    ''' catalogue entries.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcCatalogueResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_CatalogueResponse

        Private resultField As ErrorResponse

        Private responseField As Svc_CatalogueResponseResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New Svc_CatalogueResponseResponse()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Svc_CatalogueResponseResponse
            Get
                Return Me.responseField
            End Get
            Set(value As Svc_CatalogueResponseResponse)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Catalogue reply body: entityDetails, then one catalogueEntry per product.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_CatalogueResponseResponse

        ''' <summary>
        ''' Pre-created, so it is never Nothing after reading.
        ''' </summary>
        Private entityDetailsField As EntityDetails

        Private catalogueEntryField As System.Collections.Generic.List(Of CatalogueEntry)

        Public Sub New()
            MyBase.New()
            Me.catalogueEntryField = New System.Collections.Generic.List(Of CatalogueEntry)()
            Me.entityDetailsField = New EntityDetails()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property entityDetails() As EntityDetails
            Get
                Return Me.entityDetailsField
            End Get
            Set(value As EntityDetails)
                Me.entityDetailsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("catalogueEntry", Order:=1)> _
        Public Property catalogueEntry() As System.Collections.Generic.List(Of CatalogueEntry)
            Get
                Return Me.catalogueEntryField
            End Get
            Set(value As System.Collections.Generic.List(Of CatalogueEntry))
                Me.catalogueEntryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcCatalogueRequest&gt;: admin header, then a body naming the company by country
    ''' and id.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcCatalogueRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_CatalogueRequest

        Private adminField As Admin

        Private requestField As Svc_CatalogueRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_CatalogueRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_CatalogueRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_CatalogueRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Catalogue request body: country, then id.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_CatalogueRequestRequest

        Private countryField As Country

        Private idField As Id

        Public Sub New()
            MyBase.New()
            Me.idField = New Id()
            Me.countryField = New Country()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_AllowedCompanies"
    ''' <summary>
    ''' Root &lt;svcAllowedCompaniesResponse&gt;: the result status block and a wrapped list of
    ''' establishments.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcAllowedCompaniesResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_AllowedCompaniesResponse

        Private resultField As ErrorResponse

        ''' <summary>
        ''' One entry per establishment returned.
        ''' </summary>
        Private responseField As System.Collections.Generic.List(Of Svc_AllowedCompaniesResponseEstablishment)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of Svc_AllowedCompaniesResponseEstablishment)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlArray wraps the entries in one &lt;response&gt; element with an &lt;establishment&gt;
        ''' per item. An empty list still writes &lt;response/&gt;, while a list set to Nothing
        ''' writes no wrapper at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("establishment", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of Svc_AllowedCompaniesResponseEstablishment)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of Svc_AllowedCompaniesResponseEstablishment))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Establishment in the allowed-companies reply: a single name, then any number of ids.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_AllowedCompaniesResponseEstablishment

        ''' <summary>
        ''' One name here, whereas Entity holds several.
        ''' </summary>
        Private nameField As CompanyName

        Private idField As System.Collections.Generic.List(Of Id)

        Public Sub New()
            MyBase.New()
            Me.idField = New System.Collections.Generic.List(Of Id)()
            Me.nameField = New CompanyName()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property name() As CompanyName
            Get
                Return Me.nameField
            End Get
            Set(value As CompanyName)
                Me.nameField = value
            End Set
        End Property

        ''' <summary>
        ''' Each id becomes its own &lt;id&gt; sibling after name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("id", Order:=1)> _
        Public Property id() As System.Collections.Generic.List(Of Id)
            Get
                Return Me.idField
            End Get
            Set(value As System.Collections.Generic.List(Of Id))
                Me.idField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcAllowedCompaniesRequest&gt;: admin header, then a body with only a country.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcAllowedCompaniesRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_AllowedCompaniesRequest

        Private adminField As Admin

        Private requestField As Svc_AllowedCompaniesRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_AllowedCompaniesRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_AllowedCompaniesRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_AllowedCompaniesRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body holding only the country whose companies are asked for.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_AllowedCompaniesRequestRequest

        Private countryField As Country

        Public Sub New()
            MyBase.New()
            Me.countryField = New Country()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_OrderDigitalizedActs, Svc_OrderDigitalizedAccounts"
    ''' <summary>
    ''' Root &lt;svcOrderDigitalizedActsResponse&gt;: the result status block and a wrapped list of
    ''' acts.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOrderDigitalizedActsResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OrderDigitalizedActsResponse

        Private resultField As ErrorResponse

        Private responseField As System.Collections.Generic.List(Of Act)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of Act)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapped as &lt;response&gt;&lt;act …&gt;…&lt;/act&gt;&lt;/response&gt;; each Act keeps
        ''' its id as an attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("act", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of Act)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of Act))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Digitalized act: date, title, url and untyped content as elements, with an id attribute.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Act

        Private dateField As String

        Private titleField As String

        Private urlField As String

        ''' <summary>
        ''' Typed Object; what the serializer puts here on read depends on the reply.
        ''' </summary>
        Private contentField As Object

        Private idField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set(value As String)
                Me.dateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property title() As String
            Get
                Return Me.titleField
            End Get
            Set(value As String)
                Me.titleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set(value As String)
                Me.urlField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property content() As Object
            Get
                Return Me.contentField
            End Get
            Set(value As Object)
                Me.contentField = value
            End Set
        End Property

        ''' <summary>
        ''' Attribute, written only when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcOrderDigitalizedActsRequest&gt;: admin header, then a body naming the company,
    ''' the deposit and delivery options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOrderDigitalizedActsRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OrderDigitalizedActsRequest

        Private adminField As Admin

        Private requestField As Svc_OrderDigitalizedActsRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_OrderDigitalizedActsRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_OrderDigitalizedActsRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_OrderDigitalizedActsRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the acts order: id, country, deposit and deliveryOptions; here id comes before
    ''' country.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OrderDigitalizedActsRequestRequest

        Private idField As Id

        Private countryField As Country

        Private depositField As DigitalizedDepositActs

        Private deliveryOptionsField As DigitalizedDeliveryOptions

        Public Sub New()
            MyBase.New()
            Me.deliveryOptionsField = New DigitalizedDeliveryOptions()
            Me.depositField = New DigitalizedDepositActs()
            Me.countryField = New Country()
            Me.idField = New Id()
        End Sub

        ''' <summary>
        ''' Order 0, ahead of country, unlike most bodies here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property deposit() As DigitalizedDepositActs
            Get
                Return Me.depositField
            End Get
            Set(value As DigitalizedDepositActs)
                Me.depositField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property deliveryOptions() As DigitalizedDeliveryOptions
            Get
                Return Me.deliveryOptionsField
            End Get
            Set(value As DigitalizedDeliveryOptions)
                Me.deliveryOptionsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Deposit of acts: the shared document codes inherited from DigitalizedDocument, plus a
    ''' deposit date and any number of acts.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class DigitalizedDepositActs
        Inherits DigitalizedDocument

        ''' <summary>
        ''' Kept as text; no date parsing happens here.
        ''' </summary>
        Private depositDateField As String

        Private actField As System.Collections.Generic.List(Of Act)

        Public Sub New()
            MyBase.New()
            Me.actField = New System.Collections.Generic.List(Of Act)()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property depositDate() As String
            Get
                Return Me.depositDateField
            End Get
            Set(value As String)
                Me.depositDateField = value
            End Set
        End Property

        ''' <summary>
        ''' Each act becomes its own &lt;act&gt; sibling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("act", Order:=1)> _
        Public Property act() As System.Collections.Generic.List(Of Act)
            Get
                Return Me.actField
            End Get
            Set(value As System.Collections.Generic.List(Of Act))
                Me.actField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Common codes of digitalized documents. It cannot be created directly, only through its two
    ''' subclasses, and XmlInclude lets the serializer write either subclass where this type is
    ''' expected, marking which one with xsi:type.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(DigitalizedAccounts)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(DigitalizedDepositActs)),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public MustInherit Class DigitalizedDocument

        Private registryCodeField As String

        Private yearCodeField As String

        Private statusCodeField As String

        Private chronologicalCodeField As String

        Private depositNumberField As String

        ''' <summary>
        ''' registryCode, yearCode, statusCode, chronologicalCode and depositNumber are five ordered
        ''' string elements shared by both subclasses.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property registryCode() As String
            Get
                Return Me.registryCodeField
            End Get
            Set(value As String)
                Me.registryCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property yearCode() As String
            Get
                Return Me.yearCodeField
            End Get
            Set(value As String)
                Me.yearCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property statusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set(value As String)
                Me.statusCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property chronologicalCode() As String
            Get
                Return Me.chronologicalCodeField
            End Get
            Set(value As String)
                Me.chronologicalCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property depositNumber() As String
            Get
                Return Me.depositNumberField
            End Get
            Set(value As String)
                Me.depositNumberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Digitalized accounts: the shared codes plus closing date, year and url, with optional type
    ''' and segment attributes.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class DigitalizedAccounts
        Inherits DigitalizedDocument

        ''' <summary>
        ''' Kept as text, like the year and url that follow.
        ''' </summary>
        Private closingDateField As String

        Private yearField As String

        Private urlField As String

        Private typeField As DigitalizedAccountsType

        Private typeFieldSpecified As Boolean

        Private segmentField As DigitalizedAccountsSegment

        Private segmentFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property closingDate() As String
            Get
                Return Me.closingDateField
            End Get
            Set(value As String)
                Me.closingDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property year() As String
            Get
                Return Me.yearField
            End Get
            Set(value As String)
                Me.yearField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set(value As String)
                Me.urlField = value
            End Set
        End Property

        ''' <summary>
        ''' corporate is the first member, so it reads as corporate when absent; check
        ''' typeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As DigitalizedAccountsType
            Get
                Return Me.typeField
            End Get
            Set(value As DigitalizedAccountsType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written only with segmentSpecified True; annualaccounts is written as "annual-accounts".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property segment() As DigitalizedAccountsSegment
            Get
                Return Me.segmentField
            End Get
            Set(value As DigitalizedAccountsSegment)
                Me.segmentField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property segmentSpecified() As Boolean
            Get
                Return Me.segmentFieldSpecified
            End Get
            Set(value As Boolean)
                Me.segmentFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Delivery options for digitalized documents, holding only the output method.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class DigitalizedDeliveryOptions

        Private outputMethodField As DigitalizedDeliveryOptionsOutputMethod

        ''' <summary>
        ''' Sets url to match the DefaultValue, so a fresh object writes an empty
        ''' &lt;deliveryOptions/&gt;.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.outputMethodField = DigitalizedDeliveryOptionsOutputMethod.url
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0),
        System.ComponentModel.DefaultValueAttribute(DigitalizedDeliveryOptionsOutputMethod.url)> _
        Public Property outputMethod() As DigitalizedDeliveryOptionsOutputMethod
            Get
                Return Me.outputMethodField
            End Get
            Set(value As DigitalizedDeliveryOptionsOutputMethod)
                Me.outputMethodField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcOrderDigitalizedAccountsResponse&gt;: the result status block, then a body with
    ''' a url and untyped content.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOrderDigitalizedAccountsResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OrderDigitalizedAccountsResponse

        Private resultField As ErrorResponse

        Private responseField As Svc_OrderDigitalizedAccountsResponseResponse

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New Svc_OrderDigitalizedAccountsResponseResponse()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property response() As Svc_OrderDigitalizedAccountsResponseResponse
            Get
                Return Me.responseField
            End Get
            Set(value As Svc_OrderDigitalizedAccountsResponseResponse)
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Accounts order reply body: url first, then content.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OrderDigitalizedAccountsResponseResponse

        Private urlField As String

        ''' <summary>
        ''' Typed Object; callers check its runtime type after reading.
        ''' </summary>
        Private contentField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set(value As String)
                Me.urlField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property content() As Object
            Get
                Return Me.contentField
            End Get
            Set(value As Object)
                Me.contentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcOrderDigitalizedAccountsRequest&gt;: admin header, then a body naming the
    ''' company, the accounts and the delivery options.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcOrderDigitalizedAccountsRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_OrderDigitalizedAccountsRequest

        Private adminField As Admin

        Private requestField As Svc_OrderDigitalizedAccountsRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_OrderDigitalizedAccountsRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_OrderDigitalizedAccountsRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_OrderDigitalizedAccountsRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the accounts order: id, country, accounts and deliveryOptions; the accounts object
    ''' is pre-created and always written.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_OrderDigitalizedAccountsRequestRequest

        Private idField As Id

        Private countryField As Country

        Private accountsField As DigitalizedAccounts

        Private deliveryOptionsField As DigitalizedDeliveryOptions

        Public Sub New()
            MyBase.New()
            Me.deliveryOptionsField = New DigitalizedDeliveryOptions()
            Me.accountsField = New DigitalizedAccounts()
            Me.countryField = New Country()
            Me.idField = New Id()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property accounts() As DigitalizedAccounts
            Get
                Return Me.accountsField
            End Get
            Set(value As DigitalizedAccounts)
                Me.accountsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property deliveryOptions() As DigitalizedDeliveryOptions
            Get
                Return Me.deliveryOptionsField
            End Get
            Set(value As DigitalizedDeliveryOptions)
                Me.deliveryOptionsField = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_ListDigitalizedActs, Svc_ListDigitalizedAccounts"
    ''' <summary>
    ''' Root &lt;svcListDigitalizedActsResponse&gt;: the result status block and a wrapped list of
    ''' deposits.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListDigitalizedActsResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListDigitalizedActsResponse

        Private resultField As ErrorResponse

        Private responseField As System.Collections.Generic.List(Of DigitalizedDepositActs)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of DigitalizedDepositActs)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapped as &lt;response&gt;&lt;deposit&gt;…&lt;/deposit&gt;&lt;/response&gt;, each item
        ''' read as a DigitalizedDepositActs.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("deposit", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of DigitalizedDepositActs)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of DigitalizedDepositActs))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcListDigitalizedActsRequest&gt;: admin header, then a body naming the company and
    ''' an optional hit limit.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListDigitalizedActsRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListDigitalizedActsRequest

        Private adminField As Admin

        Private requestField As Svc_ListDigitalizedActsRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_ListDigitalizedActsRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_ListDigitalizedActsRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_ListDigitalizedActsRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the acts listing: id, country, then maxHits.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ListDigitalizedActsRequestRequest

        Private idField As Id

        Private countryField As Country

        ''' <summary>
        ''' Unlike SearchOptions, there is no preset count here; presence is tracked by
        ''' maxHitsFieldSpecified.
        ''' </summary>
        Private maxHitsField As Long

        Private maxHitsFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
            Me.countryField = New Country()
            Me.idField = New Id()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Written only with maxHitsSpecified True; setting 20 without the flag sends no limit.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property maxHits() As Long
            Get
                Return Me.maxHitsField
            End Get
            Set(value As Long)
                Me.maxHitsField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set True together with maxHits for the limit to reach the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property maxHitsSpecified() As Boolean
            Get
                Return Me.maxHitsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.maxHitsFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcListDigitalizedAccountsResponse&gt;: the result status block and a wrapped list
    ''' of accounts.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListDigitalizedAccountsResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListDigitalizedAccountsResponse

        Private resultField As ErrorResponse

        Private responseField As System.Collections.Generic.List(Of DigitalizedAccounts)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of DigitalizedAccounts)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapped as &lt;response&gt;&lt;accounts&gt;…&lt;/accounts&gt;&lt;/response&gt;, each
        ''' item read as DigitalizedAccounts.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("accounts", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of DigitalizedAccounts)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of DigitalizedAccounts))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcListDigitalizedAccountsRequest&gt;: admin header, then a body naming the company
    ''' and an optional hit limit.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcListDigitalizedAccountsRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ListDigitalizedAccountsRequest

        Private adminField As Admin

        Private requestField As Svc_ListDigitalizedAccountsRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_ListDigitalizedAccountsRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_ListDigitalizedAccountsRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_ListDigitalizedAccountsRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body of the accounts listing: id, country and an optional maxHits, which is written only
    ''' with maxHitsSpecified True.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ListDigitalizedAccountsRequestRequest

        Private idField As Id

        Private countryField As Country

        Private maxHitsField As Long

        Private maxHitsFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
            Me.countryField = New Country()
            Me.idField = New Id()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property id() As Id
            Get
                Return Me.idField
            End Get
            Set(value As Id)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property country() As Country
            Get
                Return Me.countryField
            End Get
            Set(value As Country)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property maxHits() As Long
            Get
                Return Me.maxHitsField
            End Get
            Set(value As Long)
                Me.maxHitsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property maxHitsSpecified() As Boolean
            Get
                Return Me.maxHitsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.maxHitsFieldSpecified = value
            End Set
        End Property
    End Class
#End Region

#Region "Svc_ReportXsd"
    ''' <summary>
    ''' Document returned by the report-schema call: name, path, mime type, size and untyped
    ''' content, as ordered elements.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
    Public Class Document

        Private nameField As String

        Private pathField As String

        Private mimeTypeField As String

        ''' <summary>
        ''' nonNegativeInteger kept as text; parse before using it as a byte count.
        ''' </summary>
        Private sizeField As String

        ''' <summary>
        ''' Typed Object; the caller inspects what was read.
        ''' </summary>
        Private contentField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property path() As String
            Get
                Return Me.pathField
            End Get
            Set(value As String)
                Me.pathField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property mimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(value As String)
                Me.mimeTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Text such as "2048"; it is Nothing when the element was absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=3)> _
        Public Property size() As String
            Get
                Return Me.sizeField
            End Get
            Set(value As String)
                Me.sizeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property content() As Object
            Get
                Return Me.contentField
            End Get
            Set(value As Object)
                Me.contentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcReportXsdResponse&gt;: the result status block and a wrapped list of documents.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcReportXsdResponse", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ReportXsdResponse

        Private resultField As ErrorResponse

        Private responseField As System.Collections.Generic.List(Of Document)

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.responseField = New System.Collections.Generic.List(Of Document)()
            Me.resultField = New ErrorResponse()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property result() As ErrorResponse
            Get
                Return Me.resultField
            End Get
            Set(value As ErrorResponse)
                Me.resultField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
        System.Xml.Serialization.XmlArrayItemAttribute("document", IsNullable:=False)> _
        Public Property response() As System.Collections.Generic.List(Of Document)
            Get
                Return Me.responseField
            End Get
            Set(value As System.Collections.Generic.List(Of Document))
                Me.responseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root &lt;svcReportXsdRequest&gt;: admin header, then a body naming only the product.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("svcReportXsdRequest", Namespace:="", IsNullable:=False)> _
    Public Class Svc_ReportXsdRequest

        Private adminField As Admin

        Private requestField As Svc_ReportXsdRequestRequest

        Private langField As Svc_AllowedCompaniesRequestLang

        Private versionField As String

        Public Sub New()
            MyBase.New()
            Me.requestField = New Svc_ReportXsdRequestRequest()
            Me.adminField = New Admin()
            Me.langField = Svc_AllowedCompaniesRequestLang.FR
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property admin() As Admin
            Get
                Return Me.adminField
            End Get
            Set(value As Admin)
                Me.adminField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property request() As Svc_ReportXsdRequestRequest
            Get
                Return Me.requestField
            End Get
            Set(value As Svc_ReportXsdRequestRequest)
                Me.requestField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),
        System.ComponentModel.DefaultValueAttribute(Svc_AllowedCompaniesRequestLang.FR)> _
        Public Property lang() As Svc_AllowedCompaniesRequestLang
            Get
                Return Me.langField
            End Get
            Set(value As Svc_AllowedCompaniesRequestLang)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set(value As String)
                Me.versionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body holding the product whose report schema is requested; an unfilled product writes as
    ''' &lt;product/&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class Svc_ReportXsdRequestRequest

        Private productField As Product

        Public Sub New()
            MyBase.New()
            Me.productField = New Product()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property product() As Product
            Get
                Return Me.productField
            End Get
            Set(value As Product)
                Me.productField = value
            End Set
        End Property
    End Class
#End Region

#Region "Intl (reports internationaux)"
    ''' <summary>
    ''' Maps the &lt;intlReports&gt; root element: a flat run of &lt;intlReport&gt; children with
    ''' untyped content.
    ''' </summary>
    <System.SerializableAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute("intlReports", Namespace:="", IsNullable:=False)> _
    Public Class IntlReports

        Private intlReportField As System.Collections.Generic.List(Of Object)

        ''' <summary>
        ''' Each entry becomes one &lt;intlReport&gt; sibling with no wrapper. Entries are Object,
        ''' so callers test their runtime type after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("intlReport", Order:=0)> _
        Public Property intlReport() As System.Collections.Generic.List(Of Object)
            Get
                Return Me.intlReportField
            End Get
            Set(value As System.Collections.Generic.List(Of Object))
                Me.intlReportField = value
            End Set
        End Property

        ''' <summary>
        ''' Creates the empty list so entries can be added at once.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.intlReportField = New System.Collections.Generic.List(Of Object)()
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Activity kinds; undefined is the ActDesc default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum ActDescType

        primary

        secondary

        undefined
    End Enum

    ''' <summary>
    ''' Address kinds. registered, as the first member (value 0), is what an unspecified type reads
    ''' as.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum AddressType

        registered

        trading

        postal

        visiting

        delivery
    End Enum

    ''' <summary>
    ''' Delivery modes of a catalogue availability; normal is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum AvailabilityMode

        normal

        urgent

        flash

        onfile
    End Enum

    ''' <summary>
    ''' Kinds of city code; postalcode is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum CityCodeType

        postalcode

        citycode
    End Enum

    ''' <summary>
    ''' Kinds of communication channel; phone is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum CommunicationType

        phone

        fax

        mail

        url
    End Enum

    ''' <summary>
    ''' Kinds of user list; member names map to identical text except the last.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Public Enum CompaniesListType

        customized

        consolidated

        centralized

        monitoring

        ''' <summary>
        ''' XmlEnum maps this member to the hyphenated text "centralized-monitoring", both on write
        ''' and on read.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("centralized-monitoring")> _
        centralizedmonitoring
    End Enum

    ''' <summary>
    ''' Kinds of company name; businessname is the CompanyName default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum CompanyNameType

        businessname

        IBN

        localname

        tradename

        acronym

        othername
    End Enum

    ''' <summary>
    ''' Kinds of country subdivision; state is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum CountrySubdivisionType

        state

        province

        department

        county

        district

        other

        region
    End Enum

    ''' <summary>
    ''' Report formats for delivery options; XML is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DeliveryOptionsFormat

        XML

        HTML

        ''' <summary>
        ''' Written and read as "XML+HTML", which is not a valid identifier, hence the mapping.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("XML+HTML")> _
        XMLHTML

        PDF
    End Enum

    ''' <summary>
    ''' FTP transfer modes; ascii is the default.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DeliveryOptionsMediaFtpTransferMode

        ascii

        binary
    End Enum

    ''' <summary>
    ''' Delivery medium kinds for the media type attribute; fax is value 0 and is always written.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DeliveryOptionsMediaType

        fax

        mail

        ftp
    End Enum

    ''' <summary>
    ''' Output methods for report delivery; raw is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DeliveryOptionsOutputMethod

        raw

        content

        cdata
    End Enum

    ''' <summary>
    ''' Segments of digitalized accounts, each mapped to hyphenated text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DigitalizedAccountsSegment

        ''' <summary>
        ''' Written as "annual-accounts"; the two members below follow the same pattern.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("annual-accounts")> _
        annualaccounts

        <System.Xml.Serialization.XmlEnumAttribute("auditors-report")> _
        auditorsreport

        <System.Xml.Serialization.XmlEnumAttribute("management-report")> _
        managementreport
    End Enum

    ''' <summary>
    ''' Kinds of digitalized accounts; corporate is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DigitalizedAccountsType

        corporate

        consolidated
    End Enum

    ''' <summary>
    ''' Output methods for digitalized documents; url is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DigitalizedDeliveryOptionsOutputMethod

        raw

        content

        url
    End Enum

    ''' <summary>
    ''' Formats listed in catalogue availability; unlike DeliveryOptionsFormat, it also offers DOC.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Public Enum DocumentFormat

        XML

        HTML

        ''' <summary>
        ''' Written and read as "XML+HTML".
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("XML+HTML")> _
        XMLHTML

        PDF

        DOC
    End Enum

    ''' <summary>
    ''' Units of a Duration; month is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum DurationUnit

        year

        semester

        quarter

        month

        week

        day
    End Enum

    ''' <summary>
    ''' Emphasis of a comment line; normal is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Enum Emphasis

        normal

        light

        bold
    End Enum

    ''' <summary>
    ''' Establishment status; undefined is the Entity default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum EntityCompanystatus

        active

        inactive

        undefined
    End Enum

    ''' <summary>
    ''' Kinds of company-detail dates; lastupdate is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum EntityDetailsDateType

        lastupdate

        lastenquiry
    End Enum

    ''' <summary>
    ''' Establishment kinds; main is the Entity default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum EntityType

        main

        branch
    End Enum

    ''' <summary>
    ''' Result codes of a status block. OK is value 0, so an absent code attribute reads as OK.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum ErrorResponseCode

        OK

        ERR
    End Enum

    ''' <summary>
    ''' Identifier kinds; src is the Id default and is omitted on write. Four members map to
    ''' hyphenated text.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum IdType

        register

        ''' <summary>
        ''' Written as "register-estb"; srcestb, irefestb and stockid map the same way to
        ''' "src-estb", "iref-estb" and "stock-id".
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("register-estb")> _
        registerestb

        src

        <System.Xml.Serialization.XmlEnumAttribute("src-estb")> _
        srcestb

        national

        vat

        assoc

        fiscal

        phone

        other

        iref

        <System.Xml.Serialization.XmlEnumAttribute("iref-estb")> _
        irefestb

        <System.Xml.Serialization.XmlEnumAttribute("stock-id")> _
        stockid
    End Enum

    ''' <summary>
    ''' Element names of the financial selector choice. IncludeInSchema False keeps it out of any
    ''' schema, and each member must match one XmlElement name on OrderOptionsFinancials.Item, so
    ''' renaming one breaks the choice mapping.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(IncludeInSchema:=False)> _
    Public Enum ItemChoiceType

        numberOfAccounts

        numberOfYears

        year
    End Enum

    ''' <summary>
    ''' Formats of an Item value; text is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum ItemFormat

        text

        currency

        ratio

        percent

        days

        number

        years
    End Enum

    ''' <summary>
    ''' Year selection option; LAST is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum OrderOptionsFinancialsYearOption

        ALL

        LAST
    End Enum

    ''' <summary>
    ''' Order speeds; normal is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum OrderOptionsSpeed

        normal

        urgent

        flash
    End Enum

    ''' <summary>
    ''' Origins of a role; src is value 0, so it is what an unspecified origin reads as.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")> _
    Public Enum Origin

        src

        csf

        gen

        man
    End Enum

    ''' <summary>
    ''' Sex of a person; M is value 0, so it is what an absent sex element reads as.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum PersonSex

        M

        F

        undefined
    End Enum

    ''' <summary>
    ''' Kinds of position date; since is value 0.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum PositionDateType

        since

        until

        nomination

        publication
    End Enum

    ''' <summary>
    ''' Kinds of private reference; order is the PrivateReference default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum PrivateReferenceType

        transaction

        order
    End Enum

    ''' <summary>
    ''' Company status filter for searches; all is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum SearchOptionsCompanyStatus

        all

        active

        inactive
    End Enum

    ''' <summary>
    ''' Establishment status filter for searches; all is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum SearchOptionsEstablishmentStatus

        all

        active

        inactive
    End Enum

    ''' <summary>
    ''' Sort directions; asc is the default and is omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum SortFieldOrder

        asc

        desc
    End Enum

    ''' <summary>
    ''' Message languages for the lang attribute of every root element. FR is the default and is
    ''' omitted on write.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum Svc_AllowedCompaniesRequestLang

        FR

        EN

        DE
    End Enum

    ''' <summary>
    ''' List management actions; add is value 0, so an action without typeSpecified set reads as
    ''' add.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Enum Svc_ManageUserListRequestRequestActionType

        add

        delete

        update
    End Enum

End Class
End Namespace
