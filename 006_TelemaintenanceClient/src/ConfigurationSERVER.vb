' Maps a configuration XML file onto an object tree that XmlSerializer can read and write.
' CONFIG_SE is the root element; it holds string settings and a list of PROFILS. Each profile
' holds its own settings, an EBICS_Config list whose entries wrap SERVER lists, and each SERVER
' holds CONF_CERT entries carrying NAME_CERT and VALUE_CERT text values. Each serialized value
' lives in a public obj-prefixed field that carries the XML mapping, and a property marked
' XmlIgnore exposes it; list properties create an empty list on first read. Deserialize loads a
' file into GConfigXMLSe, and the profile helpers find or drop profiles by NOM.
Imports System.Collections
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports DevExpress.Xtraeditors.XtraMessageBox
''' <summary>
''' Typed ArrayList for NAME_CERT items. XmlSerializer takes the item type of an ICollection from
''' its integer indexer and needs a matching Add, so the typed Item and Add below let it read and
''' build NAME_CERT elements rather than plain objects.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class NAME_CERTCollection
	Inherits System.Collections.ArrayList
	''' <summary>
	''' Appends obj and hands back the same reference, so a caller can add an item and keep
	''' configuring it in one expression; Nothing is stored as a null entry.
	''' </summary>
	Public Function Add(Byval obj As NAME_CERT) As NAME_CERT
		MyBase.Add( obj )
		Return obj
	End Function
	''' <summary>
	''' Creates a NAME_CERT with its value left Nothing, appends it and returns it for filling in.
	''' </summary>
	Public Function Add() As NAME_CERT
		Return Add(new NAME_CERT() )
	End Function

	''' <summary>
	''' index may equal Count to append at the end; anything larger or negative makes ArrayList
	''' throw ArgumentOutOfRangeException.
	''' </summary>
	Public Sub Insert(Byval index As Integer, Byval obj As NAME_CERT )
		MyBase.Insert(index, obj)
	End Sub

	''' <summary>
	''' Removes only the first entry equal to obj. NAME_CERT does not override Equals, so that entry
	''' must be the same instance; an object not in the list is ignored.
	''' </summary>
	Public Sub Remove(Byval obj As NAME_CERT )
		MyBase.Remove(obj)
	End Sub
	''' <summary>
	''' Casts the stored object back to NAME_CERT. An entry of another type, placed through the base
	''' ArrayList members, raises InvalidCastException here.
	''' </summary>
	Public Overloads Default Property Item(Byval index As Integer) As NAME_CERT
		Get
			Return CType( MyBase.Item(index), NAME_CERT)
		End Get

		Set (Byval value As NAME_CERT)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern as NAME_CERTCollection, here for the VALUE_CERT text entries of a
''' CONF_CERT.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class VALUE_CERTCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As VALUE_CERT) As VALUE_CERT
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As VALUE_CERT
		Return Add(new VALUE_CERT() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As VALUE_CERT )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As VALUE_CERT )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As VALUE_CERT
		Get
			Return CType( MyBase.Item(index), VALUE_CERT)
		End Get

		Set (Byval value As VALUE_CERT)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for the PROFILS entries of CONFIG_SE that RecupIndexProfils and
