' Checks the functional XML configuration by recomputing its checksum and asking for a password
' when it no longer matches, and compacts the application's Access data files with a copy kept to
' restore from. A module-level OLE DB connection opened in exclusive mode on the semaphore
' database is shared: GeneralOuvrirSemaphore sets it, while GeneralFermerSemaphore and
' CompacterBase close it. Other functions find which bank accounts belong to a given banking group
' by chaining lookups through tables whose bank codes are stored encrypted. The rest are form
' helpers for loading resource images and moving focus between RIB text boxes, plus SIREN and BIC
' format checks.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports DAO = Microsoft.Office.Interop.Access.Dao
Imports System.Net.Mail
Imports System.Threading
Imports DevExpress.XtraCharts
Imports DevExpress
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.Repertoire
Imports System.Reflection
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ADODB
Imports System.Xml
Imports System.Data
Imports System.Resources
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesLanguesSysteme
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionDesFichiersXml
Imports TurboDLL.GestionDesFichiers.IO
Imports UtilsEncryptionTurbo
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.ConstantesCommunes
Imports TurboDLL.GestionFichierXML
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports Newtonsoft.Json
Imports System.Collections.Generic
Imports System.Reflection.MethodInfo
Imports System.ComponentModel
Imports System.Threading.CancellationToken


Partial Module General

#Region "Déclaration"
#End Region

    ''' <summary>
    ''' Comparer le MD5 du fichier de configuration contenu dans la balise de config +
    ''' Hash du XML SE (CONFIG Fonctionnel)
    ''' </summary>
    ''' <param name="blnSecuriserConfigPP"></param>
    ''' <remarks></remarks>
    Public Function ComparerHashingConfigXMLSe(ByVal blnSecuriserConfigPP As Boolean) As Boolean
        ' The configuration is loaded into memory; the element removals and additions below change
        ' only this in-memory document, which is then written to a memory stream for hashing.
        Dim xmlfile As New XMLFile(ConfigXMLSe.FichierConfig)
        Dim strClein As String = ""
        Dim strMd5EntreCle As String = ""
        Dim streamContenuFichierXml As String = ""
        
        Dim StreamDestinationXML As New MemoryStream

        ' If the document cannot be loaded, a new configuration is created instead; if it loads
        ' but has no XML_SE element, the older hash handling decides the result.
        If Not IsNothing(xmlfile.GetXMLDocument) Then
            If Not IsNothing(xmlfile.GetElementValue(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.XML_SE, 0)) Then

                strClein = xmlfile.GetElementValue(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.XML_SE, 0)
                ' The stored MD5 is read before the hash elements are removed, so that it can be
                ' compared below with a checksum computed without them.
                strMd5EntreCle = xmlfile.GetElementValue(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.MD5, 0)

                ' Both hash elements are removed and a fixed CONFIG_INTERNE marker is added, so
                ' the hashed content never includes the hash it is checked against.
                xmlfile.RemoveElement(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.MD5, 0)
                xmlfile.RemoveElement(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.XML_SE, 0)

                xmlfile.CreateElement(ConstantesCommunes.ConstConfigSE.rootConfig,
                                       ConstantesCommunes.ConstConfigSeHash.CONFIG_INTERNE, ConstantesCommunes.ConstConfigSeHash.CONTENU_INTERNE, 0)

                'Taile des octets du fichier xml
                'ancienCalcul=False obligatoire pour avoir un MD5 valide sur l'exe C xml en intern 
                xmlfile.SaveFile(StreamDestinationXML)
                ' Checksum is given both the byte array and the stream, and its third argument is
                ' False; the existing comment says False is required for the checksum to stay
                ' valid.
                streamContenuFichierXml = Checksum(StreamDestinationXML.ToArray, StreamDestinationXML, False)

                ' The marker is removed again once hashed, leaving the in-memory document without
                ' any hash elements.
                xmlfile.RemoveElement(ConstantesCommunes.ConstConfigSE.rootConfig, ConstantesCommunes.ConstConfigSeHash.CONFIG_INTERNE, 0)
                StreamDestinationXML.Close()

                ' With the secured mode on, the check goes through GestionSecuriteConfigXML using
                ' the computed checksum; otherwise the MD5 stored in the file is compared directly
                ' with it.
                If blnSecuriserConfigPP Then
                    If Not GestionSecuriteConfigXML(GestionSecuriteConfigXMLAction.VerifierValiditeeDuHash, streamContenuFichierXml) Then
                        Dim frmReponse As New SuiteEntreprise.FormDemandeMdpGenerique(Nothing, "Saisie du mot de passe Banque : ", "Quitter", Nothing)
                        frmReponse.ShowDialog()
                        frmReponse.Refresh()
                        ' The password form reports success through its Tag; CBool(Nothing) is
                        ' False, so a Tag left unset counts as a refusal and makes the function
                        ' return False.
                        If CBool(frmReponse.Tag) Then
                            ' After a correct password the hash elements are regenerated in the
                            ' configuration file, so the next start passes the check without a
                            ' prompt.
                            GestionFichierXMLAjoutHashingXML(ConfigXMLSe.FichierConfig, ConstantesCommunes.ConstConfigSE.rootConfig, False)
                        Else
                            Return False
                        End If
                    End If
                ElseIf strMd5EntreCle <> streamContenuFichierXml Then
                    Dim frmReponse As New SuiteEntreprise.FormDemandeMdpGenerique(Nothing, "Saisie du mot de passe Banque : ", "Quitter", Nothing)
                    frmReponse.ShowDialog()
                    frmReponse.Refresh()
                    If CBool(frmReponse.Tag) Then
                        GestionFichierXMLAjoutHashingXML(ConfigXMLSe.FichierConfig, ConstantesCommunes.ConstConfigSE.rootConfig, False)
                    Else
                        Return False
                    End If
                End If
            ElseIf Not GestionDesAnciensHashConfigXML() Then
                Return False
            End If
        Else
            If Not CreerConfigXMLSe(True) Then Return False
        End If
        Return True
    End Function

