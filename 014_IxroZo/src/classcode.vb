' Helpers that create, read, list and delete keys and values under HKEY_LOCAL_MACHINE, typed
' ArrayList wrappers for configuration items, and the CONFIG_SE class that maps Config.XML to an
' object through XmlSerializer. Each registry helper takes a path relative to LocalMachine and
' opens that key. It returns quietly when the key is missing and shows a message box instead of
' throwing when an error occurs. CONFIG_SE.Deserialize reads the file and puts the result into the
' global GConfigXMLSe. It keeps the previous FichierConfig path because that field is not
' serialized. The profile methods then look up or remove PROFILS entries by their NOM.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Xml
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

Module GestionBaseRegistre
    'Clé de la base de registre
    Public gstrCleRegistreGammeEntreprise2005
    Private strCleRegitreSoftware = "SOFTWARE"

    '****************************************Creation d'une cle*************************************************
    Public Sub AjoutCle(ByVal strClePP As String, ByVal strChemin As String)
        Dim appKey As RegistryKey
        ' Opening with write access needs rights on the LocalMachine key. The parent path must
        ' already exist; when it does not, appKey is Nothing and the method does nothing.
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)

        Try
            If Not appKey Is Nothing Then
                ' CreateSubKey opens the subkey if it already exists, so calling this twice with
                ' the same name is harmless. A nested name such as "A\B" creates every missing
                ' level.
                Dim subKey As RegistryKey = appKey.CreateSubKey(strClePP)
                If Not subKey Is Nothing Then subKey.Close()
                appKey.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '****************************************Suppression d'une cle*************************************************
    Public Sub SupprCle(ByVal strClePP As String, ByVal strChemin As String)
        Dim appKey As RegistryKey
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not appKey Is Nothing Then
                ' DeleteSubKey throws when the subkey is missing or still has child keys. The
                ' error is then only reported through the message box; SupprCleEtEnfants is the
                ' variant that removes children too.
                appKey.DeleteSubKey(strClePP)
                appKey.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Not appKey Is Nothing Then appKey.Close()
        End Try

    End Sub

    '****************************************Suppression d'une cle et de ses enfants*************************************************
    Public Sub SupprCleEtEnfants(ByVal strClePP As String, ByVal strChemin As String)
        Dim appKey As RegistryKey
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not appKey Is Nothing Then
                ' DeleteSubKeyTree removes the subkey together with all its descendant keys and
                ' values.
                appKey.DeleteSubKeyTree(strClePP)
                appKey.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    '****************************************Creation d'une value************************************************
    Public Sub CreerValue(ByVal strChemin As String, ByVal strValue As String, ByVal strDonnees As String)
        Dim appKey As RegistryKey

        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not appKey Is Nothing Then
                ' SetValue with a String stores a string value. It creates the value if absent and
                ' overwrites it if present, replacing its previous data and kind.
                appKey.SetValue(strValue, strDonnees)
                appKey.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    '****************************************Lecture d'une value************************************************
    Public Function LireValue(ByVal strChemin As String, ByVal strValue As String) As String
        Dim appKey As RegistryKey
        Dim strRet As String

        ' The key is opened read-only, so reading works without write rights. The result is
        ' Nothing when the key is missing, when the value is missing, or after an error.
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, False)
        Try
            If Not appKey Is Nothing Then
                ' GetValue returns an Object, and assigning it to a String relies on implicit
                ' conversion. A numeric registry value therefore comes back as its text.
                strRet = appKey.GetValue(strValue)
                appKey.Close()
            Else
                Exit Function
            End If
            Return strRet

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function TestPresenceValue(ByVal strChemin As String, ByVal strValue As String) As Boolean
        Dim NomsValues As String()
        Dim i As Integer = 0

        Dim appKey As RegistryKey
        ' The value names are read and the key is closed before the comparison loop, so the loop
        ' works only on the copied name array.
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)

        Try
            If Not appKey Is Nothing Then
                NomsValues = appKey.GetValueNames()
                appKey.Close()
                Dim Nom As String
                ' The counter i runs alongside the For Each, so NomsValues(i) is always the
                ' current name. Matching uses the = operator and follows the project's Option
                ' Compare setting. For example, for names {"A","NumSerie"} and strValue
                ' "NumSerie", the loop returns True at i = 1.
                For Each Nom In NomsValues

                    If strValue = NomsValues(i) Then
                        Return True
                    End If
                    i = i + 1
                Next
                Return False
            Else
                ' A missing key counts as "value absent", the same as a key without that name. An
                ' error also ends in False after the message box.
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function


    '****************************************Suppression d'une value************************************************
    Public Sub SupprValue(ByVal strChemin As String, ByVal strValue As String)
        Dim appKey As RegistryKey
        appKey = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not appKey Is Nothing Then
                ' DeleteValue throws when the value name does not exist, so deleting an absent
                ' value shows a message box rather than passing silently.
                appKey.DeleteValue(strValue)
                appKey.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    '****************************************Lister les Values d'une Clé************************************************
    Public Function ListerValuesDuneCle(ByVal strCheminClePP As String) As String()
        Dim appKey As RegistryKey
        Dim tabValueName As String()

        ' The result is an empty array for a key without values and Nothing when the key is
        ' missing or an error occurs. Callers must test for Nothing before looping.
        appKey = Registry.LocalMachine.OpenSubKey(strCheminClePP, False)
        Try
            If Not appKey Is Nothing Then
                tabValueName = appKey.GetValueNames()
                appKey.Close()
                Return tabValueName
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    Public Function GestionBaseRegistreCreerCleNlleGamme()
        Try

            ' Reads the NumSerie value under the path held in gstrCleRegistreGammeEntreprise2005.
            ' LireValue reports its own read errors, so this Catch sees only what escapes that
            ' call.
            GestionBaseRegistre.LireValue(GestionBaseRegistre.gstrCleRegistreGammeEntreprise2005, "NumSerie")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Retourne la clé de base particulièrement utilisée dans l'update
    Public Function RecupererBaseCleRegistreSE2005() As String
        Dim strBaseAVerifier As String
        Dim StrBaseDefault As String
        Dim appKey As RegistryKey
        StrBaseDefault = "SOFTWARE\CLASSES\JALMERA\SUITE ENTREPRISE 2005"
        strBaseAVerifier = "SOFTWARE\JALMERA\SUITE ENTREPRISE 2005"
        Try
            ' The first path is opened read-only purely to test whether it exists, and the key is
            ' closed at once. The function returns whichever of the two paths to use: the second
            ' one when the first is absent or the test throws.
            appKey = Registry.LocalMachine.OpenSubKey(StrBaseDefault, False)
            If Not appKey Is Nothing Then
                appKey.Close()
                Return StrBaseDefault
            Else
                Return strBaseAVerifier
            End If
        Catch ex As Exception
            Return strBaseAVerifier
        End Try
    End Function