''' DeleteProfil search by NOM.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class PROFILSCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As PROFILS) As PROFILS
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As PROFILS
		Return Add(new PROFILS() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As PROFILS )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As PROFILS )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As PROFILS
		Get
			Return CType( MyBase.Item(index), PROFILS)
		End Get

		Set (Byval value As PROFILS)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for the CONF_CERT entries of a SERVER.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class CONF_CERTCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As CONF_CERT) As CONF_CERT
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As CONF_CERT
		Return Add(new CONF_CERT() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As CONF_CERT )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As CONF_CERT )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As CONF_CERT
		Get
			Return CType( MyBase.Item(index), CONF_CERT)
		End Get

		Set (Byval value As CONF_CERT)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for the EBICS_Config entries of a profile.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class EBICS_ConfigCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As EBICS_Config) As EBICS_Config
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As EBICS_Config
		Return Add(new EBICS_Config() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As EBICS_Config )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As EBICS_Config )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As EBICS_Config
		Get
			Return CType( MyBase.Item(index), EBICS_Config)
		End Get

		Set (Byval value As EBICS_Config)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for SOCIETE_COMPTE items.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class SOCIETE_COMPTECollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As SOCIETE_COMPTE
		Return Add(new SOCIETE_COMPTE() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As SOCIETE_COMPTE )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As SOCIETE_COMPTE )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As SOCIETE_COMPTE
		Get
			Return CType( MyBase.Item(index), SOCIETE_COMPTE)
		End Get

		Set (Byval value As SOCIETE_COMPTE)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for CONFIG_SE items.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class CONFIG_SECollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As CONFIG_SE) As CONFIG_SE
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As CONFIG_SE
		Return Add(new CONFIG_SE() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As CONFIG_SE )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As CONFIG_SE )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As CONFIG_SE
		Get
			Return CType( MyBase.Item(index), CONFIG_SE)
		End Get

		Set (Byval value As CONFIG_SE)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for the AUTORISATIONS entries of a profile.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class AUTORISATIONSCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As AUTORISATIONS) As AUTORISATIONS
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As AUTORISATIONS
		Return Add(new AUTORISATIONS() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As AUTORISATIONS )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As AUTORISATIONS )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As AUTORISATIONS
		Get
			Return CType( MyBase.Item(index), AUTORISATIONS)
		End Get

		Set (Byval value As AUTORISATIONS)
			MyBase.Item (index) = value
		End Set
	End Property
End Class
''' <summary>
''' Same typed-list pattern, for the SERVER entries that EBICS_Config wraps.
''' </summary>
<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class SERVERCollection
	Inherits System.Collections.ArrayList
	Public Function Add(Byval obj As SERVER) As SERVER
		MyBase.Add( obj )
		Return obj
	End Function
	Public Function Add() As SERVER
		Return Add(new SERVER() )
	End Function

	Public Sub Insert(Byval index As Integer, Byval obj As SERVER )
		MyBase.Insert(index, obj)
	End Sub

	Public Sub Remove(Byval obj As SERVER )
		MyBase.Remove(obj)
	End Sub
	Public Overloads Default Property Item(Byval index As Integer) As SERVER
		Get
			Return CType( MyBase.Item(index), SERVER)
		End Get

		Set (Byval value As SERVER)
			MyBase.Item (index) = value
		End Set
	End Property
End Class


