' Maps one company report in XML onto a tree of objects that XmlSerializer can read and write. The
' root report class holds a reference string and eight module objects, and each module is built
' from small value classes for dates, codes, people, addresses, scores and lists. On reading, the
' serializer calls each parameterless constructor and then assigns properties only for the
' elements and attributes it finds. Every class with object or list fields creates them in its
' constructor, so a missing element reads as an empty object or an empty list rather than Nothing.
' Scalar values, dates and amounts included, stay as unparsed strings.
Imports System.Xml.Serialization

Namespace Ellisphere
''' <summary>
''' Holds no members of its own, only the nested public classes. Code outside must reach every
''' mapped type through it, as reportEssentiel.report or reportEssentiel.[Date]. The nesting does
''' not change any XML name: element and attribute names come from class and property names and from
''' the serialization attributes on them.
''' </summary>
Public Class reportEssentiel

    ''' <summary>
    ''' Entry point of the mapping: a serializer built for this type reaches every other class here
    ''' through property types. With no ElementName given, the root element is named report, after
    ''' the class, in the empty namespace. Form Unqualified on each property keeps the child
    ''' elements out of any namespace as well. AnonymousType only affects how the type would appear
    ''' in a schema, not how instances are read or written.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=False),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class report

        ''' <summary>
        ''' Top-level reference, kept as the raw text of the reference element. Its format and
        ''' emptiness are not checked anywhere here.
        ''' </summary>
        Private referenceField As String

        ''' <summary>
        ''' Each of the eight module fields maps to one child element of report. They all start as
        ''' empty instances from the constructor, and a module element present in the input replaces
        ''' its instance through the property setter.
        ''' </summary>
        Private myInformationModuleField As reportMyInformationModule

        Private identityModuleField As reportIdentityModule

        Private companyCharacteristicsModuleField As reportCompanyCharacteristicsModule

        ''' <summary>
        ''' Score data sits in its own module. The historical slots in that module use element names
        ''' with hyphens, mapped explicitly further down.
        ''' </summary>
        Private scoreModuleField As reportScoreModule

        Private ourCreditModuleField As reportOurCreditModule

        ''' <summary>
        ''' Directors and auditors are two separate lists inside this one module object, not direct
        ''' children of report.
        ''' </summary>
        Private directorsModuleField As reportDirectorsModule

        Private legalProceedingsModuleField As reportLegalProceedingsModule

        ''' <summary>
        ''' The tribunal decisions module sits last in the declarations. Its element is independent
        ''' of legalProceedingsModule, and the code links no entry in one to an entry in the other.
        ''' </summary>
        Private tribunalDecisionsModuleField As reportTribunalDecisionsModule

        ''' <summary>
        ''' XmlSerializer runs this constructor before it reads any child element. Any module absent
        ''' from the input therefore keeps the empty instance made here. Example: a document holding
        ''' only reference and scoreModule gives a report whose
        ''' directorsModule.statutoryDirectors.Count is 0, not a null reference. The assignment
        ''' order does not matter because each New is independent. Serializing a newly built report
        ''' also writes all eight module elements, empty ones included.
        ''' </summary>
        Sub New()
            Me.tribunalDecisionsModuleField = New reportTribunalDecisionsModule()
            Me.legalProceedingsModuleField = New reportLegalProceedingsModule()
            Me.directorsModuleField = New reportDirectorsModule()
            Me.ourCreditModuleField = New reportOurCreditModule()
            Me.scoreModuleField = New reportScoreModule()
            Me.companyCharacteristicsModuleField = New reportCompanyCharacteristicsModule()
            Me.identityModuleField = New reportIdentityModule()
            Me.myInformationModuleField = New reportMyInformationModule()
        End Sub

        ''' <summary>
        ''' With no name argument, the element name is the property name. Renaming this or any other
        ''' property therefore renames the XML element it maps to. Input still using the old name is
        ''' then skipped by the serializer rather than reported as an error.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
            End Set
        End Property

        ''' <summary>
        ''' The setters on object-typed properties accept Nothing. Assigning it removes the element
        ''' from serialized output and makes chained reads such as
        ''' report.myInformationModule.orderReference throw NullReferenceException. That undoes the
        ''' non-null state the constructor set up.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property myInformationModule() As reportMyInformationModule
            Get
                Return Me.myInformationModuleField
            End Get
            Set
                Me.myInformationModuleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property identityModule() As reportIdentityModule
            Get
                Return Me.identityModuleField
            End Get
            Set
                Me.identityModuleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property companyCharacteristicsModule() As reportCompanyCharacteristicsModule
            Get
                Return Me.companyCharacteristicsModuleField
            End Get
            Set
                Me.companyCharacteristicsModuleField = value
            End Set
        End Property

        ''' <summary>
        ''' The score module groups the current score, six historical slots, a risk class and a list
        ''' of note lines.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property scoreModule() As reportScoreModule
            Get
                Return Me.scoreModuleField
            End Get
            Set
                Me.scoreModuleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property ourCreditModule() As reportOurCreditModule
            Get
                Return Me.ourCreditModuleField
            End Get
            Set
                Me.ourCreditModuleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property directorsModule() As reportDirectorsModule
            Get
                Return Me.directorsModuleField
            End Get
            Set
                Me.directorsModuleField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalProceedingsModule() As reportLegalProceedingsModule
            Get
                Return Me.legalProceedingsModuleField
            End Get
            Set
                Me.legalProceedingsModuleField = value
            End Set
        End Property

        ''' <summary>
        ''' The last child of report, holding a list of decisions. Its element name matches the
        ''' property name exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property tribunalDecisionsModule() As reportTribunalDecisionsModule
            Get
                Return Me.tribunalDecisionsModuleField
            End Get
            Set
                Me.tribunalDecisionsModuleField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reached only through report.myInformationModule, so its own class name never appears as an
    ''' element name. AnonymousType marks it as an inline type for schema purposes only.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportMyInformationModule

        Private orderReferenceField As String

        ''' <summary>
        ''' Backs the myLists wrapper element. The list is created in the constructor so that input
        ''' with no myLists element reads as an empty list.
        ''' </summary>
        Private myListsField As List(Of MyList)

        ''' <summary>
        ''' Creating the list here means callers can Add entries straight away when they build a
        ''' report in code to serialize.
        ''' </summary>
        Sub New()
            Me.myListsField = New List(Of MyList)
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property orderReference() As String
            Get
                Return Me.orderReferenceField
            End Get
            Set
                Me.orderReferenceField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlArray turns the list into a wrapper element named myLists, and XmlArrayItem names
        ''' each entry myList. Example: &lt;myLists&gt;&lt;myList
        ''' name="A"&gt;&lt;myCompanyReference&gt;R&lt;/myCompanyReference&gt;&lt;/myList&gt;&lt;/myLists&gt;
        ''' reads as one MyList with name "A" and myCompanyReference "R". IsNullable False means no
        ''' xsi:nil entry is written for a Nothing item. The getter returns the stored list itself,
        ''' so adding to the returned list changes what this module will serialize.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("myList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property myLists() As List(Of MyList)
            Get
                Return Me.myListsField
            End Get
            Set
                Me.myListsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlRoot only applies when a MyList is serialized on its own. Inside a report, its element
    ''' name comes from XmlArrayItem on myLists, not from this class name. IsNullable True means a
    ''' Nothing root of this type would be written with xsi:nil="true".
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class MyList

        ''' <summary>
        ''' Both reference and credit limit are child elements of each myList entry, while name is
        ''' an attribute of that entry.
        ''' </summary>
        Private myCompanyReferenceField As String

        ''' <summary>
        ''' Stored as text even though it holds a limit value. A non-numeric or empty value
        ''' deserializes without error, and any conversion to a number, with its own failure
        ''' handling, is left to the caller.
        ''' </summary>
        Private myCompanyCreditLimitField As String

        Private nameField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property myCompanyReference() As String
            Get
                Return Me.myCompanyReferenceField
            End Get
            Set
                Me.myCompanyReferenceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property myCompanyCreditLimit() As String
            Get
                Return Me.myCompanyCreditLimitField
            End Get
            Set
                Me.myCompanyCreditLimitField = value
            End Set
        End Property

        ''' <summary>
        ''' Read and written as an attribute of the myList element rather than a child element. An
        ''' unset name, left as Nothing, is simply left out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One nested record under a tribunal decision: a position plus identifying strings, all as
    ''' child elements. It is a single object, not a list, so a decision carries one otherCompanies
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class OtherCompanies

        Private positionField As OtherCompaniesPosition

        Private companyIdField As String

        Private officialCompanyNameField As String

        Private addressField As String

        ''' <summary>
        ''' Creates position up front so that otherCompanies.position.code can be read without a
        ''' null check, even when the input has no position element.
        ''' </summary>
        Sub New()
            Me.positionField = New OtherCompaniesPosition()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property position() As OtherCompaniesPosition
            Get
                Return Me.positionField
            End Get
            Set
                Me.positionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property companyId() As String
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Written here as a child element, whereas Recipient carries a property of the same name
        ''' as an attribute. Values copy between the two without conversion, but the XML shapes
        ''' differ.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property officialCompanyName() As String
            Get
                Return Me.officialCompanyNameField
            End Get
            Set
                Me.officialCompanyNameField = value
            End Set
        End Property

        ''' <summary>
        ''' A single free-text address string. The structured Address class is not used here, so
        ''' this element has no attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair: a code attribute plus the element's own text. Example: &lt;position
    ''' code="A"&gt;B&lt;/position&gt; reads as code "A" and Value "B". Several classes below share
    ''' this two-member shape but are distinct types, so an instance of one cannot be assigned to a
    ''' property typed as another.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class OtherCompaniesPosition

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlText maps the element's text content to this property. In the Set block, value is the
        ''' setter's implicit parameter; VB looks up names case-insensitively and finds that
        ''' parameter before the Value property, so the line stores the incoming text.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' One entry of tribunalDecisionsModule.tribunalDecisions, named tribunalDecision there by
    ''' XmlArrayItem. It combines an event type string, an effect date, a source code and one
    ''' otherCompanies record.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class TribunalDecision

        ''' <summary>
        ''' Kept as plain text. Nothing here compares it against a set of known event types.
        ''' </summary>
        Private legalEventTypeField As String

        ''' <summary>
        ''' Typed as the nested [Date] class, not System.DateTime. The brackets make Date an
        ''' ordinary identifier, so it resolves to the class defined in this container. Writing Date
        ''' without brackets would mean the built-in DateTime and change the expected XML content.
        ''' </summary>
        Private effectDateField As [Date]

        Private sourceField As TribunalDecisionSource

        Private otherCompaniesField As OtherCompanies

        ''' <summary>
        ''' Creates all three child objects so that a decision read from partial XML still exposes
        ''' source.code, effectDate.Value and otherCompanies without null checks.
        ''' </summary>
        Sub New()
            Me.otherCompaniesField = New OtherCompanies()
            Me.sourceField = New TribunalDecisionSource()
            Me.effectDateField = New [Date]()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalEventType() As String
            Get
                Return Me.legalEventTypeField
            End Get
            Set
                Me.legalEventTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property effectDate() As [Date]
            Get
                Return Me.effectDateField
            End Get
            Set
                Me.effectDateField = value
            End Set
        End Property

        ''' <summary>
        ''' TribunalDecisionSource maps only a code attribute and has no member for text content.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property source() As TribunalDecisionSource
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed with the OtherCompanies class, whose own constructor creates its position. A new
        ''' TribunalDecision therefore holds a two-level chain of empty objects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property otherCompanies() As OtherCompanies
            Get
                Return Me.otherCompaniesField
            End Get
            Set
                Me.otherCompaniesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Dates are kept as three strings, format and precision attributes plus the text content, with
    ''' no parsing into DateTime. Example: &lt;effectDate format="F"
    ''' precision="P"&gt;T&lt;/effectDate&gt; reads as format "F", precision "P" and Value "T". An
    ''' empty or malformed date is kept as is, and reading Value according to format is left to the
    ''' caller. XmlRoot here is the short form of XmlRootAttribute.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRoot([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class [Date]

        Private formatField As String

        Private precisionField As String

        ''' <summary>
        ''' Holds the date text exactly as it appears in the input. Culture settings do not affect
        ''' it because no conversion happens.
        ''' </summary>
        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property format() As String
            Get
                Return Me.formatField
            End Get
            Set
                Me.formatField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property precision() As String
            Get
                Return Me.precisionField
            End Get
            Set
                Me.precisionField = value
            End Set
        End Property

        ''' <summary>
        ''' Every date property in this file shares this one class. A change to its members changes
        ''' the shape of every date element at once.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Holds only a code attribute for the source element of a tribunal decision. AnonymousType
    ''' means it appears only inline in a schema.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class TribunalDecisionSource

        Private codeField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A recipient carries only an attribute, so the element is empty apart from
    ''' officialCompanyName. A recipient read without that attribute keeps Nothing.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Recipient

        Private officialCompanyNameField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property officialCompanyName() As String
            Get
                Return Me.officialCompanyNameField
            End Get
            Set
                Me.officialCompanyNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One administrator slot of a legal proceeding: a function string, a naturalPerson, an
    ''' address, and phone and fax numbers, all as child elements.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Administrator

        Private functionField As String

        Private naturalPersonField As NaturalPerson

        Private addressField As Address

        Private phoneField As PhoneNumber

        Private faxField As PhoneNumber

        ''' <summary>
        ''' Each LegalProceeding creates four Administrator objects, and each of those creates four
        ''' children here, plus a birthDate under each naturalPerson. One empty proceeding thus
        ''' already holds twenty objects below its administrators, and serializing it writes them
        ''' all as empty elements.
        ''' </summary>
        Sub New()
            Me.faxField = New PhoneNumber()
            Me.phoneField = New PhoneNumber()
            Me.addressField = New Address()
            Me.naturalPersonField = New NaturalPerson()
        End Sub

        ''' <summary>
        ''' Bracketed because Function is a VB keyword. The element name is still function, taken
        ''' from the identifier without the brackets.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property [function]() As String
            Get
                Return Me.functionField
            End Get
            Set
                Me.functionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property naturalPerson() As NaturalPerson
            Get
                Return Me.naturalPersonField
            End Get
            Set
                Me.naturalPersonField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        ''' <summary>
        ''' Phone and fax share the PhoneNumber type but are separate instances. Setting the text of
        ''' one never changes the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property phone() As PhoneNumber
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property fax() As PhoneNumber
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Person record reused for administrators, auditors and statutory directors, and for their
    ''' legal-person representatives. Only birthDate and birthPlace are child elements; civility,
    ''' name, maidenName and firstName are attributes. A sample is &lt;naturalPerson civility="C"
    ''' name="N" firstName="F"&gt;&lt;birthPlace&gt;P&lt;/birthPlace&gt;&lt;/naturalPerson&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class NaturalPerson

        Private birthDateField As [Date]

        Private birthPlaceField As String

        Private civilityField As String

        Private nameField As String

        Private maidenNameField As String

        Private firstNameField As String

        ''' <summary>
        ''' Only birthDate is created here, since the other members are strings. Reading
        ''' birthDate.Value therefore never meets a null reference unless the property has been set
        ''' to Nothing.
        ''' </summary>
        Sub New()
            Me.birthDateField = New [Date]()
        End Sub

        ''' <summary>
        ''' A child element whose own attributes carry format and precision. The person attributes
        ''' above sit on the naturalPerson element itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property birthDate() As [Date]
            Get
                Return Me.birthDateField
            End Get
            Set
                Me.birthDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property birthPlace() As String
            Get
                Return Me.birthPlaceField
            End Get
            Set
                Me.birthPlaceField = value
            End Set
        End Property

        ''' <summary>
        ''' Attributes missing from the input leave their field Nothing. Nothing here supplies a
        ''' default or checks civility against a set of values.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property civility() As String
            Get
                Return Me.civilityField
            End Get
            Set
                Me.civilityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property maidenName() As String
            Get
                Return Me.maidenNameField
            End Get
            Set
                Me.maidenNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Every part of the address is an attribute of one element, so an address has no child
    ''' elements. Each part left as Nothing is simply left out of the output. Administrators and
    ''' establishments share this class, so changing it changes both shapes.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Address

        ''' <summary>
        ''' wayNumber/wayLetter and wayNumber2/wayLetter2 are two independent pairs. The code keeps
        ''' no link between them and does not require the second pair when the first is set.
        ''' </summary>
        Private wayNumberField As String

        Private wayLetterField As String

        Private wayNumber2Field As String

        Private wayLetter2Field As String

        Private wayNameField As String

        Private countryField As String

        Private addressComplementField As String

        Private deliveryAddressField As String

        Private postalDeliveryField As String

        Private addressField As String

        Private specialDistribField As String

        Private postalComplementField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property wayNumber() As String
            Get
                Return Me.wayNumberField
            End Get
            Set
                Me.wayNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property wayLetter() As String
            Get
                Return Me.wayLetterField
            End Get
            Set
                Me.wayLetterField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property wayNumber2() As String
            Get
                Return Me.wayNumber2Field
            End Get
            Set
                Me.wayNumber2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property wayLetter2() As String
            Get
                Return Me.wayLetter2Field
            End Get
            Set
                Me.wayLetter2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property wayName() As String
            Get
                Return Me.wayNameField
            End Get
            Set
                Me.wayNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property addressComplement() As String
            Get
                Return Me.addressComplementField
            End Get
            Set
                Me.addressComplementField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property deliveryAddress() As String
            Get
                Return Me.deliveryAddressField
            End Get
            Set
                Me.deliveryAddressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property postalDelivery() As String
            Get
                Return Me.postalDeliveryField
            End Get
            Set
                Me.postalDeliveryField = value
            End Set
        End Property

        ''' <summary>
        ''' A free-text address attribute kept beside the structured parts. The code does not
        ''' combine it with them or check it against them.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property specialDistrib() As String
            Get
                Return Me.specialDistribField
            End Get
            Set
                Me.specialDistribField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property postalComplement() As String
            Get
                Return Me.postalComplementField
            End Get
            Set
                Me.postalComplementField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds only the element's text: &lt;phone&gt;T&lt;/phone&gt; reads as Value "T". No format or
    ''' digit check is made, so any text the input carries is kept verbatim.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class PhoneNumber

        Private valueField As String

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' One entry of legalProceedingsModule.legalProceedings: a date, a type string, four further
    ''' dated milestones, four fixed administrator slots and a recipients wrapper.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class LegalProceeding

        Private dateField As [Date]

        Private typeField As String

        Private paymentSuspensionDateField As [Date]

        Private endObservationPeriodField As [Date]

        Private endContinuedActivityField As [Date]

        Private endRecoveryPlanField As [Date]

        ''' <summary>
        ''' Four fixed slots rather than a list. Their element names, administrator1 to
        ''' administrator4, come from the property names, so there is room for at most four
        ''' administrators. Unused slots stay as their empty objects.
        ''' </summary>
        Private administrator1Field As Administrator

        Private administrator2Field As Administrator

        Private administrator3Field As Administrator

        Private administrator4Field As Administrator

        Private recipientsField As LegalProceedingRecipients

        ''' <summary>
        ''' Creates all eleven object fields: five dates, four administrators and the recipients
        ''' wrapper. Any milestone date can therefore be read as date.Value without a null check,
        ''' even when the input has no such element.
        ''' </summary>
        Sub New()
            Me.recipientsField = New LegalProceedingRecipients()
            Me.administrator4Field = New Administrator()
            Me.administrator3Field = New Administrator()
            Me.administrator2Field = New Administrator()
            Me.administrator1Field = New Administrator()
            Me.endRecoveryPlanField = New [Date]()
            Me.endContinuedActivityField = New [Date]()
            Me.endObservationPeriodField = New [Date]()
            Me.paymentSuspensionDateField = New [Date]()
            Me.dateField = New [Date]()
        End Sub

        ''' <summary>
        ''' Bracketed because Date is a VB keyword. The property type [Date] is the nested class,
        ''' and the element name is date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property [date]() As [Date]
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Each milestone date is a separate [Date] object. No ordering between them, such as
        ''' suspension before the end of observation, is checked.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property paymentSuspensionDate() As [Date]
            Get
                Return Me.paymentSuspensionDateField
            End Get
            Set
                Me.paymentSuspensionDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property endObservationPeriod() As [Date]
            Get
                Return Me.endObservationPeriodField
            End Get
            Set
                Me.endObservationPeriodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property endContinuedActivity() As [Date]
            Get
                Return Me.endContinuedActivityField
            End Get
            Set
                Me.endContinuedActivityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property endRecoveryPlan() As [Date]
            Get
                Return Me.endRecoveryPlanField
            End Get
            Set
                Me.endRecoveryPlanField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property administrator1() As Administrator
            Get
                Return Me.administrator1Field
            End Get
            Set
                Me.administrator1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property administrator2() As Administrator
            Get
                Return Me.administrator2Field
            End Get
            Set
                Me.administrator2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property administrator3() As Administrator
            Get
                Return Me.administrator3Field
            End Get
            Set
                Me.administrator3Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property administrator4() As Administrator
            Get
                Return Me.administrator4Field
            End Get
            Set
                Me.administrator4Field = value
            End Set
        End Property

        ''' <summary>
        ''' A wrapper object, not a list: LegalProceedingRecipients has exactly one recipient slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property recipients() As LegalProceedingRecipients
            Get
                Return Me.recipientsField
            End Get
            Set
                Me.recipientsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single recipient element of a proceeding so that the XML nests as
    ''' recipients/recipient.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class LegalProceedingRecipients

        Private recipientField As Recipient

        Sub New()
            Me.recipientField = New Recipient()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property recipient() As Recipient
            Get
                Return Me.recipientField
            End Get
            Set
                Me.recipientField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Auditor entry under directorsModule.auditors. It has the same member layout as
    ''' StatutoryDirector, but its function and legal-person types are distinct, so objects of the
    ''' two classes cannot be assigned to each other even though their XML looks alike. No code here
    ''' reads the type string to choose between the natural-person and legal-person members.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Auditor

        Private typeField As String

        Private functionField As AuditorFunction

        Private naturalPersonField As NaturalPerson

        Private legalPersonField As AuditorLegalPerson

        Private legalPersonRepField As NaturalPerson

        Private appointmentDateField As [Date]

        ''' <summary>
        ''' Creates the naturalPerson, legalPerson and legalPersonRep branches together. Serializing
        ''' an auditor built in code therefore writes all three, whichever one the data actually
        ''' uses. Setting an unused branch to Nothing drops its element from the output.
        ''' </summary>
        Sub New()
            Me.appointmentDateField = New [Date]()
            Me.legalPersonRepField = New NaturalPerson()
            Me.legalPersonField = New AuditorLegalPerson()
            Me.naturalPersonField = New NaturalPerson()
            Me.functionField = New AuditorFunction()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property [function]() As AuditorFunction
            Get
                Return Me.functionField
            End Get
            Set
                Me.functionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property naturalPerson() As NaturalPerson
            Get
                Return Me.naturalPersonField
            End Get
            Set
                Me.naturalPersonField = value
            End Set
        End Property

        ''' <summary>
        ''' The legal-person branch holds a company identifier and a name. The representative, if
        ''' any, sits in legalPersonRep as a NaturalPerson.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalPerson() As AuditorLegalPerson
            Get
                Return Me.legalPersonField
            End Get
            Set
                Me.legalPersonField = value
            End Set
        End Property

        ''' <summary>
        ''' Reuses NaturalPerson, so the representative carries the same attribute and child-element
        ''' layout as a natural-person auditor.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalPersonRep() As NaturalPerson
            Get
                Return Me.legalPersonRepField
            End Get
            Set
                Me.legalPersonRepField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property appointmentDate() As [Date]
            Get
                Return Me.appointmentDateField
            End Get
            Set
                Me.appointmentDateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair for an auditor's function. It is distinct from StatutoryDirectorFunction
    ''' even though both have the same members.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class AuditorFunction

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' companyId is a child element with its own type attribute and text, while name is an
    ''' attribute of the legalPerson element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class AuditorLegalPerson

        Private companyIdField As CompanyId

        Private nameField As String

        Sub New()
            Me.companyIdField = New CompanyId()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property companyId() As CompanyId
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed identifier: a type attribute plus text. It is reused for legal persons and for both
    ''' companyId and vat in the identity module, so &lt;vat type="T"&gt;V&lt;/vat&gt; and
    ''' &lt;companyId type="T"&gt;V&lt;/companyId&gt; read into the same class.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class CompanyId

        Private typeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Statutory director entry under directorsModule.statutoryDirectors, named statutoryDirector
    ''' there. Its member layout mirrors Auditor.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class StatutoryDirector

        Private typeField As String

        Private functionField As StatutoryDirectorFunction

        Private naturalPersonField As NaturalPerson

        Private legalPersonField As StatutoryDirectorLegalPerson

        Private legalPersonRepField As NaturalPerson

        Private appointmentDateField As [Date]

        ''' <summary>
        ''' Like the Auditor constructor, this creates every branch. A director built in code
        ''' serializes natural-person, legal-person and representative elements even when only one
        ''' holds data.
        ''' </summary>
        Sub New()
            Me.appointmentDateField = New [Date]()
            Me.legalPersonRepField = New NaturalPerson()
            Me.legalPersonField = New StatutoryDirectorLegalPerson()
            Me.naturalPersonField = New NaturalPerson()
            Me.functionField = New StatutoryDirectorFunction()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed for the same keyword reason as in Administrator. Here the value is a
        ''' code/label object rather than plain text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property [function]() As StatutoryDirectorFunction
            Get
                Return Me.functionField
            End Get
            Set
                Me.functionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property naturalPerson() As NaturalPerson
            Get
                Return Me.naturalPersonField
            End Get
            Set
                Me.naturalPersonField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalPerson() As StatutoryDirectorLegalPerson
            Get
                Return Me.legalPersonField
            End Get
            Set
                Me.legalPersonField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalPersonRep() As NaturalPerson
            Get
                Return Me.legalPersonRepField
            End Get
            Set
                Me.legalPersonRepField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property appointmentDate() As [Date]
            Get
                Return Me.appointmentDateField
            End Get
            Set
                Me.appointmentDateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair for a director's function, with the code as an attribute and the label
    ''' as text.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class StatutoryDirectorFunction

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Same layout as AuditorLegalPerson: a companyId child element and a name attribute.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class StatutoryDirectorLegalPerson

        Private companyIdField As CompanyId

        Private nameField As String

        Sub New()
            Me.companyIdField = New CompanyId()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property companyId() As CompanyId
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Three attributes describing the currency of a credit opinion. This is a different class from
    ''' ShareCapitalCurrency, whose attributes are ISOName and code, so values cannot move between
    ''' the two without copying members.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Currency

        Private unitField As String

        ''' <summary>
        ''' XmlSerializer ignores private fields. Only the public property name ISOCode, spelled
        ''' with capital ISO, sets the attribute name.
        ''' </summary>
        Private iSOCodeField As String

        Private unityCurrencyCodeField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property unit() As String
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property ISOCode() As String
            Get
                Return Me.iSOCodeField
            End Get
            Set
                Me.iSOCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property unityCurrencyCode() As String
            Get
                Return Me.unityCurrencyCodeField
            End Get
            Set
                Me.unityCurrencyCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A credit amount kept as text plus a Currency child element. Example:
    ''' &lt;creditOpinion&gt;&lt;amount&gt;1000&lt;/amount&gt;&lt;currency
    ''' ISOCode="X"/&gt;&lt;/creditOpinion&gt; reads as amount "1000" and currency.ISOCode "X".
    ''' Numeric conversion is the caller's job.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class CreditOpinion

        Private amountField As String

        Private currencyField As Currency

        ''' <summary>
        ''' Creating currency here lets callers read creditOpinion.currency.ISOCode even when the
        ''' input has an amount but no currency element.
        ''' </summary>
        Sub New()
            Me.currencyField = New Currency()
        End Sub

        ''' <summary>
        ''' Amount stays a string, so a value with spaces or a decimal comma is kept exactly as
        ''' received.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property amount() As String
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property currency() As Currency
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One score snapshot, reused for the current score and for each historical slot. It holds a
    ''' score element with attributes and text, an update date, and a noAccountComment string.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class ScoreElement

        Private scoreField As ScoreElementScore

        Private updateField As [Date]

        Private noAccountCommentField As String

        ''' <summary>
        ''' Creates the update date and the score objects. Each of the seven slots in
        ''' reportScoreModule therefore exposes score.Value and update.Value without null checks.
        ''' </summary>
        Sub New()
            Me.updateField = New [Date]()
            Me.scoreField = New ScoreElementScore()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property score() As ScoreElementScore
            Get
                Return Me.scoreField
            End Get
            Set
                Me.scoreField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name is update, taken from the property name. Its content follows the shared
        ''' [Date] layout.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property update() As [Date]
            Get
                Return Me.updateField
            End Get
            Set
                Me.updateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property noAccountComment() As String
            Get
                Return Me.noAccountCommentField
            End Get
            Set
                Me.noAccountCommentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The score value is the element's text, with three label attributes beside it. All four are
    ''' strings, so comparing or ranking scores means the caller must parse Value. An empty or
    ''' non-numeric value passes through unchanged.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class ScoreElementScore

        Private scoreAlphaLibField As String

        Private scoreLibField As String

        Private mergedScoreField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property scoreAlphaLib() As String
            Get
                Return Me.scoreAlphaLibField
            End Get
            Set
                Me.scoreAlphaLibField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property scoreLib() As String
            Get
                Return Me.scoreLibField
            End Get
            Set
                Me.scoreLibField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property mergedScore() As String
            Get
                Return Me.mergedScoreField
            End Get
            Set
                Me.mergedScoreField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the score text itself. Example: &lt;score mergedScore="M"&gt;7&lt;/score&gt; reads
        ''' as Value "7" and mergedScore "M".
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Code and label pair for one entry of the bankReferences list.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class BankReference

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' dateOfFlotation is a child element, while isinCode, marketCode, marketDescription, cityCode
    ''' and cityDescription are attributes of the quotation element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Quotation

        Private dateOfFlotationField As [Date]

        Private isinCodeField As String

        Private marketCodeField As String

        Private marketDescriptionField As String

        Private cityCodeField As String

        Private cityDescriptionField As String

        Sub New()
            Me.dateOfFlotationField = New [Date]()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property dateOfFlotation() As [Date]
            Get
                Return Me.dateOfFlotationField
            End Get
            Set
                Me.dateOfFlotationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property isinCode() As String
            Get
                Return Me.isinCodeField
            End Get
            Set
                Me.isinCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property marketCode() As String
            Get
                Return Me.marketCodeField
            End Get
            Set
                Me.marketCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property marketDescription() As String
            Get
                Return Me.marketDescriptionField
            End Get
            Set
                Me.marketDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property cityCode() As String
            Get
                Return Me.cityCodeField
            End Get
            Set
                Me.cityCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property cityDescription() As String
            Get
                Return Me.cityDescriptionField
            End Get
            Set
                Me.cityDescriptionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One entry of the brands list: a brandInformations child element, a description element, and
    ''' name and extensionOfName attributes.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Brand

        Private brandInformationsField As BrandBrandInformations

        Private descriptionField As String

        Private nameField As String

        Private extensionOfNameField As String

        Sub New()
            Me.brandInformationsField = New BrandBrandInformations()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property brandInformations() As BrandBrandInformations
            Get
                Return Me.brandInformationsField
            End Get
            Set
                Me.brandInformationsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property extensionOfName() As String
            Get
                Return Me.extensionOfNameField
            End Get
            Set
                Me.extensionOfNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Four attributes stored as strings, not Booleans. Whatever text the input carries is kept
    ''' verbatim, and nothing here converts it to True or False.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class BrandBrandInformations

        Private manufacturedField As String

        Private distributedField As String

        Private exportedField As String

        Private importedField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property manufactured() As String
            Get
                Return Me.manufacturedField
            End Get
            Set
                Me.manufacturedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property distributed() As String
            Get
                Return Me.distributedField
            End Get
            Set
                Me.distributedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property exported() As String
            Get
                Return Me.exportedField
            End Get
            Set
                Me.exportedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property imported() As String
            Get
                Return Me.importedField
            End Get
            Set
                Me.importedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One entry of the certifications list, with three date children and two attributes.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Certification

        Private effectDateField As [Date]

        Private startingDateField As [Date]

        Private endingDateField As [Date]

        Private iSOCodeField As String

        Private certificationBodyField As String

        ''' <summary>
        ''' The three dates are independent objects. Nothing checks that startingDate precedes
        ''' endingDate or that any of them is set.
        ''' </summary>
        Sub New()
            Me.endingDateField = New [Date]()
            Me.startingDateField = New [Date]()
            Me.effectDateField = New [Date]()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property effectDate() As [Date]
            Get
                Return Me.effectDateField
            End Get
            Set
                Me.effectDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property startingDate() As [Date]
            Get
                Return Me.startingDateField
            End Get
            Set
                Me.startingDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property endingDate() As [Date]
            Get
                Return Me.endingDateField
            End Get
            Set
                Me.endingDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property ISOCode() As String
            Get
                Return Me.iSOCodeField
            End Get
            Set
                Me.iSOCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property certificationBody() As String
            Get
                Return Me.certificationBodyField
            End Get
            Set
                Me.certificationBodyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair used for both activityApe08 and activityNace08. Each of those properties
    ''' gets its own instance.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Activity

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Both members are attributes, so the currency element of a share capital is empty apart from
    ''' ISOName and code.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class ShareCapitalCurrency

        Private iSONameField As String

        Private codeField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property ISOName() As String
            Get
                Return Me.iSONameField
            End Get
            Set
                Me.iSONameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Used twice in the characteristics module, as adaptedSharecapital and enteredSharecapital.
    ''' Each gets its own instance from that module's constructor, so editing one does not touch the
    ''' other.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class ShareCapital

        Private amountField As String

        Private currencyField As ShareCapitalCurrency

        Sub New()
            Me.currencyField = New ShareCapitalCurrency()
        End Sub

        ''' <summary>
        ''' The share capital amount is kept as element text. A caller converting it must handle
        ''' empty or non-numeric input itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property amount() As String
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property currency() As ShareCapitalCurrency
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair for the legal form, with the code as an attribute and the label as text.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class LegalForm

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' city is a child element while rcNumber is an attribute, giving the shape
    ''' &lt;tradeRegistration rcNumber="N"&gt;&lt;city&gt;C&lt;/city&gt;&lt;/tradeRegistration&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class TradeRegistration

        Private cityField As String

        Private rcNumberField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property rcNumber() As String
            Get
                Return Me.rcNumberField
            End Get
            Set
                Me.rcNumberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Address and contact data of one establishment. reportIdentityModule holds two of these,
    ''' headEstablishment and mainEstablishment, as separate instances. Its XmlRoot applies only
    ''' when an Establishment is serialized on its own.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class Establishment

        Private tradeNameField As String

        Private phoneNumberField As PhoneNumber

        Private faxNumberField As PhoneNumber

        Private addressField As Address

        Private websiteField As String

        Private emailField As String

        ''' <summary>
        ''' Creates the address and both number objects but leaves the string members as Nothing. So
        ''' establishment.address.wayName can be read directly, while tradeName may still be
        ''' Nothing.
        ''' </summary>
        Sub New()
            Me.addressField = New Address()
            Me.faxNumberField = New PhoneNumber()
            Me.phoneNumberField = New PhoneNumber()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property tradeName() As String
            Get
                Return Me.tradeNameField
            End Get
            Set
                Me.tradeNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property phoneNumber() As PhoneNumber
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property faxNumber() As PhoneNumber
            Get
                Return Me.faxNumberField
            End Get
            Set
                Me.faxNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        ''' <summary>
        ''' Website and email are plain strings with no format check.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property website() As String
            Get
                Return Me.websiteField
            End Get
            Set
                Me.websiteField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identity block of the report: two CompanyId-typed identifiers, three plain strings, two
    ''' establishments and a branch count.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportIdentityModule

        ''' <summary>
        ''' A CompanyId with its own type attribute, the same class as vat below. Callers tell the
        ''' two apart only by which property they read.
        ''' </summary>
        Private companyIdField As CompanyId

        Private refIdField As String

        ''' <summary>
        ''' Plain text element, kept without any check of length or characters.
        ''' </summary>
        Private nicField As String

        ''' <summary>
        ''' A second CompanyId instance, separate from companyIdField. Setting the type on one
        ''' leaves the other unchanged.
        ''' </summary>
        Private vatField As CompanyId

        Private acronymField As String

        Private officialCompanyNameField As String

        Private headEstablishmentField As Establishment

        Private mainEstablishmentField As Establishment

        Private branchesCountField As reportIdentityModuleBranchesCount

        ''' <summary>
        ''' Creates all five object fields. Both establishments, both identifiers and the branch
        ''' count are non-null after construction, whether or not the input contains them.
        ''' </summary>
        Sub New()
            Me.branchesCountField = New reportIdentityModuleBranchesCount()
            Me.mainEstablishmentField = New Establishment()
            Me.headEstablishmentField = New Establishment()
            Me.vatField = New CompanyId()
            Me.companyIdField = New CompanyId()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property companyId() As CompanyId
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property refId() As String
            Get
                Return Me.refIdField
            End Get
            Set
                Me.refIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property nic() As String
            Get
                Return Me.nicField
            End Get
            Set
                Me.nicField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property vat() As CompanyId
            Get
                Return Me.vatField
            End Get
            Set
                Me.vatField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property acronym() As String
            Get
                Return Me.acronymField
            End Get
            Set
                Me.acronymField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property officialCompanyName() As String
            Get
                Return Me.officialCompanyNameField
            End Get
            Set
                Me.officialCompanyNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property headEstablishment() As Establishment
            Get
                Return Me.headEstablishmentField
            End Get
            Set
                Me.headEstablishmentField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property mainEstablishment() As Establishment
            Get
                Return Me.mainEstablishmentField
            End Get
            Set
                Me.mainEstablishmentField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed with a small code-and-text class rather than a number, so the count keeps whatever
        ''' text the input has.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property branchesCount() As reportIdentityModuleBranchesCount
            Get
                Return Me.branchesCountField
            End Get
            Set
                Me.branchesCountField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The count is kept as element text beside a type attribute. Input like &lt;branchesCount
    ''' type="T"&gt;3&lt;/branchesCount&gt; gives Value "3". Arithmetic needs Integer.Parse or
    ''' similar by the caller, which throws on an empty or non-numeric value.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportIdentityModuleBranchesCount

        Private typeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Company characteristics block: two dates, registration and legal form, two share capitals,
    ''' two activities, several text elements, an operating mode and four lists (certifications,
    ''' brands, quotations, bank references).
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportCompanyCharacteristicsModule

        Private registrationDateField As [Date]

        Private establishedDateField As [Date]

        Private tradeRegistrationField As TradeRegistration

        Private legalFormField As LegalForm

        Private adaptedSharecapitalField As ShareCapital

        Private enteredSharecapitalField As ShareCapital

        Private activityApe08Field As Activity

        Private activityNace08Field As Activity

        Private businessField As String

        Private positionField As String

        ''' <summary>
        ''' Kept as text, so a range or a figure reads the same way. Converting it to a number is
        ''' left to the caller.
        ''' </summary>
        Private employeesField As String

        Private marketField As String

        Private exportField As String

        ''' <summary>
        ''' Each of the four lists in this module is created empty in the constructor. An absent
        ''' wrapper element therefore reads as Count 0.
        ''' </summary>
        Private certificationsField As List(Of Certification)

        Private brandsField As List(Of Brand)

        Private operatingModeField As reportCompanyCharacteristicsModuleOperatingMode

        Private propertyField As String

        ''' <summary>
        ''' A plain text element, separate from the quotations list. The code keeps no link between
        ''' the two, so a value here implies no entries in quotations, and entries there imply no
        ''' value here.
        ''' </summary>
        Private stockExchangeQuotationField As String

        Private quotationsField As List(Of Quotation)

        Private bankReferencesField As List(Of BankReference)

        ''' <summary>
        ''' Creates thirteen objects: four lists, two dates, two share capitals, two activities, the
        ''' legal form, the trade registration and the operating mode. All of them, empty or not,
        ''' are written back when the module is serialized.
        ''' </summary>
        Sub New()
            Me.bankReferencesField = New List(Of BankReference)
            Me.quotationsField = New List(Of Quotation)
            Me.operatingModeField = New reportCompanyCharacteristicsModuleOperatingMode()
            Me.brandsField = New List(Of Brand)
            Me.certificationsField = New List(Of Certification)
            Me.activityNace08Field = New Activity()
            Me.activityApe08Field = New Activity()
            Me.enteredSharecapitalField = New ShareCapital()
            Me.adaptedSharecapitalField = New ShareCapital()
            Me.legalFormField = New LegalForm()
            Me.tradeRegistrationField = New TradeRegistration()
            Me.establishedDateField = New [Date]()
            Me.registrationDateField = New [Date]()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property registrationDate() As [Date]
            Get
                Return Me.registrationDateField
            End Get
            Set
                Me.registrationDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property establishedDate() As [Date]
            Get
                Return Me.establishedDateField
            End Get
            Set
                Me.establishedDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property tradeRegistration() As TradeRegistration
            Get
                Return Me.tradeRegistrationField
            End Get
            Set
                Me.tradeRegistrationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property legalForm() As LegalForm
            Get
                Return Me.legalFormField
            End Get
            Set
                Me.legalFormField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property adaptedSharecapital() As ShareCapital
            Get
                Return Me.adaptedSharecapitalField
            End Get
            Set
                Me.adaptedSharecapitalField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property enteredSharecapital() As ShareCapital
            Get
                Return Me.enteredSharecapitalField
            End Get
            Set
                Me.enteredSharecapitalField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property activityApe08() As Activity
            Get
                Return Me.activityApe08Field
            End Get
            Set
                Me.activityApe08Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property activityNace08() As Activity
            Get
                Return Me.activityNace08Field
            End Get
            Set
                Me.activityNace08Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property business() As String
            Get
                Return Me.businessField
            End Get
            Set
                Me.businessField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property position() As String
            Get
                Return Me.positionField
            End Get
            Set
                Me.positionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property employees() As String
            Get
                Return Me.employeesField
            End Get
            Set
                Me.employeesField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property market() As String
            Get
                Return Me.marketField
            End Get
            Set
                Me.marketField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property export() As String
            Get
                Return Me.exportField
            End Get
            Set
                Me.exportField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element certifications holds one certification element per entry. Example:
        ''' &lt;certifications&gt;&lt;certification ISOCode="I"/&gt;&lt;/certifications&gt; gives
        ''' one Certification whose three dates are the empty objects from its constructor.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("certification", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property certifications() As List(Of Certification)
            Get
                Return Me.certificationsField
            End Get
            Set
                Me.certificationsField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element is brands and each item is named brand. The list keeps the document
        ''' order of the entries.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("brand", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property brands() As List(Of Brand)
            Get
                Return Me.brandsField
            End Get
            Set
                Me.brandsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property operatingMode() As reportCompanyCharacteristicsModuleOperatingMode
            Get
                Return Me.operatingModeField
            End Get
            Set
                Me.operatingModeField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because Property is a VB keyword. The element name is property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property [property]() As String
            Get
                Return Me.propertyField
            End Get
            Set
                Me.propertyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property stockExchangeQuotation() As String
            Get
                Return Me.stockExchangeQuotationField
            End Get
            Set
                Me.stockExchangeQuotationField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element is quotations and each item is named quotation. An entry's
        ''' attributes and its dateOfFlotation child are read independently, so one can be present
        ''' without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("quotation", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property quotations() As List(Of Quotation)
            Get
                Return Me.quotationsField
            End Get
            Set
                Me.quotationsField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element is bankReferences and each item is named bankReference, carrying a
        ''' code attribute and text.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("bankReference", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property bankReferences() As List(Of BankReference)
            Get
                Return Me.bankReferencesField
            End Get
            Set
                Me.bankReferencesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair for the operating mode element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportCompanyCharacteristicsModuleOperatingMode

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Holds the current score, six fixed historical score slots, a text explaining variation, a
    ''' risk class and a list of note lines.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportScoreModule

        ''' <summary>
        ''' The current score uses the same ScoreElement layout as every historical slot. Code that
        ''' handles one slot can handle any of them.
        ''' </summary>
        Private actualScoreField As ScoreElement

        ''' <summary>
        ''' The history is six fixed ScoreElement fields, not a list. There are exactly six
        ''' positions, from S to S-5, and no room for more.
        ''' </summary>
        Private historicalScoreSField As ScoreElement

        Private historicalScoreS1Field As ScoreElement

        Private historicalScoreS2Field As ScoreElement

        Private historicalScoreS3Field As ScoreElement

        Private historicalScoreS4Field As ScoreElement

        Private historicalScoreS5Field As ScoreElement

        ''' <summary>
        ''' Free text beside the scores. The code does not tie it to any particular slot.
        ''' </summary>
        Private variationScoreMotiveField As String

        Private riskClassField As reportScoreModuleRiskClass

        Private overallNotesField As List(Of reportScoreModuleLine)

        ''' <summary>
        ''' Creates the note list, the risk class and all seven score slots. A score module read
        ''' with only actualScore still exposes six empty historical slots.
        ''' </summary>
        Sub New()
            Me.overallNotesField = New List(Of reportScoreModuleLine)
            Me.riskClassField = New reportScoreModuleRiskClass()
            Me.historicalScoreS5Field = New ScoreElement()
            Me.historicalScoreS4Field = New ScoreElement()
            Me.historicalScoreS3Field = New ScoreElement()
            Me.historicalScoreS2Field = New ScoreElement()
            Me.historicalScoreS1Field = New ScoreElement()
            Me.historicalScoreSField = New ScoreElement()
            Me.actualScoreField = New ScoreElement()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property actualScore() As ScoreElement
            Get
                Return Me.actualScoreField
            End Get
            Set
                Me.actualScoreField = value
            End Set
        End Property

        ''' <summary>
        ''' No explicit name is given here, so the element is historicalScoreS. The following slots
        ''' need explicit names because of their hyphens.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS() As ScoreElement
            Get
                Return Me.historicalScoreSField
            End Get
            Set
                Me.historicalScoreSField = value
            End Set
        End Property

        ''' <summary>
        ''' A hyphen cannot appear in a VB identifier, so the element name historicalScoreS-1 is
        ''' given explicitly and the property drops the hyphen. Input
        ''' &lt;historicalScoreS-1&gt;…&lt;/historicalScoreS-1&gt; fills historicalScoreS1. Without
        ''' the name argument, the serializer would look for historicalScoreS1 instead and leave
        ''' this slot as its empty object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("historicalScoreS-1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS1() As ScoreElement
            Get
                Return Me.historicalScoreS1Field
            End Get
            Set
                Me.historicalScoreS1Field = value
            End Set
        End Property

        ''' <summary>
        ''' Same explicit mapping: element historicalScoreS-2 to property historicalScoreS2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("historicalScoreS-2", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS2() As ScoreElement
            Get
                Return Me.historicalScoreS2Field
            End Get
            Set
                Me.historicalScoreS2Field = value
            End Set
        End Property

        ''' <summary>
        ''' Element historicalScoreS-3 maps to property historicalScoreS3. The name string must
        ''' match the input exactly, including case.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("historicalScoreS-3", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS3() As ScoreElement
            Get
                Return Me.historicalScoreS3Field
            End Get
            Set
                Me.historicalScoreS3Field = value
            End Set
        End Property

        ''' <summary>
        ''' Element historicalScoreS-4 maps to property historicalScoreS4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("historicalScoreS-4", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS4() As ScoreElement
            Get
                Return Me.historicalScoreS4Field
            End Get
            Set
                Me.historicalScoreS4Field = value
            End Set
        End Property

        ''' <summary>
        ''' Element historicalScoreS-5 maps to property historicalScoreS5, the oldest fixed slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("historicalScoreS-5", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property historicalScoreS5() As ScoreElement
            Get
                Return Me.historicalScoreS5Field
            End Get
            Set
                Me.historicalScoreS5Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property variationScoreMotive() As String
            Get
                Return Me.variationScoreMotiveField
            End Get
            Set
                Me.variationScoreMotiveField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property riskClass() As reportScoreModuleRiskClass
            Get
                Return Me.riskClassField
            End Get
            Set
                Me.riskClassField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element is overallNotes and each item is named line. Example:
        ''' &lt;overallNotes&gt;&lt;line number="1"&gt;A&lt;/line&gt;&lt;line
        ''' number="2"&gt;B&lt;/line&gt;&lt;/overallNotes&gt; gives two reportScoreModuleLine
        ''' entries in that order, with Value "A" then "B".
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("line", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property overallNotes() As List(Of reportScoreModuleLine)
            Get
                Return Me.overallNotesField
            End Get
            Set
                Me.overallNotesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Code and label pair for the risk class. Both are strings with no range check.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportScoreModuleRiskClass

        Private codeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' The number attribute is kept as a string, so sorting lines by it as text puts "10" before
    ''' "2". The list itself keeps document order without any sorting.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportScoreModuleLine

        Private numberField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlTextAttribute()>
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
    ''' Wraps a single credit opinion. The constructor creates it so creditOpinion.amount can be
    ''' read directly.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportOurCreditModule

        Private creditOpinionField As CreditOpinion

        ''' <summary>
        ''' Without this line, creditOpinion would be Nothing whenever the input lacks that element,
        ''' and chained reads would throw.
        ''' </summary>
        Sub New()
            Me.creditOpinionField = New CreditOpinion()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property creditOpinion() As CreditOpinion
            Get
                Return Me.creditOpinionField
            End Get
            Set
                Me.creditOpinionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds two independent lists, statutory directors and auditors, each with its own wrapper
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportDirectorsModule

        Private statutoryDirectorsField As List(Of StatutoryDirector)

        Private auditorsField As List(Of Auditor)

        ''' <summary>
        ''' Both lists start empty, so a report with no directors or auditors reads as two lists
        ''' with Count 0.
        ''' </summary>
        Sub New()
            Me.auditorsField = New List(Of Auditor)
            Me.statutoryDirectorsField = New List(Of StatutoryDirector)
        End Sub

        ''' <summary>
        ''' The wrapper element is statutoryDirectors and each item is named statutoryDirector.
        ''' Entries are StatutoryDirector objects, each created through its constructor with every
        ''' branch filled.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("statutoryDirector", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property statutoryDirectors() As List(Of StatutoryDirector)
            Get
                Return Me.statutoryDirectorsField
            End Get
            Set
                Me.statutoryDirectorsField = value
            End Set
        End Property

        ''' <summary>
        ''' The wrapper element is auditors and each item is named auditor. Auditor and
        ''' StatutoryDirector entries cannot be mixed between the two lists because their types
        ''' differ.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("auditor", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property auditors() As List(Of Auditor)
            Get
                Return Me.auditorsField
            End Get
            Set
                Me.auditorsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the list of legal proceedings under one wrapper element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportLegalProceedingsModule

        Private legalProceedingsField As List(Of LegalProceeding)

        Sub New()
            Me.legalProceedingsField = New List(Of LegalProceeding)
        End Sub

        ''' <summary>
        ''' The wrapper element is legalProceedings and each item is named legalProceeding. Each
        ''' entry read from XML starts with its four administrators and five dates as empty objects
        ''' before its own elements are applied.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("legalProceeding", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property legalProceedings() As List(Of LegalProceeding)
            Get
                Return Me.legalProceedingsField
            End Get
            Set
                Me.legalProceedingsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the list of tribunal decisions under one wrapper element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234")>
    Public Class reportTribunalDecisionsModule

        Private tribunalDecisionsField As List(Of TribunalDecision)

        Sub New()
            Me.tribunalDecisionsField = New List(Of TribunalDecision)
        End Sub

        ''' <summary>
        ''' The wrapper element is tribunalDecisions and each item is named tribunalDecision. The
        ''' list keeps document order, and entries that are present but empty still become
        ''' TribunalDecision objects with their children created.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),
         System.Xml.Serialization.XmlArrayItemAttribute("tribunalDecision", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property tribunalDecisions() As List(Of TribunalDecision)
            Get
                Return Me.tribunalDecisionsField
            End Get
            Set
                Me.tribunalDecisionsField = value
            End Set
        End Property
    End Class
End Class
End Namespace
