' Describes a party in pain.008.001.02: its name, postal address, identification, country of
' residence and contact details. XmlSerializer reads and writes the five public fields in declared
' order and leaves out any that is Nothing. The Nm and CtryOfRes properties pass straight through
' to their fields. The PstlAdr, Id and CtctDtls getters create and store an empty child object on
' first read, so navigating into them adds their element to the output.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="PartyIdentification32", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class PartyIdentification32
        ''' <summary>
        ''' Nm and CtryOfRes are plain strings with no default and no checks on length or content
        ''' here. Whatever is stored is written as given.
        ''' </summary>
        <XmlElement("Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNm As String
        <XmlElement("PstlAdr", GetType(PostalAddress6), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPstlAdr As PostalAddress6
        ''' <summary>
        ''' Id is a separate child element of type Party6Choice. How the party is identified depends
        ''' on what that object holds, not on this class.
        ''' </summary>
        <XmlElement("Id", GetType(Party6Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As Party6Choice
        <XmlElement("CtryOfRes", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtryOfRes As String
        <XmlElement("CtctDtls", GetType(ContactDetails2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtctDtls As ContactDetails2

        <XmlIgnore()> _
        Public Property Nm() As String
            Get
                Return objNm
            End Get
            Set(ByVal Value As String)
                objNm = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property PstlAdr() As PostalAddress6
            Get
                ' Reading PstlAdr creates an empty PostalAddress6, so code can fill address
                ' members directly. The PstlAdr element is written from then on.
                If objPstlAdr Is Nothing Then
                    objPstlAdr = New PostalAddress6
                End If

                Return objPstlAdr
            End Get
            Set(ByVal Value As PostalAddress6)
                objPstlAdr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Id() As Party6Choice
            Get
                ' Reading Id only to test whether the party was identified creates an
                ' identification object; compare objId with Nothing instead.
                If objId Is Nothing Then
                    objId = New Party6Choice
                End If

                Return objId
            End Get
            Set(ByVal Value As Party6Choice)
                objId = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property CtryOfRes() As String
            Get
                ' Returns the stored text unchanged, Nothing included. No default is created,
                ' unlike the object-typed getters.
                Return objCtryOfRes
            End Get
            Set(ByVal Value As String)
                objCtryOfRes = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property CtctDtls() As ContactDetails2
            Get
                ' Same create-on-read rule as PstlAdr, so the CtctDtls element is written even
                ' when no contact detail was set.
                If objCtctDtls Is Nothing Then
                    objCtctDtls = New ContactDetails2
                End If

                Return objCtctDtls
            End Get
            Set(ByVal Value As ContactDetails2)
                objCtctDtls = Value
            End Set
        End Property
    End Class

End Namespace
