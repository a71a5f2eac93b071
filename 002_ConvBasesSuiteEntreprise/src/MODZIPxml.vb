' Maps the Suite Entreprise XML configuration file onto a tree of serializable objects: a root
' CONFIG_SE with global settings and a list of PROFILS, where each profile holds paths, rights,
' company/account restrictions and EBICS server certificate entries. Reading goes through
' CONFIG_SE.Deserialize, which replaces the shared General.ConfigXMLSe object. Writing goes
' through Serialize, which backs up the file, writes General.ConfigXMLSe and then rewrites the
' SIGNATURE element of the saved file. Each class exposes public obj* fields for XmlSerializer
' plus XmlIgnore properties for code, and the collection properties create an empty collection on
' first read. Several methods act on General.ConfigXMLSe or ConfigXMLSe rather than on Me, so that
' shared object must be loaded first.
Imports System.Xml 
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization

''' <summary>
''' Root object of the configuration file. XmlRoot fixes the root element name to CONFIG_SE, which
''' matches the root name Serialize passes to GestionFichierXMLAjoutHashingXML.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlRootAttribute(ElementName:="CONFIG_SE", isNullable:=False)> _
Public Class CONFIG_SE
    ''' <summary>
    ''' Backing field for getInstance. Deserialize replaces General.ConfigXMLSe without touching
    ''' this field, so the two can refer to different objects.
    ''' </summary>
    Private Shared instance As CONFIG_SE

    ''' <summary>
    ''' Full path of the file this object came from. XmlIgnore keeps it out of the XML, so after
    ''' deserialization it holds only the constructor default until Deserialize copies the previous
    ''' path back.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public FichierConfig As String


    ''' <summary>
    ''' Each obj* field is the serialized form of one child element. The property of the same name
    ''' without the prefix is marked XmlIgnore, so each element is written only once.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="NUM_SERIE", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNUM_SERIE As String


    <System.Xml.Serialization.XmlElement(elementname:="GESTION_DES_PROFILS", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objGESTION_DES_PROFILS As String


    <System.Xml.Serialization.XmlElement(elementname:="ID_UTILISATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objID_UTILISATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="PARAMETRAGE_PAR_ADMINISTRATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPARAMETRAGE_PAR_ADMINISTRATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="PARTAGE_CONFIG", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPARTAGE_CONFIG As String


    <System.Xml.Serialization.XmlElement(elementname:="CONFIG_PATH", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCONFIG_PATH As String


    <System.Xml.Serialization.XmlElement(elementname:="SECURISER_CONFIG", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSECURISER_CONFIG As String


    <System.Xml.Serialization.XmlElement(elementname:="TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR As String


    ''' <summary>
    ''' CLE is read by the serializer like the other strings, but GestionFichierXMLAjoutHashingXML
    ''' removes this element and re-creates it around the signature computation.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="CLE", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCLE As String


    ''' <summary>
    ''' XmlElement on a collection makes the serializer write each profile as a repeated PROFILS
    ''' element directly under CONFIG_SE, with no wrapper element. When the file has no PROFILS
    ''' element, this field stays Nothing after deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="PROFILS", type:=GetType(PROFILS), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPROFILSCollection As PROFILSCollection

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
            ' Because of this lazy creation the property never returns Nothing, and a file without
            ' profiles shows up as an empty collection. The created collection is stored in the
            ' field, so later reads return the same object.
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
    ''' Creates the object on the first call and returns that same object on every later call. The
    ''' constructor sets only FichierConfig, so all settings stay Nothing until something fills
    ''' them.
    ''' </summary>
    Public Shared Function getInstance() As CONFIG_SE
        If (IsNothing(instance)) Then
            instance = New CONFIG_SE()
        End If
        Return instance
    End Function

    Public Sub New()
        ' The default location is Config.XML in the application's directory. XmlSerializer also
        ' runs this constructor when it builds the object in Deserialize, so every deserialized
        ' object starts with this path.
        FichierConfig = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Config.XML")
    End Sub


    ''' <summary>
    ''' Loads a configuration file into a new CONFIG_SE, stores it in General.ConfigXMLSe and
    ''' returns True; any error returns False. Me supplies only the type, so afterwards the caller
    ''' must read General.ConfigXMLSe, not the instance it called this on.
    ''' </summary>
    Public Function Deserialize(Optional ByVal strfichierXMLSource As String = Nothing, _
                                Optional ByVal blnControlHashingPP As Boolean = True) As Boolean

        Dim objXmlSerializer As System.Xml.Serialization.XmlSerializer = Nothing
        Dim FileXML As System.IO.FileStream = Nothing
        Dim objreader As System.Xml.XmlTextReader = Nothing
        ' Captured before loading because the new object's FichierConfig comes from the
        ' constructor. Putting this value back afterwards lets the shared object keep the path it
        ' had before the reload.
        Dim strSourcefichierCopie As String = General.ConfigXMLSe.FichierConfig

        Try
            ' In Visual Basic an empty string compares equal to Nothing, so both Nothing and ""
            ' fall back to the current configuration path.
            If strfichierXMLSource = Nothing Then strfichierXMLSource = strSourcefichierCopie
            objXmlSerializer = New System.Xml.Serialization.XmlSerializer(Me.GetType())
            FileXML = New System.IO.FileStream(strfichierXMLSource, IO.FileMode.Open, IO.FileAccess.Read)
            objreader = New System.Xml.XmlTextReader(FileXML)
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while it is read.
            objreader.XmlResolver = Nothing
            ' If Deserialize throws, this assignment never happens and General.ConfigXMLSe keeps
            ' the previous object. The error message below takes the file path from that previous
            ' object.
            General.ConfigXMLSe = CType(objXmlSerializer.Deserialize(objreader), CONFIG_SE)
            ' Example: if the shared object pointed to path P and a copy at path Q is loaded, the
            ' new object still reports P. A later Serialize without an argument therefore writes
            ' to P.
            If strSourcefichierCopie <> Nothing Then General.ConfigXMLSe.FichierConfig = strSourcefichierCopie
            Return True
           
        Catch ex As Exception
            ' The error box appears only when gblnConversionAuto is True. Otherwise the failure is
            ' reported only through the False return value.
            If gblnConversionAuto _
                Then DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, _
                                                                "Une erreur est intervenue lors de la lecture du fichier de configuration de la Suite Entreprise  : " & vbCrLf & vbTab & General.ConfigXMLSe.FichierConfig & vbCrLf & "Détails : " & ex.Message & vbCrLf & "Conversion impossible", _
                                                                "Utilitaire de conversion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' Closing the file stream releases the file even when reading failed. The
            ' XmlTextReader is not closed separately; the stream it reads from is what holds the
            ' file.
            If FileXML IsNot Nothing Then FileXML.Close()
        End Try

    End Function


    ''' <summary>
    ''' Writes General.ConfigXMLSe (not Me) to strfichierXMLCible, or to FichierConfig when no
    ''' target is given, then re-signs the written file. The backup object is built from
    ''' FichierConfig, so the backup always covers that file, whatever the target is.
    ''' </summary>
    Public Sub Serialize(Optional ByVal strfichierXMLCible As String = Nothing)

        Dim FM As New GestionDesFichiers.GestionFichier(IO.Path.GetDirectoryName(FichierConfig), _
                                                        IO.Path.GetFileName(FichierConfig))
        Try
            ' Copies the current file before it is overwritten. The Catch restores this copy and
            ' the Finally deletes it, so a successful write discards the backup and a failed write
            ' brings back the previous content.
            FM.SauvegardeFichier()
           
            If strfichierXMLCible = Nothing Then strfichierXMLCible = FichierConfig
            ' The serializer is built for CONFIG_SE, whose XmlRoot attribute makes CONFIG_SE the
            ' root element of the output.
            Dim XmlConvertisseur As New System.Xml.Serialization.XmlSerializer(GetType(CONFIG_SE))
            ' False means the file is overwritten rather than appended to. Encoding.Default is the
            ' platform's default encoding, so the bytes of accented text depend on the machine
            ' that runs the program.
            Using FileXML As New System.IO.StreamWriter(strfichierXMLCible, False, System.Text.Encoding.Default)
            XmlConvertisseur.Serialize(FileXML, General.ConfigXMLSe)
            FileXML.Close()
            End Using


        Catch ex As Exception
            ' Any failure puts the saved copy back and rethrows the exception. The caller sees the
            ' exception, and the signing step after the Try block is not reached.
            FM.RestaurerSauvegardeFichier()
            Throw

        Finally
            FM.SupprimerSauvegardeFichier()
        End Try

        ' This runs after the Try block, on the target that was written above.
        GestionFichierXMLAjoutHashingXML(strfichierXMLCible, "CONFIG_SE")

    End Sub

    ''' <summary>
    ''' Recomputes the SIGNATURE element of strFichierXML. The hash is taken over the document with
    ''' CLE and SIGNATURE removed and a fixed extra element inserted; then SIGNATURE is written with
    ''' that hash and CLE is put back. Anything that checks the signature must rebuild exactly this
    ''' intermediate document, or the values will not match.
    ''' </summary>
    Public Sub GestionFichierXMLAjoutHashingXML(ByVal strFichierXML As String, ByVal strRootXML As String)

        Dim strHashageXML As String
        Dim strHashageXMLActuelProperties As String
        Dim strCleXML As String
        Dim objFichierXMLARemplacer As XMLFile = New XMLFile(strFichierXML)
        Dim MemStreamPourFichier As New MemoryStream
        Dim blnSauvFichier As Boolean

        strHashageXML = ""
        strHashageXMLActuelProperties = ""
        strCleXML = ""
        blnSauvFichier = True


        'Supprimer le hashage du fichier XML et en remettre un à jour
        strHashageXMLActuelProperties = objFichierXMLARemplacer.GetElementValue(strRootXML, "SIGNATURE", 0)
        ' CLE is saved before it is removed, so it stays out of the hashed content and can be
        ' restored with its original value.
        strCleXML = objFichierXMLARemplacer.GetElementValue(strRootXML, "CLE", 0)
        objFichierXMLARemplacer.RemoveElement(strRootXML, "CLE", 0)
        objFichierXMLARemplacer.RemoveElement(strRootXML, "SIGNATURE", 0)
        ' The hashed bytes include this fixed element. Its name and value are part of the signed
        ' content, so changing either one changes every signature.
        objFichierXMLARemplacer.CreateElement(strRootXML, "TURBOKOCHONNE", "URBOKOCHONNET", 0)
        ' Saving to memory gives the exact bytes that get hashed, without writing the file on
        ' disk.
        objFichierXMLARemplacer.SaveFile(MemStreamPourFichier)

        strHashageXML = GestionDesFichiers.Checksum(MemStreamPourFichier.ToArray(), MemStreamPourFichier, False)


        ' Removing the fixed element again means the file on disk carries SIGNATURE, and CLE when
        ' present, but not the fixed element.
        objFichierXMLARemplacer.RemoveElement(strRootXML, "TURBOKOCHONNE", 0)
        objFichierXMLARemplacer.CreateElement(strRootXML, "SIGNATURE", strHashageXML, 0)
        ' CLE is re-created only when a value was read for it.
        If Not IsNothing(strCleXML) Then objFichierXMLARemplacer.CreateElement(strRootXML, "CLE", strCleXML, 0)
        MemStreamPourFichier.Close()

        ' blnSauvFichier is set to True above and never changed, so the signed document is always
        ' written back to the same path.
        If blnSauvFichier Then objFichierXMLARemplacer.SaveFile(strFichierXML)

    End Sub

    ''' <summary>
    ''' Returns the position in PROFILSCollection of the first profile whose NOM equals
    ''' strNomUtilisateur, or -1 when none matches. Example: with profiles ADMIN, USER1 and USER2, a
    ''' search for USER1 gives 1 and a search for USER3 gives -1. The comparison follows the
    ''' project's Option Compare setting.
    ''' </summary>
    Public Function RecupIndexProfils(ByVal strNomUtilisateur As String) As Integer

        ' PROFILSCollection creates an empty collection when none exists, so an empty
        ' configuration falls through to -1.
        If Not IsNothing(Me.PROFILSCollection) Then
            For Each p As PROFILS In Me.PROFILSCollection
                If p.NOM = strNomUtilisateur Then
                    ' IndexOf is called with the matched object; when two profiles share a name,
                    ' the loop stops at the first one and its index is returned.
                    Return Me.PROFILSCollection.IndexOf(p)
                End If
            Next
        End If
        Return -1

    End Function

    ''' <summary>
    ''' Removes the first profile named strNomProfilASupprimer from General.ConfigXMLSe, not from
    ''' Me. Nothing happens when no name matches, and the change is saved only by a later Serialize.
    ''' </summary>
    Public Sub DeleteProfil(ByVal strNomProfilASupprimer As String)

        If Not IsNothing(General.ConfigXMLSe.PROFILSCollection) Then
            For Each p As PROFILS In General.ConfigXMLSe.PROFILSCollection
                If p.NOM = strNomProfilASupprimer Then
                    General.ConfigXMLSe.PROFILSCollection.Remove(p)
                    ' Leaving the loop right after Remove stops the enumeration from going on over
                    ' a collection that has just changed, and it limits the removal to one
                    ' profile.
                    Exit For
                End If
            Next
        End If
    End Sub
End Class

''' <summary>
''' One user profile, written as a PROFILS element under CONFIG_SE. Its collection properties create
''' empty collections on first read, like CONFIG_SE.PROFILSCollection.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("PROFILS")> Public Class PROFILS

    ''' <summary>
    ''' NOM is the value that RecupIndexProfils and DeleteProfil match on.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="NOM", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNOM As String


    <System.Xml.Serialization.XmlElement(elementname:="PASSWORD", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPASSWORD As String


    <System.Xml.Serialization.XmlElement(elementname:="DROITS_ADMINISTRATEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDROITS_ADMINISTRATEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="DROITS_MANAGER_RISQUE", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDROITS_MANAGER_RISQUE As String


    <System.Xml.Serialization.XmlElement(elementname:="INTERDIRE_GESTION_CLIENT", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objINTERDIRE_GESTION_CLIENT As String


    <System.Xml.Serialization.XmlElement(elementname:="CHEMINDONNEES", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCHEMINDONNEES As String


    <System.Xml.Serialization.XmlElement(elementname:="CHEMINAFB", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCHEMINAFB As String


    <System.Xml.Serialization.XmlElement(elementname:="CHEMINREMISES", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCHEMINREMISES As String


    <System.Xml.Serialization.XmlElement(elementname:="SOCIETE_DEFAUT", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSOCIETE_DEFAUT As String


    ''' <summary>
    ''' Declared with DataType boolean, so it is written as true or false. When the element is
    ''' missing, the field keeps its default of False after deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="RESTREINDRE_SOCIETES_COMPTES", DataType:="boolean", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRESTREINDRE_SOCIETES_COMPTES As Boolean


    ''' <summary>
    ''' Unlike the repeated collections, this is a single wrapper element, and its SOCIETE_COMPTE
    ''' children sit inside it.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="LISTE_SOCIETES_COMPTES", type:=GetType(LISTE_SOCIETES_COMPTES), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objLISTE_SOCIETES_COMPTES As LISTE_SOCIETES_COMPTES


    ''' <summary>
    ''' EBICS and AUTORISATIONS entries repeat directly under PROFILS without a wrapper, one element
    ''' per item.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="EBICS", type:=GetType(EBICS), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objEBICSCollection As EBICSCollection


    <System.Xml.Serialization.XmlElement(elementname:="AUTORISATIONS", type:=GetType(AUTORISATIONS), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAUTORISATIONSCollection As AUTORISATIONSCollection

    <Xml.Serialization.XmlIgnore()> Public Property [NOM]() As String
        Get
            Return Me.objNOM
        End Get
        Set(ByVal Value As String)
            Me.objNOM = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [PASSWORD]() As String
        Get
            Return Me.objPASSWORD
        End Get
        Set(ByVal Value As String)
            Me.objPASSWORD = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [DROITS_ADMINISTRATEUR]() As String
        Get
            Return Me.objDROITS_ADMINISTRATEUR
        End Get
        Set(ByVal Value As String)
            Me.objDROITS_ADMINISTRATEUR = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [DROITS_MANAGER_RISQUE]() As String
        Get
            Return Me.objDROITS_MANAGER_RISQUE
        End Get
        Set(ByVal Value As String)
            Me.objDROITS_MANAGER_RISQUE = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [INTERDIRE_GESTION_CLIENT]() As String
        Get
            Return Me.objINTERDIRE_GESTION_CLIENT
        End Get
        Set(ByVal Value As String)
            Me.objINTERDIRE_GESTION_CLIENT = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CHEMINDONNEES]() As String
        Get
            Return Me.objCHEMINDONNEES
        End Get
        Set(ByVal Value As String)
            Me.objCHEMINDONNEES = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CHEMINAFB]() As String
        Get
            Return Me.objCHEMINAFB
        End Get
        Set(ByVal Value As String)
            Me.objCHEMINAFB = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CHEMINREMISES]() As String
        Get
            Return Me.objCHEMINREMISES
        End Get
        Set(ByVal Value As String)
            Me.objCHEMINREMISES = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [SOCIETE_DEFAUT]() As String
        Get
            Return Me.objSOCIETE_DEFAUT
        End Get
        Set(ByVal Value As String)
            Me.objSOCIETE_DEFAUT = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [RESTREINDRE_SOCIETES_COMPTES]() As Boolean
        Get
            Return Me.objRESTREINDRE_SOCIETES_COMPTES
        End Get
        Set(ByVal Value As Boolean)
            Me.objRESTREINDRE_SOCIETES_COMPTES = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter stores the wrapper it creates, so later reads return the same object and changes
    ''' made through it stay in the profile.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public Property [LISTE_SOCIETES_COMPTES]() As LISTE_SOCIETES_COMPTES
        Get
            If Me.objLISTE_SOCIETES_COMPTES Is Nothing Then
                Me.objLISTE_SOCIETES_COMPTES = New LISTE_SOCIETES_COMPTES()
            End If

            Return Me.objLISTE_SOCIETES_COMPTES
        End Get
        Set(ByVal Value As LISTE_SOCIETES_COMPTES)
            Me.objLISTE_SOCIETES_COMPTES = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [EBICSCollection]() As EBICSCollection
        Get
            If Me.objEBICSCollection Is Nothing Then
                Me.objEBICSCollection = New EBICSCollection()
            End If

            Return Me.objEBICSCollection
        End Get
        Set(ByVal Value As EBICSCollection)
            Me.objEBICSCollection = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [AUTORISATIONSCollection]() As AUTORISATIONSCollection
        Get
            If Me.objAUTORISATIONSCollection Is Nothing Then
                Me.objAUTORISATIONSCollection = New AUTORISATIONSCollection()
            End If

            Return Me.objAUTORISATIONSCollection
        End Get
        Set(ByVal Value As AUTORISATIONSCollection)
            Me.objAUTORISATIONSCollection = Value
        End Set
    End Property

End Class

''' <summary>
''' One EBICS entry of a profile. It is a thin wrapper that passes enumeration, indexing, counting
''' and removal on to its SERVER list, which is written as repeated SERVER elements inside the EBICS
''' element.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("EBICS")> Public Class EBICS

    <System.Xml.Serialization.XmlElement(elementname:="SERVER", type:=GetType(SERVER), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSERVERCollection As SERVERCollection

    ''' <summary>
    ''' DispId -4 marks this as the enumerator member for COM clients. It returns the SERVER list's
    ''' enumerator and creates the list first if needed.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(-4)> Public Function GetEnumerator() As System.Collections.IEnumerator

        Return Me.SERVERCollection.GetEnumerator

    End Function

    ''' <summary>
    ''' Returns whatever SERVERCollection.Add returns.
    ''' </summary>
    Public Function Add(ByVal obj As SERVER) As SERVER

        Return Me.SERVERCollection.Add(obj)

    End Function

    ''' <summary>
    ''' The index goes straight to the list, so the list's own bounds rules apply.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Default Public ReadOnly Property Item(ByVal [index] As Integer) As SERVER

        Get

            Return Me.SERVERCollection.Item([index])

        End Get

    End Property

    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property Count() As Integer

        Get

            Return Me.SERVERCollection.Count

        End Get

    End Property

    Public Sub Clear()
        Me.SERVERCollection.Clear()
    End Sub

    ''' <summary>
    ''' The item is fetched before removal so the removed SERVER can be returned. The function
    ''' result is set through the name Remove.
    ''' </summary>
    Public Function Remove(ByVal [index] As Integer) As SERVER
        Dim RemoveOBJ As SERVER
        RemoveOBJ = Me.SERVERCollection.Item([index])
        Remove = RemoveOBJ
        Me.SERVERCollection.Remove(RemoveOBJ)
    End Function

    ''' <summary>
    ''' An Integer argument binds to the index overload above, so this overload removes by object
    ''' only when it is given a SERVER or another non-Integer value.
    ''' </summary>
    Public Sub Remove(ByVal obj As Object)
        Me.SERVERCollection.Remove(obj)
    End Sub

    <Xml.Serialization.XmlIgnore()> Public Property [SERVERCollection]() As SERVERCollection
        Get
            If Me.objSERVERCollection Is Nothing Then
                Me.objSERVERCollection = New SERVERCollection()
            End If

            Return Me.objSERVERCollection
        End Get
        Set(ByVal Value As SERVERCollection)
            Me.objSERVERCollection = Value
        End Set
    End Property

End Class

''' <summary>
''' One EBICS server entry: its name plus its certificate configurations, which are written as
''' repeated CONF_CERT elements.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("SERVER")> Public Class SERVER

    <System.Xml.Serialization.XmlElement(elementname:="NOM_SERVEUR", DataType:="string", isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNOM_SERVEUR As String


    <System.Xml.Serialization.XmlElement(elementname:="CONF_CERT", type:=GetType(CONF_CERT), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCONF_CERTCollection As CONF_CERTCollection

    <Xml.Serialization.XmlIgnore()> Public Property [NOM_SERVEUR]() As String
        Get
            Return Me.objNOM_SERVEUR
        End Get
        Set(ByVal Value As String)
            Me.objNOM_SERVEUR = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [CONF_CERTCollection]() As CONF_CERTCollection
        Get
            If Me.objCONF_CERTCollection Is Nothing Then
                Me.objCONF_CERTCollection = New CONF_CERTCollection()
            End If

            Return Me.objCONF_CERTCollection
        End Get
        Set(ByVal Value As CONF_CERTCollection)
            Me.objCONF_CERTCollection = Value
        End Set
    End Property

End Class

''' <summary>
''' A certificate configuration, stored as two separate lists of NAME_CERT and VALUE_CERT elements.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("CONF_CERT")> Public Class CONF_CERT

    ''' <summary>
    ''' With isnullable True, a Nothing item is written as an element marked xsi:nil instead of
    ''' being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(elementname:="NAME_CERT", type:=GetType(NAME_CERT), isnullable:=True), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNAME_CERTCollection As NAME_CERTCollection


    <System.Xml.Serialization.XmlElement(elementname:="VALUE_CERT", type:=GetType(VALUE_CERT), isnullable:=True), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objVALUE_CERTCollection As VALUE_CERTCollection

    <Xml.Serialization.XmlIgnore()> Public Property [NAME_CERTCollection]() As NAME_CERTCollection
        Get
            If Me.objNAME_CERTCollection Is Nothing Then
                Me.objNAME_CERTCollection = New NAME_CERTCollection()
            End If

            Return Me.objNAME_CERTCollection
        End Get
        Set(ByVal Value As NAME_CERTCollection)
            Me.objNAME_CERTCollection = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property [VALUE_CERTCollection]() As VALUE_CERTCollection
        Get
            If Me.objVALUE_CERTCollection Is Nothing Then
                Me.objVALUE_CERTCollection = New VALUE_CERTCollection()
            End If

            Return Me.objVALUE_CERTCollection
        End Get
        Set(ByVal Value As VALUE_CERTCollection)
            Me.objVALUE_CERTCollection = Value
        End Set
    End Property

End Class

<System.Serializable(), System.Xml.Serialization.XmlType("NAME_CERT")> Public Class NAME_CERT

    ''' <summary>
    ''' XmlText makes the string the element's text content, so a NAME_CERT element has no child
    ''' elements.
    ''' </summary>
    <System.Xml.Serialization.XmlText(DataType:="string"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objValue As String

    <Xml.Serialization.XmlIgnore()> Public Property [Value]() As String
        Get
            Return Me.objValue
        End Get
        Set(ByVal Value As String)
            Me.objValue = Value
        End Set
    End Property

End Class

''' <summary>
''' Same shape as NAME_CERT: the value is the text of a VALUE_CERT element.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("VALUE_CERT")> Public Class VALUE_CERT

    <System.Xml.Serialization.XmlText(DataType:="string"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objValue As String

    <Xml.Serialization.XmlIgnore()> Public Property [Value]() As String
        Get
            Return Me.objValue
        End Get
        Set(ByVal Value As String)
            Me.objValue = Value
        End Set
    End Property

End Class

''' <summary>
''' Wrapper for a profile's company/account pairs, written as a LISTE_SOCIETES_COMPTES element that
''' contains repeated SOCIETE_COMPTE elements. It passes list operations on to that collection and
''' builds comma-separated lists of codes.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType("LISTE_SOCIETES_COMPTES")> Public Class LISTE_SOCIETES_COMPTES

    <System.Xml.Serialization.XmlElement(elementname:="SOCIETE_COMPTE", type:=GetType(SOCIETE_COMPTE), isnullable:=False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSOCIETE_COMPTECollection As SOCIETE_COMPTECollection

    <System.Runtime.InteropServices.DispId(-4)> Public Function GetEnumerator() As System.Collections.IEnumerator

        Return Me.SOCIETE_COMPTECollection.GetEnumerator

    End Function

    Public Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE

        Return Me.SOCIETE_COMPTECollection.Add(obj)

    End Function

    <Xml.Serialization.XmlIgnore()> Default Public ReadOnly Property Item(ByVal [index] As Integer) As SOCIETE_COMPTE

        Get

            Return Me.SOCIETE_COMPTECollection.Item([index])

        End Get

    End Property

    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property Count() As Integer

        Get

            Return Me.SOCIETE_COMPTECollection.Count

        End Get

    End Property

    Public Sub Clear()
        Me.SOCIETE_COMPTECollection.Clear()
    End Sub

    Public Function Remove(ByVal [index] As Integer) As SOCIETE_COMPTE
        Dim RemoveOBJ As SOCIETE_COMPTE
        RemoveOBJ = Me.SOCIETE_COMPTECollection.Item([index])
        Remove = RemoveOBJ
        Me.SOCIETE_COMPTECollection.Remove(RemoveOBJ)
    End Function

    Public Sub Remove(ByVal obj As Object)
        Me.SOCIETE_COMPTECollection.Remove(obj)
    End Sub

    ''' <summary>
    ''' Returns the DOS_CODE of every SOCIETE_COMPTE of one profile, joined by commas. The profile
    ''' comes from intIndexProfilPP when given, otherwise from looking up strNomUtilisateurPP; with
    ''' neither, or with an unknown name, the result is "". It reads the list of that profile in the
    ''' shared ConfigXMLSe, not Me's own list.
    ''' </summary>
    Public Function RecupListeComptesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
        Dim strListeComptes As String = ""
        Dim intNbComptes As Integer = 0
        Dim strCpt As String

        ' A given index takes priority over a name; the name is looked up only when the index is
        ' left at -1.
        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
            If intIndexProfilPP = -1 Then Return strListeComptes
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strListeComptes
        End If

        ' Example: three entries with DOS_CODE 01, 02 and 03 give "01,02,03", and an empty list
        ' gives "". The index is passed straight to the collection's indexer.
        For Each c As SOCIETE_COMPTE In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection
            intNbComptes = intNbComptes + 1
            strCpt = c.DOS_CODE
            ' A comma follows every code except when the running count equals Count, so the last
            ' code has none. A Nothing code adds an empty piece, as in "01,,03".
            If intNbComptes <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                strListeComptes = strListeComptes & strCpt & ","
            Else
                strListeComptes &= strCpt
            End If
        Next

        Return strListeComptes

    End Function

    ''' <summary>
    ''' Uses the same selection and joining rules as RecupListeComptesAvecVirgules but collects
    ''' SOC_CODE. For the same profile, both lists have the same length and order, so the nth
    ''' company lines up with the nth account.
    ''' </summary>
    Public Function RecupListeSocietesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
        Dim strListeSocietes As String = ""
        Dim intNbcomptes As Integer = 0
        Dim strSoc As String

        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
            If intIndexProfilPP = -1 Then Return strListeSocietes
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strListeSocietes
        End If

        For Each c As SOCIETE_COMPTE In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection
            intNbcomptes = intNbcomptes + 1
            strSoc = c.SOC_CODE
            ' Example: SOC_CODE values A and B give "A,B", and a single entry gives "A" with no
            ' comma.
            If intNbcomptes <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                strListeSocietes = strListeSocietes & strSoc & ","
            Else
                strListeSocietes &= strSoc
            End If
        Next

        Return strListeSocietes
    End Function


    ''' <summary>
    ''' Created lazily like the other collection properties. Add, Item, Count, Clear, Remove and
    ''' GetEnumerator all go through this property, so none of them gets Nothing.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public Property [SOCIETE_COMPTECollection]() As SOCIETE_COMPTECollection
        Get
            If Me.objSOCIETE_COMPTECollection Is Nothing Then
                Me.objSOCIETE_COMPTECollection = New SOCIETE_COMPTECollection()
            End If

            Return Me.objSOCIETE_COMPTECollection
        End Get
        Set(ByVal Value As SOCIETE_COMPTECollection)
            Me.objSOCIETE_COMPTECollection = Value
        End Set
    End Property

End Class