End Module

<Serializable()> _
<EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class NAME_CERTCollection
    Inherits ArrayList
    ''' <summary>
    ''' Typed front for ArrayList. These Overloads sit beside the inherited Object-based members
    ''' rather than replacing them, so an item of another type can still enter through the base Add,
    ''' and reading it through Item then fails in DirectCast.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As NAME_CERT) As NAME_CERT
        MyBase.Add(obj)
        Return obj
    End Function
    ''' <summary>
    ''' Creates a default NAME_CERT, appends it and returns it, so the caller can fill the new entry
    ''' in place.
    ''' </summary>
    Public Overloads Function Add() As NAME_CERT
        Return Me.Add(New NAME_CERT())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As NAME_CERT)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As NAME_CERT)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As NAME_CERT
        Get
            ' DirectCast throws InvalidCastException when the stored element is not a NAME_CERT.
            ' An out-of-range index throws ArgumentOutOfRangeException from ArrayList.
            Return DirectCast(MyBase.Item(index), NAME_CERT)
        End Get
        Set(ByVal value As NAME_CERT)
            MyBase.Item(index) = value
        End Set
    End Property
End Class


<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class VALUE_CERTCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern as NAME_CERTCollection, here for VALUE_CERT items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As VALUE_CERT) As VALUE_CERT
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As VALUE_CERT
        Return Me.Add(New VALUE_CERT())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As VALUE_CERT)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As VALUE_CERT)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As VALUE_CERT
        Get
            Return DirectCast(MyBase.Item(index), VALUE_CERT)
        End Get
        Set(ByVal value As VALUE_CERT)
            MyBase.Item(index) = value
        End Set
    End Property
End Class


