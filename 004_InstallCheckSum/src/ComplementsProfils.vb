' Adds settings to the partial classes PROFILS and AUTORISATIONS and constructors to
' SOCIETE_COMPTE. Each setting follows one pattern. A public String field carries the XmlElement
' mapping that XmlSerializer reads and writes. A property of the same name without the obj prefix,
' marked XmlIgnore, reads and writes that field directly. Because the property and the field share
' one storage, code may use either and the serialized value is the same. SOCIETE_COMPTE gets a
' constructor that fills its two codes in one call.
Namespace Global.TurboDLL.GestionFichierXML

    ''' <summary>
    ''' The profile settings that the main program, the smartphone link and the import/export read
    ''' beyond those of ObjetsXML.vb: the restrictions of the profile and its SQL Server bases.
    ''' </summary>
    Partial Public Class PROFILS

        ''' <summary>
        ''' XmlSerializer reads and writes this field as the element INTERDIRE_HISTORIQUE. With
        ''' IsNullable False, a field left Nothing produces no element at all rather than a
        ''' nil-marked one. A file without the element leaves the field Nothing after reading.
        ''' EditorBrowsable Advanced keeps the field out of the editor's default member list, which
        ''' steers callers to the property.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="INTERDIRE_HISTORIQUE", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objINTERDIRE_HISTORIQUE As String

        ''' <summary>
        ''' The element name is given explicitly, so renaming the field would not change the XML tag
        ''' that existing files use.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="INTERDIRE_JOURNAL_TELETRANSMISSION", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objINTERDIRE_JOURNAL_TELETRANSMISSION As String

        <Xml.Serialization.XmlElement(ElementName:="INTERDIRE_JOURNAL_ACTION", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objINTERDIRE_JOURNAL_ACTION As String

        <Xml.Serialization.XmlElement(ElementName:="INTERDIRE_VISU_VIREMENTS_SALAIRE", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objINTERDIRE_VISU_VIREMENTS_SALAIRE As String

        ''' <summary>
        ''' The serializer applies no check here, so any text, whether empty or Nothing, round-trips
        ''' exactly as stored.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="SQL_SERVER_CONNECTION_STRING", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objSQL_SERVER_CONNECTION_STRING As String

        ''' <summary>
        ''' However several bases are held in this text, it is one String field, so the serializer
        ''' sees and writes a single element.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="SQL_SERVER_LISTE_BDD", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objSQL_SERVER_LISTE_BDD As String

        ''' <summary>
        ''' XmlIgnore stops the serializer from writing the value a second time through this
        ''' property, since the field above already carries it. The getter and setter touch only
        ''' that field, with no check or conversion, so Nothing here means the element was absent or
        ''' was set to Nothing.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()>
        Public Property INTERDIRE_HISTORIQUE As String
            Get
                Return objINTERDIRE_HISTORIQUE
            End Get
            Set(ByVal value As String)
                objINTERDIRE_HISTORIQUE = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property INTERDIRE_JOURNAL_TELETRANSMISSION As String
            Get
                Return objINTERDIRE_JOURNAL_TELETRANSMISSION
            End Get
            Set(ByVal value As String)
                objINTERDIRE_JOURNAL_TELETRANSMISSION = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property INTERDIRE_JOURNAL_ACTION As String
            Get
                Return objINTERDIRE_JOURNAL_ACTION
            End Get
            Set(ByVal value As String)
                objINTERDIRE_JOURNAL_ACTION = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property INTERDIRE_VISU_VIREMENTS_SALAIRE As String
            Get
                Return objINTERDIRE_VISU_VIREMENTS_SALAIRE
            End Get
            Set(ByVal value As String)
                objINTERDIRE_VISU_VIREMENTS_SALAIRE = value
            End Set
        End Property

        ''' <summary>
        ''' This is the same pass-through as the other properties, and no validation of the
        ''' connection text happens here.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()>
        Public Property SQL_SERVER_CONNECTION_STRING As String
            Get
                Return objSQL_SERVER_CONNECTION_STRING
            End Get
            Set(ByVal value As String)
                objSQL_SERVER_CONNECTION_STRING = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property SQL_SERVER_LISTE_BDD As String
            Get
                Return objSQL_SERVER_LISTE_BDD
            End Get
            Set(ByVal value As String)
                objSQL_SERVER_LISTE_BDD = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The module rights of a profile beyond those of ObjetsXML.vb (each "oui"/"non", encrypted).
    ''' </summary>
    Partial Public Class AUTORISATIONS

        ''' <summary>
        ''' This is the same field-plus-property pattern as in PROFILS: the field carries the
        ''' ACCES_SMR element, and whatever text it holds is written unchanged.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="ACCES_SMR", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objACCES_SMR As String

        <Xml.Serialization.XmlElement(ElementName:="ACCES_SDD_B2B", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objACCES_SDD_B2B As String

        <Xml.Serialization.XmlElement(ElementName:="ACCES_VIR_EQUI", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objACCES_VIR_EQUI As String

        <Xml.Serialization.XmlElement(ElementName:="ACCES_PLACEMENT", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objACCES_PLACEMENT As String

        <Xml.Serialization.XmlElement(ElementName:="ACCES_RAPPROCHEMENT", IsNullable:=False, DataType:="string"), ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)>
        Public objACCES_RAPPROCHEMENT As String

        ''' <summary>
        ''' This passes straight through to objACCES_SMR and is hidden from the serializer, so the
        ''' element appears only once in the XML.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()>
        Public Property ACCES_SMR As String
            Get
                Return objACCES_SMR
            End Get
            Set(ByVal value As String)
                objACCES_SMR = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property ACCES_SDD_B2B As String
            Get
                Return objACCES_SDD_B2B
            End Get
            Set(ByVal value As String)
                objACCES_SDD_B2B = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property ACCES_VIR_EQUI As String
            Get
                Return objACCES_VIR_EQUI
            End Get
            Set(ByVal value As String)
                objACCES_VIR_EQUI = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property ACCES_PLACEMENT As String
            Get
                Return objACCES_PLACEMENT
            End Get
            Set(ByVal value As String)
                objACCES_PLACEMENT = value
            End Set
        End Property

        <Xml.Serialization.XmlIgnore()>
        Public Property ACCES_RAPPROCHEMENT As String
            Get
                Return objACCES_RAPPROCHEMENT
            End Get
            Set(ByVal value As String)
                objACCES_RAPPROCHEMENT = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A company and one of its accounts that a profile may use (LISTE_SOCIETES_COMPTES), as the
    ''' main program builds them from RESTRICTION_COMPTE_PROFIL; the empty one is for the XML reader.
    ''' </summary>
    Partial Public Class SOCIETE_COMPTE

        ''' <summary>
        ''' Declaring New(String, String) removes the parameterless constructor Visual Basic would
        ''' otherwise supply, so this empty one must stay for New SOCIETE_COMPTE() to keep
        ''' compiling.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Both codes are stored exactly as passed, without trimming or checking, so Nothing or an
        ''' empty string lands in the fields as is. The first argument goes to objSOC_CODE and the
        ''' second to objDOS_CODE, so argument order matters to callers.
        ''' </summary>
        Public Sub New(ByVal strSocCode As String, ByVal strDosCode As String)
            objSOC_CODE = strSocCode
            objDOS_CODE = strDosCode
        End Sub

    End Class

End Namespace
