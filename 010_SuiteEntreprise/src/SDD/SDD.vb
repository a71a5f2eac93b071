' Maps parts of a pain.008.001.02 direct debit message onto classes that XmlSerializer can read
' and write. It also defines ArrayList-based collections that hold those parts by type. In each
' class, the public obj-prefixed fields carry the XmlElement mapping and are what gets serialized.
' The matching properties are marked XmlIgnore and act as the coding surface over the same
' storage. Getters for nested parts and collections create an empty instance on first read, so
' reading a property is enough to make its element appear in the output. Each date, decimal and
' enum field is paired with a Boolean flag that its property setters raise, and the serializer
' writes the value only while that flag is true.
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

Namespace SDD

#Region "Collections"
	''' Collection ''' 
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class DirectDebitTransactionInformation9Collection
		Inherits ArrayList

        ''' <summary>
        ''' Appends the item to the end of the list and returns the same reference, so a caller can
        ''' add a part and fill it in one expression; a Nothing argument is stored as a Nothing
        ''' entry.
        ''' </summary>
        Public Function Add(ByVal obj As DirectDebitTransactionInformation9) As DirectDebitTransactionInformation9
            MyBase.Add(obj)
            Return obj
        End Function
        ''' <summary>
        ''' Creates a new empty transaction information object, appends it through the typed Add
        ''' above, and returns it for the caller to populate.
        ''' </summary>
        Public Function Add() As DirectDebitTransactionInformation9
            Return Me.Add(New DirectDebitTransactionInformation9)
        End Function

        ''' <summary>
        ''' Index may range from 0 to Count; inserting at Count appends, and any other index makes
        ''' ArrayList throw ArgumentOutOfRangeException.
        ''' </summary>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As DirectDebitTransactionInformation9)
            MyBase.Insert(index, obj)
        End Sub

        ''' <summary>
        ''' ArrayList removes only the first entry equal to obj, comparing with Equals, and does
        ''' nothing when no entry matches.
        ''' </summary>
        Public Overloads Sub Remove(ByVal obj As DirectDebitTransactionInformation9)
            MyBase.Remove(obj)
        End Sub

        ''' <summary>
        ''' Typed indexer over the untyped ArrayList one, so callers get the item type without
        ''' writing a cast.
        ''' </summary>
        Default Public Overloads Property Item(ByVal index As Integer) As DirectDebitTransactionInformation9
            Get
                ' DirectCast throws InvalidCastException if an entry of another type reached the
                ' list through the base ArrayList members, for example through an IList reference.
                Return DirectCast(MyBase.Item(index), DirectDebitTransactionInformation9)
            End Get
            Set(ByVal value As DirectDebitTransactionInformation9)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same typed wrapper pattern, holding the TaxRecord1 entries that TaxInformation3 writes as
    ''' repeated Rcrd elements.
    ''' </summary>
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class TaxRecord1Collection
		Inherits ArrayList

        Public Function Add(ByVal obj As TaxRecord1) As TaxRecord1
            MyBase.Add(obj)
            Return obj
        End Function
        ''' <summary>
        ''' Appends a new empty record and returns it for filling in.
        ''' </summary>
        Public Function Add() As TaxRecord1
            Return Me.Add(New TaxRecord1)
        End Function

        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As TaxRecord1)
            MyBase.Insert(index, obj)
        End Sub

        Public Overloads Sub Remove(ByVal obj As TaxRecord1)
            MyBase.Remove(obj)
        End Sub

        Default Public Overloads Property Item(ByVal index As Integer) As TaxRecord1
            Get
                Return DirectCast(MyBase.Item(index), TaxRecord1)
            End Get
            Set(ByVal value As TaxRecord1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed list of strings; it has no parameterless Add, so the caller supplies every entry.
    ''' </summary>
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class UstrdCollection
        Inherits ArrayList

        Public Function Add(ByVal obj As String) As String
            MyBase.Add(obj)
            Return obj
        End Function


        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
            MyBase.Insert(index, obj)
        End Sub

        ''' <summary>
        ''' Strings compare by value, so this removes the first stored entry with the same
        ''' characters even when it is a different instance; for example, entries a, b, a become b,
        ''' a after Remove of a.
        ''' </summary>
        Public Overloads Sub Remove(ByVal obj As String)
            MyBase.Remove(obj)
        End Sub

        Default Public Overloads Property Item(ByVal index As Integer) As String
            Get
                ' A Nothing entry comes back as Nothing, because DirectCast of a null reference to
                ' String succeeds.
                Return DirectCast(MyBase.Item(index), String)
            End Get
            Set(ByVal value As String)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed list of StructuredRegulatoryReporting3 parts with the same add, insert, remove and
    ''' index pattern.
    ''' </summary>
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class StructuredRegulatoryReporting3Collection
		Inherits ArrayList

        Public Function Add(ByVal obj As StructuredRegulatoryReporting3) As StructuredRegulatoryReporting3
            MyBase.Add(obj)
            Return obj
        End Function
        Public Function Add() As StructuredRegulatoryReporting3
            Return Me.Add(New StructuredRegulatoryReporting3)
        End Function

        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As StructuredRegulatoryReporting3)
            MyBase.Insert(index, obj)
        End Sub

        Public Overloads Sub Remove(ByVal obj As StructuredRegulatoryReporting3)
            MyBase.Remove(obj)
        End Sub

        Default Public Overloads Property Item(ByVal index As Integer) As StructuredRegulatoryReporting3
            Get
                Return DirectCast(MyBase.Item(index), StructuredRegulatoryReporting3)
            End Get
            Set(ByVal value As StructuredRegulatoryReporting3)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed list of GenericOrganisationIdentification1 parts with the same add, insert, remove and
    ''' index pattern.
    ''' </summary>
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class GenericOrganisationIdentification1Collection
		Inherits ArrayList

        Public Function Add(ByVal obj As GenericOrganisationIdentification1) As GenericOrganisationIdentification1
            MyBase.Add(obj)
            Return obj
        End Function
        Public Function Add() As GenericOrganisationIdentification1
            Return Me.Add(New GenericOrganisationIdentification1)
        End Function

        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As GenericOrganisationIdentification1)
            MyBase.Insert(index, obj)
        End Sub

        Public Overloads Sub Remove(ByVal obj As GenericOrganisationIdentification1)
            MyBase.Remove(obj)
        End Sub

        Default Public Overloads Property Item(ByVal index As Integer) As GenericOrganisationIdentification1
            Get
                Return DirectCast(MyBase.Item(index), GenericOrganisationIdentification1)
            End Get
            Set(ByVal value As GenericOrganisationIdentification1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed list of the RemittanceLocation2 parts defined further down.
    ''' </summary>
    <Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)>  _
   Public Class RemittanceLocation2Collection
	   Inherits ArrayList
	   Public Function Add(ByVal obj As RemittanceLocation2) As RemittanceLocation2
		   MyBase.Add(obj)
		   Return obj
	   End Function
	   ''' <summary>
	   ''' Appends an empty RemittanceLocation2 whose method code stays unwritten until its property
	   ''' is assigned.
	   ''' </summary>
	   Public Function Add() As RemittanceLocation2
		   Return Me.Add(New RemittanceLocation2)
	   End Function

       Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As RemittanceLocation2)
			MyBase.Insert(index, obj)
		End Sub

       Public Overloads Sub Remove(ByVal obj As RemittanceLocation2)
			MyBase.Remove(obj)
		End Sub

       Default Public Overloads Property Item(ByVal index As Integer) As RemittanceLocation2
           Get
               Return DirectCast(MyBase.Item(index), RemittanceLocation2)
           End Get
           Set(ByVal value As RemittanceLocation2)
               MyBase.Item(index) = value
           End Set
       End Property
   End Class
#End Region

#Region "SubParts"
    ''' <summary>
    ''' Holds a scheme name as either a code in Cd or a free-form value in Prtry; the two fields are
    ''' stored independently, and each one that is not Nothing is written.
    ''' </summary>
    <Serializable(),  _
    XmlType(TypeName:="FinancialIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class FinancialIdentificationSchemeName1Choice
        #Region "Fields"
        ''' <summary>
        ''' With IsNullable false, a Nothing value is left out of the XML instead of being written
        ''' with xsi:nil, which is how an unused branch of the choice drops out.
        ''' </summary>
        <XmlElement("Cd", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCd As String
        <XmlElement("Prtry", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As String
        #End Region

        #Region "Properties"
        ''' <summary>
        ''' XmlIgnore keeps the serializer from writing the property as a second copy of the field
        ''' it wraps.
        ''' </summary>
        <XmlIgnore()> _
        Public Property Cd As String
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As String)
                Me.objCd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry As String
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As String)
                Me.objPrtry = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create the object when reading
        ''' XML.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Same two-branch layout as the financial scheme name choice, used for person identification
    ''' schemes.
    ''' </summary>
    <Serializable(),  _
    XmlType(TypeName:="PersonIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class PersonIdentificationSchemeName1Choice
        #Region "Fields"
        <XmlElement("Cd", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCd As String
        <XmlElement("Prtry", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As String
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property Cd As String
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As String)
                Me.objCd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry As String
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As String)
                Me.objPrtry = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New
        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Name and country of a regulatory authority, both plain strings that are omitted from the XML
    ''' while Nothing.
    ''' </summary>
    <Serializable(),  _
	XmlType(TypeName:="RegulatoryAuthority2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
   Public Class RegulatoryAuthority2
	   #Region "Fields"
        <XmlElement("Nm", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objNm As String
        <XmlElement("Ctry", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCtry As String
	 #End Region

	#Region "Properties"
        <XmlIgnore()> _
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(ByVal Value As String)
                objNm = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Ctry As String
            Get
                Return objCtry
            End Get
            Set(ByVal Value As String)
                objCtry = Value
            End Set
        End Property
	 #End Region

	 #Region "Constructors"
		Public Sub New()
			MyBase.New
		End Sub
	 #End Region
   End Class

    ''' <summary>
    ''' Tax details made of nested parties and amounts, plain strings, an optional date and sequence
    ''' number, and a list of tax records.
    ''' </summary>
    <Serializable(), _
   XmlType(TypeName:="TaxInformation3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
   Public Class TaxInformation3
        #Region "Fields"
        ''' <summary>
        ''' Reference-typed children are written only when the field is not Nothing; the Cdtr, Dbtr
        ''' and amount getters below fill these fields on first read.
        ''' </summary>
        <XmlElement(type:=GetType(TaxParty1), ElementName:="Cdtr", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCdtr As TaxParty1
        <XmlElement(type:=GetType(TaxParty2), ElementName:="Dbtr", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objDbtr As TaxParty2
        <XmlElement("AdmstnZn", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objAdmstnZn As String
        <XmlElement("RefNb", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRefNb As String
        <XmlElement("Mtd", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objMtd As String
        <XmlElement(type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlTaxblBaseAmt", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objTtlTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount
        <XmlElement(type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlTaxAmt", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objTtlTaxAmt As ActiveOrHistoricCurrencyAndAmount
        ''' <summary>
        ''' Initialised to the construction time, but with DataType date only the day part is
        ''' written, and only while objDtSpecified is true. The default reaches the XML only if Dt
        ''' or DtUtc is set or the flag is raised directly.
        ''' </summary>
        <XmlElement("Dt", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objDt As DateTime = Date.Now
        ''' <summary>
        ''' XmlSerializer treats a Boolean member named after another member plus Specified as that
        ''' member's presence flag: false omits Dt on write, and reading XML that contains Dt sets
        ''' the flag to true.
        ''' </summary>
        <XmlIgnore(), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objDtSpecified As Boolean
        ''' <summary>
        ''' A decimal always has a value, so presence rests only on objSeqNbSpecified; a SeqNb of 0
        ''' is written whenever the flag is true.
        ''' </summary>
        <XmlElement("SeqNb", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objSeqNb As [Decimal]
        <XmlIgnore(), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objSeqNbSpecified As Boolean
        ''' <summary>
        ''' XmlElement on a collection writes each record as its own Rcrd element directly inside
        ''' this element, with no wrapping list element; a Nothing or empty collection writes no
        ''' Rcrd at all.
        ''' </summary>
        <XmlElement(type:=GetType(TaxRecord1), ElementName:="Rcrd", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRcrdCollection As TaxRecord1Collection
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property Cdtr As TaxParty1
            Get
                ' Reading Cdtr creates an empty TaxParty1 when none exists, so even a read-only
                ' access makes an empty Cdtr element appear in the output.
                If objCdtr Is Nothing Then objCdtr = New TaxParty1
                Return Me.objCdtr
            End Get
            Set(ByVal Value As TaxParty1)
                Me.objCdtr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Dbtr As TaxParty2
            Get
                ' Same lazy creation for the debtor party, with the same effect on what gets
                ' written.
                If objDbtr Is Nothing Then objDbtr = New TaxParty2
                Return Me.objDbtr
            End Get
            Set(ByVal Value As TaxParty2)
                Me.objDbtr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property AdmstnZn As String
            Get
                Return Me.objAdmstnZn
            End Get
            Set(ByVal Value As String)
                Me.objAdmstnZn = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RefNb As String
            Get
                Return Me.objRefNb
            End Get
            Set(ByVal Value As String)
                Me.objRefNb = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Mtd As String
            Get
                Return Me.objMtd
            End Get
            Set(ByVal Value As String)
                Me.objMtd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property TtlTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Same lazy creation as Cdtr: after a read the amount is non-null and will be
                ' serialized, even if none of its members were set.
                If objTtlTaxblBaseAmt Is Nothing Then objTtlTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount
                Return Me.objTtlTaxblBaseAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objTtlTaxblBaseAmt = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property TtlTaxAmt As ActiveOrHistoricCurrencyAndAmount
            Get
                If objTtlTaxAmt Is Nothing Then objTtlTaxAmt = New ActiveOrHistoricCurrencyAndAmount
                Return Me.objTtlTaxAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objTtlTaxAmt = Value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Dt is what marks the date as present; reading it while unset returns the
        ''' construction time.
        ''' </summary>
        <XmlIgnore()> _
        Public Property Dt As DateTime
            Get
                Return Me.objDt
            End Get
            Set(ByVal Value As DateTime)
                Me.objDt = Value
                Me.objDtSpecified = true
            End Set
        End Property

        ''' <summary>
        ''' UTC view of the same stored value: the getter converts the stored local value to UTC,
        ''' and the setter converts back to local before storing.
        ''' </summary>
        <XmlIgnore()> _
        Public Property DtUtc As DateTime
            Get
                ' ToUniversalTime treats a value of Unspecified kind as local, so the
                ' construction-time default converts by the machine's offset.
                Return Me.objDt.ToUniversalTime
            End Get
            Set(ByVal Value As DateTime)
                ' ToLocalTime treats an Unspecified value as UTC. On a machine at UTC+2, setting
                ' 23:30 UTC stores 01:30 local on the next day, and since only the day is written,
                ' Dt shows the following day.
                Me.objDt = Value.ToLocalTime
                Me.objDtSpecified = true
            End Set
        End Property

        <XmlIgnore()> _
        Public Property SeqNb As [Decimal]
            Get
                Return Me.objSeqNb
            End Get
            Set(ByVal Value As [Decimal])
                ' Like Dt, assigning SeqNb raises the flag, even when the value assigned is 0.
                Me.objSeqNb = Value
                Me.objSeqNbSpecified = true
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RcrdCollection As TaxRecord1Collection
            Get
                ' Created on first read, so callers can use RcrdCollection.Add without creating
                ' the list first; an empty list writes nothing.
                If objRcrdCollection Is Nothing Then objRcrdCollection = New TaxRecord1Collection
                Return Me.objRcrdCollection
            End Get
            Set(ByVal Value As TaxRecord1Collection)
                ' Assigning Nothing drops the list, and the next read creates a new empty one.
                Me.objRcrdCollection = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New

        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' A name with an optional postal address, used as the postal location inside
    ''' RemittanceLocation2.
    ''' </summary>
    <Serializable(), _
  XmlType(TypeName:="NameAndAddress10", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
  Public Class NameAndAddress10
        #Region "Fields"
        <XmlElement("Nm", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objNm As String
        <XmlElement(type:=GetType(PostalAddress6), ElementName:="Adr", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objAdr As PostalAddress6
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property Nm As String
            Get
                Return Me.objNm
            End Get
            Set(ByVal Value As String)
                Me.objNm = Value
            End Set
        End Property 

        <XmlIgnore()> _
        Public Property Adr As PostalAddress6
            Get
                ' Reading Adr creates an empty PostalAddress6, which is then written as an Adr
                ' element.
                If objAdr Is Nothing Then objAdr = New PostalAddress6
                Return Me.objAdr
            End Get
            Set(ByVal Value As PostalAddress6)
                Me.objAdr = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New

        End Sub
        #End Region

    End Class
#End Region

#Region "Parts"
	''' Composant ''' 
    <Serializable(),  _
    XmlType(TypeName:="DirectDebitTransaction6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class DirectDebitTransaction6
        #Region "Fields"
        ''' <summary>
        ''' Mandate details for the transaction; the MndtRltdInf getter creates them on first read,
        ''' which makes the element appear in the output.
        ''' </summary>
        <XmlElement(type:=GetType(MandateRelatedInformation6), elementname:="MndtRltdInf", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objMndtRltdInf As MandateRelatedInformation6
        <XmlElement(type:=GetType(PartyIdentification32), ElementName:="CdtrSchmeId", IsNullable:=False, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCdtrSchmeId As PartyIdentification32
        ''' <summary>
        ''' Pre-notification identifier, omitted from the XML while Nothing.
        ''' </summary>
        <XmlElement("PreNtfctnId", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPreNtfctnId As String
        ''' <summary>
        ''' Same pattern as TaxInformation3.Dt: defaults to the construction time but is written
        ''' only while objPreNtfctnDtSpecified is true.
        ''' </summary>
        <XmlElement("PreNtfctnDt", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPreNtfctnDt As DateTime = Date.Now
        <XmlIgnore(), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPreNtfctnDtSpecified As Boolean
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property MndtRltdInf As MandateRelatedInformation6
            Get
                If objMndtRltdInf Is Nothing Then objMndtRltdInf = New MandateRelatedInformation6
                Return Me.objMndtRltdInf
            End Get
            Set(ByVal Value As MandateRelatedInformation6)
                Me.objMndtRltdInf = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property CdtrSchmeId As PartyIdentification32
            Get
                ' Reading the creditor scheme identification creates an empty
                ' PartyIdentification32 if none exists, so CdtrSchmeId is then written.
                If objCdtrSchmeId Is Nothing Then objCdtrSchmeId = New PartyIdentification32
                Return Me.objCdtrSchmeId
            End Get
            Set(ByVal Value As PartyIdentification32)
                Me.objCdtrSchmeId = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property PreNtfctnId As String
            Get
                Return Me.objPreNtfctnId
            End Get
            Set(ByVal Value As String)
                Me.objPreNtfctnId = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property PreNtfctnDt As DateTime
            Get
                Return Me.objPreNtfctnDt
            End Get
            Set(ByVal Value As DateTime)
                ' Setting the date raises the presence flag, so the serializer emits PreNtfctnDt
                ' from then on.
                Me.objPreNtfctnDt = Value
                Me.objPreNtfctnDtSpecified = true
            End Set
        End Property

        ''' <summary>
        ''' Converts between the stored local value and UTC the same way as TaxInformation3.DtUtc,
        ''' so the written day can shift when the UTC time is near midnight.
        ''' </summary>
        <XmlIgnore()> _
        Public Property PreNtfctnDtUtc As DateTime
            Get
                Return Me.objPreNtfctnDt.ToUniversalTime
            End Get
            Set(ByVal Value As DateTime)
                Me.objPreNtfctnDt = Value.ToLocalTime
                Me.objPreNtfctnDtSpecified = true
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New

        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Account scheme name choice, with the code and proprietary branches stored independently.
    ''' </summary>
    <Serializable(),  _
    XmlType(TypeName:="AccountSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
    Public Class AccountSchemeName1Choice
        #Region "Fields"
        <XmlElement("Cd", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objCd As String
        <XmlElement("Prtry", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As String
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property Cd As String
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As String)
                Me.objCd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry As String
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As String)
                Me.objPrtry = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New
        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Describes where remittance information is sent: an identifier, an optional method code, and
    ''' an electronic or postal address.
    ''' </summary>
    <Serializable(),  _
	XmlType(TypeName:="RemittanceLocation2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class RemittanceLocation2
        #Region "Fields"
        <XmlElement("RmtId", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRmtId As String
        ''' <summary>
        ''' An enum field always holds a value (zero by default), so objRmtLctnMtdSpecified alone
        ''' decides whether RmtLctnMtd is written.
        ''' </summary>
        <XmlElement("RmtLctnMtd", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRmtLctnMtd As RemittanceLocationMethod2Code
        <XmlIgnore(), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRmtLctnMtdSpecified As Boolean
        <XmlElement("RmtLctnElctrncAdr", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRmtLctnElctrncAdr As String
        ''' <summary>
        ''' The postal location is written as RmtLctnPstlAdr using the NameAndAddress10 layout, and
        ''' only when the field is not Nothing.
        ''' </summary>
        <XmlElement(type:=GetType(NameAndAddress10), elementname:="RmtLctnPstlAdr", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRmtLctnPstlAdr As NameAndAddress10
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property RmtId As String
            Get
                Return Me.objRmtId
            End Get
            Set(ByVal Value As String)
                Me.objRmtId = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting the method raises objRmtLctnMtdSpecified; reading it while unset returns the
        ''' enum's zero value.
        ''' </summary>
        <XmlIgnore()> _
        Public Property RmtLctnMtd As RemittanceLocationMethod2Code
            Get
                Return Me.objRmtLctnMtd
            End Get
            Set(ByVal Value As RemittanceLocationMethod2Code)
                Me.objRmtLctnMtd = Value
                Me.objRmtLctnMtdSpecified = true
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RmtLctnElctrncAdr As String
            Get
                Return Me.objRmtLctnElctrncAdr
            End Get
            Set(ByVal Value As String)
                Me.objRmtLctnElctrncAdr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RmtLctnPstlAdr As NameAndAddress10
            Get
                ' Reading the postal address creates an empty NameAndAddress10, so after any read
                ' RmtLctnPstlAdr is written alongside whatever electronic address is set.
                If objRmtLctnPstlAdr Is Nothing Then objRmtLctnPstlAdr = new NameAndAddress10
                Return Me.objRmtLctnPstlAdr
            End Get
            Set(ByVal Value As NameAndAddress10)
                Me.objRmtLctnPstlAdr = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        Public Sub New()
            MyBase.New

        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Instruction and end-to-end identifiers of a payment, both strings that are omitted from the
    ''' XML while Nothing.
    ''' </summary>
    <Serializable(),  _
XmlType(TypeName:="PaymentIdentification1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class PaymentIdentification1
        #Region "Fields"
        <XmlElement("InstrId", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objInstrId As String
        <XmlElement("EndToEndId", IsNullable:=false, Form:=Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objEndToEndId As String
        #End Region

        #Region "Properties"
        <XmlIgnore()> _
        Public Property InstrId As String
            Get
                Return Me.objInstrId
            End Get
            Set(ByVal Value As String)
                Me.objInstrId = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property EndToEndId As String
            Get
                Return Me.objEndToEndId
            End Get
            Set(ByVal Value As String)
                Me.objEndToEndId = Value
            End Set
        End Property
        #End Region

        #Region "Constructors"
        ''' <summary>
        ''' The public parameterless constructor lets XmlSerializer create this part while reading
        ''' XML.
        ''' </summary>
        Public Sub New()
            MyBase.New

        End Sub
        #End Region

    End Class
#End Region


End Namespace
