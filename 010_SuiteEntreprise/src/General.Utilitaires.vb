Option Strict Off
Option Explicit On

Imports TurboDLL
Imports EbicsSecurityClientNet.SecurityTechnical
Imports System.IO
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports System.Net.Mail
Imports System.Text.RegularExpressions

Partial Module General

    'Instance de Mainform pour s'en servir dans toutes les vues

    ' Gestion des fichiers .INI : BPEURO.ini

    ''' <summary>
    ''' Methode sepable pour le texteBox du code BIC
    ''' </summary>
    ''' <param name="strDomaineApplication">Le domaine(application) actif</param>
    ''' <param name="txtCodeBic">Le code Bic</param>
    ''' <param name="ErrorPro"> L'errorProvider</param>
    ''' <remarks></remarks>
    Public Sub GeneraltextCodeBicSepable(ByVal strDomaineApplication As String, ByRef txtCodeBic As ControlUtil.TextboxAlphaNum, ByRef ErrorPro As ErrorProvider)
        ' An empty BIC is accepted and clears any previous error.
        If IsEmpty(txtCodeBic.Text) Then
            ErrorPro.SetError(txtCodeBic, "")
        Else
            'Le code BIC 1 : 
            '  - 4 caractères alpha  = code banque 
            '  - 2 caractères alpha   = code pays
            '  - 2 caractères alpha   = sous code pays
            '  - 3 caractères   facultatifs : alpha ou numérique = identifiant de la branche
            Dim strCodeBic1 As String = txtCodeBic.Text.Trim.ToUpper

            ' Un code Bic de 11 caractères finissant par XXX
            ' Peut être ramené à un code Bic sans ces 3 derniers caractères:
            If strCodeBic1.EndsWith("XXX") Then
                ' For example, "AAAABBCCXXX" becomes "AAAABBCC", so both forms match the same
                ' entry in the SEPA base.
                strCodeBic1 = strCodeBic1.Substring(0, strCodeBic1.Length - 3)
            End If

            Dim rqtBIC As String = RequeteIsBicSEPABLE(strCodeBic1) 'La requete qui teste si le code bic est dans la base des code BIC Sepables
            Dim tbBIC As DataTable = Nothing
            If rqtBIC IsNot Nothing Then
                tbBIC = TurboDLL.BaseDeDonnees.RecupererDonneesBase(rqtBIC, BaseDeDonnees.ListeBDD.BPBICSEPA)
            End If

            ' When the query or the database gives no table, the error is cleared, so a missing
            ' BIC base never blocks input.
            If tbBIC Is Nothing Then
                ErrorPro.SetError(txtCodeBic, "")
            ElseIf tbBIC.Rows.Count = 0 Then
                ErrorPro.SetError(txtCodeBic, traduire("Code BIC non référencé dans la liste des banques de la zone SEPA"))
            Else
                ErrorPro.SetError(txtCodeBic, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fonction qui retourne vrai si l'édition doit être simplifiée 
    ''' </summary>
    ''' <returns>Booleen</returns>
    ''' <remarks></remarks>
    Public Function IsEditionSimplifiee() As Boolean
        'Réf réa #12870 
        If gblnEditerBordereauSimplifie = True AndAlso _
           gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule AndAlso _
           gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule Then

        'Réf réa #12870/#29263 - Version détaillée autorisée
        ElseIf gblnEditionDetailleeTrans = True OrElse gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Met à jour le n° de série et groupes/modules/accès, màj groupes et liens, recharge le fichier BPEURO.ini,
    ''' recharge le menu en initialisant l'état d'affichage des menus, affiche un message indiquant que des accès à des menus ont peut-être été modifiés
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateNumeroSerie()

        'Lecture de la config XML
        TurboDLL.LanceurGeneral.ChargementConfigXML()
        ' Access rights are updated after the XML config is loaded and before the nav bar and
        ' menus are rebuilt, which read them.
        LanceurGeneralMAJPosteAccesModule()

        'Actualiser les accès
        mNavBarControl.NavBarControlMajGroupEtLink()

        'MAJ Config INI
        LireFichierIniBpeuro()

        ' The menus are refreshed only after the INI file is reloaded, so the new settings drive
        ' their display state.
        Menu.MenuMAJMenu()
        Menu.MenuModifierMenu()

        ' BeginInvoke posts the message to the form's UI thread, so it appears after the menus
        ' have been rebuilt.
        gfrmMainForm.BeginInvoke(New ShowMajDroitDel(AddressOf ShowMajDroit))
    End Sub

    Public Sub ShowMajDroit()
        gfrmMainForm.acMiseAJourDroit.Show(gfrmMainForm, gstrNomProduit, traduire("La banque a mis à jour vos droits et habilitations."), My.Resources.preferences_24x24)
    End Sub

    ''' <summary>
    ''' Vérifier si un répertoire est accessible en lecture
    ''' </summary>
    ''' <param name="strDirectoryPath">Chemin du répertoire</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function isLectureRepertoireAuthorisee(ByVal strDirectoryPath As String) As Boolean
        isLectureRepertoireAuthorisee = True
        Try
            If Directory.Exists(strDirectoryPath) Then
                ' The file list is discarded. The call serves only to raise an exception when the
                ' directory cannot be read.
                Directory.GetFiles(strDirectoryPath)
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Exit Function
    End Function

    ''' <summary>
    ''' Vérifier si un fichier est accessible en lecture
    ''' </summary>
    ''' <param name="strFilePath">Chemin du fichier</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function isLectureFichierAuthorisee(ByVal strFilePath As String) As Boolean
        ' A path with wildcards cannot be opened as a file, so it is reported readable without a
        ' check. strFilePath must not be Nothing, because this runs outside the Try.
        If strFilePath.Contains("*") OrElse strFilePath.Contains("?") = True Then Return True
        isLectureFichierAuthorisee = True
        Dim strfile As System.IO.FileStream = Nothing
        Try
            ' Opening read-only is the test. The stream is closed in Finally, so the file is never
            ' left locked.
            strfile = New System.IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
            Exit Function
        Catch ex As Exception
            Return False
        Finally
            If strfile IsNot Nothing Then
                strfile.Close()
            End If
        End Try
    End Function

    Public Sub SaveSaisieSemiAuto(ByRef ComboBoxEditSender As DevExpress.XtraEditors.ComboBoxEdit)
        'Savoir si les valeurs doivent être enregistrées


        If ComboBoxEditSender.Text.Trim = "" Then Exit Sub
        ' Single quotes are doubled so the typed text stays inside its SQL string literal.
        Dim requete As String = "", nbSaisie As Integer = TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.CUSTOM,
                                                                                                                  "SAISIE_SEMI_AUTO",
                                                                                                                  "NB_SAISIE",
                                                                                                                  "TEXTE_SAISI = '" & ComboBoxEditSender.Text.Trim.Replace("'", "''") & "' AND NOM_COMPOSANT = '" & ComboBoxEditSender.Name & "'"))
        ' A count of 0 means no row matched this text for this component, so a new row is inserted
        ' with NB_SAISIE = 1.
        If nbSaisie = 0 Then
            requete = String.Format("INSERT INTO SAISIE_SEMI_AUTO (NOM_COMPOSANT, TEXTE_SAISI, DATE_DERNIERE_SAISIE, NB_SAISIE) VALUES ('{0}','{1}',{2},{3})", ComboBoxEditSender.Name, ComboBoxEditSender.Text.Trim.Replace("'", "''"), TurboDLL.General.FormaterDate(Now, False), 1)
            ' The text is added to the combo only on insert, so repeated entries do not appear
            ' twice in the dropdown.
            ComboBoxEditSender.Properties.Items.Add(ComboBoxEditSender.Text.Trim)
        Else
            requete = "UPDATE SAISIE_SEMI_AUTO SET DATE_DERNIERE_SAISIE = " & TurboDLL.General.FormaterDate(Now, False) & ", NB_SAISIE = " & nbSaisie + 1 & " WHERE TEXTE_SAISI = '" & ComboBoxEditSender.Text.Trim.Replace("'", "''") & "' AND NOM_COMPOSANT = '" & ComboBoxEditSender.Name & "'"
        End If
        BaseDeDonnees.ExecuterRequete(requete, BaseDeDonnees.ListeBDD.CUSTOM)

        'Faire la maintenance de table
        MaintenanceSaisieSemiAuto()
    End Sub

    Public Sub MaintenanceSaisieSemiAuto()
        ' This runs after every save, so the table never holds more than 100 entries per component
        ' for long.
        Dim dtListe As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SAISIE_SEMI_AUTO ORDER BY NOM_COMPOSANT ASC, DATE_DERNIERE_SAISIE DESC", BaseDeDonnees.ListeBDD.CUSTOM)
        If dtListe IsNot Nothing Then
            Dim strNomComposant As String = "", lstIdATraiter As New List(Of Integer), intCompteur As Integer = 0
            'ON va parcourir la TB et suprimer les entrées anciennes
            For Each drLigne As DataRow In dtListe.Rows
                'Si nouveau composant
                If strNomComposant <> drLigne("NOM_COMPOSANT").ToString Then
                    strNomComposant = drLigne("NOM_COMPOSANT").ToString
                    intCompteur = 0
                End If
                intCompteur += 1
                ' Rows arrive sorted by component and then newest entry first, so only each
                ' component's 100 most recent entries are kept, and rows 101 onward are deleted.
                If intCompteur > 100 Then
                    lstIdATraiter.Add(drLigne("ID"))
                End If
            Next
            'Maintenant que l'on a les id à traiter : on va les suprimer
            Dim strRqtDeletes As String = "DELETE FROM SAISIE_SEMI_AUTO WHERE ID IN ("
            Dim tabRqtAFaire(-1) As String
            Dim hasIdAsuprimer As Boolean = False
            Dim intNbIdDansRqt As Integer = 0
            For Each strId As String In lstIdATraiter
                ' This tests the number of ids in the current statement.
                If intNbIdDansRqt >= 1000 Then
                    strRqtDeletes &= ")"
                    ReDim Preserve tabRqtAFaire(tabRqtAFaire.Length)
                    tabRqtAFaire(tabRqtAFaire.Length - 1) = strRqtDeletes
                    strRqtDeletes = "DELETE FROM SAISIE_SEMI_AUTO WHERE ID IN ("
                    hasIdAsuprimer = False
                    intNbIdDansRqt = 0
                End If
                If hasIdAsuprimer = True Then strRqtDeletes &= ", "
                strRqtDeletes &= strId
                intNbIdDansRqt += 1
                hasIdAsuprimer = True
            Next
            If hasIdAsuprimer = True Then
                strRqtDeletes &= ")"
                ReDim Preserve tabRqtAFaire(tabRqtAFaire.Length)
                tabRqtAFaire(tabRqtAFaire.Length - 1) = strRqtDeletes
            End If
            ' The transaction runs even when no ids were collected; tabRqtAFaire is then an empty
            ' array.
            BaseDeDonnees.ExecuterTransaction(tabRqtAFaire, BaseDeDonnees.ListeBDD.CUSTOM)
        End If
    End Sub

    Public Function CutArray(Of ItemType)(ByVal lstArrayDepart As List(Of ItemType), ByVal MaxSize As Integer) As List(Of ItemType)
        Dim lstMinCode As New List(Of ItemType)
        Try
            ' For example, a list of 5 with MaxSize 3 gives its first 3 items. A MaxSize of 0 or
            ' less gives an empty list.
            Dim SizeNewArray = Math.Min(MaxSize, lstArrayDepart.Count)
            For i As Integer = 0 To SizeNewArray - 1
                lstMinCode.Add(lstArrayDepart(i))
            Next
        Catch exp As Exception
            ' A failure, such as a Nothing list, is logged, and the items copied so far are
            ' returned.
            AddErreurSev2ToLog("Erreur lors du découpage du tableau de départ à la taille " & MaxSize & " : " & exp.Message)
        End Try
        Return lstMinCode
    End Function

    ''' <summary>
    ''' Fonction qui va vider la table relance
    ''' </summary>
    ''' <returns>Faux si impossible</returns>
    ''' <remarks></remarks>
    Public Function PurgeTableRelance() As Boolean
        Dim Rqt As String = "DELETE FROM RELANCE;"
        ' A return of -1 is treated as failure.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(Rqt, AccesModules.ListeModule.ModuleTransmission.BDD) = -1 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Conversion d'un DataRow[] en DataTable (Créer un nouveau DataTable, ne pas utiliser le DataTable parent)
    ''' </summary>
    ''' <param name="drRow">Tableau de DataRow à convertir</param>
    ''' <returns>(Nothing si erreur)</returns>
    ''' <remarks></remarks>
    Public Function DatarowToDatatable(ByVal drRow() As DataRow) As DataTable
        Try
            If drRow Is Nothing OrElse drRow.Length = 0 Then
                ' An empty array gives Nothing, not an empty table, so callers must test for
                ' Nothing.
                Return Nothing
            End If
            ' Clone copies the schema only. ImportRow then copies values and row state, so the
            ' source table is left untouched.
            Dim dt As DataTable = drRow(0).Table.Clone
            For Each row As DataRow In drRow
                dt.ImportRow(row)
            Next
            Return dt
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Conversion d'un DataTable en DataRow[]
    ''' </summary>
    ''' <param name="dt">DataTable à convertir</param>
    ''' <returns>(Nothing si erreur)</returns>
    ''' <remarks></remarks>
    Public Function DatatableToDatarow(ByVal dt As DataTable) As DataRow()
        Try
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                ' An empty table gives Nothing, not an empty array.
                Return Nothing
            End If
            Return dt.Select
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Écrire dans le fichier log (par défaut Log\SEV2Erreur.log)
    ''' </summary>
    ''' <param name="strContenu">Contenu texte à écrire dans le fichier log</param>
    ''' <param name="strNomFichierLog">Nom du fichier log à utilisé (ex : C:\Log\Dir\log.txt) (optionnel)</param>
    ''' <param name="strConditionBPEuroIni"> "=" Condition(s) à vérifier dans le BPEURO.ini (ex : [GENERAL] DEBUGMODEENTERAUTO=1) (optionnel)</param>
    ''' <remarks></remarks>
    Public Sub wLog(ByVal strContenu As String, Optional ByVal strNomFichierLog As String = "", Optional ByVal strConditionBPEuroIni As String = "")
        Try
            Dim strNomFichier As String = Path.Combine(Application.StartupPath, "log\SEv2Erreur.log")
            If Not IsEmpty(strNomFichierLog) Then strNomFichier = strNomFichierLog

            Dim blnErreur As Boolean = True
            If Not IsEmpty(strConditionBPEuroIni) Then 'On vérifie que l'on doit vraiment écrire dans le fichier
                ' Only the parts before and after the first "=" are used. A condition without "="
                ' does not filter, and the line is written.
                Dim strArrConditions() As String = strConditionBPEuroIni.Split("=")
                If strArrConditions IsNot Nothing AndAlso strArrConditions.Length > 1 Then
                    ' ex : [GENERAL] DEBUGMODEENTERAUTO=1
                    Dim strChampBpEuroIni As String = strArrConditions(0) '[GENERAL] DEBUGMODEENTERAUTO
                    Dim strValeurBpEuroIni As String = strArrConditions(1)  '1

                    ' A missing key reads as "-1", so the log is skipped unless the GENERAL key
                    ' holds exactly the expected value.
                    If GBPEuroIni.LireINI("GENERAL", strChampBpEuroIni, "-1") <> strValeurBpEuroIni Then
                        blnErreur = False
                    End If
                End If
            End If

            If blnErreur Then
                Using SW1 As New StreamWriter(strNomFichier, True)
                    SW1.WriteLine(Date.Now.ToShortDateString + " " + Date.Now.ToShortTimeString() + " - " + strContenu)
                End Using
            End If
        Catch exp As Exception
            ' Write failures are logged elsewhere and never raised to the caller.
            TurboDLL.General.AddErreurSev2ToLog("Impossible d'écrire dans le fichier via wLog : " & exp.Message & exp.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Vider la balise LIB des fichiers de releves et y ajouter des retour chariot "\r\n"
    ''' </summary>
    ''' <param name="strInput">Chaine d'entrée pour une balise CAMT053 LIB</param>
    ''' <param name="strCaractereRemplacement">Retour chariot ("\t"/ "\r\n")</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CAMT053supprimerLIB(ByVal strInput As String, Optional ByVal strCaractereRemplacement As String = vbCrLf) As String
        ' The test looks for "LIB" anywhere, but the split uses "/LIB/". Text that has LIB without
        ' slashes still comes back flattened to one line.
        If strInput.Contains("LIB") = False Then Return strInput
        Dim strArray() As String = Regex.Split(strInput, "/LIB/")
        Dim strResultat As String = String.Empty
        For Each strLigne As String In strArray
            If IsEmpty(strLigne) Then Continue For

            strLigne = strLigne.Replace(Environment.NewLine, String.Empty)
            strLigne = Regex.Replace(strLigne, " +", " ") 'RegEx pour enlever les espaces multiples

            ' For example, "/LIB/ABC  DEF/LIB/GHI" gives "ABC DEF", a line break, then "GHI". The
            ' leading empty piece is skipped.
            strResultat = If(IsEmpty(strResultat), strLigne, strResultat & strCaractereRemplacement & strLigne).Trim
        Next
        Return strResultat
    End Function

    ''' <summary>
    ''' Retourne vrai si au moins une conversion est à lancer
    ''' </summary>
    ''' <param name="isReleve">Vrai si on traite un fichier de relevé de virement, faux si on traite un fichier de virement</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function isConversionALancer(ByVal isReleve As Boolean) As Boolean
        isConversionALancer = False
        If isReleve Then
            ' gblnConversionEffectuee makes this True only once per import, after the first
            ' conversion has run.
            If AccesModules.AccesModule.NumeroSerie.Restitution_SEPA AndAlso gblnConversionAutomatiqueCamt54 AndAlso Not gblnConversionEffectuee Then
                isConversionALancer = True
            Else
                isConversionALancer = False
            End If
        Else
            ' A transfer file needs at least one SEPA licence or auto BIC/IBAN correction, plus at
            ' least one automatic conversion flag.
            If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert OrElse _
                gblnCorrectionBicIbanAutomatique OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD Then

                If (gblnConversionAutomatique160 OrElse gblnConversionAutomatique320 OrElse gblnConversionAutomatiqueAVP OrElse gblnCorrectionBicIbanAutomatique) AndAlso Not gblnConversionEffectuee Then
                    isConversionALancer = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Convertir une chaine de caractère vers une chaine RTF
    ''' </summary>
    ''' <param name="strEntree">Chaine de caractère d'entrée</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Function convertToRtf(ByVal strEntree As String) As String
        Try
            Using rtfConverter As New RichTextBox
                Dim indexStart As Integer
                Dim indexEnd As Integer

                rtfConverter.Text = strEntree
                ' Adding 8 skips the length of the "\f0\fs17" marker. The kept text runs from the
                ' end of the RTF header to the last "\par", so only the body remains.
                indexStart = rtfConverter.Rtf.IndexOf("\f0\fs17") + 8
                indexEnd = rtfConverter.Rtf.LastIndexOf("\par") - indexStart
                convertToRtf = rtfConverter.Rtf.Substring(indexStart, indexEnd).Trim
            End Using
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la conversion de la chaine " & strEntree & "en RTF :" & ex.Message & ex.StackTrace)
            ' On any failure, the input comes back unchanged as plain text.
            Return strEntree
        End Try
    End Function

    ''' <summary>
    ''' Creer n chaine aleatoirement
    ''' </summary>
    ''' <param name="intLng">Longueur de la chaine à creer, par défaut 15</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Function RandomString(Optional ByVal intLng As Integer = 15) As String
        Dim intCharCode As Integer
        Dim oSB As New System.Text.StringBuilder
        Dim rObj As Random
        ' Ticks is reduced below Integer.MaxValue so that CInt does not overflow.
        rObj = New Random(CInt(Now.Ticks - Int(Now.Ticks / Integer.MaxValue) * Integer.MaxValue))

        For i As Integer = 0 To intLng - 1
            ' Next(48, 122) returns 48 to 121. With the two excluded ranges, only digits,
            ' upper-case letters and lower-case letters up to "y" remain.
            intCharCode = rObj.Next(48, 122)
            Do
                intCharCode = rObj.Next(48, 122)
                If intCharCode >= 58 AndAlso intCharCode <= 64 Then Continue Do
                If intCharCode >= 91 AndAlso intCharCode <= 96 Then Continue Do
                Exit Do
            Loop
            oSB.Append(Char.ConvertFromUtf32(intCharCode))
        Next
        Return oSB.ToString
    End Function

    ''' <summary>
    ''' Lire tous les octets dans un stream
    ''' </summary>
    ''' <param name="stream">Stream à lire</param>
    ''' <returns>Nombre d'octets lus</returns>
    ''' <remarks></remarks>
    Public Function ReadAllBytesFromStream(ByVal stream As Stream, ByVal buffer() As Byte) As Integer
        Dim index As Integer = 0
        Dim totalBytesCopied As Integer = 0
        While True
            ' Each read takes at most 100 bytes. Once the buffer is full, the count is 0, Read
            ' returns 0 and the loop ends. Bytes beyond the buffer are left in the stream.
            Dim bytesRead As Integer = stream.Read(buffer, index, Math.Min(100, buffer.Length - index))
            If bytesRead = 0 Then
                Exit While
            End If
            index += bytesRead
            totalBytesCopied += bytesRead
        End While
        Return totalBytesCopied
    End Function

    ''' <summary>
    ''' Cloner (clone) une chaine de caracteres
    ''' </summary>
    ''' <param name="strText">Chaine de caracteres a cloner</param>
    ''' <returns>Chaine de caracteres clonee</returns>
    ''' <remarks></remarks>
    Public Function StringCopy(ByVal strText As String) As String

        If strText Is Nothing Then Return Nothing
        Return String.Copy(strText)
    End Function

    ''' <summary>
    ''' Fonction qui retourne une tabulation
    ''' </summary>
    ''' <param name="intMultiplicateur">INT</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Function Tabulation(Optional ByVal intMultiplicateur As Integer = 1) As String
        Tabulation = vbTab
        ' A value of 1, 0 or a negative number still gives one tab. For example, 3 gives three
        ' tabs.
        If intMultiplicateur <= 1 Then Exit Function

        For i As Integer = 2 To intMultiplicateur
            Tabulation &= vbTab
        Next

    End Function

    ''' <summary>
    ''' Sélectionner les lignes d'un table
    ''' </summary>
    ''' <param name="dt">Table d'entrée</param>
    ''' <param name="strCondition">Condition à appliquer pour la séléction</param>
    ''' <param name="strSort">Tris à appliquer</param>
    ''' <returns>DataRow[]</returns>
    ''' <remarks></remarks>
    Public Function SelectionTable(ByVal dt As DataTable, ByVal strCondition As String, Optional ByVal strSort As String = "") As DataRow()
        ' Unlike DatatableToDatarow, no match gives a zero-length array, not Nothing.
        Dim drSelection(-1) As DataRow
        ' CurrentRows leaves out deleted rows. strCondition and strSort use DataView expression
        ' syntax.
        Dim DV As New DataView(dt, strCondition, strSort, DataViewRowState.CurrentRows)

        For Each row As DataRowView In DV
            ReDim Preserve drSelection(drSelection.Length)
            drSelection(drSelection.Length - 1) = row.Row
        Next
        Return drSelection
    End Function

    ''' <summary>
    ''' Calculer la distance de levenshtein entre 2 chaines de caractères
    ''' </summary>
    ''' <param name="strChaine1">Chaine de caractère d'entrée</param>
    ''' <param name="strChaine2">Chaine de caractère d'entrée</param>
    ''' <param name="blnCaseSensitive">Le résultat sera sensible à la casse (défaut = False)</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function DistanceDeLevenshtein(ByVal strChaine1 As String, ByVal strChaine2 As String, Optional ByVal blnCaseSensitive As Boolean = False) As Integer
        Dim intCout As Integer
        ' The matrix has one more row and column than the string lengths, because row 0 and column
        ' 0 hold the cost of building each prefix from nothing.
        Dim matriceResolution(strChaine1.Length, strChaine2.Length) As Integer

        If Not blnCaseSensitive Then
            strChaine1 = strChaine1.ToLower
            strChaine2 = strChaine2.ToLower
        End If

        For index1 As Integer = 0 To strChaine1.Length
            matriceResolution(index1, 0) = index1
        Next
        For index2 As Integer = 0 To strChaine2.Length
            matriceResolution(0, index2) = index2
        Next

        For index1 As Integer = 1 To strChaine1.Length
            For index2 As Integer = 1 To strChaine2.Length
                If strChaine1(index1 - 1) = strChaine2(index2 - 1) Then
                    intCout = 0
                Else
                    intCout = 1
                End If
                ' Each cell takes the cheapest of a deletion, an insertion or a substitution. For
                ' example, "chat" and "Chats" give 1 when case is ignored.
                matriceResolution(index1, index2) = Math.Min(Math.Min( _
                  matriceResolution(index1 - 1, index2) + 1, _
                  matriceResolution(index1, index2 - 1) + 1), _
                  matriceResolution(index1 - 1, index2 - 1) + intCout)
            Next
        Next

        Return matriceResolution(strChaine1.Length, strChaine2.Length)
    End Function

    ''' <summary>
    ''' Fonction pour vérifier qu'un fichier est bien un CSV
    ''' </summary>
    ''' <param name="strFileName">Chemin du fichier à vérifier</param>
    ''' <param name="strSeparator">Séparateur du fichier à vérifier (Default: ";")</param>
    ''' <param name="blnEntireFile">Tout le fichier doit avoir la même propriété (Default: False)
    ''' Dans le cas où un fichier de relevés de virements est uploadé sans que le paramétrage ait été fait dans 
    ''' Fichiers & documents / Fichiers / Fichiers de relevés de virements</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileIsCSV(ByVal strFileName As String, Optional ByVal strSeparator As String = ";", Optional ByVal blnEntireFile As Boolean = False) As Boolean
        Try
            Dim intNbSeparator As Integer = -1

            'Lire le fichier et vérifier combien de fois il contient le séparateur
            'Si sur toutes les lignes le nombre de séparateur est le même, 
            'alors le fichier est un CSV
            Using RW As New StreamReader(strFileName)

                While Not RW.EndOfStream
                    Dim strLine As String = RW.ReadLine

                    'Ne prendre que les lignes non vide
                    If strLine.Trim.Length > 0 Then
                        ' The first non-empty line sets the reference count. Every later line
                        ' compared must give the same count.
                        If intNbSeparator = -1 Then intNbSeparator = NombreOccurenceDansChaine(strLine, strSeparator)

                        If intNbSeparator <> NombreOccurenceDansChaine(strLine, strSeparator) Then Return False
                        ' Without blnEntireFile, only the first non-empty line is read. It always
                        ' matches its own count, so any readable file returns True.
                        If blnEntireFile = False Then Exit While
                    End If
                End While

                RW.Close()

            End Using

        Catch ex As Exception
            ' An unreadable or missing file counts as not CSV.
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Fonction pour savoir combien de fois une chaine de caractère Texte est contenu dans une chaine Chaine
    ''' </summary>
    ''' <param name="strChaine">Chaine de caractère 1</param>
    ''' <param name="strTxt">Chaine de caractère 2</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NombreOccurenceDansChaine(ByVal strChaine As String, ByVal strTxt As String) As String
        'On vérifie que la chaine n'est pas nulle, vide ou du type IntPtr.zero
        If strChaine = "" OrElse strTxt = "" Then Return 0

        'Variables
        Dim intNbOccurence As Integer = 1

        'Loop
        Do
            ' The count starts at 1, so the result is the number of pieces rather than the number
            ' of separators. For example, "a;b;c" with ";" gives 3.
            If strChaine.Contains(strTxt) Then 'Si le texte est dans la chaine de caractère 
                'On incrémente le compteur
                intNbOccurence += 1
                'On enlève le texte de la chaine de caractère
                strChaine = strChaine.Substring(strChaine.IndexOf(strTxt) + strTxt.Length)
            Else 'La chaine de caractère ne contient pas le texte.
                ' A string without the text gives 1, while an empty string or empty text gives 0.
                Return intNbOccurence
            End If
        Loop While strChaine.Contains(strTxt)

        'Résultat de la fonction
        Return intNbOccurence
    End Function

    ''' <summary>
    ''' Fonction qui va retourner le type le plus probable d'une chaine de caractère (System.Int32=Integer, System.Decimal=Decimal, 
    ''' System.DateTime=Datetime, System.String=String)
    ''' </summary>
    ''' <param name="strChaine">Chaine de caractère à analyser</param>
    ''' <returns>Chaine de caractère</returns>
    ''' <remarks></remarks>
    Public Function TypeProbableDuString(ByVal strChaine As String) As String
        'Integer
        Try
            ' The checks run from narrowest to widest type, and the first conversion that succeeds
            ' decides. VB conversions use the current culture.
            Dim Res As String = CInt(strChaine)
            Return "System.Int32"
        Catch ex As Exception
        End Try

        'Décimal
        Try
            Dim Res As Decimal = CDec(strChaine)
            Return "System.Decimal"
        Catch ex As Exception
        End Try

        'DateTime
        Try
            Dim Res As Date = CDate(strChaine)
            Return "System.DateTime"
        Catch ex As Exception
        End Try

        'Par défaut on retourne string
        Return "System.String"
    End Function

    ''' <summary>
    ''' Vérifie si un fichier de remise exite.
    ''' Utile si le comportement auto est activé.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GeneralFichiersRemisePresent() As Boolean
        GeneralFichiersRemisePresent = False

        If isLectureRepertoireAuthorisee(gstrCheminRemises) AndAlso Directory.Exists(gstrCheminRemises) Then
            Dim lcmpt_filtrage_fichier_par_paire As New List(Of String)

            Dim IsFiltrageFichierParCompte As Boolean = False
            ' Files are filtered only when profiles are enabled and the active profile restricts
            ' companies and accounts.
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                Dim _ProfilActif As GestionFichierXML.PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
                IsFiltrageFichierParCompte = _ProfilActif.RESTREINDRE_SOCIETES_COMPTES

                If IsFiltrageFichierParCompte Then
                    For Each cmptSoc As GestionFichierXML.SOCIETE_COMPTE In _ProfilActif.LISTE_SOCIETES_COMPTES
                        lcmpt_filtrage_fichier_par_paire.Add(CInt(cmptSoc.SOC_CODE) & "|" & CInt(cmptSoc.DOS_CODE))
                    Next
                End If
            End If

            Dim _ParaValideur As ParapheurValideur.ClassParapheurValideur
            For Each filepath As String In Directory.GetFiles(gstrCheminRemises)
                ' Backup and signature files are never counted as transfer files.
                If Path.GetExtension(filepath).ToUpper <> ".BAK" _
                    AndAlso Path.GetExtension(filepath).ToUpper <> ".SIG" Then

                    ' With filtering, a file counts only if its sender's SOC_CODE and DOS_CODE
                    ' form one of the profile's pairs.
                    _ParaValideur = If(Not IsFiltrageFichierParCompte, Nothing, GetAvailableObjParapheurValideur(filepath))
                    If (Not IsFiltrageFichierParCompte) _
                        OrElse lcmpt_filtrage_fichier_par_paire.Contains(_ParaValideur.Contenu_Fichier.Compte_Emetteur.Soc_Code & "|" & _ParaValideur.Contenu_Fichier.Compte_Emetteur.Dos_Code) Then

                        ' The first matching file is enough, so the rest of the directory is not
                        ' read.
                        Return True

                    End If

                End If
            Next
        Else
            Return False
        End If
    End Function

End Module
