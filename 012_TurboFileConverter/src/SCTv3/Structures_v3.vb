' Defines XML-serializable classes for elements in the ISO 20022 pain.001.001.02 namespace, each
' holding a few child values of a credit-transfer message. Every class uses the same pattern:
' public underscore fields carry the XmlElement attributes that XmlSerializer reads and writes,
' and XmlIgnore'd properties wrap those fields for application code. Getters for child objects
' create an empty instance on first read, so callers can chain assignments such as x.FinInstnId...
' without allocating parents first. Enumeration-like codes are paired with a Specified flag that
' the setter raises, which decides whether the element is emitted.
Imports System.Xml.Serialization

Namespace SCTv3

''' <summary>
''' Holds an identifier and its type as two plain strings, with no validation or length checks. The
''' XmlType name and namespace bind the class to the schema type of the same name, so renaming the
''' .NET class does not change the XML.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericIdentification4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class GenericIdentification4

    ''' <summary>
    ''' IsNullable:=False means a field left as Nothing is omitted from the output rather than
    ''' written with xsi:nil. Form Qualified places the element in the pain.001.001.02 namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Id As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="IdTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _IdTp As String

    ''' <summary>
    ''' Properties are XmlIgnore'd so the serializer sees each value only once, through the
    ''' attributed field; putting the element attribute on both would conflict.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Id() As String
        Get
            Return Me._Id
        End Get
        Set(ByVal value As String)
            Me._Id = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property IdTp() As String
        Get
            Return Me._IdTp
        End Get
        Set(ByVal value As String)
            Me._IdTp = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs a financial institution identification with branch data; both children are object-typed
''' and created lazily by their getters.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchAndFinancialInstitutionIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class BranchAndFinancialInstitutionIdentification3

    ''' <summary>
    ''' Type:= fixes the runtime type the serializer expects for this element, so assigning a
    ''' subclass instance here would not be written as that subclass.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(FinancialInstitutionIdentification5Choice), ElementName:="FinInstnId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _FinInstnId As FinancialInstitutionIdentification5Choice

    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchData), ElementName:="BrnchId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _BrnchId As BranchData

    <XmlIgnore()> _
    Public Property FinInstnId() As FinancialInstitutionIdentification5Choice
        Get
            ' Reading FinInstnId creates and stores an empty child when none exists. Because the
            ' field is then non-Nothing, the serializer writes a FinInstnId element even if
            ' nothing was filled in. To test whether a value was really supplied, check
            ' _FinInstnId directly, not the property.
            If (Me._FinInstnId Is Nothing) Then
                Me._FinInstnId = New FinancialInstitutionIdentification5Choice()
            End If
            Return Me._FinInstnId
        End Get
        Set(ByVal value As FinancialInstitutionIdentification5Choice)
            Me._FinInstnId = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property BrnchId() As BranchData
        Get
            ' Same lazy creation as FinInstnId: a read-only access such as checking BrnchId.Id is
            ' enough to make an empty BrnchId element appear in the serialized output.
            If (Me._BrnchId Is Nothing) Then
                Me._BrnchId = New BranchData()
            End If
            Return Me._BrnchId
        End Get
        Set(ByVal value As BranchData)
            Me._BrnchId = value
        End Set
    End Property
End Class

''' <summary>
''' Stores an authority name and country as free strings; nothing here checks the country against a
''' code list.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="RegulatoryAuthority", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class RegulatoryAuthority

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="AuthrtyNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _AuthrtyNm As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="AuthrtyCtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _AuthrtyCtry As String

    ''' <summary>
    ''' Plain pass-through with no lazy creation, so this getter returns Nothing when the name was
    ''' never set or was absent from the input XML.
    ''' </summary>
    <XmlIgnore()> _
    Public Property AuthrtyNm() As String
        Get
            Return Me._AuthrtyNm
        End Get
        Set(ByVal value As String)
            Me._AuthrtyNm = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property AuthrtyCtry() As String
        Get
            Return Me._AuthrtyCtry
        End Get
        Set(ByVal value As String)
            Me._AuthrtyCtry = value
        End Set
    End Property
End Class

''' <summary>
''' Name plus a postal address; the name is a plain string and the address is created lazily on
''' first read.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameAndAddress3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class NameAndAddress3

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Nm As String

    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PostalAddress1), ElementName:="Adr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Adr As PostalAddress1

    <XmlIgnore()> _
    Public Property Nm() As String
        Get
            Return Me._Nm
        End Get
        Set(ByVal value As String)
            Me._Nm = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Adr() As PostalAddress1
        Get
            ' Creating PostalAddress1 here lets callers write obj.Adr.<member> = value directly.
            ' The side effect is that merely reading Adr makes an Adr element appear when the
            ' object is serialized.
            If (Me._Adr Is Nothing) Then
                Me._Adr = New PostalAddress1
            End If
            Return Me._Adr
        End Get
        Set(ByVal value As PostalAddress1)
            Me._Adr = value
        End Set
    End Property
End Class

''' <summary>
''' Links a referred document number with its document type object.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class ReferredDocumentInformation1

    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentType1), ElementName:="RfrdDocTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RfrdDocTp As ReferredDocumentType1

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RfrdDocNb As String

    <XmlIgnore()> _
    Public Property RfrdDocTp() As ReferredDocumentType1
        Get
            ' The type object is created on demand, so after any read of RfrdDocTp the serialized
            ' output contains a RfrdDocTp element, possibly empty.
            If (Me._RfrdDocTp Is Nothing) Then
                Me._RfrdDocTp = New ReferredDocumentType1
            End If
            Return Me._RfrdDocTp
        End Get
        Set(ByVal value As ReferredDocumentType1)
            Me._RfrdDocTp = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RfrdDocNb() As String
        Get
            Return Me._RfrdDocNb
        End Get
        Set(ByVal value As String)
            Me._RfrdDocNb = value
        End Set
    End Property