#Region "Compactage de base"

    Public Function CompacterBase() As Boolean

        ' Compaction runs only when the flag equals 1; any other value skips everything and
        ' returns True.
        If gintActiverCompressionBase = 1 Then
            Dim saBase As String() = Directory.GetFiles(gstrCheminDonnees, "*.accdb")
            Dim strSauvegarde As String = ""
            Dim strSauvegardeTemp As String = ""
            Dim dbeAccess As DAO.DBEngine
            Dim objCommande As OleDbCommand
            Dim objconn As OleDbConnection
            Dim sql As String
            Dim strCheminBase As String

            Dim ficIni As New GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The start counter defaults to 1 when the INI key is missing.
            Dim nbAvantCompactage As Integer = ficIni.LireINI("GENERAL", "NbAvantCompactage", 1)
            Const nbAvantCompactageMax As Integer = 10

            'Ajout d'un paramétrage pour gérer le compactage au 10ème démarrage de la suite
            If nbAvantCompactage < nbAvantCompactageMax Then
                nbAvantCompactage = nbAvantCompactage + 1
                ficIni.EcrireINI("GENERAL", "NbAvantCompactage", nbAvantCompactage)

                Return False
            End If

            For Each sBase As String In saBase
                Dim fi As New FileInfo(sBase)

                strSauvegarde = ""
                strSauvegardeTemp = ""

                ' Only the data files named in this list are compacted; any other .accdb file in
                ' the folder is left untouched.
                Select Case UCase(fi.Name)
                    Case "SE_COFACERATING.ACCDB", "SE_PAYSDEVISE.ACCDB", "SE_CONNEXION.ACCDB", "SE_ETEW.ACCDB",
                    "SE_SOCW.ACCDB", "SE_PTFW.ACCDB", "SE_VIRW.ACCDB",
                    "SE_VIRINTW.ACCDB", "SE_PREW.ACCDB", "SE_RELW.ACCDB", "SE_RELLCRW.ACCDB", "SE_SEPA_CT.ACCDB", "SE_SEPA_DD.ACCDB", "SE_LOGW.ACCDB", "SE_TSS.ACCDB"
                        ' Only the exact attribute values ReadOnly (1) or ReadOnly plus Archive
                        ' (33) are reset to Archive alone; a read-only file that also carries
                        ' another attribute, such as Hidden, keeps its read-only flag.
                        If File.GetAttributes(sBase) = FileAttributes.ReadOnly + FileAttributes.Archive Or File.GetAttributes(sBase) = FileAttributes.ReadOnly Then
                            File.SetAttributes(sBase, FileAttributes.Archive) 'mise en Read/Write de la base
                        End If
                        ' The extension is cut while the dot is kept, then a new extension is
                        ' added: for "D:\Data\SE_SOCW.accdb" the length of ".accdb" is 6, so 5
                        ' characters are dropped, giving "D:\Data\SE_SOCW.bak"; the next line
                        ' builds "D:\Data\SE_SOCW.cpy" the same way.
                        strSauvegarde = fi.FullName.Substring(0, fi.FullName.Length - Path.GetExtension(fi.FullName).Length + 1) + "bak"
                        strSauvegardeTemp = fi.FullName.Substring(0, fi.FullName.Length - Path.GetExtension(fi.FullName).Length + 1) + "cpy"

                        Try
                            ' A .bak left from an earlier run is deleted first, because
                            ' CompactDatabase needs a destination file that does not yet exist.
                            If File.Exists(strSauvegarde) Then
                                If File.GetAttributes(strSauvegarde) = FileAttributes.ReadOnly + FileAttributes.Archive Or File.GetAttributes(strSauvegarde) = FileAttributes.ReadOnly Then
                                    File.SetAttributes(strSauvegarde, FileAttributes.Archive) 'mise en Read/Write de la base
                                End If
                                File.Delete(strSauvegarde)
                            End If

                            ' The .cpy copy is taken before anything changes, so it is the copy
                            ' used to restore the base if the compacted file cannot be opened or
                            ' the steps below fail.
                            fi.CopyTo(strSauvegardeTemp, True)
                            dbeAccess = New DAO.DBEngineClass

                            ' The original is compacted into the .bak file with the same database
                            ' password, then the original is deleted and the .bak is moved to the
                            ' original name.
                            dbeAccess.CompactDatabase(fi.FullName, strSauvegarde, Missing.Value, Missing.Value, ";pwd=" + getBddPass() + "")

                            fi.Delete()
                            File.Move(strSauvegarde, fi.FullName)

                            'Test de la base compactée et remplacement de la base endommagée par sa copie

                            sql = "SELECT * FROM VERSION;"
                            objconn = Nothing
                            strCheminBase = Nothing

                            ' The compacted base is opened read/write with the ACE provider, and a
                            ' SELECT on the VERSION table serves as a readability test; an
                            ' exception here is taken to mean the compacted file is damaged.
                            strCheminBase = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                                        "Jet OLEDB:Database Password=" + getBddPass() + ";" & _
                                        "Data Source=" + _
                                        Path.Combine(gstrCheminDonnees, UCase(fi.Name)) + ";" & _
                                        "Mode=" & ConnectModeEnum.adModeReadWrite & ";" & _
                                        "Persist Security Info=False"
                            Try
                                objconn = New OleDbConnection(strCheminBase)
                                objconn.Open()
                                objCommande = New OleDbCommand(sql, objconn)
                                objCommande.ExecuteNonQuery()
                            Catch ex As Exception
                                AddErreurSev2ToLog("Problème lors du compactage de '" + _
                                            Path.Combine(gstrCheminDonnees, UCase(fi.Name)) + "' remplacement de la base par ca copie : " + ex.ToString)
                                If objconn IsNot Nothing Then objconn.Close()
                                If File.Exists(strSauvegardeTemp) Then
                                    ' On a failed test the .cpy copy overwrites the compacted
                                    ' file, so the base returns to its state before compaction.
                                    File.Copy(strSauvegardeTemp, sBase, True)
                                End If
                            Finally
                                objconn.Close()
                            End Try

                            ' The .bak was already moved to the original name, so this delete
                            ' usually finds no file; File.Delete does not throw when the file does
                            ' not exist.
                            File.Delete(strSauvegarde)
                            File.Delete(strSauvegardeTemp)
                        Catch ex As Exception

                            ' Any failure in the steps above stops the whole loop: remaining bases
                            ' are not compacted and the function returns False after trying to put
                            ' the original back.
                            AddErreurSev2ToLog("Problème lors du compactage de '" + strSauvegarde.Replace(".bak", "") + "' : " + ex.ToString)

                            If File.Exists(strSauvegardeTemp) Then
                                ' The copy is moved back only when the original name no longer
                                ' exists, that is, when the failure came after the original was
                                ' deleted; otherwise the original file is kept.
                                If Not File.Exists(sBase) Then
                                    File.Move(strSauvegardeTemp, sBase)
                                End If
                            End If

                            File.Delete(strSauvegardeTemp)

                            Try
                                If File.Exists(strSauvegarde) Then
                                    File.Delete(strSauvegarde)
                                End If
                            Catch ex1 As Exception
                            End Try

                            fi = Nothing

                            ' The semaphore connection is closed on both the error path and the
                            ' normal path, so the exclusive lock on SE_semaphore.accdb does not
                            ' outlast a compaction run.
                            If objConnSEMAPHORE.State = ConnectionState.Open Then
                                objConnSEMAPHORE.Close()
                            End If

                            Return False
                        End Try
                    Case Else
                End Select
                fi = Nothing
            Next sBase

            If objConnSEMAPHORE.State = ConnectionState.Open Then
                objConnSEMAPHORE.Close()
            End If
        End If

        Return True
    End Function

