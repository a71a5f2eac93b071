' Holds the configuration stored in an XML file, by default C:\SE2005\Config.XML, together with
' its list of user profiles. Deserialize loads the file into ConfigXMLSE2005 rather than into the
' instance it is called on. Serialize, addProfil and DeleteProfil also work on ConfigXMLSE2005, so
' Deserialize has to run first. RecupIndexProfils instead searches the PROFILS of its own
' instance. getInstance creates one shared instance on its first call and returns that same
' instance afterwards.
Imports DevExpress.XtraEditors

Imports System.Text
Imports System.IO
Imports System.Xml.Serialization

<XmlRoot(Namespace:="", IsNullable:=False)> _
Public Class CONFIG_SE2005


    Private Shared instance As CONFIG_SE2005
    ''' <summary>
    ''' XmlIgnore keeps the path out of the file, so Deserialize copies it onto the loaded object by
    ''' hand.
    ''' </summary>
    <XmlIgnore()> Public FichierConfig As String = System.IO.Path.Combine("C:\SE2005", "Config.XML")
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public NUM_SERIE As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public GESTION_DES_PROFILS As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ID_UTILISATEUR As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public PARAMETRAGE_PAR_ADMINISTRATEUR As String
    ''' <summary>
    ''' XmlElement on an array writes each profile as its own PROFILS element directly under the
    ''' root, with no wrapping element. A Nothing or empty array writes none.
    ''' </summary>
    <XmlElement("PROFILS", Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public PROFILS As CONFIG_SE2005_PROFILS()


    Public Shared Function getInstance() As CONFIG_SE2005
        If IsNothing(instance) Then
            instance = New CONFIG_SE2005
        End If
        Return (instance)
    End Function

    Public Function Deserialize(Optional ByVal strfichierXMLSource As String = Nothing, Optional ByVal blnControlHashing As Boolean = True) As Boolean

        Dim lectureFichier As System.Xml.XmlTextReader
        Dim loMyStream As FileStream = Nothing

        Try
            ' In VB, comparing a String to Nothing with = is also true for an empty string, so
            ' both fall back to FichierConfig.
            If strfichierXMLSource = Nothing Then
                strfichierXMLSource = Me.FichierConfig
            End If

            Dim serializer As New XmlSerializer(Me.GetType())
            loMyStream = New FileStream(strfichierXMLSource, FileMode.Open, FileAccess.Read)
            lectureFichier = New System.Xml.XmlTextReader(loMyStream)
            ' With no resolver, the reader does not fetch external DTDs or entities that the file
            ' refers to.
            lectureFichier.XmlResolver = Nothing

            ' The result replaces ConfigXMLSE2005 as a whole. If reading throws, the assignment
            ' never runs and ConfigXMLSE2005 keeps its previous value.
            ConfigXMLSE2005 = DirectCast(serializer.Deserialize(lectureFichier), CONFIG_SE2005)
            ConfigXMLSE2005.FichierConfig = Me.FichierConfig

            Deserialize = True

        Catch Excp As Exception
            ' Errors are shown to the user and turned into a False return rather than thrown,
            ' unlike in Serialize.
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, "Une erreur est intervenue lors de la lecture du fichier de configuration de la Suite Entreprise 2005  : " & vbCrLf & vbTab & strfichierXMLSource & vbCrLf & "Détails : " & Excp.Message & vbCrLf & "Conversion impossible", "Utilitaire de conversion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Deserialize = False

        Finally
            If loMyStream IsNot Nothing Then
                loMyStream.Close()
            End If

        End Try

    End Function

    ''' <summary>
    ''' Writes ConfigXMLSE2005. The backup always covers FichierConfig, even when another target is
    ''' given. A failed write puts the backup back and is passed on to the caller.
    ''' </summary>
    Public Sub Serialize(Optional ByVal strfichierXMLCible As String = Nothing)

        Dim controleIntegriteFichier As New GestionDesFichiers.GestionFichier _
            (System.IO.Path.GetDirectoryName(Me.FichierConfig), System.IO.Path.GetFileName(Me.FichierConfig))

        ' The restore in Catch runs before Finally deletes the backup, so the rollback still has a
        ' copy to use.
        Try
            ' Backup du fichier
            controleIntegriteFichier.SauvegardeFichier()

            If strfichierXMLCible = Nothing Then
                strfichierXMLCible = Me.FichierConfig
            End If

            Dim serializer As New XmlSerializer(GetType(CONFIG_SE2005))
            ' False overwrites the file rather than appending to it. Encoding.Default writes in
            ' the system's ANSI code page, not UTF-8.
            Using writer As New System.IO.StreamWriter(strfichierXMLCible, False, System.Text.Encoding.Default)

                serializer.Serialize(writer, ConfigXMLSE2005)
                writer.Close()
            End Using

        Catch Excp As Exception

            ' Roolback du fichier
            controleIntegriteFichier.RestaurerSauvegardeFichier()
            Throw

        Finally
            ' Suppresion du backup
            controleIntegriteFichier.SupprimerSauvegardeFichier()

        End Try

    End Sub

    ''' <summary>
    ''' Returns the index of the first profile whose NOM equals the name. It returns -1 when PROFILS
    ''' is Nothing or nothing matches, so callers must check for -1 before indexing.
    ''' </summary>
    Public Function RecupIndexProfils(ByVal strNomUtilisateur As String) As Integer

        If Not IsNothing(Me.PROFILS) Then
            For Index As Integer = 0 To Me.PROFILS.Length - 1
                If Me.PROFILS(Index).NOM = strNomUtilisateur Then
                    Return Index
                End If
            Next

        End If
        Return -1

    End Function


    Public Sub addProfil(ByVal ProfilAAjouter As CONFIG_SE2005_PROFILS)

        If Not IsNothing(ConfigXMLSE2005.PROFILS) Then
            ' The new upper bound equals the old length, so the array grows by one. Three profiles
            ' at indexes 0 to 2 become four, and the new one goes to index 3.
            ReDim Preserve ConfigXMLSE2005.PROFILS(ConfigXMLSE2005.PROFILS.Length)
            ConfigXMLSE2005.PROFILS.SetValue(ProfilAAjouter, ConfigXMLSE2005.PROFILS.Length - 1)
        Else
            ' With no array yet, an upper bound of 0 creates a one-element array.
            ReDim Preserve ConfigXMLSE2005.PROFILS(0)
            ConfigXMLSE2005.PROFILS.SetValue(ProfilAAjouter, 0)
        End If

    End Sub

    ''' <summary>
    ''' Removes every profile with that NOM, not only the first: A, B, A with A gives just B. If
    ''' none remain, tableauCom is still Nothing, so PROFILS becomes Nothing, a state that addProfil
    ''' and RecupIndexProfils already handle.
    ''' </summary>
    Public Sub DeleteProfil(ByVal strNomProfilASupprimer As String)
        If Not IsNothing(ConfigXMLSE2005.PROFILS) Then
            Dim compteur As Integer
            Dim tableauCom() As CONFIG_SE2005_PROFILS = Nothing

            compteur = 0
            For Each profil As CONFIG_SE2005_PROFILS In ConfigXMLSE2005.PROFILS
                If profil.NOM <> strNomProfilASupprimer Then
                    ReDim Preserve tableauCom(compteur)
                    tableauCom(compteur) = profil
                    compteur += 1
                End If
            Next
            ConfigXMLSE2005.PROFILS = tableauCom
        End If
    End Sub

End Class
