Option Strict Off
Option Explicit On
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.WinExplorer
Imports DevExpress.XtraPrinting
Imports SuiteEntreprise.Enumere
Imports ClassImpression
Imports SuiteEntreprise.Compta
Partial Module Recherche
#Region "Declaration des variables"


#End Region


#Region "Recherche VIREMENTS EN ATTENTE"
    ''' <summary>
    ''' Fills the currency list for the selected company, with a "TOUTES" row first. The combo is
    ''' rebound only when forced or when its items differ from the new list. After a forced rebuild,
    ''' or a rebuild without drop-down, the first row is selected.
    ''' </summary>
    Private Sub MAJcboselectionVirIntEncoursPourLaDevise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tbIntermediaire As New DataTable
        Dim tbPrincipal As New DataTable
        Dim datcolColonneAjouter As DataColumn
        Dim drwNouvelleLigne, drwLigneLue As DataRow
        Dim strRequete As String
        Dim drv As DataView
        Dim intI As Integer
        Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
        drwLigneLue = Nothing
        drwNouvelleLigne = Nothing
        blnMAJCombo = False
        intI = 0
        datcolColonneAjouter = New DataColumn()

        ' One row per distinct currency of the selected company. With no transfer, the list holds
        ' only the "TOUTES" row.
        strRequete = "SELECT VIREMENT.VIR_DEVISE " & _
         "FROM VIREMENT " & _
         "WHERE Virement.SOC_CODE=" & gintSocieteSelectionne & " " & _
         "GROUP BY VIREMENT.VIR_DEVISE;"

        ' The currency list reads the ModuleVIRINT database, while the date and group lists of the
        ' MT101 panels read ModuleMT101.
        tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        'Initialisation de la table de destination
        datcolColonneAjouter.DataType = System.Type.GetType("System.String")
        datcolColonneAjouter.ColumnName = "VIR_DEVISE"
        tbPrincipal.Columns.Add(datcolColonneAjouter)

        For Each drwLigneLue In tbIntermediaire.Rows
            'Ajout de la nouvelle ligne à la table
            drwNouvelleLigne = tbPrincipal.NewRow()
            ' Copied by name, so the query must keep the VIR_DEVISE column name.
            drwNouvelleLigne.Item("VIR_DEVISE") = drwLigneLue.Item("VIR_DEVISE")
            tbPrincipal.Rows.Add(drwNouvelleLigne)
        Next

        ' Ajout de l'élément tous
        drwLigneLue = tbPrincipal.NewRow
        drwLigneLue(0) = "TOUTES"
        ' InsertAt 0 keeps the "all" row first in table order, so SelectedIndex 0 always picks it.
        tbPrincipal.Rows.InsertAt(drwLigneLue, 0)


        ' Si les items à insérer sont différents de ceux actuellement dans le combo
        ' ou bien forcage du rafraichissement du panneau, alors on met à jour le combo en suivant

        drv = New DataView(tbPrincipal)
        ' Find needs a sort key. It searches VIR_DEVISE, the same column used as value and display
        ' member.
        drv.Sort = "VIR_DEVISE"

        ' When not forced, the combo is rebuilt only if the item count differs or one current item
        ' is missing from the new list. Example: current items TOUTES, A, B and new rows TOUTES,
        ' A, C have the same count of 3, but B is not found, so the combo is rebuilt. An empty
        ' combo (count 0) always triggers the rebuild.
        If Not blnForcerRafraichissementPanel Then

            ' Si le nombre d'items est identique
            If cboselectionVirIntEncoursPourLaDevise.Items.Count > 0 And cboselectionVirIntEncoursPourLaDevise.Items.Count = drv.Table.Rows.Count Then

                ' On compare un à un chaque item pour voir s'il a changé
                For Each rowview As DataRowView In cboselectionVirIntEncoursPourLaDevise.Items
                    ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                    If drv.Find(rowview(0)) = -1 Then
                        blnMAJCombo = True
                        Exit For
                    End If
                Next

            Else
                ' Le nombre d'items est différent, donc on met à jour le combo
                blnMAJCombo = True
            End If

        Else
            blnMAJCombo = True
        End If


        ' SI besoin de mettre le combo à jour
        ' ou si rafraichissement du panneau forcé, alors on met à jour le combo
        If blnMAJCombo Then

            Dim intNumeroLigneAAfficher As Integer

            ' On garde le même item sélectionné sauf si on force le rafraichissement
            If blnForcerRafraichissementPanel Then
                intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
            Else
                ' Find returns -1 when the current value is absent from the new list. The branch
                ' below then falls back to row 0.
                intNumeroLigneAAfficher = drv.Find(cboselectionVirIntEncoursPourLaDevise.SelectedValue)
            End If
            ' mise à jour du combo
            cboselectionVirIntEncoursPourLaDevise.ValueMember = "VIR_DEVISE"
            cboselectionVirIntEncoursPourLaDevise.DisplayMember = "VIR_DEVISE"
            cboselectionVirIntEncoursPourLaDevise.DataSource = tbPrincipal

            ' mise à jour de l'affichage de l'item selectionné
            If blnDropDownCombo And cboselectionVirIntEncoursPourLaDevise.Items.Count > 0 Then
                ' And evaluates both sides. A value not found (-1) or a forced refresh both lead
                ' to row 0.
                If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementPanel Then

                    cboselectionVirIntEncoursPourLaDevise.SelectedIndex = tbPrincipal.Rows.IndexOf(drv(intNumeroLigneAAfficher).Row)
                Else
                    cboselectionVirIntEncoursPourLaDevise.SelectedIndex = 0
                End If
            Else
                ' Without drop-down, the selection always returns to the first row, the "all"
                ' entry.
                If cboselectionVirIntEncoursPourLaDevise.Items.Count > 0 Then cboselectionVirIntEncoursPourLaDevise.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the currency list, for beneficiary groups with a "TOUS" row first. The query
    ''' has no company filter, so the list is the same whichever company is selected.
    ''' </summary>
    Private Sub MAJcboselectionVirIntEncoursPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tbIntermediaire As New DataTable
        Dim tbPrincipal As New DataTable
        Dim datcolColonneAjouter As DataColumn
        Dim drwNouvelleLigne, drwLigneLue As DataRow
        Dim strRequete As String
        Dim drv As DataView
        Dim intI As Integer
        Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
        drwLigneLue = Nothing
        drwNouvelleLigne = Nothing
        blnMAJCombo = False
        intI = 0
        datcolColonneAjouter = New DataColumn()

        strRequete = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
         "FROM Repere_Beneficiaire " & _
         "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        'Initialisation de la table de destination
        datcolColonneAjouter.DataType = System.Type.GetType("System.String")
        datcolColonneAjouter.ColumnName = "BENEF_REPERE"
        tbPrincipal.Columns.Add(datcolColonneAjouter)

        For Each drwLigneLue In tbIntermediaire.Rows
            'Ajout de la nouvelle ligne à la table
            drwNouvelleLigne = tbPrincipal.NewRow()
            ' Copied by position: column 0 of the query feeds column 0 of the destination.
            drwNouvelleLigne.Item(0) = drwLigneLue.Item(0)
            tbPrincipal.Rows.Add(drwNouvelleLigne)
        Next

        ' Ajout de l'élément tous
        drwLigneLue = tbPrincipal.NewRow
        drwLigneLue(0) = "TOUS"
        tbPrincipal.Rows.InsertAt(drwLigneLue, 0)


        ' Si les items à insérer sont différents de ceux actuellement dans le combo
        ' ou bien forcage du rafraichissement du panneau, alors on met à jour le combo en suivant

        drv = New DataView(tbPrincipal)
        drv.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then

            ' Si le nombre d'items est identique
            If cboselectionVirIntEncoursPourLeGroupe.Items.Count > 0 And cboselectionVirIntEncoursPourLeGroupe.Items.Count = drv.Table.Rows.Count Then

                ' On compare un à un chaque item pour voir s'il a changé
                For Each rowview As DataRowView In cboselectionVirIntEncoursPourLeGroupe.Items
                    ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                    If drv.Find(rowview(0)) = -1 Then
                        blnMAJCombo = True
                        Exit For
                    End If
                Next

            Else
                ' Le nombre d'items est différent, donc on met à jour le combo
                blnMAJCombo = True
            End If

        Else
            blnMAJCombo = True
        End If

        If blnMAJCombo Then ' SI besoin de mettre le combo à jour
            ' ou si rafraichissement du panneau forcé, alors on met à jour le combo

            Dim intNumeroLigneAAfficher As Integer

            ' On garde le même item sélectionné sauf si on force le rafraichissement
            If blnForcerRafraichissementPanel Then
                intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
            Else
                intNumeroLigneAAfficher = IndexDansTableDeLaVue(drv, cboselectionVirIntEncoursPourLeGroupe.SelectedValue)
            End If

            ' mise à jour du combo
            cboselectionVirIntEncoursPourLeGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirIntEncoursPourLeGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirIntEncoursPourLeGroupe.DataSource = tbPrincipal

            ' mise à jour de l'affichage de l'item selectionné
            If blnDropDownCombo And cboselectionVirIntEncoursPourLeGroupe.Items.Count > 0 Then
                If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementPanel Then

                    cboselectionVirIntEncoursPourLeGroupe.SelectedIndex = intNumeroLigneAAfficher
                Else
                    cboselectionVirIntEncoursPourLeGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionVirIntEncoursPourLeGroupe.Items.Count > 0 Then cboselectionVirIntEncoursPourLeGroupe.SelectedIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Lists beneficiary codes linked to the selected company. The combo displays the code and uses
    ''' the ID as value, with -1 as the value of the "TOUS" row.
    ''' </summary>
    Private Sub MAJcboselectionVirIntEncoursCodeBeneficiaire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tbIntermediaire As New DataTable
        Dim tbPrincipal As New DataTable
        Dim datcolColonneAjouter As DataColumn
        Dim drwNouvelleLigne, drwLigneLue As DataRow
        Dim strRequete As String
        Dim drv As DataView
        Dim intI As Integer
        Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
        drwLigneLue = Nothing
        drwNouvelleLigne = Nothing
        blnMAJCombo = False
        intI = 0

        ' Column order matters. Rows are copied by position, code at 0 and ID at 1, matching the
        ' two columns built below.
        strRequete = "SELECT Beneficiaire.BENEF_CODE AS BENEF_CODE, Beneficiaire.ID_BENEF AS ID_BENEF " &
         "FROM Beneficiaire, SOCIETE_Beneficiaire " &
         "WHERE Beneficiaire.ID_BENEF=SOCIETE_Beneficiaire.ID_BENEF " &
         "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " " &
         "ORDER BY Beneficiaire.BENEF_CODE;"

        tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        intI = 0
        ' Builds exactly two columns, index 0 then 1. A further column needs a new Case and a
        ' higher loop bound.
        Do
            datcolColonneAjouter = New DataColumn()

            ' Initialisation des colonnes de la table de destination avec celles de la table temporaire
            Select Case intI
                Case 0
                    datcolColonneAjouter.DataType = System.Type.GetType("System.String")
                    datcolColonneAjouter.ColumnName = "BENEF_CODE"

                Case 1
                    ' Double, so the -1 of the "TOUS" row and the IDs read from the query share
                    ' one column type.
                    datcolColonneAjouter.DataType = System.Type.GetType("System.Double")
                    datcolColonneAjouter.ColumnName = "ID_BENEF"
            End Select
            tbPrincipal.Columns.Add(datcolColonneAjouter)

            intI = intI + 1

        Loop While intI <= 1


        For Each drwLigneLue In tbIntermediaire.Rows

            drwNouvelleLigne = tbPrincipal.NewRow()

            drwNouvelleLigne(0) = drwLigneLue(0)
            drwNouvelleLigne(1) = drwLigneLue(1)

            tbPrincipal.Rows.Add(drwNouvelleLigne)

        Next

        ' Ajout de l'élément tous
        drwLigneLue = tbPrincipal.NewRow
        drwLigneLue(0) = "TOUS"
        ' -1 is the SelectedValue when "TOUS" is chosen.
        drwLigneLue(1) = -1
        tbPrincipal.Rows.InsertAt(drwLigneLue, 0)

        ' Si les items à insérer sont différents de ceux actuellement dans le combo
        ' ou bien forcage du rafraichissement du panneau, alors on met à jour le combo en suivant

        drv = New DataView(tbPrincipal)
        ' The change check and Find compare on BENEF_CODE, not on the ID.
        drv.Sort = "BENEF_CODE"

        If Not blnForcerRafraichissementPanel Then

            ' Si le nombre d'items est identique
            If cboselectionVirIntEncoursCodeBeneficiaire.Items.Count > 0 And cboselectionVirIntEncoursCodeBeneficiaire.Items.Count = drv.Table.Rows.Count Then

                ' On compare un à un chaque item pour voir s'il a changé
                For Each rowview As DataRowView In cboselectionVirIntEncoursCodeBeneficiaire.Items
                    ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                    If drv.Find(rowview(0)) = -1 Then
                        blnMAJCombo = True
                        Exit For
                    End If
                Next

            Else
                ' Le nombre d'items est différent, donc on met à jour le combo
                blnMAJCombo = True
            End If

        Else
            blnMAJCombo = True
        End If

        ' SI besoin de mettre le combo à jour
        ' ou si rafraichissement du panneau forcé, alors on met à jour le combo
        If blnMAJCombo Then

            Dim intNumeroLigneAAfficher As Integer

            ' On garde le même item sélectionné sauf si on force le rafraichissement
            If blnForcerRafraichissementPanel Then
                intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
            Else
                intNumeroLigneAAfficher = drv.Find(cboselectionVirIntEncoursCodeBeneficiaire.Text)
            End If

            ' mise à jour du combo
            cboselectionVirIntEncoursCodeBeneficiaire.ValueMember = "ID_BENEF"
            ' Value and display differ here: SelectedValue yields ID_BENEF while the list shows
            ' BENEF_CODE.
            cboselectionVirIntEncoursCodeBeneficiaire.DisplayMember = "BENEF_CODE"
            cboselectionVirIntEncoursCodeBeneficiaire.DataSource = tbPrincipal

            ' mise à jour de l'affichage de l'item selectionné
            If blnDropDownCombo And cboselectionVirIntEncoursCodeBeneficiaire.Items.Count > 0 Then
                If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementPanel Then

                    cboselectionVirIntEncoursCodeBeneficiaire.SelectedIndex = tbPrincipal.Rows.IndexOf(drv(intNumeroLigneAAfficher).Row)
                Else
                    cboselectionVirIntEncoursCodeBeneficiaire.SelectedIndex = 0
                End If
            Else
                If cboselectionVirIntEncoursCodeBeneficiaire.Items.Count > 0 Then cboselectionVirIntEncoursCodeBeneficiaire.SelectedIndex = 0
            End If

        End If
    End Sub

    'Motif:Ergonomie
    Private Sub RechercheMAJPanelRechercheMT101_VIREMENT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' The drop-down flag is not passed on. After a rebuild, the date list always selects its
        ' first row.
        MAJcbosearchMT101EnAttentePourLaDate(False, blnForcerRafraichissementPanel)
    End Sub
    ''' <summary>
    ''' Lists execution dates of transfers of the selected company whose REV_NUM is null, with a
    ''' "TOUS" row added.
    ''' </summary>
    Private Sub MAJcbosearchMT101EnAttentePourLaDate(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tbIntermediaire As New DataTable
        Dim tbPrincipal As New DataTable
        Dim datcolColonneAjouter As DataColumn
        Dim drwNouvelleLigne, drwLigneLue As DataRow
        Dim strRequete As String
        Dim drv As DataView
        Dim intI As Integer
        Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
        drwLigneLue = Nothing
        drwNouvelleLigne = Nothing
        blnMAJCombo = False
        intI = 0
        datcolColonneAjouter = New DataColumn()

        ' GROUP BY works on the full stored value. Two values whose text differs only after the
        ' tenth character give the same text after the truncation below, which is then kept once.
        strRequete = "SELECT VIREMENT.VIR_EXECUTION AS VIR_EXECUTION " &
         "FROM VIREMENT " &
         "WHERE VIREMENT.REV_NUM IS NULL AND VIREMENT.SOC_CODE=" & gintSocieteSelectionne & " " &
         "GROUP BY VIREMENT.VIR_EXECUTION;"

        tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)
        'Initialisation de la table de destination
        datcolColonneAjouter.DataType = System.Type.GetType("System.String")
        datcolColonneAjouter.ColumnName = "MT101_EXECUTION"
        tbPrincipal.Columns.Add(datcolColonneAjouter)

        For Each drwLigneLue In tbIntermediaire.Rows
            'Ajout de la nouvelle ligne à la table
            If drwLigneLue.Item(0) Is DBNull.Value Then
                drwNouvelleLigne = tbPrincipal.NewRow()
                drwNouvelleLigne.Item(0) = "Non renseignée"
                tbPrincipal.Rows.Add(drwNouvelleLigne)
            Else
                drwNouvelleLigne = tbPrincipal.NewRow()
                ' With Option Strict Off, the value is converted to text implicitly and only its
                ' first 10 characters are kept. Example: a 19-character text keeps its first 10
                ' characters.
                drwNouvelleLigne.Item(0) = Left(drwLigneLue.Item(0), 10)
                tbPrincipal.Rows.Add(drwNouvelleLigne)
            End If
        Next
        tbPrincipal = tbPrincipal.DefaultView.ToTable(True, "MT101_EXECUTION")

        ' Ajout de l'élément tous
        drwLigneLue = tbPrincipal.NewRow
        drwLigneLue(0) = "TOUS"
        tbPrincipal.Rows.InsertAt(drwLigneLue, 0)


        ' Si les items à insérer sont différents de ceux actuellement dans le combo
        ' ou bien forcage du rafraichissement du panneau, alors on met à jour le combo en suivant

        drv = New DataView(tbPrincipal)
        ' The column is a String, so DESC orders by characters, not by date. "TOUS" and "Non
        ' renseignée" are sorted among the dates in the view.
        drv.Sort = "MT101_EXECUTION DESC"

        If Not blnForcerRafraichissementPanel Then

            ' Si le nombre d'items est identique
            If cbosearchMT101EnAttentePourLaDate.Items.Count > 0 And cbosearchMT101EnAttentePourLaDate.Items.Count = drv.Table.Rows.Count Then

                ' On compare un à un chaque item pour voir s'il a changé
                For Each rowview As DataRowView In cbosearchMT101EnAttentePourLaDate.Items
                    ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                    If drv.Find(rowview(0)) = -1 Then
                        blnMAJCombo = True
                        Exit For
                    End If
                Next

            Else
                ' Le nombre d'items est différent, donc on met à jour le combo
                blnMAJCombo = True
            End If

        Else
            blnMAJCombo = True
        End If

        ' SI besoin de mettre le combo à jour
        ' ou si rafraichissement du panneau forcé, alors on met à jour le combo
        If blnMAJCombo Then

            Dim intNumeroLigneAAfficher As Integer

            ' On garde le même item sélectionné sauf si on force le rafraichissement
            If blnForcerRafraichissementPanel Then
                intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
            Else
                intNumeroLigneAAfficher = drv.Find(cbosearchMT101EnAttentePourLaDate.SelectedValue)
            End If
            ' mise à jour du combo
            cbosearchMT101EnAttentePourLaDate.ValueMember = "MT101_EXECUTION"
            cbosearchMT101EnAttentePourLaDate.DisplayMember = "MT101_EXECUTION"
            cbosearchMT101EnAttentePourLaDate.DataSource = tbPrincipal

            ' mise à jour de l'affichage de l'item selectionné
            If blnDropDownCombo And cbosearchMT101EnAttentePourLaDate.Items.Count > 0 Then
                If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementPanel Then

                    cbosearchMT101EnAttentePourLaDate.SelectedIndex = tbPrincipal.Rows.IndexOf(drv(intNumeroLigneAAfficher).Row)
                Else
                    cbosearchMT101EnAttentePourLaDate.SelectedIndex = 0
                End If
            Else
                If cbosearchMT101EnAttentePourLaDate.Items.Count > 0 Then cbosearchMT101EnAttentePourLaDate.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region

#Region "Recherche BENEFICIAIRES"
    'Motif;ergonomie
    Private Sub RechercheMAJPanelRechercheMT101_BENEFICIAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' When not forced, this only checks whether any group exists. The checkbox is enabled when
        ' groups exist, and the combo only when groups exist and the box is checked. When forced,
        ' the search is reset instead and nothing is queried.
        If Not blnForcerRafraichissementPanel Then

            Dim strRequete As String
            Dim tbPrincipal As New DataTable

            strRequete = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE " &
           "FROM REPERE_BENEFICIAIRE " &
           "GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            tbPrincipal = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)
            If tbPrincipal.Rows.Count = 0 Then
                cesearchMT101BeneficiairesPourLeGroupe.Enabled = False
                cbosearchMT101BeneficiairesPourLeGroupe.Enabled = False
            Else
                cesearchMT101BeneficiairesPourLeGroupe.Enabled = True

                If Not cesearchMT101BeneficiairesPourLeGroupe.Checked Then
                    cbosearchMT101BeneficiairesPourLeGroupe.Enabled = False
                Else
                    cbosearchMT101BeneficiairesPourLeGroupe.Enabled = True
                End If
            End If
        Else
            RechercheInitRecherche()
        End If

    End Sub

    ''' <summary>
    ''' Fills the group combo only when the checkbox is checked. Otherwise the combo is disabled and
    ''' its items are left unchanged.
    ''' </summary>
    Private Sub MAJcbosearchMT101BeneficiairesPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        If cesearchMT101BeneficiairesPourLeGroupe.Checked Then
            cbosearchMT101BeneficiairesPourLeGroupe.Enabled = True
            Dim tbIntermediaire As New DataTable
            Dim tbPrincipal As New DataTable
            Dim datcolColonneAjouter As DataColumn
            Dim drwNouvelleLigne, drwLigneLue As DataRow
            Dim strRequete As String
            Dim drv As DataView
            Dim intCpt As Integer
            Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
            drwLigneLue = Nothing
            drwNouvelleLigne = Nothing
            blnMAJCombo = False
            intCpt = 0
            datcolColonneAjouter = New DataColumn()

            strRequete = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE " &
            "FROM REPERE_BENEFICIAIRE " &
            "GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

            'Initialisation de la table de destination
            datcolColonneAjouter.DataType = System.Type.GetType("System.String")
            datcolColonneAjouter.ColumnName = "REPERE"
            tbPrincipal.Columns.Add(datcolColonneAjouter)
            For Each drwLigneLue In tbIntermediaire.Rows
                'Ajout de la nouvelle ligne à la table
                drwNouvelleLigne = tbPrincipal.NewRow()
                drwNouvelleLigne.Item(0) = drwLigneLue.Item(0)
                tbPrincipal.Rows.Add(drwNouvelleLigne)
            Next

            If tbIntermediaire.Rows.Count = 0 Then
                drwLigneLue = tbPrincipal.NewRow
                drwLigneLue(0) = "Aucun groupe"
                tbPrincipal.Rows.Add(drwLigneLue)
            End If

            drv = New DataView(tbPrincipal)
            drv.Sort = "REPERE"

            If Not blnForcerRafraichissementCombo Then

                ' Si le nombre d'items est identique
                If cbosearchMT101BeneficiairesPourLeGroupe.Items.Count > 0 And cbosearchMT101BeneficiairesPourLeGroupe.Items.Count = drv.Table.Rows.Count Then

                    ' On compare un à un chaque item pour voir s'il a changé
                    For Each rowview As DataRowView In cbosearchMT101BeneficiairesPourLeGroupe.Items
                        ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                        If drv.Find(rowview(0)) = -1 Then
                            blnMAJCombo = True
                            Exit For
                        End If
                    Next

                Else
                    ' Le nombre d'items est différent, donc on met à jour le combo
                    blnMAJCombo = True
                End If

            Else
                blnMAJCombo = True
            End If

            If blnMAJCombo Then
                ' Si besoin de mise à jour ou forçage du rafraichissement

                Dim intNumeroLigneAAfficher As Integer

                ' On garde le même item sélectionné sauf si on force le rafraichissement
                If blnForcerRafraichissementCombo Then
                    intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
                Else
                    intNumeroLigneAAfficher = drv.Find(cbosearchMT101BeneficiairesPourLeGroupe.SelectedValue)
                End If
                ' mise à jour du combo
                cbosearchMT101BeneficiairesPourLeGroupe.ValueMember = "REPERE"
                cbosearchMT101BeneficiairesPourLeGroupe.DisplayMember = "REPERE"
                cbosearchMT101BeneficiairesPourLeGroupe.DataSource = tbPrincipal

                ' mise à jour de l'affichage de l'item selectionné
                If blnDropDownCombo And cbosearchMT101BeneficiairesPourLeGroupe.Items.Count > 0 Then
                    If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementCombo Then

                        cbosearchMT101BeneficiairesPourLeGroupe.SelectedIndex = intNumeroLigneAAfficher
                    Else
                        cbosearchMT101BeneficiairesPourLeGroupe.SelectedIndex = 0
                    End If
                Else
                    If cbosearchMT101BeneficiairesPourLeGroupe.Items.Count > 0 Then cbosearchMT101BeneficiairesPourLeGroupe.SelectedIndex = 0
                End If

            End If

        Else
            cbosearchMT101BeneficiairesPourLeGroupe.Enabled = False

        End If
    End Sub
#End Region

#Region "GROUPE de BENEF"
    'Motif:Ergonomie
    Private Sub RechercheMAJPanelRechercheMT101_GROUPE_BENEF(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        ' A forced refresh resets the search before the list is rebuilt.
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If
        MAJcboselectionMT101GroupeDeBenefSelectionnezUnGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)
    End Sub
    ''' <summary>
    ''' Fills the group list. When strNomDuGroupeASelectionner is given, that group is selected in
    ''' place of the current selection, unless the refresh is forced.
    ''' </summary>
    Private Sub MAJcboselectionMT101GroupeDeBenefSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        Dim tbIntermediaire As New DataTable
        Dim tbPrincipal As New DataTable
        Dim datcolColonneAjouter As DataColumn
        Dim drwNouvelleLigne, drwLigneLue As DataRow
        Dim strRequete As String
        Dim drv As DataView
        Dim intI As Integer
        Dim blnMAJCombo As Boolean = False ' Si blnMAJCombo = true alors mise à jour du combo
        drwLigneLue = Nothing
        drwNouvelleLigne = Nothing
        blnMAJCombo = False
        intI = 0
        datcolColonneAjouter = New DataColumn()

        strRequete = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " &
         "FROM Repere_Beneficiaire " &
         "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        tbIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

        'Initialisation de la table de destination
        datcolColonneAjouter.DataType = System.Type.GetType("System.String")
        datcolColonneAjouter.ColumnName = "BENEF_REPERE"
        tbPrincipal.Columns.Add(datcolColonneAjouter)

        For Each drwLigneLue In tbIntermediaire.Rows
            'Ajout de la nouvelle ligne à la table
            drwNouvelleLigne = tbPrincipal.NewRow()
            drwNouvelleLigne.Item(0) = drwLigneLue.Item(0)
            tbPrincipal.Rows.Add(drwNouvelleLigne)
        Next
        ' With no group, a single "Aucun groupe" row is added so the combo is never empty.
        If tbPrincipal.Rows.Count = 0 Then

            drwLigneLue = tbPrincipal.NewRow
            drwLigneLue(0) = "Aucun groupe"
            tbPrincipal.Rows.InsertAt(drwLigneLue, 0)
        Else
            ' Buttons are only turned on here. With no group, their state is left as it was.
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterAuGroupe, True)

        End If

        drv = New DataView(tbPrincipal)
        drv.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then

            ' Si le nombre d'items est identique
            If cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Items.Count > 0 And cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Items.Count = drv.Table.Rows.Count Then

                ' On compare un à un chaque item pour voir s'il a changé
                For Each rowview As DataRowView In cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Items
                    ' Si erreur de conversion de type, alors il y a un gros problème et il vaut mieux mettre à jour le combo
                    If drv.Find(rowview(0)) = -1 Then
                        blnMAJCombo = True
                        Exit For
                    End If
                Next

            Else
                ' Le nombre d'items est différent, donc on met à jour le combo
                blnMAJCombo = True
            End If

        Else
            blnMAJCombo = True
        End If

        If blnMAJCombo Or strNomDuGroupeASelectionner <> Nothing Then  ' SI besoin de metre le combo à jour
            ' ou si rafraichissement du panneau forcé, alors on met à jour le combo

            Dim intNumeroLigneAAfficher As Integer

            ' On garde le même item sélectionné sauf si on force le rafraichissement
            If blnForcerRafraichissementPanel Then
                intNumeroLigneAAfficher = 0 ' On affiche la premiere ligne par défault
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                intNumeroLigneAAfficher = drv.Find(strNomDuGroupeASelectionner)
            Else
                intNumeroLigneAAfficher = drv.Find(cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedValue)
            End If

            ' mise à jour du combo
            cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DataSource = tbPrincipal

            ' mise à jour de l'affichage de l'item selectionné
            If blnDropDownCombo And cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                If intNumeroLigneAAfficher <> -1 And Not blnForcerRafraichissementPanel Then

                    cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedIndex = intNumeroLigneAAfficher
                Else
                    cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                    ' Outside drop-down, the requested group is kept if found. Otherwise the first
                    ' row is selected, which here is the first group in table order, since this
                    ' list has no "all" row.
                    If strNomDuGroupeASelectionner <> Nothing And intNumeroLigneAAfficher <> -1 Then
                        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedIndex = intNumeroLigneAAfficher
                    Else
                        cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "VIREMENTS DES GROUPES"
    'Motif:Ergonomie
    Private Sub RechercheMAJPanelRechercheMT101_VIREMENTS_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' A forced refresh runs the fill twice: first forced, then again with the refresh flag
        ' off.
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionMT101MT101GroupesSelectionnezUnGroupe(False, blnForcerRafraichissementPanel)
        End If
        ' This call always runs with both flags off, whatever the caller passed.
        MAJcboselectionMT101MT101GroupesSelectionnezUnGroupe(False, False)
    End Sub

#End Region
End Module