End Class

''' <summary>
''' Account type expressed as either a code or a proprietary string; the class itself does not
''' choose between them, and whichever fields are set are both written.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashAccountType2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class CashAccountType2

    ''' <summary>
    ''' There is no Nothing check on this field anywhere in the class; whether it is written depends
    ''' on _CdSpecified, not on its value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Cd As CashAccountType4Code

    ''' <summary>
    ''' XmlSerializer treats a public Boolean named after a member plus Specified as that member's
    ''' presence flag. While _CdSpecified is False, _Cd is left out of the output. When
    ''' deserializing, the serializer sets it True if a Cd element was read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Prtry As String

    <XmlIgnore()> _
    Public Property Cd() As CashAccountType4Code
        Get
            Return Me._Cd
        End Get
        Set(ByVal value As CashAccountType4Code)
            Me._Cd = value
            ' The flag is raised on every assignment, including assigning the type's default
            ' value, so setting Cd always causes the element to be written. The property never
            ' clears the flag; to drop Cd again, set _CdSpecified to False directly.
            Me._CdSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return Me._Prtry
        End Get
        Set(ByVal value As String)
            Me._Prtry = value
        End Set
    End Property
End Class

''' <summary>
''' Creditor reference string together with a typed description of that reference.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class CreditorReferenceInformation1

    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CreditorReferenceType1), ElementName:="CdtrRefTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdtrRefTp As CreditorReferenceType1

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtrRef", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdtrRef As String

    <XmlIgnore()> _
    Public Property CdtrRefTp() As CreditorReferenceType1
        Get
            ' Lazy creation means any read of CdtrRefTp, even to inspect it, leaves a non-Nothing
            ' field that will be serialized as a CdtrRefTp element.
            If (Me._CdtrRefTp Is Nothing) Then
                Me._CdtrRefTp = New CreditorReferenceType1
            End If
            Return Me._CdtrRefTp
        End Get
        Set(ByVal value As CreditorReferenceType1)
            Me._CdtrRefTp = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property CdtrRef() As String
        Get
            Return Me._CdtrRef
        End Get
        Set(ByVal value As String)
            Me._CdtrRef = value
        End Set
    End Property
End Class

''' <summary>
''' An instruction code, with its presence flag, plus free-text instruction information.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="InstructionForCreditorAgent1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class InstructionForCreditorAgent1

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Cd As Instruction3Code

    ''' <summary>
    ''' Same presence convention as CashAccountType2: only when this is True does the serializer
    ''' emit Cd. It is the only way a caller can tell whether Cd held a real value after reading
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _InstrInf As String

    <XmlIgnore()> _
    Public Property Cd() As Instruction3Code
        Get
            Return Me._Cd
        End Get
        Set(ByVal value As Instruction3Code)
            Me._Cd = value
            ' Any assignment through Cd, even to a default, marks it present. Writing _Cd directly
            ' bypasses this, so the element stays suppressed unless _CdSpecified is also set.
            Me._CdSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property InstrInf() As String
        Get
            Return Me._InstrInf
        End Get
        Set(ByVal value As String)
            Me._InstrInf = value
        End Set
    End Property
End Class

''' <summary>
''' Local instrument given either as a code string or a proprietary string. Both members are plain
''' strings with no lazy creation and no Specified flag, so each is emitted exactly when it is
''' non-Nothing.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="LocalInstrument1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class LocalInstrument1Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Cd As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Prtry As String

    <XmlIgnore()> _
    Public Property Cd() As String
        Get
            Return Me._Cd
        End Get
        Set(ByVal value As String)
            Me._Cd = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return Me._Prtry
        End Get
        Set(ByVal value As String)
            Me._Prtry = value
        End Set
    End Property
End Class

''' <summary>
''' Account identification in one of four forms: IBAN, BBAN, UPIC or a proprietary account object.
''' The class does not enforce a single choice; every non-Nothing field is serialized.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="AccountIdentification3Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class AccountIdentification3Choice

    ''' <summary>
    ''' The three string forms are written as xs:string with no format or check-digit validation, so
    ''' an IBAN that is malformed serializes unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="IBAN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _IBAN As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BBAN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _BBAN As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="UPIC", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _UPIC As String

    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SimpleIdentificationInformation2), ElementName:="PrtryAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _PrtryAcct As SimpleIdentificationInformation2

    <XmlIgnore()> _
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set(ByVal value As String)
            Me._IBAN = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property BBAN() As String
        Get
            Return Me._BBAN
        End Get
        Set(ByVal value As String)
            Me._BBAN = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property UPIC() As String
        Get
            Return Me._UPIC
        End Get
        Set(ByVal value As String)
            Me._UPIC = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the three string forms, this getter creates a value on read. Reading PrtryAcct on an
    ''' object that already holds an IBAN therefore adds a second, empty PrtryAcct element alongside
    ''' it in the output.
    ''' </summary>
    <XmlIgnore()> _
    Public Property PrtryAcct() As SimpleIdentificationInformation2
        Get
            ' The check is against Nothing only, so an explicitly assigned instance, even an empty
            ' one, is returned as is and never replaced.
            If (Me._PrtryAcct Is Nothing) Then
                Me._PrtryAcct = New SimpleIdentificationInformation2
            End If
            Return Me._PrtryAcct
        End Get
        Set(ByVal value As SimpleIdentificationInformation2)
            Me._PrtryAcct = value
        End Set
    End Property
End Class

End Namespace
