' Builds SEPA mandate references from a list of rules, and creates an issuer bank account, with
' its company and issuer numbers, when a remittance names an account that does not exist.
' GetReferenceMandat joins fixed text, slices of the 06 and 07 record lines, and date or counter
' pieces, then passes the result through ValidationChaineSepa. CreationCompteEmetteur finds or
' inserts the company and picks a free domiciliation code. It then inserts the domiciliation and
' two NO_EMETTEUR rows keyed by the last inserted id, logging each step on the remittance.
' FindMandatUtilise compares against the shared gstrReferenceCourante, so that field must be set
' before the predicate is used.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports TurboDLL
Imports TurboDLL.DebitDirect
Imports TurboDLL.Paiement
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Partial Public Class Pivot
    Implements IDisposable

    ''' <summary>
    ''' Genere une reference de mandat automatique suivant la regle donnee
    ''' </summary>
    Function GetReferenceMandat(ByVal dtCreation As Date, ByVal dtSignature As Date, ByVal strLigneRemise06 As String, ByVal strLigneRemise07 As String, ByVal intIncrementACreation As Integer) As String
        Dim strReturn As String = ""
        Dim strTmp As String

        ' Rules from gRefMandatManuelle are applied in list order, and each appends one piece to
        ' the reference.
        For Each regle As RegleCreation In gRefMandatManuelle.ReglesCreation
            If regle.TexteFixe IsNot Nothing Then
                ' A fixed text of "#" is written as a single space.
                strReturn += If(regle.TexteFixe = "#", " ", regle.TexteFixe)
            Else
                ' A DebutSelection of -1 means the rule takes a predefined value instead of a
                ' slice of a record line.
                If regle.DebutSelection <> -1 Then
                    If regle.CodeEnregistrement = 6 Then
                        ' Positions are 1-based and inclusive: DebutSelection 5 and FinSelection
                        ' 12 give Substring(4, 8), columns 5 to 12. The line must be long enough
                        ' or Substring throws.
                        strTmp = strLigneRemise06.Substring(regle.DebutSelection - 1, regle.FinSelection - regle.DebutSelection + 1)
                        ' Only rules without a fixed size trim the slice.
                        strReturn += If(regle.TailleFixe = False, strTmp.Trim, strTmp)
                    Else
                        strTmp = If(strLigneRemise07 <> Nothing AndAlso strLigneRemise07.Length <> 0, strLigneRemise07.Substring(regle.DebutSelection - 1, regle.FinSelection - regle.DebutSelection + 1), ComblerString("", True, " ", regle.FinSelection - regle.DebutSelection + 1))
                        strReturn += If(regle.TailleFixe = False, strTmp.Trim, strTmp)
                    End If
                Else
                    Select Case regle.SelectionPred
                        Case RegleCreation.SelectionPredefinie.AnneeCourante2
                            strReturn += dtCreation.ToString("yy")
                        Case RegleCreation.SelectionPredefinie.AnneeCourante4
                            strReturn += dtCreation.ToString("yyyy")
                        Case RegleCreation.SelectionPredefinie.AMJ
                            strReturn += dtCreation.ToString("MM-dd-yyyy")
                        Case RegleCreation.SelectionPredefinie.JMA
                            strReturn += dtCreation.ToString("dd-MM-yyyy")
                        Case RegleCreation.SelectionPredefinie.JourDeAnnee
                            ' The day of the year is left-padded to three digits, so day 45
                            ' becomes "045".
                            strReturn += ComblerString(dtCreation.DayOfYear, True, "0", 3)
                        Case RegleCreation.SelectionPredefinie.JourDuMois
                            strReturn += ComblerString(dtCreation.Day, True, "0", 2)
                        Case RegleCreation.SelectionPredefinie.MoisCourant
                            strReturn += ComblerString(dtCreation.Month, True, "0", 2)
                        Case RegleCreation.SelectionPredefinie.IncrementationEnregistrement
                            ' The counter is left-padded to six digits, so 42 becomes "000042".
                            strReturn += ComblerString(intIncrementACreation, True, "0", 6)
                    End Select
                End If
            End If
        Next

        strReturn = ValidationChaineSepa(strReturn)

        Return strReturn
    End Function

    ''' <summary>
    ''' Verifie si le mandat utilise est bien celui ayant la meme reference que la courante
    ''' </summary>
    Function FindMandatUtilise(ByVal mu As MandatUtilise) As Boolean
        ' Relies on gstrReferenceCourante being set before this is passed as a search predicate.
        FindMandatUtilise = (mu.ReferenceMandat = gstrReferenceCourante)
    End Function

    ''' <summary>
    ''' Creation du compte emetteur ainsi que de sa domiciliation
    ''' </summary>
    Function CreationCompteEmetteur(ByVal strNNE As String, ByVal strNomEmetteur As String, ByVal strBBANEmetteur As String, ByRef remiseT As Remise) As Boolean
        Dim strAgence As String
        Dim strCodeDomi As String = Nothing
        Dim strIcs As String
        Dim strBanque As String
        Dim strBic As String
        Dim strAdressesBanque As String
        Dim enrgAdr As DataRow
        Dim strIban As String
        Dim strBbanIban As String
        Dim strLibelle As String
        Dim strSiege As String
        Dim strNumCompte As String

        remiseT.Messages.Add("Le compte '" & strBBANEmetteur & "' n'existe pas. Création du compte.")
        strNomEmetteur = strNomEmetteur.Trim
        ' Looks up the company code by its exact trimmed name, with quotes doubled. A result of
        ' Nothing means no match and leads to creation below.
        strCodeDomi = RecupererDonneeChamp(ListeBDDMemoire.SE_SOC, "SOCIETE", "SOC_CODE", "SOC_NOM = '" & Replace(strNomEmetteur, "'", "''") & "'", "", Nothing)
        strBic = Nothing
        ' strBic is filled by the agency lookup and tested only after the naming loop.
        strAgence = GetAgenceFromCodeBanqueCodeGuichet(GetCodeBanqueFromRIB(strBBANEmetteur), GetCodeGuichetFromRIB(strBBANEmetteur), strBic)
        ' The label keeps 24 characters and the code keeps 20, both cut from the same agency name.
        strLibelle = CutString(strAgence, 24)
        strAgence = CutString(strAgence, 20)
        Dim cont As Boolean = False
        Dim tmpAgence As String = strAgence
        Dim decompteur As Integer = 0
        ' Repeats until no domiciliation uses the candidate code. Each clash appends a three-digit
        ' counter to the base, which is cut to 17 characters when base plus suffix would exceed
        ' 20. A taken 20-character "ABCDEFGHIJKLMNOPQRST" becomes "ABCDEFGHIJKLMNOPQ001", then
        ' "ABCDEFGHIJKLMNOPQ002".
        Do
            If Not IsEmpty(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_CODE", New Object() {tmpAgence}, New String() {"DOS_INTITULE"}), True) Then
                decompteur += 1
                Dim numPourNom As String = decompteur
                tmpAgence = strAgence
                If tmpAgence.Length + 3 > 20 Then
                    strAgence = CutString(strAgence, 17)
                End If
                tmpAgence = strAgence & ComblerString(numPourNom, True, "0", 3)
                cont = True
            Else
                cont = False
            End If
        Loop While (cont = True)
        strAgence = tmpAgence
        ' Returns False before any insert, so a missing BIC leaves the database unchanged.
        If IsEmpty(strBic, True) Then
            remiseT.Messages.Add("Impossible de déterminer un BIC depuis la domiciliation de l'emetteur.")
            Return False
        End If
        If strCodeDomi Is Nothing Then
            remiseT.Messages.Add("La société '" & strNomEmetteur & "' n'existe pas. Création.")
            ' The new company gets fixed address values, and its generated id becomes the code
            ' used for the domiciliation.
            ExecuterRequete("INSERT INTO SOCIETE (SOC_NOM, SOC_AD1, SOC_CP, SOC_VILLE, SOC_SIRET, SOC_CODEPAYS, ID_COFACE) VALUES ('" & Replace(strNomEmetteur, "'", "''") & "','MAIRIE','00000','VILLE EXEMPLE','000000','FR',0)", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
            strCodeDomi = RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSociete.BDD(), -1, Nothing, Nothing)
        Else
            remiseT.Messages.Add("Le compte '" & strAgence & "' sera ajouté à la société '" & strNomEmetteur & "'.")
        End If
        ' gstrICSparDefaut wins when it is set; otherwise the ICS is derived from the NNE.
        strIcs = If(IsEmpty(gstrICSparDefaut, True), NumeroNationalEmetteurToICS(strNNE), gstrICSparDefaut)
        strBanque = GetBanqueFromCodeBanque(GetCodeBanqueFromRIB(strBBANEmetteur), strBic)

        ' BIC and country are compared in their stored encrypted form, so both are encrypted
        ' before quoting and the address fields are decrypted after.
        enrgAdr = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(Crypter(strBic), "'", "''") & "' AND BQE_CODEPAYS = '" & Replace(Crypter("FR"), "'", "''") & "' ORDER BY BQE_BIC;", ListeBDD.BPBQUEINT, Nothing, True, -1, Nothing, Nothing)
        strAdressesBanque = Nothing
        If enrgAdr IsNot Nothing Then
            strAdressesBanque = DeCrypter(enrgAdr.Item("BQE_AD1")) & " " & DeCrypter(enrgAdr.Item("BQE_AD2")) & " " & DeCrypter(enrgAdr.Item("BQE_AD3"))
        Else
            strAdressesBanque = "SIEGE VIDE"
        End If

        ' The check digits are computed from "FR00" plus the BBAN and placed between "FR" and the
        ' BBAN to form the IBAN.
        strBbanIban = GeneralControlerIban("FR00" & strBBANEmetteur)
        strIban = "FR" & strBbanIban & strBBANEmetteur

        ' Spaces become underscores, and the result is cut to 45 characters.
        strSiege = (strAgence & " " & strBanque).Replace(" ", "_")
        strSiege = CutString(strSiege, 45)

        strAdressesBanque = CutString(strAdressesBanque, 40)
        strBanque = CutString(strBanque, 40)
        ' Bank code, branch code, account number and RIB key are all split from the same BBAN. The
        ' currency is set to EUR with two decimals.
        ExecuterRequete(String.Format("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE,DOS_BANQUE,DOS_BIC,DOS_CODEPAYS,DOS_INTITULE,DOS_AGENCE,DOS_SIEGE,DOS_DEVISE,DOS_NBDECIMALE,DOS_CB,DOS_CG,DOS_COMPTE,DOS_CLERIB,DOS_IBAN,DOS_TYPE,DOS_GEN_SOLDE,DOS_SOLDE_INI,DOS_ACC,DOS_NOMFIC,DOS_SUPPRIMER,DOS_FRAIS_NBDECIMALE,DOS_STRUCT_REMISE,DOS_MONTANT_DECOUVERT)VALUES ({0},'{1}','{2}','FR','{3}','{4}','{5}','EUR',2,'{6}','{7}','{8}','{9}','{10}',1,-1,0,0,'{11}',0,2,11001,0)", strCodeDomi, Replace(strBanque, "'", "''"), Replace(strBic, "'", "''"), Replace(strAgence, "'", "''"), Replace(strLibelle, "'", "''"), Replace(strAdressesBanque, "'", "''"), Replace(GetCodeBanqueFromRIB(strBBANEmetteur), "'", "''"), Replace(GetCodeGuichetFromRIB(strBBANEmetteur), "'", "''"), Replace(GetNumeroDeCompteFromRIB(strBBANEmetteur), "'", "''"), Replace(GetClefRibFromRIB(strBBANEmetteur), "'", "''"), Replace(strIban, "'", "''"), Replace(strSiege, "'", "''")), AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
        ' The id of the new domiciliation links both issuer number rows below.
        strNumCompte = RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSociete.BDD(), -1, Nothing, Nothing)
        remiseT.Messages.Add("Ajout de l'ICS '" & strIcs & "' " & If(IsEmpty(gstrICSparDefaut, True), "", "(spécifié dans ligne de commande) ") & "au compte.")
        ' One row holds the ICS under SDD, and the next holds the NNE under GTAW.
        ExecuterRequete(String.Format("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES ({0},'{1}','{2}')", strNumCompte, "SDD", Replace(strIcs, "'", "''")), AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
        remiseT.Messages.Add("Ajout du NNE '" & strNNE & "' au compte.")
        ExecuterRequete(String.Format("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES ({0},'{1}','{2}')", strNumCompte, "GTAW", Replace(strNNE, "'", "''")), AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)

        ' The outcomes of the inserts are not checked, so True means every statement was issued.
        Return True
    End Function

End Class
