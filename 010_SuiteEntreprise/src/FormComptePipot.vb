Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports TurboDLL.Releve

Public Class FormComptePipot

    'Id du compte à modifier
    Private intIdCompte As Integer = -1

    'DataRow du relevée
    Private drReleve As DataRow = Nothing

    ''' <summary>
    ''' When blnModif is True, the account id is taken from the globally selected element; otherwise
    ''' intIdCompte stays -1, which marks a new account everywhere else in the form.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        'Ajout de l'ID lors d'une modification
        If blnModif Then intIdCompte = General.gintIdElementSelectionne

        ' Attribue l'icône à la fiche
        Me.Icon = General.IconeSuiteEntreprise

        'Recherche des controls à traduire
        GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' The Enregistrer button closes the form with OK, so saving happens here; setting e.Cancel
    ''' keeps the form open after any failed check or write, and the Quitter button (Cancel) skips
    ''' saving entirely.
    ''' </summary>
    Private Sub FormComptePipot_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Enregistrer lors de la validation par le bouton "Enregistrer"
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            'Traitement du nom de la banque
            Me.TextEditBanque.Text = Me.TextEditBanque.Text.Trim()
            ' The trimmed text is written back before the check, so text made only of spaces
            ' counts as empty and the saved value has no surrounding spaces.
            If Me.TextEditBanque.Text.Length = 0 Then
                AlerteAfficherMessage(89779)
                e.Cancel = True
                Exit Sub
            End If

            'Traitement de l'intitulé du compte
            Me.txtIntitule.Text = Me.txtIntitule.Text.Trim()
            ' The same rule applies to the account title, which is checked after the bank name.
            If Me.txtIntitule.Text.Length = 0 Then
                AlerteAfficherMessage(89778)
                e.Cancel = True
                Exit Sub
            End If

            'Ajout d'un compte bancaire
            If intIdCompte = -1 Then

                If Not AjoutCompte() Then
                    AlerteAfficherMessage(8124)
                    e.Cancel = True
                    Exit Sub
                End If

            Else

                'Modification du compte bancaire
                If Not ModifierCompte() Then
                    AlerteAfficherMessage(8124)
                    e.Cancel = True
                    Exit Sub
                End If

                'Modification du solde initial
                If Me.SpinEditSolde.Enabled Then

                    If Not ModificationSolde() Then
                        AlerteAfficherMessage(8124)
                        e.Cancel = True
                        Exit Sub
                    End If

                Else

                    'Si le solde n'est pas modifiable, on recrée le relevé
                    'Issue 105 : Erreur d'enregistrement

                    'Variables
                    Dim dtmTemp As Date
                    ' With the date editor disabled, the statement is dated today and both
                    ' balances are written as 0, whatever the spin editor shows.
                    If Not Me.DateEditReleve.Enabled Then
                        dtmTemp = Now
                    Else
                        dtmTemp = Me.DateEditReleve.EditValue
                    End If

                    'Suppression du relevé
                    BaseDeDonnees.ExecuterRequete("DELETE FROM RELEVE WHERE DOS_CODE = " & intIdCompte, ListeModule.ModuleReleve.BDD)

                    'Ajout du relevé
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_TYPE_RELEVE, REL_DEVISE) VALUES (" & intIdCompte & " , " & _
                              FormaterDate(dtmTemp.AddDays(-1)) & ", " & _
                              BaseDeDonnees.FormaterMontantSQL(IIf(Not Me.DateEditReleve.Enabled, 0, Me.SpinEditSolde.EditValue)) & ", " & _
                              FormaterDate(dtmTemp) & ", " & _
                              BaseDeDonnees.FormaterMontantSQL(IIf(Not Me.DateEditReleve.Enabled, 0, Me.SpinEditSolde.EditValue)) & "," & _
                              -1 & ",'" & TransformeCStr(Me.LookUpEditDevise.EditValue) & "')", ListeModule.ModuleReleve.BDD) <= 0 Then
                        AlerteAfficherMessage(8124)
                        e.Cancel = True
                        Exit Sub
                    End If

                    'Remplissage du DOS_NUM_PREM_RLV
                    Dim strNumReleve As String = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "RELEVE", "REL_NUM", "DOS_CODE = " & intIdCompte)
                    If strNumReleve Is Nothing OrElse BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = " & strNumReleve & " WHERE DOS_CODE = " & intIdCompte, ListeModule.ModuleSociete.BDD) <= 0 Then
                        AlerteAfficherMessage(8124)
                        e.Cancel = True
                        Exit Sub
                    End If

                    'Appel de la procédure stockée qui recalcule les soldes
                    ReleveActiverCalculSoldes(intIdCompte)

                End If

            End If

        End If

    End Sub

