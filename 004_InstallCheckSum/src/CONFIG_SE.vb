' Holds the Suite Entreprise configuration that is read from and written to an XML file whose root
' is CONFIG_SE, and getInstance hands out one shared copy of it. Each setting lives in a public
' field that XmlSerializer maps to an element, and a property with the same name, minus the obj
' prefix, wraps that field for callers. Deserialize reads the file into a separate object and
' copies its fields onto the current one, so references already held to the instance see the new
' values. Serialize writes the object back over the file behind a .SAV backup and can then add a
' signature through GestionFichierXMLAjoutHashingXML. The profile helpers look up and remove
' entries of PROFILSCollection by name.
Imports System.IO
Imports System.Xml

Namespace Global.TurboDLL.GestionFichierXML

''' <summary>
''' The root element of the file must be CONFIG_SE; a file with another root makes the deserializer
''' throw, and Deserialize turns that into False.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlRootAttribute(ElementName:="CONFIG_SE", isNullable:=False)> _
Public Class CONFIG_SE
    ''' <summary>
    ''' Lazily created by getInstance: the configuration that every part reads, through its own
    ''' global or through the ConfigXMLSe module. Deserialize loads into it.
    ''' </summary>
    Private Shared instance As CONFIG_SE

    ''' <summary>
    ''' Not stored in the file. Deserialize keeps it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public FichierConfig As String


    ''' <summary>
    ''' Fields like this one are the only members the serializer reads and writes, because
    ''' FichierConfig and all the wrapping properties carry XmlIgnore.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="NUM_SERIE", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNUM_SERIE As String


    <System.Xml.Serialization.XmlElement(elementname:="GESTION_DES_PROFILS", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objGESTION_DES_PROFILS As String


    <System.Xml.Serialization.XmlElement(elementname:="ID_UTILISATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objID_UTILISATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="PARAMETRAGE_PAR_ADMINISTRATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPARAMETRAGE_PAR_ADMINISTRATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="PARTAGE_CONFIG", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPARTAGE_CONFIG As String


    <System.Xml.Serialization.XmlElement(elementname:="CONFIG_PATH", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCONFIG_PATH As String


    <System.Xml.Serialization.XmlElement(elementname:="SECURISER_CONFIG", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSECURISER_CONFIG As String


    <System.Xml.Serialization.XmlElement(elementname:="TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="CLE", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCLE As String


    ''' <summary>
    ''' With XmlElement on a collection, each profile is written as its own PROFILS element directly
    ''' under CONFIG_SE, with no wrapping element around the list.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="PROFILS", type:=GetType(PROFILS), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPROFILSCollection As PROFILSCollection

    ''' <summary>
    ''' XmlIgnore keeps the property out of the file, so each value is written only once, through
    ''' its obj field.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public Property [NUM_SERIE]() As String
        Get
            Return Me.objNUM_SERIE
        End Get
        Set(ByVal Value As String)
            Me.objNUM_SERIE = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [GESTION_DES_PROFILS]() As String
        Get
            Return Me.objGESTION_DES_PROFILS
        End Get
        Set(ByVal Value As String)
            Me.objGESTION_DES_PROFILS = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [ID_UTILISATEUR]() As String
        Get
            Return Me.objID_UTILISATEUR
        End Get
        Set(ByVal Value As String)
            Me.objID_UTILISATEUR = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [PARAMETRAGE_PAR_ADMINISTRATEUR]() As String
        Get
            Return Me.objPARAMETRAGE_PAR_ADMINISTRATEUR
        End Get
        Set(ByVal Value As String)
            Me.objPARAMETRAGE_PAR_ADMINISTRATEUR = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [PARTAGE_CONFIG]() As String
        Get
            Return Me.objPARTAGE_CONFIG
        End Get
        Set(ByVal Value As String)
            Me.objPARTAGE_CONFIG = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CONFIG_PATH]() As String
        Get
            Return Me.objCONFIG_PATH
        End Get
        Set(ByVal Value As String)
            Me.objCONFIG_PATH = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [SECURISER_CONFIG]() As String
        Get
            Return Me.objSECURISER_CONFIG
        End Get
        Set(ByVal Value As String)
            Me.objSECURISER_CONFIG = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR]() As String
        Get
            Return Me.objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR
        End Get
        Set(ByVal Value As String)
            Me.objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CLE]() As String
        Get
            Return Me.objCLE
        End Get
        Set(ByVal Value As String)
            Me.objCLE = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [PROFILSCollection]() As PROFILSCollection
        Get
            ' The collection is created on first read, so callers and the profile helpers can
            ' enumerate it or add to it without checking for Nothing.
            If Me.objPROFILSCollection Is Nothing Then
                Me.objPROFILSCollection = New PROFILSCollection()
            End If

            Return Me.objPROFILSCollection
        End Get
        Set(ByVal Value As PROFILSCollection)
            Me.objPROFILSCollection = Value
        End Set
    End Property


    ''' <summary>
    ''' The first call creates the instance, with FichierConfig pointing at Config.XML in the
    ''' program folder; later calls return that same object, which Deserialize then fills in place.
    ''' </summary>
    Public Shared Function getInstance() As CONFIG_SE
        If (IsNothing(instance)) Then
            instance = New CONFIG_SE()
        End If
        Return instance
    End Function

    Public Sub New()
        ' BaseDirectory is the folder of the running program, not the current directory, so the
        ' default file does not move when the working directory changes.
        FichierConfig = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config.XML")
    End Sub

    ''' <summary>
    ''' Loads the file (by default FichierConfig) into this object: every value of the file
    ''' replaces the one held, FichierConfig stays. Returns False when the file can't be read.
    ''' </summary>
    Public Function Deserialize(Optional ByVal strfichierXMLSource As String = Nothing, _
                                Optional ByVal blnControlHashingPP As Boolean = True) As Boolean

        Dim objXmlSerializer As System.Xml.Serialization.XmlSerializer = Nothing
        Dim FileXML As System.IO.FileStream = Nothing
        Dim objreader As System.Xml.XmlTextReader = Nothing

        Try
            ' In Visual Basic, a string compared with = to Nothing also matches "", so an omitted
            ' argument and an empty path both fall back to FichierConfig.
            If strfichierXMLSource = Nothing Then strfichierXMLSource = FichierConfig
            objXmlSerializer = New System.Xml.Serialization.XmlSerializer(Me.GetType())
            ' Open mode needs the file to exist; a missing file throws here, and the method
            ' returns False without touching any field.
            FileXML = New System.IO.FileStream(strfichierXMLSource, IO.FileMode.Open, IO.FileAccess.Read)
            objreader = New System.Xml.XmlTextReader(FileXML)
            ' With no resolver, the reader fetches no external DTD or entity that the file might
            ' name.
            objreader.XmlResolver = Nothing
            ' Reading into objLu rather than Me means a file that fails to parse leaves the
            ' current values as they were.
            Dim objLu As CONFIG_SE = CType(objXmlSerializer.Deserialize(objreader), CONFIG_SE)
            ' Every public instance field is copied by reflection, so a setting added to the class
            ' later is picked up without changes here. A value absent from the file replaces the
            ' held one with Nothing: for example, loading a file without CLE leaves objCLE as
            ' Nothing.
            For Each champ As Reflection.FieldInfo In GetType(CONFIG_SE).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                ' FichierConfig is XmlIgnore, so objLu only holds the default path from its
                ' constructor; skipping it keeps the path this object was set to.
                If champ.Name <> "FichierConfig" Then champ.SetValue(Me, champ.GetValue(objLu))
            Next
            Return True

        Catch ex As Exception
            Return False

        Finally
            If FileXML IsNot Nothing Then FileXML.Close()
        End Try

    End Function

    ''' <summary>
    ''' Writes this object to the file (by default FichierConfig), then adds the signature when
    ''' blnAjouterHashingPP is True. A failed write puts the previous file back and is thrown to
    ''' the caller, without a new signature.
    ''' </summary>
    Public Sub Serialize(Optional ByVal strfichierXMLCible As String = Nothing, _
                         Optional ByVal blnAjouterHashingPP As Boolean = True)

        If strfichierXMLCible = Nothing Then strfichierXMLCible = FichierConfig
        ' The backup sits beside the target, so Config.XML gets Config.XML.SAV, and any leftover
        ' backup is overwritten.
        Dim strSauvegarde As String = strfichierXMLCible & ".SAV"
        Try
            ' Only an existing file is backed up, so when the target is new, a failed write has
            ' nothing to restore.
            If File.Exists(strfichierXMLCible) Then File.Copy(strfichierXMLCible, strSauvegarde, True)

            Dim XmlConvertisseur As New System.Xml.Serialization.XmlSerializer(GetType(CONFIG_SE))
            ' Append is False, so the target is overwritten.
            Using FileXML As New System.IO.StreamWriter(strfichierXMLCible, False, System.Text.Encoding.Default)
            XmlConvertisseur.Serialize(FileXML, Me)
            FileXML.Close()
            End Using

        Catch ex As Exception
            ' Finally runs before the rethrow leaves the method, so the caller gets the original
            ' exception with the previous file back in place and no .SAV left behind.
            If File.Exists(strSauvegarde) Then File.Copy(strSauvegarde, strfichierXMLCible, True)
            Throw

        Finally
            ' The backup is removed whether the write succeeded or failed.
            If File.Exists(strSauvegarde) Then File.Delete(strSauvegarde)
        End Try

        ' This line is reached only when the write succeeded, because a failure rethrows above;
        ' the signature is then added to the file just written.
        If blnAjouterHashingPP Then GestionFichierXMLAjoutHashingXML(strfichierXMLCible, "CONFIG_SE")

    End Sub

    ''' <summary>
    ''' Returns the position of the first profile whose NOM equals the given name, or -1 when no
    ''' profile matches.
    ''' </summary>
    Public Function RecupIndexProfils(ByVal strNomUtilisateur As String) As Integer

        If Not IsNothing(Me.PROFILSCollection) Then
            For Each p As PROFILS In Me.PROFILSCollection
                If p.NOM = strNomUtilisateur Then
                    Return Me.PROFILSCollection.IndexOf(p)
                End If
            Next
        End If
        Return -1

    End Function

    ''' <summary>
    ''' Only the first profile with that name is removed; a duplicate name stays until the method is
    ''' called again, and an unknown name changes nothing.
    ''' </summary>
    Public Sub DeleteProfil(ByVal strNomProfilASupprimer As String)

        If Not IsNothing(Me.PROFILSCollection) Then
            Dim intIndex As Integer = RecupIndexProfils(strNomProfilASupprimer)
            If intIndex <> -1 Then Me.PROFILSCollection.RemoveAt(intIndex)
        End If
    End Sub
End Class

End Namespace