''' <summary>
''' Root of the document: XmlRoot names the top element CONFIG_SE. getInstance keeps one shared
''' object, but Deserialize assigns its result to GConfigXMLSe and never touches that shared field.
''' </summary>
<Serializable(), XmlRoot(ElementName:="CONFIG_SE", IsNullable:=False)> _
Public Class CONFIG_SE

    ''' <summary>
    ''' Filled on the first getInstance call and never reset in this class.
    ''' </summary>
    Private Shared instance As CONFIG_SE

    ''' <summary>
    ''' Default file for Deserialize: Config.XML in the application's directory. XmlIgnore keeps it
    ''' out of the XML, so a freshly deserialized object starts with this default again.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public FichierConfig As String = Path.Combine(My.Application.Info.DirectoryPath, "Config.XML")

    ''' <summary>
    ''' Pattern for every setting below. The public field carries the XML mapping and is what the
    ''' serializer reads and writes. The property is XmlIgnore, so each value appears only once in
    ''' the XML. With IsNullable False, a field left Nothing writes no element, and a missing
    ''' element leaves the field Nothing after loading.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="NUM_SERIE", IsNullable:=False, DataType:="string")> _
    Public objNUM_SERIE As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NUM_SERIE() As String
        Get
            Return objNUM_SERIE
        End Get
        Set(value As String)
            objNUM_SERIE = value
        End Set
    End Property


    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="GESTION_DES_PROFILS", IsNullable:=False, DataType:="string")> _
    Public objGESTION_DES_PROFILS As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property GESTION_DES_PROFILS() As String
        Get
            Return objGESTION_DES_PROFILS
        End Get
        Set(value As String)
            objGESTION_DES_PROFILS = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="ID_UTILISATEUR", IsNullable:=False, DataType:="string")> _
    Public objID_UTILISATEUR As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property ID_UTILISATEUR() As String
        Get
            Return objID_UTILISATEUR
        End Get
        Set(value As String)
            objID_UTILISATEUR = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="PARAMETRAGE_PAR_ADMINISTRATEUR", IsNullable:=False, DataType:="string")> _
    Public objPARAMETRAGE_PAR_ADMINISTRATEUR As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PARAMETRAGE_PAR_ADMINISTRATEUR() As String
        Get
            Return objPARAMETRAGE_PAR_ADMINISTRATEUR
        End Get
        Set(value As String)
            objPARAMETRAGE_PAR_ADMINISTRATEUR = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="PARTAGE_CONFIG", IsNullable:=False, DataType:="string")> _
    Public objPARTAGE_CONFIG As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PARTAGE_CONFIG() As String
        Get
            Return objPARTAGE_CONFIG
        End Get
        Set(value As String)
            objPARTAGE_CONFIG = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
        XmlElementAttribute( _
    ElementName:="CONFIG_PATH", IsNullable:=False, DataType:="string")> _
    Public objCONFIG_PATH As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CONFIG_PATH() As String
        Get
            Return objCONFIG_PATH
        End Get
        Set(value As String)
            objCONFIG_PATH = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="SECURISER_CONFIG", IsNullable:=False, DataType:="string")> _
    Public objSECURISER_CONFIG As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SECURISER_CONFIG() As String
        Get
            Return objSECURISER_CONFIG
        End Get
        Set(value As String)
            objSECURISER_CONFIG = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
        XmlElementAttribute( _
    ElementName:="TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR", IsNullable:=False, DataType:="string")> _
    Public objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR() As String
        Get
            Return objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR
        End Get
        Set(value As String)
            objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="CLE", IsNullable:=False, DataType:="string")> _
    Public objCLE As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CLE() As String
        Get
            Return objCLE
        End Get
        Set(value As String)
            objCLE = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement on the collection writes each PROFILS entry as a repeated PROFILS element
    ''' directly under CONFIG_SE, with no wrapping list element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(GetType(PROFILS), _
    ElementName:="PROFILS", IsNullable:=False)> _
    Public objPROFILSCollection As PROFILSCollection
    ''' <summary>
    ''' Creates an empty list on first read, so callers can add to it or iterate it without a null
    ''' check.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PROFILSCollection() As PROFILSCollection
        Get
            If (objPROFILSCollection Is Nothing) Then
                objPROFILSCollection = New PROFILSCollection()
            End If
            Return objPROFILSCollection
        End Get
        Set(value As PROFILSCollection)
            objPROFILSCollection = value
        End Set
    End Property



    ''' <summary>
    ''' Returns the same CONFIG_SE on every call; the first call creates it empty, with all settings
    ''' Nothing.
    ''' </summary>
    Public Shared Function getInstance() As CONFIG_SE
        If IsNothing(instance) Then instance = New CONFIG_SE
        Return instance
    End Function

    ''' <summary>
    ''' Loads a configuration file and installs the result as GConfigXMLSe. It returns True on
    ''' success; on any failure it shows an error box and returns False. The fields of Me are not
    ''' filled.
    ''' </summary>
    Public Function Deserialize(Optional strfichierXMLSource As String = Nothing, Optional blnControlHashingPP As Boolean = True) As Boolean
        Dim x As System.Xml.Serialization.XmlSerializer = Nothing
        Dim stream As FileStream = Nothing
        Dim myreader As XmlTextReader = Nothing
        ' Read before loading because the new object's FichierConfig comes from the field
        ' initializer, not from the file; this saved value is put back afterwards.
        Dim strfichierXMLSaved = GConfigXMLSe.FichierConfig
        Try

            ' VB's = treats Nothing and an empty string as equal, so both fall back to the saved
            ' path.
            If strfichierXMLSource = Nothing Then strfichierXMLSource = strfichierXMLSaved

            ' The serializer is built for the runtime type of Me, and the root element must match
            ' that type's mapping.
            x = New System.Xml.Serialization.XmlSerializer(Me.GetType())
            ' FileMode.Open throws if the file does not exist; the Catch turns that into the error
            ' box and a False result.
            stream = New FileStream(strfichierXMLSource, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            myreader = New XmlTextReader(stream)
            ' With no resolver set, external entities or DTDs named in the file are not fetched.
            myreader.XmlResolver = Nothing
            ' Replaces the whole GConfigXMLSe object; any code still holding the previous
            ' reference keeps the old values.
            GConfigXMLSe = x.Deserialize(myreader)
            ' Example: if GConfigXMLSe.FichierConfig was P and a copy at Q is loaded,
            ' FichierConfig stays P. It becomes neither Q nor the Config.XML default the new
            ' object was built with.
            If strfichierXMLSaved <> Nothing Then GConfigXMLSe.FichierConfig = strfichierXMLSaved
            Return True
        Catch ex As Exception
            ' The French message includes the path that failed and the exception text.
            Show(GDefautLookAndFeel, "Une erreur est intervenue lors de la lecture du fichier de configuration de la Suite Entreprise  : " & _
            vbCrLf & vbTab & strfichierXMLSource & vbCrLf & "Détails : " & ex.Message, _
                  "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Runs on success and on failure, releasing the file handle opened above.
            If Not stream Is Nothing Then stream.Close()
        End Try
    End Function

    ''' <summary>recherche la postion d'un profil dans l'objet PROFILSCollection</summary>
    ''' <param name="strNomUtilisateur">Nom de l'utilisateur à rechercher</param>
    Public Function RecupIndexProfils(strNomUtilisateur As String) As Integer
        ' Scans the list of Me, not that of GConfigXMLSe, with case-sensitive string equality on
        ' NOM. The first match wins, so with duplicate names the lower index comes back; -1 means
        ' no profile has that name.
        If Not IsNothing(PROFILSCollection) Then
            For Each oProfil As PROFILS In PROFILSCollection
                ' PROFILS does not override Equals, so IndexOf compares references and finds the
                ' exact object just matched.
                If oProfil.NOM = strNomUtilisateur Then Return PROFILSCollection.IndexOf(oProfil)
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Works on the profile list of GConfigXMLSe, whichever CONFIG_SE it is called on. Only the
    ''' first profile whose NOM matches is removed, and no match leaves the list unchanged.
    ''' </summary>
    Public Sub DeleteProfil(strNomProfilASupprimer As String)
        If Not IsNothing(GConfigXMLSe.PROFILSCollection) Then
            For Each oProfil As PROFILS In GConfigXMLSe.PROFILSCollection
                If oProfil.NOM = strNomProfilASupprimer Then
                    GConfigXMLSe.PROFILSCollection.Remove(oProfil)
                    ' Leaving right after Remove is required, because advancing an ArrayList
                    ' enumerator after its list has changed throws InvalidOperationException.
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to create the root before filling
    ''' its fields.
    ''' </summary>
    Public Sub New()

    End Sub
End Class


''' <summary>
''' One repeated PROFILS element under CONFIG_SE. Its settings follow the same field and
''' XmlIgnore-property pattern as CONFIG_SE, and NOM is the key the profile helpers match on.
''' </summary>
<System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="PROFILS")> _
Public Class PROFILS
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="NOM", IsNullable:=False, DataType:="string")> _
    Public objNOM As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NOM() As String
        Get
            Return objNOM
        End Get
        Set(value As String)
            objNOM = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="PASSWORD", IsNullable:=False, DataType:="string")> _
    Public objPASSWORD As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PASSWORD() As String
        Get
            Return objPASSWORD
        End Get
        Set(value As String)
            objPASSWORD = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="DROITS_ADMINISTRATEUR", IsNullable:=False, DataType:="string")> _
    Public objDROITS_ADMINISTRATEUR As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DROITS_ADMINISTRATEUR() As String
        Get
            Return objDROITS_ADMINISTRATEUR
        End Get
        Set(value As String)
            objDROITS_ADMINISTRATEUR = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="DROITS_MANAGER_RISQUE", IsNullable:=False, DataType:="string")> _
    Public objDROITS_MANAGER_RISQUE As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DROITS_MANAGER_RISQUE() As String
        Get
            Return objDROITS_MANAGER_RISQUE
        End Get
        Set(value As String)
            objDROITS_MANAGER_RISQUE = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute( _
    ElementName:="INTERDIRE_GESTION_CLIENT", IsNullable:=False, DataType:="string")> _
    Public objINTERDIRE_GESTION_CLIENT As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property INTERDIRE_GESTION_CLIENT() As String
        Get
            Return objINTERDIRE_GESTION_CLIENT
        End Get
        Set(value As String)
            objINTERDIRE_GESTION_CLIENT = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute( _
   ElementName:="CHEMINDONNEES", IsNullable:=False, DataType:="string")> _
    Public objCHEMINDONNEES As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CHEMINDONNEES() As String
        Get
            Return objCHEMINDONNEES
        End Get
        Set(value As String)
            objCHEMINDONNEES = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute( _
   ElementName:="CHEMINAFB", IsNullable:=False, DataType:="string")> _
    Public objCHEMINAFB As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CHEMINAFB() As String
        Get
            Return objCHEMINAFB
        End Get
        Set(value As String)
            objCHEMINAFB = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute( _
   ElementName:="CHEMINREMISES", IsNullable:=False, DataType:="string")> _
    Public objCHEMINREMISES As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CHEMINREMISES() As String
        Get
            Return objCHEMINREMISES
        End Get
        Set(value As String)
            objCHEMINREMISES = value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlElementAttribute( _
 ElementName:="SOCIETE_DEFAUT", IsNullable:=False, DataType:="string")> _
    Public objSOCIETE_DEFAUT As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SOCIETE_DEFAUT() As String
        Get
            Return objSOCIETE_DEFAUT
        End Get
        Set(value As String)
            objSOCIETE_DEFAUT = value
        End Set
    End Property

    ''' <summary>
    ''' The only setting in the profile that is not text. DataType boolean reads and writes
    ''' xs:boolean text such as true or false, and a missing element leaves the default False.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute( _
   ElementName:="RESTREINDRE_SOCIETES_COMPTES", IsNullable:=False, DataType:="boolean")> _
    Public objRESTREINDRE_SOCIETES_COMPTES As Boolean
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RESTREINDRE_SOCIETES_COMPTES() As Boolean
        Get
            Return objRESTREINDRE_SOCIETES_COMPTES
        End Get
        Set(value As Boolean)
            objRESTREINDRE_SOCIETES_COMPTES = value
        End Set
    End Property

    ''' <summary>
    ''' A single child element, not a list; the getter creates an empty one on first read.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(GetType(LISTE_SOCIETES_COMPTES), _
    ElementName:="LISTE_SOCIETES_COMPTES", IsNullable:=False)> _
    Public objLISTE_SOCIETES_COMPTES As LISTE_SOCIETES_COMPTES
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property LISTE_SOCIETES_COMPTES() As LISTE_SOCIETES_COMPTES
        Get
            If (objLISTE_SOCIETES_COMPTES Is Nothing) Then
                objLISTE_SOCIETES_COMPTES = New LISTE_SOCIETES_COMPTES()
            End If
            Return objLISTE_SOCIETES_COMPTES
        End Get
        Set(value As LISTE_SOCIETES_COMPTES)
            objLISTE_SOCIETES_COMPTES = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry is written as a repeated EBICS_Config element inside its PROFILS element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute(GetType(EBICS_Config), _
   ElementName:="EBICS_Config", IsNullable:=False)> _
    Public objEBICS_ConfigCollection As EBICS_ConfigCollection
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property EBICS_ConfigCollection() As EBICS_ConfigCollection
        Get
            If (objEBICS_ConfigCollection Is Nothing) Then
                objEBICS_ConfigCollection = New EBICS_ConfigCollection()
            End If
            Return objEBICS_ConfigCollection
        End Get
        Set(value As EBICS_ConfigCollection)
            objEBICS_ConfigCollection = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry is written as a repeated AUTORISATIONS element inside its PROFILS element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
    XmlElementAttribute(GetType(AUTORISATIONS), _
   ElementName:="AUTORISATIONS", IsNullable:=False)> _
    Public objAUTORISATIONSCollection As AUTORISATIONSCollection
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AUTORISATIONSCollection() As AUTORISATIONSCollection
        Get
            If (objAUTORISATIONSCollection Is Nothing) Then
                objAUTORISATIONSCollection = New AUTORISATIONSCollection()
            End If
            Return objAUTORISATIONSCollection
        End Get
        Set(value As AUTORISATIONSCollection)
            objAUTORISATIONSCollection = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a SERVER list and forwards enumeration, indexing, counting, adding and removal to it, so
''' an EBICS_Config can be used much like the list itself. In the XML it is an EBICS_Config element
''' holding repeated SERVER elements.
''' </summary>
<Serializable(), _
 XmlType(TypeName:="EBICS_Config")> _
