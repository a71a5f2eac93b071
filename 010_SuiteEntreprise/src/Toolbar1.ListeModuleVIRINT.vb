#Region " Imports "

Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32

Imports SuiteEntreprise.General

#End Region

Partial Module Toolbar1

#Region " Evènements Liés à la barrre d'outils "

#Region " Fonction "

    ''' <summary>
    ''' Modification d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarModifierListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(ByVal blnModif As Boolean) As Boolean

        ' Vérrouiller le virement international 
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, General.gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_VIRINT)

        ' Vérrouillage OK
        If blnModif = True Then

            ' Locks are taken in order: transfer, then beneficiary, then bank. The message shows
            ' which one failed: 8718 for the transfer, 8717 for the beneficiary, 8715 for the
            ' bank. A lock obtained before a later failure is still held when the function
            ' returns.
            Dim strSQL As String
            Dim lntData As DataTable

            ' Construction de la chaîne de requête SQL
            strSQL = "SELECT ID_BENEF, ID_BANQUE from VIREMENT WHERE VIREMENT.VIR_NUM = " & CStr(gintIdElementSelectionne) & ";"

            ' Exécution de la requête
            lntData = New DataTable
            lntData = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD())
            ' Gestion des éventuelles erreurs
            If lntData Is Nothing Then

                Alerte1.AlerteAfficherMessage(8104)
                ' The transfer lock is already held at this point, so True is returned although no
                ' form was opened.
                Return blnModif

            ElseIf lntData.Rows.Count = 0 Then

                Alerte1.AlerteAfficherMessage(8104)
                ' Same as above: True with the transfer lock held and no form shown.
                Return blnModif

            End If

            ' Only the first returned row is read.
            Dim lngIDBenef As Integer = lntData.Rows(0)("ID_BENEF")

            ' Vérrouillage du bénéficiaire étranger
            blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, lngIDBenef, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

            If blnModif = True Then

                ' Vérrouillage OK.
                If lntData.Rows(0)("ID_BANQUE") Is System.DBNull.Value OrElse CInt(lntData.Rows(0)("ID_BANQUE")) <= 0 Then

                    ' Vérrouillage sans objet.
                    blnModif = True

                Else

                    Dim lngIDBanque As Integer = lntData.Rows(0)("ID_BANQUE")

                    ' Vérrouillage de la banque étrangère si l'élément créé est un compte personnel
                    blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, lngIDBanque, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 0)

                End If

                ' Vérrouillage OK.
                If blnModif = True Then

                    ' True opens the transfer form in edit mode on the selected element. The
                    ' creation path passes False.
                    Dim fVirementInternational As New FormVirementInternational(True)
                    fVirementInternational.ShowDialog()

                Else

                    ' Vérrouillage impossible.
                    Alerte1.AlerteAfficherMessage(8715)

                End If

            Else

                ' Vérrouillage impossible.
                Alerte1.AlerteAfficherMessage(8717)

            End If ' blnModif = OK

        Else

            ' Vérrouillage impossible.
            Alerte1.AlerteAfficherMessage(8718)

        End If ' blnModif = OK

        Return blnModif

    End Function

    ''' <summary>
    ''' Modification d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarModifierListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(ByVal blnModif As Boolean) As Boolean

        ' Vérrouiller le bénéficiaire étranger.
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

        ' Vérrouillage réussi
        If blnModif = True Then


            ' 8717 is the same code as a failed beneficiary lock in the pending transfer flow.
            ' 8716 reports the bank lock in the beneficiary flows.
            Dim strSQL As String
            Dim lntData As DataTable

            ' Constructin de la requête SQL
            strSQL = "SELECT DOB_CODE, ID_BANQUE from DOMICILIATION_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF =" & CStr(gintIdElementSelectionne) & ";"

            ' Exécution de la requête
            lntData = New DataTable
            lntData = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD())
            ' Gestion des éventuelles erreurs
            If lntData Is Nothing Then

                Alerte1.AlerteAfficherMessage(8104)
                ' The beneficiary lock is already held, so True is returned with no form shown.
                Return blnModif

            End If

            ' Un seul compte de domicilation
            If lntData.Rows.Count = 1 Then

                ' Reached only with exactly one account. The bank of that account is locked and
                ' its ID is handed to the form.
                Dim lngIDBanque As Integer = lntData.Rows(0)("ID_BANQUE")

                ' Vérrouillage de la banque étrangère si l'élément créé est un compte personnel
                blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, lngIDBanque, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 0)

                ' Verrouillage réussi
                If blnModif = True Then

                    ' The bank ID is passed so the form opens on the locked account.
                    Dim fBeneficiaireInternational As New FormBeneficiaireInternational(True, lngIDBanque)

                    fBeneficiaireInternational.ShowDialog()

                Else

                    ' Vérrouillage impossible.
                    Alerte1.AlerteAfficherMessage(8716)

                End If

            Else
                ' Plusieurs comptes de domiciliation
                Dim fBeneficiaireInternational As New FormBeneficiaireInternational(True)

                ' Zero or several accounts: the form opens without a bank ID and no bank lock is
                ' taken.
                fBeneficiaireInternational.ShowDialog()

            End If

            ' Vérrouillage impossible.
        Else
            Alerte1.AlerteAfficherMessage(8717)
        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Modification d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarModifierListeModuleModuleVIRINTVIRINT_BANQUE(ByVal blnModif As Boolean) As Boolean

        ' Vérrouiller la banque étrangère
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1)

        ' Vérrouillage OK.
        If blnModif = True Then

            ' The trailing lock arguments here match the bank delete flow. They differ from the
            ' bank locks taken from the transfer and beneficiary flows.
            Dim fBanque As New FormBanque(True)
            fBanque.ShowDialog()

        Else

            ' Vérrouillage impossible.
            Alerte1.AlerteAfficherMessage(8712)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Modification d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarModifierListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(ByVal blnModif As Boolean) As Boolean

        ' Vérrouiller le pays étranger
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_PAYS)

        ' Vérrouillage OK
        If blnModif = True Then

            ' intModif takes ID_PAYS_DEVISES from the selected grid row and is used as ID_PAYS in
            ' the query. The country lock above used the selected element ID.
            Dim intModif, intDevise As Integer

            ' Récupération de la grille
            Dim dgvGrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            'Récupération de la ligne sélectionnée
            Dim ligneSelectionnee As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dgvGrid)
            'On récupère l'ID_PAYS_DEVISES de base 
            intModif = CInt(ligneSelectionnee.Item("ID_PAYS_DEVISES"))

            ' Construction de la requêtte SQL
            Dim strSQL As String = "SELECT ID_DEVISE FROM PAYS WHERE ID_PAYS = " & CStr(intModif) & ";"

            ' Exécution de la requêtte
            Dim lntData As DataTable = New DataTable
            ' The query runs against the PAYSDEVISE database, not the module database used by the
            ' other flows.
            lntData = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE)
            If lntData Is Nothing Then

                Alerte1.AlerteAfficherMessage(8104)
                Return blnModif

            End If

            ' Exactly one currency row is required. With no row or several rows, True is returned
            ' with the country still locked, no message and no form.
            If lntData.Rows.Count = 1 Then

                intDevise = CInt(lntData.Rows(0)("ID_DEVISE"))

            Else

                Return blnModif

            End If

            ' Vérrouillage de la devise
            blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, intDevise, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_DEVISE)

            ' Vérrouillage OK
            If blnModif = True Then

                ' Reached only once both the country and its currency are locked. 8719 reports the
                ' currency lock and 8724 the country lock, the same code the country delete uses.
                Dim fPaysDevises As New FormPaysDevises(True)
                fPaysDevises.ShowDialog()

            Else

                ' Vérrouillage impossible
                Alerte1.AlerteAfficherMessage(8719)

            End If

        Else

            ' Vérrouillage impossible
            Alerte1.AlerteAfficherMessage(8724)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Modification d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <param name="blnCasParticulier">Indique si l'on doit traiter un cas particulier lors de la modification de l'élement</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarModifierListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(ByVal blnModif As Boolean, ByVal blnCasParticulier As Boolean) As Boolean

        ' Cas traité
        If blnCasParticulier = True Then

            ' Modification des informations sur le groupe
            Dim fModGroupe As New FormModifierGroupe(10)
            fModGroupe.ShowDialog()
            ' No lock is taken on this path, and blnModif comes back to the caller as given.
            Return blnModif

        End If

        ' Vérrouillage du bénéficiaire étranger
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

        ' Vérrouillage effectué
        If blnModif = True Then

            Dim intCodeBanque As Integer

            ' Récupération de la grille
            Dim dgvGrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            'Récupération de la ligne sélectionnée
            Dim ligneSelectionnee As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dgvGrid)
            ' The bank comes from the selected grid row's ID_BANQUE, not from a query, so the grid
            ' must expose that column.
            intCodeBanque = CInt(ligneSelectionnee.Item("ID_BANQUE"))

            ' On vérouille la banque associée 
            blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, intCodeBanque, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 0)

            If blnModif = True Then

                ' The bank locked above is passed so the group form opens on that account.
                Dim fBenefInt As New FormBeneficiaireInternationalGroupe(True, intCodeBanque)

                fBenefInt.ShowDialog()

            Else

                ' Vérrouillage impossible.
                Alerte1.AlerteAfficherMessage(8716)

            End If

        Else

            ' Vérrouillage impossible.
            Alerte1.AlerteAfficherMessage(8721)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Suppression d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarSupprimerListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(ByVal blnModif As Boolean) As Boolean

        ' Vérouillage d'un virement international
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_VIRINT)

        ' Deletion runs only once the transfer is locked. 8906 reports a failed lock.
        If blnModif = True Then

            ' Suppression d'un virement international en attente
            VirementsInternationaux.VirementsInternationauxSupprimerVirement()

        Else

            ' Vérrouillage impossible.
            Alerte1.AlerteAfficherMessage(8906)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Suppression d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <param name="blnCasParticulier">Indique si l'on doit traiter un cas particulier lors de la modification de l'élement</param>
    ''' <param name="strNombouton">Le nom du bouton cliqué</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(ByVal blnModif As Boolean, ByVal blnCasParticulier As Boolean, ByVal strNombouton As String) As Boolean

        ' Vérrouillage du bénéficiaire étranger
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

        ' Vérrouillage Ok.
        If blnModif = True Then

            ' An empty button name counts as deleting the whole beneficiary. Any name other than
            ' these three goes to the account count below, which only counts accounts of
            ' beneficiaries linked to the selected company.
            If TurboDLL.General.IsEmpty(strNombouton, True) = True OrElse (strNombouton = bciBarreDOutilVirementInternationalBeneficiairesSupprimerBeneficiaire.Name OrElse strNombouton = bsiBarreDOutilVirementInternationalBeneficiairesSupprimer.Name OrElse strNombouton = "tsmiGCFrame2SupprimerBeneficiaire") Then

                ' Suppression de bénéficiaire étranger
                VirementsInternationaux.VirementsInternationauxSupprimerBeneficiaire()

            Else

                ' Construction de la chaîne de requête SQL
                Dim strSQL As String = "SELECT DOMICILIATION_BENEFICIAIRE.DOB_CODE " & _
                " FROM (BENEFICIAIRE INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                " INNER JOIN DOMICILIATION_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & CStr(gintSocieteSelectionne) & " AND BENEFICIAIRE.ID_BENEF = " & CStr(gintIdElementSelectionne) & ";"

                ' Exécution de la requête
                Dim lntData As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleMT101.BDD())
                ' Gestion des éventuelles erreurs
                If lntData Is Nothing Then

                    Alerte1.AlerteAfficherMessage(8104)
                    Return blnModif

                ElseIf lntData.Rows.Count > 1 Then

                    ' Several accounts: the user picks the account to delete in this form, and the
                    ' beneficiary itself is kept.
                    Dim fSuppCompte As New FormSuppCpte
                    fSuppCompte.ShowDialog()

                ElseIf lntData.Rows.Count = 1 Then

                    ' A single account: message 8932 is shown and nothing is deleted here.
                    Alerte1.AlerteAfficherMessage(8932)

                Else

                    ' No row is reported as 8104. This also covers a beneficiary that is not
                    ' linked to the selected company.
                    Alerte1.AlerteAfficherMessage(8104)
                    Return blnModif

                End If

            End If

        Else

            ' Vérrouillage impossible.
            Alerte1.AlerteAfficherMessage(8902)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Suppression d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BANQUE(ByVal blnModif As Boolean) As Boolean

        ' Vérrouillage de la banque étrangère
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1)

        ' Vérouillage Ok
        If blnModif = True Then

            ' Suppression d'une banque étrangère
            VirementsInternationaux.VirementsInternationauxSupprimerBanque()

        Else

            ' Vérrouillage impossible
            Alerte1.AlerteAfficherMessage(8908)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Suppression d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarSupprimerListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(ByVal blnModif As Boolean) As Boolean

        ' Vérrouillage du pays étranger.
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_PAYS)

        ' Vérrouillage Ok.
        If blnModif = True Then

            ' Suppression d'un couple pays/devise en attente
            VirementsInternationaux.VirementsInternationauxSupprimerPays()

        Else

            ' Vérouillage impossible
            Alerte1.AlerteAfficherMessage(8724)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Suppression d'éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnModif">Ayant ou non la possibilité de créer l'élement sélectionnée</param>
    ''' <param name="blnCasParticulier">Indique si l'on doit traiter un cas particulier lors de la modification de l'élement</param>
    ''' <param name="strNomBouton">Nom du bouton utilisé pour la suppression.</param>
    ''' <returns>Un bouléen indiquant la réussite de l'opération</returns>
    ''' <remarks></remarks>
    Private Function ToolbarSupprimerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(ByVal blnModif As Boolean, ByVal blnCasParticulier As Boolean, Optional ByVal strNomBouton As String = "") As Boolean

        ' Cas traité
        If strNomBouton = NameOf(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeGroupe) Then

            ' Récupération du nom du groupe)
            Dim strCritereRecherche() As Object = Recherche.RechercheRecupererElementRecherche()

            ' Construction de la chaîne de requête SQL
            Dim strSQL As String = "SELECT REPERE_BENEFICIAIRE.ID_BENEF " & _
             "FROM REPERE_BENEFICIAIRE " & _
             " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(strCritereRecherche(0).ToString(), "'", "''") & "' " & _
             " ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"

            ' Exécution de la requête
            Dim lntData As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD())
            If lntData Is Nothing Then

                Alerte1.AlerteAfficherMessage(8104)
                Return blnModif

            End If
            ' An empty group deletes nothing and returns blnModif as the caller passed it.
            If lntData.Rows.Count <> 0 Then

                ' Parcours des clients bénéficiaires
                For Each lrowData As DataRow In lntData.Rows
                    ' Vérouillage de chaque bénéficiaire
                    blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CInt(lrowData(0)), 0, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

                    ' The loop stops at the first member whose lock fails. Members locked before
                    ' it stay locked, and the group is kept.
                    If blnModif = False Then

                        Alerte1.AlerteAfficherMessage(8921)
                        Exit For

                    End If
                Next

                ' Tous les clients bénéficiaires sont vérouillés
                If blnModif = True Then

                    ' Reached only when every member of the group was locked.
                    VirementsInternationaux.VirementsInternationauxSupprimerGroupe()

                End If

            End If

            Return blnModif

        End If

        ' Cas non traité
        If TurboDLL.General.IsEmpty(strNomBouton, True) = False AndAlso strNomBouton <> "tsmiGCFrame2SupprimerBeneficiaireDuGroupe" AndAlso strNomBouton <> NameOf(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe) Then

            ' Any other non-empty button name returns without locking or deleting. An empty name
            ' falls through and removes the selected member from its group.
            Return blnModif

        End If

        ' Vérrouillage du bénéficiaire étranger
        blnModif = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, General.gintIdElementSelectionne, 0, gintSocieteSelectionne, , TurboDLL.General.ListeTypeElement.TYPE_BENEFINT)

        ' Vérouillage Ok.
        If blnModif = True Then

            ' Récupération de la grille
            Dim dgvGrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            'Récupération de la ligne sélectionnée
            Dim ligneSelectionnee As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dgvGrid)

            ' Suppression d'un bénéficiaire étranger
            VirementsInternationaux.VirementsInternationauxSupprimerBeneficiaireDuGroupe(CInt(ligneSelectionnee.Item("ID_BENEF")), CInt(ligneSelectionnee.Item("DOB_CODE")), CStr(ligneSelectionnee.Item("VIR_REPERE")))

        Else

            ' This is the same message, 8902, that a failed beneficiary lock shows in the
            ' beneficiary list.
            Alerte1.AlerteAfficherMessage(8902)

        End If

        Return blnModif

    End Function

    ''' <summary>
    ''' Permet de réaliser la création des remises dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnResult">Le résultat du test avant remise</param>
    ''' <param name="blnProposerAccesTransmission">Proposer ou pas l'accès à la transmission des remise après création par Garverio</param>
    ''' <remarks></remarks>
    Private Sub ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(ByRef blnResult As Boolean, ByRef blnProposerAccesTransmission As Boolean)


        ' Test Avant Remise
        blnResult = VirementsInternationaux.VirementsInternationauxTestAvantRemise()

        ' Si Le test de validation avant remise a réussi
        If blnResult = True Then

            ' Affichage de la form de création de remise
            Dim fRemise As New FormPrepRemiseVirementInternational

            fRemise.ShowDialog()

            'Gestion Edition Bordereau
            If fRemise.Tag Is Nothing = False Then

                'Mise à jour de la toolbar
                ToolbarModifierToolbar()

                'Vérification de la barre de recherche
                If Recherche.RecherchePanelRecherchePresent() = True Then

                    ' This is set after the toolbar refresh so that the search toggle matches
                    ' whether the search panel is open.
                    bciBarreDOutilVirementInternationalVirementsInternationauxEnAttenteRechercher.Checked = True

                Else

                    bciBarreDOutilVirementInternationalVirementsInternationauxEnAttenteRechercher.Checked = False

                End If


                ' Verification de la présence d'une imprimante
                If Impression.TesterPresenceImprimante() = True Then

                    ' The printer test only gates the print question. Transmission is offered
                    ' whether or not a printer is found or the user declines.
                    Dim intReponse As DialogResult

                    ' Choix de la réponse à la demande d'impression du bordereau
                    If gblnPoserQuestionEditonBordereauLorsCreation = True Then

                        ' The alert returns the user's DialogResult, and only Yes opens the
                        ' preview.
                        intReponse = Alerte1.AlerteAfficherMessage(6906)

                    Else

                        ' With the question turned off, the answer defaults to No, so no slip
                        ' preview opens.
                        intReponse = Windows.Forms.DialogResult.No

                    End If

                    ' Rafraichissement de la MDI
                    gfrmMainForm.Refresh()

                    If intReponse = Windows.Forms.DialogResult.Yes Then

                        Impression.ImpressionApercu(True, "RemiseVirement", fRemise.Tag)

                    End If

                End If ' Vérification de la présence d'une imprimante

                'Transmission possible
                blnProposerAccesTransmission = True

            End If ' Gestion Edition Bordereau

        End If ' Si Le test de validation avant remise a réussi

    End Sub

    ''' <summary>
    ''' Permet de réaliser la création des remises dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnResult">Le résultat du test avant remise</param>
    ''' <param name="blnProposerAccesTransmission">Proposer ou pas l'accès à la transmission des remise après création par Garverio</param>
    ''' <remarks></remarks>
    Private Sub ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENTS_GROUPES(ByRef blnResult As Boolean, ByRef blnProposerAccesTransmission As Boolean)

        ' Test Avant Remise
        blnResult = VirementsInternationaux.VirementsInternationauxTestAvantRemiseVirGroupes()

        ' Si Le test de validation avant remise a réussi
        If blnResult = True Then

            ' Affichage de la form de création de remise
            Dim fRemise As New FormPrepRemiseVirementInternational

            fRemise.ShowDialog()

            'Gestion Edition Bordereau
            If fRemise.Tag Is Nothing = False Then


                ' Verification de la présence d'une imprimante
                If Impression.TesterPresenceImprimante() = True Then

                    Dim intReponse As DialogResult

                    ' Choix de la réponse à la demande d'impression du bordereau
                    If gblnPoserQuestionEditonBordereauLorsCreation = True Then

                        intReponse = Alerte1.AlerteAfficherMessage(6906)

                    Else

                        intReponse = Windows.Forms.DialogResult.No

                    End If

                    ' Rafraichissement de la MDI
                    gfrmMainForm.Refresh()

                    If intReponse = Windows.Forms.DialogResult.Yes Then

                        Impression.ImpressionApercu(True, "RemiseVirement", fRemise.Tag)

                    End If

                End If ' Vérification de la présence d'une imprimante

                'Transmission possible
                blnProposerAccesTransmission = True

                ' Runs only when a remittance was created, and clears the grid's flag for changed
                ' grouped operations.
                DataGrid1.blnOperationsGroupeesModifiees = False
            End If ' Gestion Edition Bordereau

        End If ' Si Le test de validation avant remise a réussi

    End Sub

    ''' <summary>
    ''' Permet de créer des beneficiaires dans les module VIRINT (Virements Internationaux)
    ''' </summary>
    ''' <param name="blnCasParticulier">Indique si l'on doit traiter un cas particulier lors de la création de l'élement</param>
    ''' <remarks></remarks>
    Private Sub ToolBarCreerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(ByVal blnCasParticulier As Boolean)

        ' In the particular case, the selected row's ID_BENEF preselects the beneficiary in a new
        ' transfer form instead of creating a beneficiary.
        Dim intParticulier As Integer

        ' Cas traité
        If blnCasParticulier = True Then

            ' Récupération de la grille
            Dim dgvGrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            'Récupération de la ligne sélectionnée
            Dim ligneSelectionnee As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dgvGrid)
            'On récupère l'ID_BENEF de base 
            intParticulier = CInt(ligneSelectionnee.Item("ID_BENEF"))

            ' Ajout d'un nouveau virement
            Dim fVirementInternational As New FormVirementInternational(False, intParticulier)
            fVirementInternational.ShowDialog()
            Exit Sub

        End If

        ' Création d'un bénéficiaire de virement international
        Dim fBeneficiaireInternational As New FormBeneficiaireInternational(False)
        fBeneficiaireInternational.ShowDialog()

    End Sub

    ''' <summary>
    ''' Créer des éléments de la liste dans le module VIRINT (virements Internationaux)
    ''' </summary>
    ''' <param name="blnCasParticulier">Indique si l'on doit traiter un cas particulier lors de la création de l'élement</param>
    ''' <remarks></remarks>
    Private Sub ToolBarCreerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(ByVal blnCasParticulier As Boolean)

        ' Cas traité
        If blnCasParticulier = True Then

            ' Création d'un groupe
            Dim fNouveauGroupe As New FormNouveauGroupe()
            ' The particular case creates a group, and the method returns without opening the
            ' beneficiary form.
            fNouveauGroupe.ShowDialog()
            Exit Sub

        End If

        ' Création d'un bénéficiaire interational
        Dim fBeneficiaireInternationalGroupe As New FormBeneficiaireInternationalGroupe(False)
        fBeneficiaireInternationalGroupe.ShowDialog()

    End Sub

    ''' <summary>
    ''' Délégue l'exécution de l'export
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ToolbarExportReleves()

        ' dtDebut and dtFin are assigned from the editors' DateTime values, so HasValue is true
        ' for both below. Only dtSelectedMois can stay empty.
        Dim dtDebut As Date?
        Dim dtFin As Date?
        Dim dtSelectedMois As Date?
        Dim dbCodeCompte As Double
        Dim dbCodeSociete As Double
        Dim blnExporTout, blnCheckPourLeMois, blnCommencerJusqua, blnMinimaDefinie, blnMaximaDefinie As Boolean
        Dim colComboMois As Object
        Dim strValue As String
        Dim dtStartDate As Date
        Dim strLigneCommande As String
        Dim strChaine As String

        ' The trace file is opened in overwrite mode, so it holds only the last call. The log
        ' folder under the executable's directory must exist; otherwise the constructor throws and
        ' no export starts.
        Dim swLog As New System.IO.StreamWriter(Path.GetDirectoryName(Application.ExecutablePath) & "\log\trace")
        swLog.WriteLine(Path.GetDirectoryName(Application.ExecutablePath) & " ToolbarExportReleves")
        swLog.Close()

        ' Export tous les releves
        blnExporTout = Recherche.ceselectionReleveExtraitsTousLesReleves.Checked
        ' Export pour le mois
        blnCheckPourLeMois = Recherche.ceselectionReleveExtraitsPourLeMois.Checked
        ' Commencer jusqu'a
        blnCommencerJusqua = Recherche.ceselectionReleveExtraitsDu.Checked
        ' Date de debut minimale definie
        blnMinimaDefinie = Recherche.ceselectionReleveExtraitsDateMin.Checked
        ' Date de fin maximale definie
        blnMaximaDefinie = Recherche.ceselectionReleveExtraitsDateMax.Checked
        ' Date de debut minimale
        dtDebut = Recherche.deselectionReleveExtraitsDateMin.DateTime
        ' Date de fin maximale
        dtFin = Recherche.deselectionReleveExtraitsDateMax.DateTime
        ' Mois selectionné
        colComboMois = Recherche.cboselectionReleveExtraitsMois.SelectedValue

        ' With no selection, SelectedValue is Nothing. IsDBNull then returns False and CType to
        ' String gives Nothing, which the IsNullOrEmpty check rejects.
        If Not IsDBNull(colComboMois) Then
            strValue = CType(Recherche.cboselectionReleveExtraitsMois.SelectedValue, String)
            ' In a custom format, "/" stands for the date separator of the given culture. With
            ' CurrentCulture, a value written with slashes therefore parses only when the current
            ' culture uses "/". If parsing fails, dtSelectedMois stays empty and the month mode
            ' writes no dates.
            If Not String.IsNullOrEmpty(strValue) AndAlso DateTime.TryParseExact(strValue, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtStartDate) Then
                dtSelectedMois = CType(dtStartDate, Global.System.Nullable(Of Date))
            End If
        End If

        ' The three modes are tested in this order and only the first checked one applies. When
        ' none is checked, or the chosen mode writes nothing, the dates already in the INI file
        ' are the ones the export uses.
        If blnExporTout = True Then

            ' On exporte l'ensemble des releves disponibles
            GBPEuroIni.EcrireINI("IMPEXP", "dateDebutReleve", Date.Now.AddDays(-999).Date)
            GBPEuroIni.EcrireINI("IMPEXP", "dateFinReleve", Date.Now.AddDays(1).Date)

        ElseIf blnCheckPourLeMois = True Then

            ' On exporte les releves du mois selectionne
            If dtSelectedMois.HasValue = True Then
                Dim dtDebutMois As DateTime = New DateTime(dtSelectedMois.Value.Year, dtSelectedMois.Value.Month, 1)
                ' The first day of the selected month plus one month minus one day gives its last
                ' day. A value in the fourth month gives days 1 to 30, and February of a leap year
                ' ends on day 29.
                Dim dtFinMois As Date = dtDebutMois.AddMonths(1).AddDays(-1.0)
                GBPEuroIni.EcrireINI("IMPEXP", "dateDebutReleve", dtDebutMois)
                GBPEuroIni.EcrireINI("IMPEXP", "dateFinReleve", dtFinMois)
            End If

        ElseIf blnCommencerJusqua = True Then

            ' In the from/to mode, a bound whose box is unchecked is filled with the same default
            ' as the "all" mode: 999 days back for the start, tomorrow for the end.
            If blnMinimaDefinie = True Then

                If dtDebut.HasValue = True Then
                    ' On recupere la date de debut saisie
                    GBPEuroIni.EcrireINI("IMPEXP", "dateDebutReleve", dtDebut.Value)
                End If

            Else

                If dtFin.HasValue = True Then
                    ' On ne fixe pas de date minimale puisque blnDateMinDefinie = False
                    GBPEuroIni.EcrireINI("IMPEXP", "dateDebutReleve", Date.Now.AddDays(-999).Date)
                End If

            End If

            If blnMaximaDefinie = True Then

                If dtFin.HasValue = True Then
                    ' On recupere la date de fin saisie
                    GBPEuroIni.EcrireINI("IMPEXP", "dateFinReleve", dtFin.Value)
                End If

            Else

                If dtDebut.HasValue = True Then
                    ' On ne fixe pas de date maximale puisque blnDateMaxDefinie = False
                    GBPEuroIni.EcrireINI("IMPEXP", "dateFinReleve", Date.Now.AddDays(1).Date)
                End If

            End If

        End If
        ' Selection compte / societe

        ' On interroge les listes deroulantes du choix compte ou selection societe
        dbCodeCompte = CType(Recherche.cboselectionReleveExtraitsCompteBancaire.SelectedValue, Double)
        ' CType turns a missing selection (Nothing) into 0, which the tests below treat as "not
        ' chosen".
        dbCodeSociete = CType(Recherche.cboselectionReleveExtraitsSociete.SelectedValue, Double)

        ' The account and company keys are written independently. Both are written when both
        ' values are positive, and a zero or negative value leaves the key already in the INI file
        ' unchanged.
        If dbCodeCompte > 0 Then

            ' Cas ou un compte est choisi

            ' Si un compte bancaire est choisi
            ' On ignore alors le parametre "societe"
            GBPEuroIni.EcrireINI("IMPEXP", "cboCompteExport", dbCodeCompte)

        End If

        If dbCodeSociete > 0 Then

            ' Cas ou une societe est choisie

            ' Si une societe est choisie
            ' On ignore alors le parametre "compte"
            GBPEuroIni.EcrireINI("IMPEXP", "cboSocieteExport", dbCodeSociete)

            ' On englobe maintenant cette variable dans le lancement du processus
            ' en placant cette chaine dans le parametre "caption" du processus TurboImporteExport.exe
            ' de maniere à savoir sur quel profil la selection de compte / societe est effectuee
            ' lors du lancement du processus

        End If

        ' Each key (/profil, /module, /noeud) carries a value in double quotes after a "+" sign.
        ' This layout is what the launched tool gets back after decoding, so the keys and
        ' separators must stay as they are.
        strChaine = "/profil+" & Chr(34) & TurboDLL.General.gstrNomUtilisateurProfilEnCours & Chr(34) & " " & _
            "/module+" & Chr(34) & TurboDLL.General.gstrModuleSelectionne & Chr(34) & " " & _
            "/noeud+" & Chr(34) & gstrNoeudSelectionne & Chr(34)

        ' The command string is Triple DES encrypted and then Base64 encoded, so it reaches the
        ' launched tool as one argument with no spaces or quotes. The "3 " placed before it is
        ' passed as a separate leading argument.
        strLigneCommande = Convert.ToBase64String(DataGrid1.TripleDesEncrypt(strChaine))

        ' gestion du lancement de processus
        ' TurboImprtExport en mode export des releves (3)
        LancerProcessus(Path.GetDirectoryName(Application.ExecutablePath) & "\TurboImport.exe", gfrmMainForm, "3 " & strLigneCommande)

    End Sub

#End Region

#End Region

End Module