<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class PROFILSCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for the PROFILS entries that CONFIG_SE serializes.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As PROFILS) As PROFILS
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As PROFILS
        Return Me.Add(New PROFILS())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PROFILS)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As PROFILS)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As PROFILS
        Get
            Return DirectCast(MyBase.Item(index), PROFILS)
        End Get
        Set(ByVal value As PROFILS)
            MyBase.Item(index) = value
        End Set
    End Property
End Class

<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class CONF_CERTCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for CONFIG_SE items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As CONF_CERT) As CONF_CERT
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As CONF_CERT
        Return Me.Add(New CONF_CERT())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CONF_CERT)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As CONF_CERT)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As CONF_CERT
        Get
            Return DirectCast(MyBase.Item(index), CONF_CERT)
        End Get
        Set(ByVal value As CONF_CERT)
            MyBase.Item(index) = value
        End Set
    End Property
End Class


<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class EBICS_ConfigCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for EBICS_Config items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As EBICS_Config) As EBICS_Config
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As EBICS_Config
        Return Me.Add(New EBICS_Config())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As EBICS_Config)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As EBICS_Config)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As EBICS_Config
        Get
            Return DirectCast(MyBase.Item(index), EBICS_Config)
        End Get
        Set(ByVal value As EBICS_Config)
            MyBase.Item(index) = value
        End Set
    End Property
End Class


<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class SOCIETE_COMPTECollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for SOCIETE_COMPTE items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As SOCIETE_COMPTE
        Return Me.Add(New SOCIETE_COMPTE())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As SOCIETE_COMPTE)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As SOCIETE_COMPTE)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As SOCIETE_COMPTE
        Get
            Return DirectCast(MyBase.Item(index), SOCIETE_COMPTE)
        End Get
        Set(ByVal value As SOCIETE_COMPTE)
            MyBase.Item(index) = value
        End Set
    End Property
End Class

<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class CONFIG_SECollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for CONFIG_SE objects themselves.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As CONFIG_SE
        Return Me.Add(New CONFIG_SE())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CONFIG_SE)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As CONFIG_SE)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As CONFIG_SE
        Get
            Return DirectCast(MyBase.Item(index), CONFIG_SE)
        End Get
        Set(ByVal value As CONFIG_SE)
            MyBase.Item(index) = value
        End Set
    End Property
End Class

<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class AUTORISATIONSCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for AUTORISATIONS items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As AUTORISATIONS) As AUTORISATIONS
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As AUTORISATIONS
        Return Me.Add(New AUTORISATIONS())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As AUTORISATIONS)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As AUTORISATIONS)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As AUTORISATIONS
        Get
            Return DirectCast(MyBase.Item(index), AUTORISATIONS)
        End Get
        Set(ByVal value As AUTORISATIONS)
            MyBase.Item(index) = value
        End Set
    End Property
End Class

<Serializable(), EditorBrowsable(EditorBrowsableState.Advanced)> _
Public Class SERVERCollection
    Inherits ArrayList
    ''' <summary>
    ''' Same typed-wrapper pattern, for SERVER items.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As SERVER) As SERVER
        MyBase.Add(obj)
        Return obj
    End Function
    Public Overloads Function Add() As SERVER
        Return Me.Add(New SERVER())
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As SERVER)
        MyBase.Insert(index, obj)
    End Sub
    Public Overloads Sub Remove(ByVal obj As SERVER)
        MyBase.Remove(obj)
    End Sub
    Default Public Overloads Property Item(ByVal index As Integer) As SERVER
        Get
            Return DirectCast(MyBase.Item(index), SERVER)
        End Get
        Set(ByVal value As SERVER)
            MyBase.Item(index) = value
        End Set
    End Property
End Class