Public Class EBICS_Config

    <EditorBrowsable(EditorBrowsableState.Advanced), _
   XmlElement(Type:=GetType(SERVER), _
   ElementName:="SERVER", IsNullable:=False)> _
   Public objSERVERCollection As SERVERCollection

    ' This method is added to let you to use
    ' this object in For...Next statement or in
    ' any other situation where you need an Enumerator
    <System.Runtime.InteropServices.DispId(-4)> _
    Public Function GetEnumerator() As System.Collections.IEnumerator
        ' DispId -4 marks this as the enumerator for COM clients, and VB For Each picks it up by
        ' name. Going through the property means an empty list is enumerated, never Nothing.
        Return Me.SERVERCollection.GetEnumerator
    End Function

    ' This method is added to let you to be
    ' able to add items to the internal List 
    Public Function Add(ByVal obj As SERVER) As SERVER
        ' Returns the added SERVER itself, as the typed collection's Add does.
        Return Me.SERVERCollection.Add(obj)
    End Function

    ' Allows to retrieve a particular element
    <System.Xml.Serialization.XmlIgnore()> _
    Default Public ReadOnly Property obj(ByVal index As Integer) As SERVER
        Get
            ' An index outside 0 to Count-1 throws ArgumentOutOfRangeException from ArrayList.
            Return Me.SERVERCollection.Item(index)
        End Get
    End Property

    ' Allows to get Items count
    <System.Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.SERVERCollection.Count
        End Get
    End Property

    ' Allows to clear all items
    Public Sub Clear()
        Me.SERVERCollection.Clear()
    End Sub

    ' Allows to Remove any particular item
    Public Function Remove(ByVal index As Integer) As SERVER
        ' Looks the item up by position, then removes it by value. ArrayList.Remove drops the
        ' first entry that is the same instance, so if one SERVER object sits at positions 0 and
        ' 2, Remove(2) returns it but deletes position 0.
        Dim o As SERVER = Me.SERVERCollection.Item(index)
        Dim obj As SERVER = o
        Me.SERVERCollection.Remove(o)
        Return obj
    End Function

    ' Allows to Remove any particular item
    Public Sub Remove(ByVal obj As Object)
        ' An argument that is not a SERVER raises InvalidCastException; Nothing casts to Nothing
        ' and removes the first null entry, if there is one.
        Me.SERVERCollection.Remove(CType(obj, SERVER))
    End Sub

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SERVERCollection() As SERVERCollection
        Get
            ' Creates the list on first access, so every member above works on a fresh
            ' EBICS_Config.
            If (Me.objSERVERCollection Is Nothing) Then
                Me.objSERVERCollection = New SERVERCollection()
            End If
            Return Me.objSERVERCollection
        End Get
        Set(ByVal value As SERVERCollection)
            Me.objSERVERCollection = value
        End Set
    End Property
