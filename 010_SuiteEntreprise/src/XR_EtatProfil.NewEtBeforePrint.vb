' Fills a DevExpress report that describes one user profile: its rights, its module access, its
' data paths, its company and account restrictions and its EBICS certificate servers. The
' constructor only keeps the profile name. Each BeforePrint handler reads the profile from the
' TurboDLL XML configuration or from the databases just before its band prints. The report-level
' handler sets profilCourant, which the restriction, company and account handlers read. The
' company and account handlers share the intIndex cursor over LISTE_SOCIETES_COMPTES, and the
' certificate header resets it to zero.
Imports TurboDLL
Imports System.Data.SqlClient

Partial Public Class XR_EtatProfil
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Profile name given to the constructor, used as the lookup key in the XML configuration and
    ''' as the SQL filter; it stays empty if construction stops early during language
    ''' administration.
    ''' </summary>
    Dim strProfil As String = ""
    ''' <summary>
    ''' Position in profilCourant.LISTE_SOCIETES_COMPTES shared by the company and account bands;
    ''' only the account handler advances it, once per printed account, and the certificate header
    ''' sets it back to 0.
    ''' </summary>
    Dim intIndex As Integer = 0

    Public Sub New(ByVal strProfilPP As String)

        Try
            '----------------------------------------------------
            '  This call is required by the Windows Form Designer.
            '----------------------------------------------------
            InitializeComponent()
            '-----------------------------------------
            '  Add any initialization after the InitializeComponent() call.
            '-----------------------------------------------------------------
            '-----------------------------------------------------------------
            '-- si on est en train de modifier les languages, 
            '-- alors on crée pas les composants graphiques
            '-----------------------------------------------------------------
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            ' Reached only outside language administration; in that mode the report keeps its
            ' designer components and an empty profile name.
            strProfil = strProfilPP

            Me.Name = "XR_EtatProfil"

            ''' ----------------------------------------------------------
            ''' TRI 
            ''' ----------------------------------------------------------
            Try
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.TextBasDePage.Text = TurboDLL.General.gstrNomProduit

            Call TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch excepX As System.Exception
            ' Rethrows with the original message minus its last character, followed by the text
            ' after the last dot of Me.ToString, so "Index invalide." becomes "Index invalide dans
            ' la création de ..."; an empty message would make Remove itself fail.
            Throw New System.Exception(excepX.Message.Remove(excepX.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Fills the page header and the general rights, and sets profilCourant, which the band
    ''' handlers below depend on.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        '' date du jour
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        '' profil en haut de page
        lblTitre.Text &= strProfil

        ' Finds the profile by the index RecupIndexProfils returns for its name; rights and access
        ' flags are decrypted, then capitalised before display.
        profilCourant = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(strProfil))

        '' droits administrateurs
        lblDroitAdmin_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(profilCourant.DROITS_ADMINISTRATEUR))

        '' droits manager risque
        lblDroitRisque_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(profilCourant.DROITS_MANAGER_RISQUE))

        '' droit de gestion client
        lblDroitGestionBenef_Value.Text = General.FirstLetterUpperCase(IIf(TurboDLL.General.DeCrypter(profilCourant.INTERDIRE_GESTION_CLIENT) = "non", "oui", "non"))

        ' --------------------------------
        ' autorisations sur les modules par societes
        ' ou autorisation generale
        ' --------------------------------

        Dim autorisationCourant As TurboDLL.GestionFichierXML.AUTORISATIONS
        ' Reads the module access flags of the authorisation entries; with an empty collection the
        ' access labels keep their designer text.
        For Each autorisationCourant In profilCourant.AUTORISATIONSCollection

            lblAccesModulePortefeuille_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_PORT))

            '' acces module virements
            lblAccesModuleVirements_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_VIR))

            '' acces module virements euro
            lblAccesModuleVirementsEuro_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_VIREUR))

            '' accès module societe
            lblAccesModuleSociete_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_SOC))

            '' accès module Prelevement
            lblAccesModulePrelevement_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_PREL))

            '' accès module SCT
            lblAccesModuleSCT_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_SCT))

            '' accès module virements internationnaux
            lblAccesModuleVirementsInter_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_VIRINT))

            '' accès module Transmission
            lblAccesModuleTransmission_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_TRANS))

            '' accès module SDD
            lblAccesModuleSDD_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_SDD))

            ' SDD B2B and SMR values may be empty; in that case the label shows the translated
            ' "Non" instead of decrypting an empty value.
            If TurboDLL.General.IsEmpty(autorisationCourant.ACCES_SDD_B2B, True) = False Then
                '' accès module SDD B2B
                lblAccesModuleSDD_B2B_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_SDD_B2B))
            Else
                lblAccesModuleSDD_B2B_Value.Text = TurboDLL.General.Traduire("Non")
            End If

            If TurboDLL.General.IsEmpty(autorisationCourant.ACCES_SMR, True) = False Then
                lblAccesModuleSMR_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_SMR))
            Else
                lblAccesModuleSMR_Value.Text = TurboDLL.General.Traduire("Non")
            End If

            '' accès module relevés
            lblAccesModuleReleve_Value.Text = General.FirstLetterUpperCase(TurboDLL.General.DeCrypter(autorisationCourant.ACCES_REL))

            ' Leaving here means only the first AUTORISATIONS entry is ever displayed.
            Exit For

        Next

        '-------------------------------------------------
        ' sections
        '------------------------------------------------
        lblBDD_Value.Text = profilCourant.CHEMINDONNEES
        ' Paths are shown as stored, without decryption.
        lblAFB_Value.Text = profilCourant.CHEMINAFB
        lblRemises_Value.Text = profilCourant.CHEMINREMISES
        '----------------------------------
        ' ne reste que les rapports : 
        '  restrictions, sociétés, comptes autorisess
        '  les certificats
        '  les paies suivants
    End Sub

    ''' <summary>
    ''' Without restriction only the "no limitation" header prints and both detail bands get no
    ''' rows; with restriction the company band repeats once per distinct company.
    ''' </summary>
    Private Sub DetailReportRestriction_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportRestriction.BeforePrint
        '' détail de la restriction de compte
        If profilCourant.RESTREINDRE_SOCIETES_COMPTES = False Then
            '' pas de restrictions
            '' on n'affiche que la bande d'aucune limitation
            GroupHeaderAucuneLimitation.Visible = True
            '' on n'affiche pas la bande de limitation activée
            GroupHeaderLimitation.Visible = False

            '' on n'affiche donc pas le détail de la société
            DetailSociete.RepeatCountOnEmptyDataSource = 0
            ' A repeat count of zero together with PrintOnEmptyDataSource False stops the band
            ' from printing even once on its empty source.
            DetailSociete.PrintOnEmptyDataSource = False
            DetailSociete.Visible = False
            '' on n'affiche donc aucun compte
            DetailCompte.RepeatCountOnEmptyDataSource = 0
            DetailCompte.PrintOnEmptyDataSource = False
            DetailCompte.Visible = False
        Else
            '' y'a des restrictions de comptes
            '' on n'affiche pas la bande d'aucune limitation
            GroupHeaderAucuneLimitation.Visible = False
            '' on affiche la bande de limitation activée
            GroupHeaderLimitation.Visible = True

            '' recuperer les domiciliations 
            dvCompte = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DOS_INTITULE,DOS_CODE FROM DOMICILIATION_SOCIETE", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing), "", "DOS_CODE ASC", DataViewRowState.CurrentRows)
            '' recuperer les societes
            dvSociete = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT SOC_NOM,SOC_CODE FROM SOCIETE", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing), "", "SOC_CODE ASC", DataViewRowState.CurrentRows)

            ' Companies are counted by name changes between consecutive entries, so entries must
            ' be grouped by company: codes A,A,B give 2, but A,B,A give 3.
            Dim intNbTotalSociete As Integer
            Dim strIntitulePrecedent As String = ""
            intNbTotalSociete = 0
            For Each scCourant As TurboDLL.GestionFichierXML.SOCIETE_COMPTE In profilCourant.LISTE_SOCIETES_COMPTES
                ' FindRows searches on the SOC_CODE sort key of dvSociete; a code absent from
                ' SOCIETE returns an empty array and the (0) index throws.
                Dim strIntitule As String = dvSociete.FindRows(TurboDLL.General.TransformeCInt(scCourant.SOC_CODE, 0D))(0).Item("SOC_NOM").ToString
                If strIntitule <> strIntitulePrecedent Then
                    strIntitulePrecedent = strIntitule
                    intNbTotalSociete = intNbTotalSociete + 1
                End If
            Next
            DetailSociete.RepeatCountOnEmptyDataSource = intNbTotalSociete
        End If
    End Sub

    ''' <summary>
    ''' Runs once per company: names the company at intIndex and makes the account band repeat once
    ''' for each entry with the same SOC_CODE.
    ''' </summary>
    Private Sub DetailSociete_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSociete.BeforePrint
        lblSociete_Value.Text = dvSociete.FindRows(TurboDLL.General.TransformeCInt(profilCourant.LISTE_SOCIETES_COMPTES(intIndex).SOC_CODE, 0D))(0).Item("SOC_NOM").ToString

        '' nombre de ligne prises par les comptes
        Dim intNbCompte As Integer
        Dim strSocCode As String = profilCourant.LISTE_SOCIETES_COMPTES(intIndex).SOC_CODE
        intNbCompte = 0
        ' With entries S1/D1, S1/D2, S2/D3 and intIndex 0 this counts 2; the account band then
        ' prints D1 and D2, which leaves intIndex at 2, the first entry of S2.
        For Each scCourant As TurboDLL.GestionFichierXML.SOCIETE_COMPTE In profilCourant.LISTE_SOCIETES_COMPTES
            If strSocCode = scCourant.SOC_CODE Then
                intNbCompte = intNbCompte + 1
            End If
        Next
        DetailCompte.RepeatCountOnEmptyDataSource = intNbCompte
    End Sub

    ''' <summary>
    ''' Advancing intIndex here rather than in the company handler moves the cursor to the next
    ''' company's first entry once all of its accounts have printed.
    ''' </summary>
    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        lblCompte_Value.Text = dvCompte.FindRows(TurboDLL.General.TransformeCInt(profilCourant.LISTE_SOCIETES_COMPTES(intIndex).DOS_CODE, 0D))(0).Item("DOS_INTITULE").ToString

        '' incrémenter l'index de societe
        intIndex = intIndex + 1
    End Sub

    Private Sub GroupHeaderCertif_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCertif.BeforePrint
        ' Single quotes are doubled so that a profile name containing an apostrophe stays inside
        ' the SQL string literal.
        Dim strProfilSql As String = Replace(strProfil, "'", "''")
        ' Servers linked to the profile through SERV_EBICS_PROFIL, sorted by name; the next view
        ' holds the profile's EBICS rows, sorted by ID_SERVEUR.
        dvServeur = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID_SERVEUR, NOM_SERVEUR FROM SERVEUR WHERE ID_SERVEUR IN (SELECT ID_SERVEUR FROM SERV_EBICS_PROFIL WHERE NOM_PROFIL_SE = '" & strProfilSql & "')", TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing), "", "NOM_SERVEUR ASC", DataViewRowState.CurrentRows)
        dvEbicsProfil = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SERV_EBICS_PROFIL WHERE NOM_PROFIL_SE = '" & strProfilSql & "'", TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing), "", "ID_SERVEUR ASC", DataViewRowState.CurrentRows)

        ' No linked server: only the "no certificate" header shows, and the certificate detail and
        ' its three sub-reports are hidden.
        If dvServeur.Count = 0 Then
            GroupHeaderAucunCertif.Visible = True
            DetailCertificat.Visible = False
            DetailReportCertifAuthentification.Visible = False
            DetailReportCertifEncryption.Visible = False
            DetailReportCertifSignature.Visible = False
            Exit Sub
        End If

        GroupHeaderAucunCertif.Visible = False
        ' Prints one certificate row per linked server.
        DetailCertificat.RepeatCountOnEmptyDataSource = dvServeur.Count
        ' The account band left intIndex past the end of LISTE_SOCIETES_COMPTES, so it starts
        ' again at 0 for the certificate bands.
        intIndex = 0
    End Sub

End Class