'***************************************************************************************************************************************************
'                                                   CLASSE CONFIG_SE
'***************************************************************************************************************************************************
<Serializable(), XmlRoot(ElementName:="CONFIG_SE", IsNullable:=False)> _
Public Class CONFIG_SE

    ''' <summary>
    ''' Backing field of getInstance. It starts as Nothing and is filled on the first call.
    ''' </summary>
    Private Shared instance As CONFIG_SE

    'FichierConfig : on stocke le nom du fichier de config sorti de Config.Xml
    <XmlIgnore()> _
    Public FichierConfig As String

    Public Sub New()
        ' XmlSerializer runs this constructor when it builds an object. A deserialized CONFIG_SE
        ' therefore starts with Config.XML in the application folder, because FichierConfig itself
        ' is never read from XML.
        FichierConfig = Path.Combine(My.Application.Info.DirectoryPath, "Config.XML")
    End Sub

    ''' <summary>
    ''' The public obj fields carry the XML mapping while the matching properties are XmlIgnore, so
    ''' each element is written and read only once. With IsNullable False, a field left as Nothing
    ''' produces no element at all.
    ''' </summary>
    <XmlElement(ElementName:="NUM_SERIE", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objNUM_SERIE As String
    <XmlIgnore()> _
    Public Property NUM_SERIE() As String
        Get
            Return objNUM_SERIE
        End Get
        Set(ByVal value As String)
            objNUM_SERIE = value
        End Set
    End Property

    <XmlElement(ElementName:="GESTION_DES_PROFILS", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objGESTION_DES_PROFILS As String
    <XmlIgnore()> _
    Public Property GESTION_DES_PROFILS() As String
        Get
            Return objGESTION_DES_PROFILS
        End Get
        Set(ByVal value As String)
            objGESTION_DES_PROFILS = value
        End Set
    End Property

    <XmlElement(ElementName:="ID_UTILISATEUR", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objID_UTILISATEUR As String
    <XmlIgnore()> _
    Public Property ID_UTILISATEUR() As String
        Get
            Return objID_UTILISATEUR
        End Get
        Set(ByVal value As String)
            objID_UTILISATEUR = value
        End Set
    End Property

    <XmlElement(ElementName:="PARAMETRAGE_PAR_ADMINISTRATEUR", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objPARAMETRAGE_PAR_ADMINISTRATEUR As String
    <XmlIgnore()> _
    Public Property PARAMETRAGE_PAR_ADMINISTRATEUR() As String
        Get
            Return objPARAMETRAGE_PAR_ADMINISTRATEUR
        End Get
        Set(ByVal value As String)
            objPARAMETRAGE_PAR_ADMINISTRATEUR = value
        End Set
    End Property

    <XmlElement(ElementName:="PARTAGE_CONFIG", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objPARTAGE_CONFIG As String
    <XmlIgnore()> _
    Public Property PARTAGE_CONFIG() As String
        Get
            Return objPARTAGE_CONFIG
        End Get
        Set(ByVal value As String)
            objPARTAGE_CONFIG = value
        End Set
    End Property

    <XmlElement(ElementName:="CONFIG_PATH", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objCONFIG_PATH As String
    <XmlIgnore()> _
    Public Property CONFIG_PATH() As String
        Get
            Return objCONFIG_PATH
        End Get
        Set(ByVal value As String)
            objCONFIG_PATH = value
        End Set
    End Property


    <XmlElement(ElementName:="SECURISER_CONFIG", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objSECURISER_CONFIG As String
    <XmlIgnore()> _
    Public Property SECURISER_CONFIG() As String
        Get
            Return objSECURISER_CONFIG
        End Get
        Set(ByVal value As String)
            objSECURISER_CONFIG = value
        End Set
    End Property

    <XmlElement(ElementName:="TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR As String
    <XmlIgnore()> _
    Public Property TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR() As String
        Get
            Return objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR
        End Get
        Set(ByVal value As String)
            objTRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = value
        End Set
    End Property

    <XmlElement(ElementName:="CLE", IsNullable:=False, DataType:="string"), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objCLE As String
    <XmlIgnore()> _
    Public Property CLE() As String
        Get
            Return objCLE
        End Get
        Set(ByVal value As String)
            objCLE = value
        End Set
    End Property

    'Les Profils
    <XmlElement(Type:=GetType(PROFILS), ElementName:="PROFILS", IsNullable:=False), EditorBrowsable(EditorBrowsableState.Advanced)> _
    Public objPROFILSCollection As PROFILSCollection
    <XmlIgnore()> _
    Public Property PROFILSCollection() As PROFILSCollection
        Get
            ' Lazy creation means this property never returns Nothing, even when the file had no
            ' PROFILS elements.
            If objPROFILSCollection Is Nothing Then objPROFILSCollection = New PROFILSCollection()
            Return objPROFILSCollection
        End Get
        Set(ByVal value As PROFILSCollection)

            objPROFILSCollection = value
        End Set
    End Property

    'Singleton
    Public Shared Function getInstance() As CONFIG_SE
        ' The first call creates the shared object; every later call returns that same object.
        If IsNothing(CONFIG_SE.instance) Then
            CONFIG_SE.instance = New CONFIG_SE()
        End If
        Return CONFIG_SE.instance
    End Function


    'Message utilisateur si erreur d'accès au fichier XML
    Public Function Deserialize(Optional ByVal strfichierXMLSource As String = Nothing, Optional ByVal blnControlHashingPP As Boolean = True) As Boolean

        Dim myFileStream As FileStream = Nothing
        Dim myXmlTextReader As XmlTextReader = Nothing

        ' The current path is captured before the global is replaced, so it can be copied onto the
        ' new object afterwards.
        Dim strFichierConfigXML = GConfigXMLSe.FichierConfig

        Try

            ' A VB String compared with = to Nothing is also True for "". Both an omitted argument
            ' and an empty string therefore fall back to the current configuration file.
            If strfichierXMLSource = Nothing Then
                strfichierXMLSource = strFichierConfigXML
            End If

            'Instanciation d'un objet XmlSerializer
            Dim mySerializer As New XmlSerializer(Me.GetType)
            myFileStream = New FileStream(strfichierXMLSource, FileMode.Open, FileAccess.Read)
            myXmlTextReader = New XmlTextReader(myFileStream)
            ' Setting the resolver to Nothing stops the reader from fetching external resources,
            ' such as DTDs, that the file may reference.
            myXmlTextReader.XmlResolver = Nothing

            ' The result replaces the global GConfigXMLSe and does not fill Me. Callers must read
            ' GConfigXMLSe after a True return, even when they called this method on another
            ' instance.
            GConfigXMLSe = CType(mySerializer.Deserialize(myXmlTextReader), CONFIG_SE)

            If strFichierConfigXML <> Nothing Then
                ' FichierConfig is XmlIgnore, so the new object would otherwise hold only the
                ' constructor default. The previous path is restored here, except when it was
                ' empty or Nothing.
                GConfigXMLSe.FichierConfig = strFichierConfigXML
            End If

            Return True

        Catch ex As Exception
            ' Any failure, such as a missing file, malformed XML or a root element other than
            ' CONFIG_SE, shows the file path and message and returns False. GConfigXMLSe is then
            ' left unchanged.
            XtraMessageBox.Show(GDefautLookAndFeel, _
                               "Une erreur est intervenue lors de la lecture du fichier de configuration (Config.XML)  : " + ControlChars.NewLine & _
                               ControlChars.Tab + strfichierXMLSource + _
                               ControlChars.NewLine + "Détails : " + ex.Message, _
                               "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Closing the stream also frees the file when deserialization threw halfway, so the
            ' file stays available for a later write.
            If Not myFileStream Is Nothing Then
                myFileStream.Close()
            End If
        End Try

    End Function

    Public Function RecupIndexProfils(ByVal strNomUtilisateur As String) As Integer
        If Not IsNothing(PROFILSCollection) Then
            ' Searches this instance's list, not the global one. The first profile whose NOM
            ' equals the name wins; for example, with NOM values "A","B","B", searching "B"
            ' returns 1. The result is -1 when nothing matches.
            For Each objProfil As PROFILS In PROFILSCollection
                If objProfil.NOM = strNomUtilisateur Then
                    Return PROFILSCollection.IndexOf(objProfil)
                End If
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Works on the global GConfigXMLSe rather than on Me, and removes every profile with that NOM,
    ''' not only the first.
    ''' </summary>
    Public Sub DeleteProfil(ByVal strNomProfilASupprimer As String)
        If Not IsNothing(GConfigXMLSe.PROFILSCollection) Then
            ' Walking from the last index down keeps removals from shifting entries not yet
            ' visited. For [A,B,A] and "A", i = 2 removes, i = 1 keeps and i = 0 removes, which
            ' leaves [B].
            For i As Integer = GConfigXMLSe.PROFILSCollection.Count - 1 To 0 Step -1
                Dim objProfil As PROFILS = GConfigXMLSe.PROFILSCollection(i)
                If objProfil.NOM = strNomProfilASupprimer Then
                    GConfigXMLSe.PROFILSCollection.Remove(objProfil)
                End If
            Next
        End If
    End Sub

End Class