End Class


''' <summary>
''' One server name together with its certificate configurations, written as a SERVER element inside
''' EBICS_Config.
''' </summary>
<Serializable(), _
 XmlType(TypeName:="SERVER")> _
Public Class SERVER
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute( _
   ElementName:="NOM_SERVEUR", IsNullable:=False, DataType:="string")> _
    Public objNOM_SERVEUR As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NOM_SERVEUR() As String
        Get
            Return objNOM_SERVEUR
        End Get
        Set(value As String)
            objNOM_SERVEUR = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry is written as a repeated CONF_CERT element inside SERVER.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute(GetType(CONF_CERT), _
   ElementName:="CONF_CERT", IsNullable:=False)> _
    Public objCONF_CERTCollection As CONF_CERTCollection
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CONF_CERTCollection() As CONF_CERTCollection
        Get
            If (Me.objCONF_CERTCollection Is Nothing) Then
                Me.objCONF_CERTCollection = New CONF_CERTCollection()
            End If
            Return Me.objCONF_CERTCollection
        End Get
        Set(ByVal value As CONF_CERTCollection)
            Me.objCONF_CERTCollection = value
        End Set
    End Property
End Class


''' <summary>
''' Holds two lists of text values, NAME_CERT and VALUE_CERT, each written as repeated elements
''' inside CONF_CERT. Nothing in this class ties their lengths or order together.
''' </summary>
<Serializable(), _
 XmlType(TypeName:="CONF_CERT")> _