#End Region

#Region "Semaphore"

    Public Function GeneralOuvrirSemaphore() As Boolean
        Try
            ' strNomFichier and sConnection are module-level fields, so the file name and
            ' connection string written here stay visible to other code in the module.
            strNomFichier = "SE_semaphore.accdb"

            Dim strCheminBase As String = Path.Combine(gstrCheminDonnees, strNomFichier)

            ' A missing semaphore file is not an error: the function still returns True without
            ' opening a connection.
            If File.Exists(strCheminBase) Then

                If File.GetAttributes(strCheminBase) = FileAttributes.ReadOnly + FileAttributes.Archive Or File.GetAttributes(strCheminBase) = FileAttributes.ReadOnly Then
                    File.SetAttributes(strCheminBase, FileAttributes.Archive) 'mise en Read/Write de la base
                End If

                ' adModeShareExclusive opens the file for this connection alone, so while it stays
                ' open any other attempt to open the same file fails; here that failure is caught
                ' and the function returns False.
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                             "Jet OLEDB:Database Password=" + getBddPass() + ";" & _
                             "Data Source=" + _
                             Path.Combine(gstrCheminDonnees, strNomFichier) + ";" & _
                             "Mode=" & ConnectModeEnum.adModeShareExclusive & ";" & _
                             "Persist Security Info=False"

                objConnSEMAPHORE = New OleDbConnection(sConnection)
                objConnSEMAPHORE.Open()
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    Public Function GeneralFermerSemaphore() As Boolean

        If objConnSEMAPHORE.State = ConnectionState.Open Then
            objConnSEMAPHORE.Close()
        End If

    End Function

