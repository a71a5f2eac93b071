Imports System.Globalization
Imports TurboDLL.AccesModules

Namespace Pivot

    Partial Public Class Pivot

        ''' <summary>The operation codes of the CFONB transfers; the other items are direct debits.</summary>
        Private Shared ReadOnly CodesVirement As String() = {"02", "27", "28", "73", "76", "77", "78"}

        Private Shared Function EstVirement(ByVal transaction As TransactionInformation) As Boolean
            Return Array.IndexOf(CodesVirement, TurboDLL.General.TransformeCStr(transaction.Nature).PadLeft(2, "0"c)) >= 0
        End Function

        Private Shared Function Sql(ByVal strValeur As String) As String
            Return "'" & TurboDLL.General.TransformeCStr(strValeur).Replace("'", "''") & "'"
        End Function

        Private Shared Function SqlMontant(ByVal decMontant As Decimal) As String
            Return decMontant.ToString("0.00##", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' The statements to write each transaction as a forecast entry (ECRITURE, ECR_PREV) of its
        ''' account (the code of its bank details, DOS_CODE): its operation code (its nature, on two
        ''' digits), its due date as date of operation and of value, its label, its reference, its
        ''' amount and currency, its additional information (ECR_COMPL). In the dialect of the
        ''' statement base (SQL Server or Access); the caller runs them in one transaction.
        ''' </summary>
        Public Function ToEcrituresPrevisionelles() As List(Of String)
            Dim lstRequetes As New List(Of String)
            If FichierPivot Is Nothing Then Return lstRequetes
            Dim blnSql As Boolean = TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso
                                    TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(ListeModule.ModuleReleve.BDD))
            For Each remise As Remise In FichierPivot.ListOfRemise
                For Each transaction As TransactionInformation In remise.ListOfTransaction
                    Dim strDosCode As String = TurboDLL.General.TransformeCStr(transaction.DomiciliationBancaireDestinataire.CodeDomiciliation)
                    If strDosCode = "" Then
                        AddEntreeRapport("Ecriture prévisionnelle '" & transaction.Libelle & "' ignorée : aucun compte")
                        Continue For
                    End If
                    Dim dtEcheance As Date = If(transaction.DateEcheance = Nothing, Today, transaction.DateEcheance)
                    Dim strDate As String = If(blnSql, TurboDLL.General.SQLFormaterDate(dtEcheance), TurboDLL.General.FormaterDate(dtEcheance, False))
                    Dim strComplement As String = String.Join(" ", transaction.LstInformationComplementaire.ToArray()).Trim()
                    lstRequetes.Add("INSERT INTO ECRITURE (DOS_CODE, ECR_CODEOPE, ECR_PREV, ECR_DATEOPE, ECR_DATEVAL, ECR_LIBELLE, ECR_REF, ECR_MONTANT_TRANSMIS, ECR_DEVISE_TRANSMISE, ECR_COMPL) VALUES (" &
                                    CLng(strDosCode).ToString(CultureInfo.InvariantCulture) & ", " &
                                    Sql(TurboDLL.General.TransformeCStr(transaction.Nature).PadLeft(2, "0"c)) & ", " &
                                    If(blnSql, "1", "True") & ", " & strDate & ", " & strDate & ", " &
                                    Sql(TurboDLL.General.CutString(transaction.Libelle, 255)) & ", " &
                                    Sql(TurboDLL.General.CutString(transaction.Reference, 16)) & ", " &
                                    SqlMontant(transaction.Montant) & ", " &
                                    Sql(transaction.DomiciliationBancaireDestinataire.Devise) & ", " &
                                    Sql(TurboDLL.General.CutString(strComplement, 255)) & ")")
                Next
            Next
            Return lstRequetes
        End Function

        ''' <summary>
        ''' The company (SOC_CODE) of the account of a batch (its bank details), Nothing when the
        ''' account isn't one of the suite's.
        ''' </summary>
        Private Shared Function SocieteDuCompte(ByVal remise As Remise) As String
            Dim strDosCode As String = TurboDLL.General.GetDosCodeFromRibIban(remise.DomiciliationBancaireEmetteur.BBAN)
            If strDosCode Is Nothing Then
                AddEntreeRapport("Compte " & remise.DomiciliationBancaireEmetteur.BBAN & " inconnu : ses opérations sont ignorées")
                Return Nothing
            End If
            Return TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & CLng(strDosCode), ""), True)
        End Function

        ''' <summary>
        ''' Each direct debit sent back unpaid is presented again: it becomes a waiting direct debit
        ''' (PRELEVEMENT, no date of execution yet) of the company of its account, to its debtor (the
        ''' recipient of the same code, created with his bank details when the company hasn't him),
        ''' with its amount, label and reference.
        ''' </summary>
        Public Sub ToPrelevementEnAttente()
            RemettreEnAttente(False)
        End Sub

        ''' <summary>
        ''' Each transfer sent back is issued again: it becomes a waiting transfer (VIREMENT, no date
        ''' of execution yet) of the company of its account, to its beneficiary (the one of the same
        ''' code, created with his bank details when the company hasn't him).
        ''' </summary>
        Public Sub ToVirementEnAttente()
            RemettreEnAttente(True)
        End Sub

        Private Sub RemettreEnAttente(ByVal blnVirements As Boolean)
            If FichierPivot Is Nothing Then Exit Sub
            Dim bdd As TurboDLL.BaseDeDonnees.ListeBDD = If(blnVirements, ListeModule.ModuleVirement.BDD, ListeModule.ModulePrelevement.BDD)
            Dim intCrees As Integer = 0
            For Each remise As Remise In FichierPivot.ListOfRemise
                Dim lstOperations As List(Of TransactionInformation) = remise.ListOfTransaction.FindAll(Function(t) EstVirement(t) = blnVirements)
                If lstOperations.Count = 0 Then Continue For
                Dim strSocCode As String = SocieteDuCompte(remise)
                If strSocCode Is Nothing Then Continue For
                For Each transaction As TransactionInformation In lstOperations
                    Try
                        Dim strCode As String = TurboDLL.General.CutString(transaction.Destinataire.Nom, 20)
                        Dim strAgence As String = ""
                        Dim strId As String = If(blnVirements, transaction.CreationBeneficiaireVirement(strSocCode), transaction.CreationDestinatairePrelevement(strSocCode))
                        If strId = "ALREADY_EXIST" Then
                            strId = If(blnVirements,
                                TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(bdd, "BENEFICIAIRE, SOCIETE_BENEFICIAIRE", "BENEFICIAIRE.ID_BENEF",
                                    "BENEFICIAIRE.BENEF_CODE = " & Sql(strCode) & " AND BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF AND SOCIETE_BENEFICIAIRE.SOC_CODE = " & strSocCode, "")),
                                TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(bdd, "DESTINATAIRE, SOCIETE_DESTINATAIRE", "DESTINATAIRE.ID_DEST",
                                    "DESTINATAIRE.DEST_CODE = " & Sql(strCode) & " AND DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE = " & strSocCode, "")))
                        End If
                        Dim strBban As String = transaction.DomiciliationBancaireDestinataire.BBAN
                        Dim strCB As String = TurboDLL.General.GetCodeBanqueFromRIB(strBban)
                        Dim strCG As String = TurboDLL.General.GetCodeGuichetFromRIB(strBban)
                        Dim strCompte As String = TurboDLL.General.GetNumeroDeCompteFromRIB(strBban)
                        Dim strCle As String = TurboDLL.General.GetClefRibFromRIB(strBban)
                        ' The bank details already known to him, else new ones.
                        Dim strPrefixe As String = If(blnVirements, "DOB", "DOD")
                        Dim strDomiciliation As String = TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(bdd,
                            If(blnVirements, "DOMICILIATION_BENEFICIAIRE", "DOMICILIATION_DESTINATAIRE"), strPrefixe & "_CODE",
                            If(blnVirements, "ID_BENEF = ", "ID_DEST = ") & CLng(strId) & " AND " & strPrefixe & "_CB = " & Sql(strCB) & " AND " & strPrefixe & "_CG = " & Sql(strCG) & " AND " & strPrefixe & "_COMPTE = " & Sql(strCompte), ""), True)
                        If strDomiciliation = "" Then
                            strDomiciliation = If(blnVirements, transaction.CreationDomiciliationBeneficiaireVirement(strId, strAgence), transaction.CreationDomiciliationDestinatairePrelevement(strId, strAgence))
                        Else
                            strAgence = TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(bdd, If(blnVirements, "DOMICILIATION_BENEFICIAIRE", "DOMICILIATION_DESTINATAIRE"),
                                                                                                           strPrefixe & "_AGENCE", strPrefixe & "_CODE = " & CLng(strDomiciliation), ""))
                        End If
                        Dim strRequete As String
                        If blnVirements Then
                            strRequete = "INSERT INTO VIREMENT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_REF, VIR_EXECUTION, VIR_RS, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_REPERE, VIR_AGENCE) VALUES ("
                        Else
                            strRequete = "INSERT INTO PRELEVEMENT (SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, PRE_MONTANT, PRE_MONNAIE, PRE_LIBELLE, PRE_REF, PRE_EXECUTION, PRE_RS, PRE_CB, PRE_CG, PRE_COMPTE, PRE_CLERIB, PRE_REPERE, PRE_AGENCE) VALUES ("
                        End If
                        strRequete &= CLng(strSocCode) & ", " & CLng(strDomiciliation) & ", " & Sql(strCode) & ", " & CLng(strId) & ", " & SqlMontant(transaction.Montant) & ", 'E', " &
                                      Sql(transaction.Libelle) & ", " & Sql(transaction.Reference) & ", NULL, " & Sql(TurboDLL.General.CutString(transaction.Destinataire.Nom, 24)) & ", " &
                                      Sql(strCB) & ", " & Sql(strCG) & ", " & Sql(strCompte) & ", " & Sql(strCle) & ", '', " & Sql(strAgence) & ")"
                        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, bdd) > 0 Then
                            intCrees += 1
                            AddEntreeRapport(If(blnVirements, "Virement", "Prélèvement") & " en attente créé : " & transaction.Destinataire.Nom & " " & transaction.Montant.ToString("0.00", CultureInfo.CurrentCulture) & " EUR" &
                                             If(transaction.Motif = "", "", " (motif du rejet " & transaction.Motif & ")"))
                        Else
                            AddEntreeRapport(If(blnVirements, "Virement", "Prélèvement") & " de " & transaction.Destinataire.Nom & " non créé")
                        End If
                    Catch ex As Exception
                        AddEntreeRapport("Erreur pour " & transaction.Destinataire.Nom & " : " & ex.Message)
                    End Try
                Next
            Next
            AddEntreeRapport(intCrees & If(blnVirements, " virement(s)", " prélèvement(s)") & " remis en attente")
        End Sub

    End Class

End Namespace