Public Class CONF_CERT
    ''' <summary>
    ''' With IsNullable True, a Nothing entry in the list is written as an element marked xsi:nil
    ''' instead of being skipped.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), _
   XmlElement(Type:=GetType(NAME_CERT), _
   ElementName:="NAME_CERT", IsNullable:=True)> _
   Public objNAME_CERTCollection As NAME_CERTCollection

    ''' <summary>
    ''' Same nullable handling as the NAME_CERT list, for the VALUE_CERT entries.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlElementAttribute(GetType(VALUE_CERT), _
   ElementName:="VALUE_CERT", IsNullable:=True)> _
    Public objVALUE_CERTCollection As VALUE_CERTCollection

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NAME_CERTCollection() As NAME_CERTCollection
        Get
            If (Me.objNAME_CERTCollection Is Nothing) Then
                Me.objNAME_CERTCollection = New NAME_CERTCollection()
            End If
            Return Me.objNAME_CERTCollection
        End Get
        Set(ByVal value As NAME_CERTCollection)
            Me.objNAME_CERTCollection = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property VALUE_CERTCollection() As VALUE_CERTCollection
        Get
            If (Me.objVALUE_CERTCollection Is Nothing) Then
                Me.objVALUE_CERTCollection = New VALUE_CERTCollection()
            End If
            Return Me.objVALUE_CERTCollection
        End Get
        Set(ByVal value As VALUE_CERTCollection)
            Me.objVALUE_CERTCollection = value
        End Set
    End Property
End Class


<Serializable(), _
 XmlType(TypeName:="NAME_CERT")> _
Public Class NAME_CERT
    ''' <summary>
    ''' XmlText makes Value the element's own text, so a NAME_CERT is written as plain text between
    ''' its tags with no child element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlTextAttribute(DataType:="string")> _
    Public objValue As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Value() As String
        Get
            Return objValue
        End Get
        Set(value As String)
            objValue = value
        End Set
    End Property
End Class


<Serializable(), _
 XmlType(TypeName:="VALUE_CERT")> _
Public Class VALUE_CERT
    ''' <summary>
    ''' Same XmlText mapping as NAME_CERT: Value is the text between the VALUE_CERT tags.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
   XmlTextAttribute(DataType:="string")> _
    Public objValue As String
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Value() As String
        Get
            Return objValue
        End Get
        Set(value As String)
            objValue = value
        End Set
    End Property
End Class
