Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General

Partial Public Class Pivot
    Implements IDisposable


#Region "SDD : Direct Débit"

    ''' <summary>
    ''' Cette action est réalisée en début de façonnage dans le cas où un fichier XML pivot de DD est déjà existant, 
    ''' afin de concaténer au nouveau fichier les transactions existantes.
    ''' </summary>
    Public Sub ConcatenationSDD(ByRef sddNewDoc As SDD.Document, ByVal strExistingFilePath As String)

        ' A failure to read or deserialize the existing file is only logged, and the header totals
        ' below are still recomputed from the new document alone.
        Try
            Dim sddExistingDoc As New SDD.Document()

            ' Création d'un flux de lecture
            Using myReader As New IO.StreamReader(strExistingFilePath)

                ' Désérialisation du flux de lecture XML dans l'objet de données
                ' Création image objet
                Dim myXMLSerializer As New Xml.Serialization.XmlSerializer(sddExistingDoc.GetType)
                ' Désérialisation
                sddExistingDoc = CType(myXMLSerializer.Deserialize(myReader), SDD.Document)


            End Using

            ' Ajout du contenu dans le nouveau document
            For Each pmtinf As SDD.PaymentInstructionInformation4 In sddExistingDoc.CstmrDrctDbtInitn.PmtInfCollection

                'dans le cas de la concaténation de la fusion de remises en un seul fichier pivot de sortie,
                'il faut joindre chaque itération, c'est à dire à chaque fois tous les fichiers pivot déjà concaténés avec le ou les fichier pivot de la remise en cours.
                sddNewDoc.CstmrDrctDbtInitn.PmtInfCollection.Add(pmtinf)

            Next

        Catch ex As Exception
            AddEntreeRapportPivot("Problème lors de la concaténation avec le fichier existant : " & If(gblnDebug, ex.ToString(), ex.Message))
        End Try

        'Maj des données "entête" du bloc GroupHeader
        Dim intSddNewDocNbOfTxs As Integer = 0
        Dim dblSddNewDocCtrlSum As Decimal = 0

        ' Totals are recomputed over the whole merged collection, so they must come after the
        ' concatenation. Old and new blocks both count.
        For Each pmtinf As SDD.PaymentInstructionInformation4 In sddNewDoc.CstmrDrctDbtInitn.PmtInfCollection
            dblSddNewDocCtrlSum += pmtinf.CtrlSum
            ' NbOfTxs is held as text, so it is converted before summing. For example, blocks with
            ' "3" and "5" give 8.
            intSddNewDocNbOfTxs = CInt(intSddNewDocNbOfTxs + CDbl(pmtinf.NbOfTxs))
        Next

        sddNewDoc.CstmrDrctDbtInitn.GrpHdr.CtrlSum = dblSddNewDocCtrlSum
        sddNewDoc.CstmrDrctDbtInitn.GrpHdr.NbOfTxs = CStr(intSddNewDocNbOfTxs)

    End Sub

    ''' <summary>
    ''' Computes the two ISO 13616 mod-97 check digits for an IBAN-like string whose positions 3-4
    ''' are "00". Returns "22" unchanged when the computation throws, for example on input shorter
    ''' than four characters.
    ''' </summary>
    Public Function GeneralControlerIban(ByVal pValeur As String) As String
        Dim i As Integer
        Dim valeurCalcul As String
        Dim calcul As Integer = 0
        Dim longueur_compte As Integer
        Dim pSuiteCaractere As String
        Dim RetourValeur As String = "22"

        longueur_compte = Len(Trim(pValeur))
        Dim pValeur_Calcul As String

        Try
            'Controler les caractères spéciaux
            pValeur_Calcul = pValeur.Substring(4, (pValeur.Length - 4)) & pValeur.Substring(0, 4)
            valeurCalcul = ""
            For i = 1 To longueur_compte
                pSuiteCaractere = Mid(pValeur_Calcul, i, 1)

                If IsNumeric(pSuiteCaractere) = False Then
                    ' Letters become two-digit numbers (A=10 … Z=35), so "FR00" ends the string as
                    ' "152700".
                    valeurCalcul = valeurCalcul & (Asc(pSuiteCaractere) - 55).ToString
                Else
                    valeurCalcul = valeurCalcul & pSuiteCaractere
                End If
            Next

            ' The remainder is taken nine digits at a time so each chunk fits in an Integer:
            ' 999,999,999 is below 2,147,483,647. The remainder is at most two digits and is put
            ' back in front of the rest.
            While valeurCalcul.Length > 9
                calcul = CType(valeurCalcul.Substring(0, 9), Integer) Mod 97
                valeurCalcul = calcul & valeurCalcul.Substring(9)
            End While

            calcul = CType(valeurCalcul.Substring(0), Integer) Mod 97
            ' With "00" as placeholder digits, 98 minus the remainder gives the check digits,
            ' padded to two characters. For example, a remainder of 95 gives "03".
            RetourValeur = Format(98 - calcul, "00")

        Catch ex As Exception
            'La valeur IBAN fournie n'est pas numérique.
        End Try

        Return RetourValeur
    End Function

    ''' <summary>
    ''' Extraction de l'Identifiant de Création Sepa attaché à un Compte Bancaire
    ''' </summary>
    ''' <param name="rm">Remise</param>
    ''' <param name="strNNE">NNE trouvé dans la base</param>
    ''' <returns>Si trouvé : retourne l'ICS sinon renvoie 'Nothing'</returns>
    Public Function GetICS(ByRef rm As Remise, ByRef strNNE As String) As String

        Dim strBBAN As String = rm.DomiciliationBancaireEmetteur.BBAN

        Dim intDOS_CODE As Integer
        Dim strDOS_CODE As String

        ' Récupération du code dossier
        strDOS_CODE = GetDosCodeFromRIBMemoire(strBBAN)

        ' If no dossier code is found from the BBAN, the lookup is retried with a French IBAN
        ' rebuilt from the same BBAN and its computed check digits.
        If strDOS_CODE Is Nothing Then
            strDOS_CODE = GetDosCodeFromRibIbanMemoire("FR" & GeneralControlerIban("FR00" & strBBAN) & strBBAN, "")
        End If


        If Not strDOS_CODE Is Nothing Then

            ' The dossier code must convert to an Integer. This conversion is not inside a Try.
            intDOS_CODE = CInt(strDOS_CODE)

            ' Récupération de l'ICS'
            Dim strICS As String = CStr(TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, _
                                                                    "DOS_EMETTEUR", _
                                                                    New Object() _
                                                                    {intDOS_CODE, _
                                                                     "SDD"}, _
                                                        New String() _
                                                        {"DOS_CODE", _
                                                         "APPL_CODE"}), True, True))

            ' Returns Nothing without touching strNNE when no ICS exists. strNNE is only assigned
            ' when an ICS is found.
            If strICS Is Nothing Then
                remiseCourante.Messages.Add("L'ICS n'est pas défini pour ce compte.")
                Return Nothing
            End If

            ' The same table is read with the same dossier code, but with application code "GTAW"
            ' instead of "SDD".
            strNNE = CStr(TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, _
                                                                    "DOS_EMETTEUR", _
                                                                    New Object() _
                                                                    {intDOS_CODE, _
                                                                     "GTAW"}, _
                                                        New String() _
                                                        {"DOS_CODE", _
                                                         "APPL_CODE"}), True, True))
            Return strICS


        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Récupère les informations afférentes à un amendement pour un mandat SDD
    ''' SEPA Remat'
    ''' </summary>
    Public Sub GetInfosAmendement(ByRef drvMandat As DataRowView, ByRef blnOLD_UPDATE_CREDITOR_ICS As Boolean, ByRef strOLD_CREDITOR_ICS As String, ByRef blnOLD_UPDATE_CREDITOR_NAME As Boolean, ByRef strOLD_CREDITOR_NAME As String, ByRef blnOLD_UPDATE_DEST_IBAN As Boolean, ByRef strOLD_DEST_IBAN As String, ByRef blnOLD_UPDATE_DEST_BIC As Boolean)
        Try

            ' Each output is left unchanged when its column is DBNull, so the caller's initial
            ' values act as defaults.
            If Not IsDBNull(drvMandat("OLD_UPDATE_CREDITOR_ICS")) Then
                blnOLD_UPDATE_CREDITOR_ICS = CBool(drvMandat("OLD_UPDATE_CREDITOR_ICS"))
            End If

            If Not IsDBNull(drvMandat("OLD_CREDITOR_ICS")) Then
                strOLD_CREDITOR_ICS = CStr(drvMandat("OLD_CREDITOR_ICS"))
            End If

            If Not IsDBNull(drvMandat("OLD_UPDATE_CREDITOR_NAME")) Then
                blnOLD_UPDATE_CREDITOR_NAME = CBool(drvMandat("OLD_UPDATE_CREDITOR_NAME"))
            End If
            If Not IsDBNull(drvMandat("OLD_CREDITOR_NAME")) Then
                strOLD_CREDITOR_NAME = CStr(drvMandat("OLD_CREDITOR_NAME"))
            End If


            If Not IsDBNull(drvMandat("OLD_UPDATE_DEST_IBAN")) Then
                blnOLD_UPDATE_DEST_IBAN = CBool(drvMandat("OLD_UPDATE_DEST_IBAN"))
            End If
            If Not IsDBNull(drvMandat("OLD_DEST_IBAN")) Then
                strOLD_DEST_IBAN = CStr(drvMandat("OLD_DEST_IBAN"))
            End If

            If Not IsDBNull(drvMandat("OLD_UPDATE_DEST_BIC")) Then
                blnOLD_UPDATE_DEST_BIC = CBool(drvMandat("OLD_UPDATE_DEST_BIC"))
            End If

        Catch ex As Exception
            ' If any read or conversion fails, the outputs assigned before the failure keep their
            ' new values and the rest stay as passed in.
            transactionCourante.Messages.Add("Erreur lors de la récupération récupération des informations d'amendements : " & ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Récupère les informations afférentes à un amendement pour un mandat SDD
    ''' </summary>
    Public Sub GetInfosAmendement(ByRef drMandat As DataRow, ByRef blnOLD_UPDATE_CREDITOR_ICS As Boolean, ByRef strOLD_CREDITOR_ICS As String, ByRef blnOLD_UPDATE_CREDITOR_NAME As Boolean, ByRef strOLD_CREDITOR_NAME As String, ByRef blnOLD_UPDATE_DEST_IBAN As Boolean, ByRef strOLD_DEST_IBAN As String, ByRef blnOLD_UPDATE_DEST_BIC As Boolean)
        ' Same logic as the DataRowView overload. Changes must be made to both.
        Try

            If Not IsDBNull(drMandat("OLD_UPDATE_CREDITOR_ICS")) Then
                blnOLD_UPDATE_CREDITOR_ICS = CBool(drMandat("OLD_UPDATE_CREDITOR_ICS"))
            End If

            If Not IsDBNull(drMandat("OLD_CREDITOR_ICS")) Then
                strOLD_CREDITOR_ICS = CStr(drMandat("OLD_CREDITOR_ICS"))
            End If

            If Not IsDBNull(drMandat("OLD_UPDATE_CREDITOR_NAME")) Then
                blnOLD_UPDATE_CREDITOR_NAME = CBool(drMandat("OLD_UPDATE_CREDITOR_NAME"))
            End If
            If Not IsDBNull(drMandat("OLD_CREDITOR_NAME")) Then
                strOLD_CREDITOR_NAME = CStr(drMandat("OLD_CREDITOR_NAME"))
            End If


            If Not IsDBNull(drMandat("OLD_UPDATE_DEST_IBAN")) Then
                blnOLD_UPDATE_DEST_IBAN = CBool(drMandat("OLD_UPDATE_DEST_IBAN"))
            End If
            If Not IsDBNull(drMandat("OLD_DEST_IBAN")) Then
                strOLD_DEST_IBAN = CStr(drMandat("OLD_DEST_IBAN"))
            End If

            If Not IsDBNull(drMandat("OLD_UPDATE_DEST_BIC")) Then
                blnOLD_UPDATE_DEST_BIC = CBool(drMandat("OLD_UPDATE_DEST_BIC"))
            End If

        Catch ex As Exception
            transactionCourante.Messages.Add("Erreur lors de la récupération récupération des informations d'amendements : " & ex.ToString)
            Exit Sub
        End Try

    End Sub
#End Region

End Class