#End Region

#Region "Gestion des radio boutons de la fenetre de traitement des Relevés"

    Public Function IsComptePivotBP() As Boolean
        Dim value As Object
        ' Vérification que l'éventuel compte pivot est bien BP
        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        ' The pivot account is the VIR_EQUI row whose DOS_PIVOT_ESCLAVE is 'P'; the lookups chain
        ' its code to its BIC and then to the BIC's parent bank code, returning False as soon as
        ' one lookup finds nothing.
        value = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD(), "VIR_EQUI", "DOS_CODE", "DOS_PIVOT_ESCLAVE = 'P'", "", Nothing)

        If value IsNot Nothing Then
            ' DOS_CODE is inserted into the filter without quotes, so the stored code is expected
            ' to be numeric.
            value = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_BIC", "DOS_CODE = " + value.ToString(), "", Nothing)

            If value IsNot Nothing Then
                ' IbanBicCode is stored encrypted, so the BIC is encrypted with Crypter to match
                ' it, and the parent bank code that comes back is decrypted before being compared
                ' with the fixed code.
                value = BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "ParentBankCode", "IbanBicCode = '" + TurboDLL.General.Crypter(value.ToString()) + "'", "", Nothing)
                If value IsNot Nothing Then
                    Return DeCrypter(value.ToString()) = "BPCE"
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Public Function RecupererListDosCodeCompteBP(Optional ByRef blnNoCompteBp As Boolean = False) As String
        Dim strReturn As String = ""
        Dim dt As DataTable
        Dim dr As DataRow
        Dim strBanquePopulaire As String
        Dim valueS, valueP As Object

        ' The flag starts True and is set False at the first matching account, so it stays True
        ' when the query returns no table or no account matches.
        blnNoCompteBp = True
        dt = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, DOS_BIC, DOS_CB FROM DOMICILIATION_SOCIETE", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If dt IsNot Nothing Then
            ' Group membership is tested with String.Contains on this semicolon-separated list,
            ' using the decrypted parent bank code in upper case.
            strBanquePopulaire = "BPCE;CCBP;NATX;BRED;CEPA;BSPF;BSAV;BMRZ;BDUP"

            For Each dr In dt.Rows
                ' When an account has a BIC, that BIC is encrypted and looked up directly;
                ' otherwise the BIC is first found from the bank code DOS_CB.
                If TurboDLL.General.IsEmpty(dr.Item("DOS_BIC"), True) = False Then
                    valueS = BaseDeDonnees.RecupererDonneeChamp(ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "ParentBankCode", "IbanBicCode = '" + TurboDLL.General.Crypter(CStr(dr.Item("DOS_BIC"))) + "'", "", Nothing)
                    If (valueS IsNot Nothing) Then
                        If (strBanquePopulaire.Contains(DeCrypter(valueS.ToString()).ToUpper())) Then
                            If (strReturn.Trim() <> "") Then
                                strReturn += ", "
                            End If
                            blnNoCompteBp = False
                            ' Matching codes are joined with ", ", so two matches 12 and 15 give
                            ' "12, 15".
                            strReturn += dr.Item("DOS_CODE").ToString()
                        End If
                    End If
                Else
                    ' The bank code is encrypted to match code_banque; the bic returned is passed
                    ' to the next lookup without being encrypted again, which means it is already
                    ' in the encrypted form that IbanBicCode holds.
                    valueS = BaseDeDonnees.RecupererDonneeChamp(ListeBDD.BPBQUEAG, "BANQUE", "bic", "code_banque = '" + TurboDLL.General.Crypter(TransformeCStr(dr.Item("DOS_CB"), False, True).Trim) + "'", "", Nothing)
                    If valueS IsNot Nothing Then 
                        valueP = BaseDeDonnees.RecupererDonneeChamp(ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "ParentBankCode", "IbanBicCode = '" + valueS.ToString() + "'", "", Nothing)
                        If (valueP IsNot Nothing) Then
                            If (strBanquePopulaire.Contains(DeCrypter(valueP.ToString()).ToUpper())) Then
                                If (strReturn.Trim() <> "") Then
                                    strReturn += ", "
                                End If
                                blnNoCompteBp = False
                                strReturn += dr.Item("DOS_CODE").ToString()
                            End If
                        End If
                    End If
                End If
            Next

        End If

        Return strReturn

    End Function