#Region "CHARGEMENTS DES DONNÉES"

    ''' <summary>
    ''' In edit mode the société cannot be changed; for a new account the currently selected
    ''' société, today's date and EUR are preset.
    ''' </summary>
    Private Sub FormComptePipot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Chargement de la liste des sociétés
        LoadListeSociete()

        'Chargement de la liste des devises
        Me.LookUpEditDevise.Properties.DataSource = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DEVISE ORDER BY DEV_ISO_DEVISE ASC", BaseDeDonnees.ListeBDD.PAYSDEVISE)

        'Traitement lors d'une modification
        If intIdCompte <> -1 Then

            Dim drDomiciliation As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & intIdCompte, ListeModule.ModuleSociete.BDD)

            'Remplissage des informations de la société principale
            Me.txtIntitule.Text = drDomiciliation("DOS_INTITULE")
            Me.LookUpEditDevise.EditValue = drDomiciliation("DOS_DEVISE")
            Me.TextEditBanque.Text = drDomiciliation("DOS_BANQUE")
            ' The société is filled in after LoadListeSociete has set the data source, so the
            ' lookup can display its name.
            Me.LookUpEditSociete.EditValue = drDomiciliation("SOC_CODE")

            'Verrouillage de la société
            Me.LookUpEditSociete.Enabled = False

            'Récupération du relevé
            drReleve = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM RELEVE WHERE DOS_CODE = " & General.gintIdElementSelectionne, ListeModule.ModuleReleve.BDD)

            'Si le relevé n'existe pas (Pre-requis à la correction d'erreurs de la V4)
            If drReleve Is Nothing Then

                ' With no existing statement, the date defaults to today and the balance keeps its
                ' designer value of 0.
                Me.DateEditReleve.EditValue = Now

            Else

                'Remplissage de la date de solde
                Me.DateEditReleve.EditValue = drReleve("REL_DATE_FIN")
                ' The form shows the end date and end balance of the existing statement, which
                ' ModificationSolde later compares against.
                Me.SpinEditSolde.EditValue = drReleve("REL_SOLDE_FIN")

            End If

        Else

            'Remplissage par défaut de la société
            Me.LookUpEditSociete.EditValue = General.gintSocieteSelectionne

            'Remplissage par défaut de la date
            Me.DateEditReleve.EditValue = Now

            'Sélection de l'EUR par défaut
            Me.LookUpEditDevise.EditValue = "EUR"

        End If

    End Sub

#End Region

#Region "RACOURCIS - ACTIONS"

    'Ajout d'une nouvelle société
    Private Sub btnNouvelleSociete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouvelleSociete.Click

        ' déclaration
        Dim ficheNouvelleSociete As FormSociete

        ' Création de la fiche
        Dim blnNouveau As Boolean = False
        Dim blnClickRapide As Boolean = False

        ficheNouvelleSociete = New FormSociete(blnNouveau, blnClickRapide, False)

        Try

            'Ouverture de la fiche
            ficheNouvelleSociete.ShowDialog()

            'Si le formulaire s'est bien validé
            If ficheNouvelleSociete.DialogResult = Windows.Forms.DialogResult.OK Then

                'Rechargement de la liste des sociétés
                LoadListeSociete(True)

            End If

        Finally

            ' libération de la mémoire
            If Not (ficheNouvelleSociete Is Nothing) Then
                ' Forms shown with ShowDialog are not disposed when they close, so it is done here
                ' even when the dialog throws.
                ficheNouvelleSociete.Dispose()
            End If

        End Try

    End Sub

    ' Remplissage du lookupedit des sociétés
    Private Sub LoadListeSociete(Optional ByVal blnNew As Boolean = False)

        'Variables
        Dim dvSociete As DataView = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE", ListeModule.ModuleSociete.BDD), "", "SOC_NOM ASC", DataViewRowState.CurrentRows)

        'Ajout des données
        Me.LookUpEditSociete.Properties.DataSource = dvSociete

        'Si nouveauté (juste créée)
        If blnNew Then

            'Tri par code décroissant
            If dvSociete.Count > 0 Then
                ' The list is sorted by descending code only long enough to select the société
                ' with the highest SOC_CODE, taken to be the one just created, and then sorted
                ' back by name.
                dvSociete.Sort = "SOC_CODE DESC"

                'Sélection du premier élément de la liste
                Me.LookUpEditSociete.EditValue = dvSociete(0)("SOC_CODE")

                'Tri normal par société
                dvSociete.Sort = "SOC_NOM ASC"
            End If
        End If

    End Sub

#End Region

#Region "AJOUT - MODIFICATION"

    ''' <summary>
    ''' Adds a type 3 account to the selected société, then its opening statement, links the
    ''' statement number to the account, recalculates the balances and registers the account in
    ''' NO_EMETTEUR.
    ''' </summary>
    Private Function AjoutCompte() As Boolean

        'Ajout d'un compte sur la société sélectionnée
        'Issue 181 : Compte Pipot (0 pour initiliser le solde)

        'Variables
        Dim blnResultat As Boolean          'Utilisé pour retourner des résultats (résultat d'une transaction SQL)
        Dim strResultat As String           'Utilisé pour retourner des résultats ou un construire un message

        'Calculer le nombre de comptes de type '3'
        Dim drtemp As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(DOS_CODE) FROM DOMICILIATION_SOCIETE WHERE DOS_TYPE = '3'", ListeModule.ModuleSociete.BDD)

        'Calcule du rib du compte
        Dim strNumComptePipot As String = "0000000000"
        Dim dtmDateAjoutCompte As Date
        Dim intIdCompte As Integer
        Dim strRequete As String

        ' The account number starts from the count of existing type '3' accounts, read before
        ' the insert, and moves up until no type '3' account already uses it.
        Dim lngNumCompte As Long = CLng(drtemp(0))
        While BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_CODE", "DOS_TYPE = '3' AND DOS_COMPTE = '" & ComblerString(lngNumCompte, True, "0", 11) & "'") IsNot Nothing
            lngNumCompte += 1
        End While
        Dim strRIB As String = GeneralControlerRib(strNumComptePipot & ComblerString(lngNumCompte, True, "0", 11) & "00")

        'Requete SQL
        strRequete = "INSERT INTO DOMICILIATION_SOCIETE " + _
                "( SOC_CODE, " + _
                "DOS_AGENCE, " + _
                "DOS_INTITULE, " + _
                "DOS_BANQUE, " + _
                "DOS_SIEGE, " + _
                "DOS_ACC, " + _
                "DOS_NOMFIC, " + _
                "DOS_GEN_SOLDE, "

        strRequete = strRequete + _
                "DOS_SOLDE_INI, " + _
                "DOS_TYPE, " + _
                "DOS_DEVISE, " + _
                "DOS_CODEPAYS, " + _
                "DOS_CB," +
                "DOS_CG," +
                "DOS_COMPTE," +
                "DOS_CLERIB) "

        ' Single quotes are doubled so the title and bank name can be embedded in SQL string
        ' literals.
        strRequete = strRequete + _
            "VALUES ( " & _
            TransformeCInt(Me.LookUpEditSociete.EditValue) & _
            ", ' ', '" & Me.txtIntitule.Text.Trim().Replace("'", "''") & "','" & Me.TextEditBanque.Text.Trim().Replace("'", "''") & "', ' ', "

        strRequete = strRequete + _
            CStr(False) + _
            ", ' ', " + _
            CStr(False) + _
            ", " + _
           BaseDeDonnees.FormaterMontantSQL(Me.SpinEditSolde.EditValue) & _
            ", 3, '" + TransformeCStr(Me.LookUpEditDevise.EditValue) & "','FR','00000','00000','" + ComblerString(lngNumCompte, True, "0", 11) + "','" + strRIB + "');"

        'Execution de la requete
        blnResultat = BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD) > 0

        If blnResultat = False Then
            Return blnResultat
        Else

            'Récupération de l'ID du compte
            intIdCompte = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_CODE", "", "DOS_CODE DESC")

            'Ajout du relevé
            dtmDateAjoutCompte = IIf(Not Me.DateEditReleve.Enabled, Now, Me.DateEditReleve.EditValue)
            ' The opening statement begins the day before the chosen date and carries the same
            ' balance at start and end. For example, a date of 15/03 with 1 200 gives a start of
            ' 14/03 at 1 200 and an end of 15/03 at 1 200.
            blnResultat = BaseDeDonnees.ExecuterRequete("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_TYPE_RELEVE, REL_DEVISE) VALUES (" & intIdCompte & " , " & _
                      FormaterDate(dtmDateAjoutCompte.AddDays(-1)) & ", " & _
                      BaseDeDonnees.FormaterMontantSQL(Me.SpinEditSolde.EditValue) & ", " & _
                      FormaterDate(dtmDateAjoutCompte) & ", " & _
                      BaseDeDonnees.FormaterMontantSQL(Me.SpinEditSolde.EditValue) & "," & _
                      -1 & ",'" & TransformeCStr(Me.LookUpEditDevise.EditValue) & "')", ListeModule.ModuleReleve.BDD) > 0

            'Récupération du numéro de relevé
            If blnResultat Then
                ' REL_NUM is looked up by DOS_CODE alone, which relies on this new account having
                ' only the statement just inserted.
                strResultat = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "RELEVE", "REL_NUM", "DOS_CODE = " & intIdCompte)

                'Traitement du résultat
                If strResultat Is Nothing Then
                    blnResultat = False
                Else
                    'Ajout du numéro de relevé
                    blnResultat = BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = " & strResultat & " WHERE DOS_CODE = " & intIdCompte, ListeModule.ModuleSociete.BDD) > 0
                End If
            End If

            If Not blnResultat Then
                AnnulerAjoutCompte(intIdCompte)
                Return False
            End If


            'Appel de la procédure stockée qui recalcule les soldes
            ReleveActiverCalculSoldes(intIdCompte)

            'Retour du résultat
            blnResultat = BaseDeDonnees.ExecuterRequete("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) VALUES (" & intIdCompte & ", 'TRVW')", ListeModule.ModuleSociete.BDD) > 0
            If Not blnResultat Then AnnulerAjoutCompte(intIdCompte)
            Return blnResultat

        End If

    End Function

    Private Sub AnnulerAjoutCompte(ByVal intIdCompteAjoute As Integer)
        BaseDeDonnees.ExecuterRequete("DELETE FROM RELEVE WHERE DOS_CODE = " & intIdCompteAjoute, ListeModule.ModuleReleve.BDD)
        BaseDeDonnees.ExecuterRequete("DELETE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & intIdCompteAjoute, ListeModule.ModuleSociete.BDD)
    End Sub

    Private Function ModifierCompte() As Boolean

        'Variables
        Dim strRequete As String

        'Mise à jour de la requête
        strRequete = "UPDATE DOMICILIATION_SOCIETE SET " & _
                     "DOS_INTITULE = '" & Me.txtIntitule.Text.Trim().Replace("'", "''") & "', " & _
                     "DOS_BANQUE = '" & Me.TextEditBanque.Text.Trim.Replace("'", "''") & "', " & _
                     "DOS_DEVISE = '" & TransformeCStr(Me.LookUpEditDevise.EditValue) & "'" & _
                     " WHERE DOS_CODE = " & General.gintIdElementSelectionne

        'Exécution de la requête
        Return BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD) > 0

    End Function

    ''' <summary>
    ''' The statement is deleted and recreated rather than updated, so its REL_NUM changes and
    ''' DOS_NUM_PREM_RLV must be rewritten afterwards.
    ''' </summary>
    Private Function ModificationSolde() As Boolean

        'Si la date de fin et le solde de fin ne sont pas modifiés, pas de modification
        'Issue 105 : Erreur d'enregistrement
        If Not drReleve Is Nothing Then
            Dim dtm As Date = Me.DateEditReleve.EditValue
            ' The dates are compared as short date strings, so a change in time of day alone does
            ' not count as a modification.
            If dtm.ToShortDateString = CDate(drReleve("REL_DATE_FIN")).ToShortDateString AndAlso
               CDec(Me.SpinEditSolde.EditValue) = CDec(drReleve("REL_SOLDE_FIN")) Then
                ' Nothing is written when both the end date and the end balance match the loaded
                ' statement.
                Return True
            End If
        End If

        'Suppression de l'ancien relevé
        BaseDeDonnees.ExecuterRequete("DELETE FROM RELEVE WHERE DOS_CODE = " & intIdCompte, ListeModule.ModuleReleve.BDD)
        drReleve = Nothing

        'Modifier ou créer le relevé initial
        Dim decSolde As Decimal = Me.SpinEditSolde.EditValue
        Dim strNumReleve As String
        Dim strRequete1 As String
        'Création d'un relevé
        Dim strRequete As String = "INSERT INTO RELEVE (DOS_CODE,REL_DATE_DEBUT,REL_DATE_FIN,REL_SOLDE_DEBUT,REL_SOLDE_FIN,REL_DEVISE,REL_TYPE_RELEVE,REL_CHECKSUM) VALUES ({0},{1},{2},{3},{4},'{5}',-1,NULL)"
        ' As when adding, the start date is the day before the chosen date, and the start and end
        ' balances are the same.
        strRequete = String.Format(strRequete, intIdCompte, FormaterDate(CDate(Me.DateEditReleve.EditValue).AddDays(-1)), FormaterDate(CDate(Me.DateEditReleve.EditValue)), BaseDeDonnees.FormaterMontantSQL(decSolde), BaseDeDonnees.FormaterMontantSQL(decSolde), Me.LookUpEditDevise.EditValue)
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleReleve.BDD) <= 0 Then Return False

        'Remplissage du DOS_NUM_PREM_RLV
        strNumReleve = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "RELEVE", "REL_NUM", "DOS_CODE = " & intIdCompte)
        If strNumReleve Is Nothing Then Return False
        strRequete1 = "UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = " & strNumReleve & " WHERE DOS_CODE = " & intIdCompte
        If BaseDeDonnees.ExecuterRequete(strRequete1, ListeModule.ModuleSociete.BDD) <= 0 Then Return False


        'Issue 93 : Erreur de solde du relevé Pipot
        ReleveActiverCalculSoldes(intIdCompte)

        'Retour du résultat
        Return True

    End Function

#End Region

End Class