#End Region

    Public Function InitialisationThreadMaintenanceBase() As ThreadMaintenanceBases

        ' The user's answer to message 69684 is turned into a Boolean, True only for Yes, and
        ' passed to the constructor of the maintenance thread object.
        Return New ThreadMaintenanceBases(AlerteAfficherMessage(69684, "", "", "") = MsgBoxResult.Yes)
    End Function

    '*****************************************************************
    '------ GeneralAjouterImage
    '       Lecture d'une image intégrée dans les RES et l'ajoute
    '       dans un ImageList
    '*****************************************************************
    Public Sub GeneralAjouterImage(ByVal strNom As String, ByRef rm As Resources.ResourceManager, ByRef imgListe As ImageList)
        Try
            ' The case is chosen from the resource's runtime type name; a missing resource makes
            ' GetObject return Nothing, so GetType throws and the catch shows message 8102 with
            ' the resource name.
            Select Case rm.GetObject(strNom).GetType.FullName
                Case "System.Drawing.Bitmap"
                    imgListe.Images.Add(DirectCast(rm.GetObject(strNom), Image))
                Case "System.Drawing.Icon"
                    ' Icons go through the ImageList overload that takes an Icon; any other type
                    ' is cast to Image, and a type that cannot be cast throws and is reported by
                    ' the same catch.
                    imgListe.Images.Add(DirectCast(rm.GetObject(strNom), Icon))
                Case Else
                    imgListe.Images.Add(DirectCast(rm.GetObject(strNom), Image))
            End Select
        Catch ex As Exception
            AlerteAfficherMessage(8102, strNom, "", "")
        End Try
    End Sub


  Public Sub GeneralRIBSelectionChampPrecedent(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        'Focus sur le champs précédent
        Dim ctl As Control = Nothing
        Dim I As Integer = e.KeyValue
    ' If no sibling has a TabIndex one lower, the loop still leaves ctl set to the last control it
    ' went through, which is why TabIndex is checked again before Focus.
    For Each ctl In DirectCast(sender, Control).Parent.Controls
            If (ctl.TabIndex = DirectCast(sender, Control).TabIndex - 1) Then
                Exit For
            End If
        Next

        ' Si on est sur la touche retour arrière (Backspace, Keycode = 8), que la longueur du contrôle
        ' est à 0, on passe le focus au contrôle précédent
        If DirectCast(sender,DevExpress.XtraEditors.TextEdit).SelectionStart = 0 And I = 8 And DirectCast(sender,DevExpress.XtraEditors.TextEdit).SelectionLength = 0 Then
            ' Focus moves back only on Backspace (key value 8) with the caret at position 0 and no
            ' selection, so erasing inside the field still works normally.
            If ctl.TabIndex = DirectCast(sender, Control).TabIndex - 1 Then ctl.Focus()
        End If
    End Sub

    Public Sub GeneralRIBSelectionChampSuivant(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        'Focus sur le champs suivant
        Dim ctl As Control = Nothing
        Dim I As Integer = e.KeyValue
    ' As in the previous-field handler, ctl holds the last sibling when none has the next
    ' TabIndex, hence the TabIndex test in the condition.
    For Each ctl In DirectCast(sender, Control).Parent.Controls
            If (ctl.TabIndex = DirectCast(sender, Control).TabIndex + 1) Then
                Exit For
            End If
        Next

        ' Si le contenu=longeur du contrôle et que l'on ne tape pas sur retour arrière
        ' ou que l'on ne presse pas les touches de code 3, 22 ou 24
        ' et que la sélection ne couvre pas la longueur maximum du contrôle
        ' alors le focus passe au contrôle suivant
        If (DirectCast(sender,DevExpress.XtraEditors.TextEdit).Text.Length = DirectCast(sender,DevExpress.XtraEditors.TextEdit).Properties.MaxLength _
            AndAlso DirectCast(sender,DevExpress.XtraEditors.TextEdit).SelectionStart = DirectCast(sender,DevExpress.XtraEditors.TextEdit).Properties.MaxLength _
            AndAlso Not I = 8) _
            And (Not I = 3 And Not I = 22 And Not I = 24) _
            AndAlso DirectCast(sender,DevExpress.XtraEditors.TextEdit).SelectionLength <> DirectCast(sender,DevExpress.XtraEditors.TextEdit).Properties.MaxLength _
            AndAlso ctl.Name <> "txtIban1" _
            AndAlso ctl.TabIndex = DirectCast(sender, Control).TabIndex + 1 Then
            ctl.Focus()
        End If

    End Sub

    Public Function GeneralControlerSiren(ByVal pvValue As String) As Boolean
        ' V1 - Que chiffres en Entrée
        ' VV2 - que 9 chiffres
        ' VV3 - <> de 000000000
        ' V5 - Vérification du Siren - Algorithme de LUHN
        '
        Dim blnRetour As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim intNombreTemp As Integer

        'v2.4.1.2
        Try
            ' V1 ------------
            'Donc seulement des chiffres
            blnRetour = False
            ' IsNumeric accepts text such as "1234567.8"; it passes the length check, then CInt on
            ' "." throws and the catch returns False.
            If Not IsNumeric(pvValue) Then Return blnRetour
            '-----------------
            ' VV2 ------------
            If Len(pvValue) <> 9 Then Return blnRetour
            '-----------------
            ' VV3 ----- 
            If pvValue = "000000000" Then Return blnRetour
            '-----------------
            ' V5 ----
            j = 0
            ' Luhn check on the 9 digits: digits at even positions are doubled and 9 is subtracted
            ' when the result is 10 or more; for "123456782" the odd positions give 1+3+5+7+2 =
            ' 18, the even ones give 4+8+3+7 = 22, and the total 40 is a multiple of 10, so the
            ' SIREN is valid.
            For i = 1 To Len(pvValue)
                intNombreTemp = CInt(Mid(pvValue, i, 1))
                If (i Mod 2 = 0) Then intNombreTemp = intNombreTemp * 2
                If intNombreTemp >= 10 Then
                    j = j + (intNombreTemp - 9)
                Else
                    j = j + intNombreTemp
                End If
            Next i
            blnRetour = (j Mod 10 = 0)
        Catch ex As Exception
            blnRetour = False
        End Try

        GeneralControlerSiren = blnRetour
    End Function

    Public Function GeneralControlerBIC(ByVal strBIC As String) As Boolean
        'v2.1.0.4
        Try
            ' Accepts 8 or 11 characters in upper case only: six letters, then a letter or a digit
            ' from 2 to 9, then a letter other than O or any digit, then an optional group of
            ' three letters or digits; "ABCDEF2A" and "ABCDEF2AXXX" match, lower-case input does
            ' not, and Nothing makes IsMatch throw, which the catch turns into False.
            Return Regex.IsMatch(strBIC, "^[A-Z]{6,6}[A-Z2-9][A-NP-Z0-9]([A-Z0-9]{3,3}){0,1}$")
            '	[A-Z]	: tout caractère (de A à Z)
            '           {6,6}   : exactement 6 occurences
            '	{x,y}	: entre x et y occurences
            '           [A-Z2-9] : Des lettres ou des chiffres
            '           {0,1} : Une fois ou pas du tout

        Catch ex As Exception
            'Comme demandé par le Client, il ne faut pas enregistrer une mauvaise donnée dans le 
            'champs BIC
            Return False
        End Try
    End Function
End Module
