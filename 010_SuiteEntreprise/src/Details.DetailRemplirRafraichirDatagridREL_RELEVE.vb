' Loads the accounting entries (Ecriture rows) whose REL_NUM equals gintIdElementSelectionne and
' copies them into the table behind the gcFrame3ReleveExtraits grid. Each source row is reshaped
' on the way: its label becomes either a formatted complementary text or "libellé / référence",
' and its signed amount goes into a debit or a credit column. Rows flagged by ECR_05 or
' ECR_COMMENTAIRE are dropped unless search option 5 is set. When the query returns no rows, a
' centred label is shown instead. When rows are found, the amount column captions are taken from
' the currency of the row selected in the parent grid gvFrame2ReleveExtraits.
Imports TurboDLL.Ecritures
Imports TurboDLL.Immobilisation
Imports TurboDLL.Personnalisation
Imports TurboDLL.TVA
Imports TurboDLL.AccesModules
Imports TurboDLL.AdminData
Imports TurboDLL.SQLHelper
Imports Newtonsoft.Json
Imports System.Web
Imports TurboDLL.VisualStyle
Imports TurboDLL.Common
Imports TurboDLL.Modes.ModeDemoData
Imports TurboDLL.Modes
Imports TurboDLL.AdminListes
Imports TurboDLL.RecentFile
Imports TurboDLL.Export
Imports TurboDLL.Historique
Imports TurboDLL.Personnalisation.General
Imports DevExpress.XtraTab
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.GlobaliteAccesModule
Imports System.Security.Cryptography.X509Certificates
Imports TurboDLL.Alerte
Imports TurboDLL.Ecritures.Caisse
Imports TurboDLL.Ecritures.EIKON
Imports TurboDLL.Licences
Imports TurboDLL.Images
Imports TurboDLL.Webservice.SAAS
Imports TurboDLL.Start
Imports TurboDLL.ChargementListes
Imports TurboDLL.VerionNewCS
Imports TurboDLL.Liste
Imports TurboDLL.Ecritures.Recherche
Imports TurboDLL.File
Imports TurboDLL.DataGrid
Imports TurboDLL.Telephone_Navigateur
Imports TurboDLL.Structures
Imports TurboDLL.Ecritures.Ecriture
Imports TurboDLL.EcrituresProprietes.ModificationData
Imports TurboDLL.Ecritures.Save
Imports TurboDLL.Globale
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL
Imports DevExpress.XtraNavBar
Imports TurboDLL.Devises
Imports TurboDLL.Ecritures.Supprimer
Imports TurboDLL.EcrituresProprietes
Imports TurboDLL.EcrituresProprietes.Selection
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports TurboDLL.JournalDBSql
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.Utils
Imports System.Security
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports TurboDLL.Board
Imports TurboDLL.Transaction

Partial Module Details

    Public Sub DetailRemplirRafraichirDatagridREL_RELEVE()
        Dim drElement As DataRow
        Dim drElement1 As DataRow
        Dim boolVisible As Boolean
        Dim dt As DataTable
        Dim i As Integer
        Dim lig As DataRow

        Dim Resultat As String
        Dim ChampRecherchePossible As Object()
        ' Of the search settings, only element 5 is read here. It decides whether flagged rows are
        ' shown.
        ChampRecherchePossible = RechercheRecupererElementRecherche()

        dt = New DataTable
        i = 0
        boolVisible = True

        ' The id is concatenated straight into the SQL text. Rows are grouped by ECR_NUM_04, and
        ' within each group they are sorted by the two flag columns in descending order.
        Resultat = "SELECT Ecriture.ECR_DATEOPE, Ecriture.ECR_LIBELLE, Ecriture.ECR_REF, Ecriture.ECR_NUMPIECE, Ecriture.ECR_DATEVAL, Ecriture.ECR_MONTANT_TRANSMIS, Ecriture.ECR_05, Ecriture.ECR_COMPL, Ecriture.ECR_05_CODE, " &
                    "Ecriture.ECR_COMMENTAIRE,  Ecriture.ECR_NUM_04 " &
                    "FROM Ecriture WHERE Ecriture.REL_NUM=" &
                    gintIdElementSelectionne &
                    " ORDER BY Ecriture.ECR_NUM_04 ASC, Ecriture.ECR_05 DESC, Ecriture.ECR_COMMENTAIRE DESC;"

        ' For a base that IsBaseSQL accepts, the same query is used, but the two flag columns sort
        ' ascending instead of descending.
        If IsBaseSQL(ModuleReleve.BDD()) = True Then
            Resultat = "SELECT Ecriture.ECR_DATEOPE, Ecriture.ECR_LIBELLE, Ecriture.ECR_REF, Ecriture.ECR_NUMPIECE, Ecriture.ECR_DATEVAL, Ecriture.ECR_MONTANT_TRANSMIS, Ecriture.ECR_05, Ecriture.ECR_COMPL, Ecriture.ECR_05_CODE, " &
                        "Ecriture.ECR_COMMENTAIRE,  Ecriture.ECR_NUM_04 " &
                        "FROM Ecriture WHERE Ecriture.REL_NUM=" &
                        gintIdElementSelectionne &
                        " ORDER BY Ecriture.ECR_NUM_04 ASC, Ecriture.ECR_05 ASC, Ecriture.ECR_COMMENTAIRE ASC;"
        End If

        ' A Nothing result is handled below: the grid stays cleared and no label is shown.
        dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Resultat, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The grid table is cleared before the result is checked, so the previous statement's rows
        ' never remain visible. EndLoadData at the end of the method closes this load mode.
        DataTableGrid.BeginLoadData()
        DataTableGrid.Clear()

        If Not (dt Is Nothing) Then
            ' For an empty result, the label is placed 25 pixels down and sized to the width of
            ' the parent frame. It is anchored left and right so that it stretches with the frame.
            If dt.Rows.Count = 0 Then 'pas de ligne trouvé
                lblAucunElementsREL_RELEVE.BackColor = System.Drawing.Color.White
                lblAucunElementsREL_RELEVE.Text = "Aucun élément sélectionné."
                lblAucunElementsREL_RELEVE.TextAlign = ContentAlignment.MiddleCenter
                lblAucunElementsREL_RELEVE.Location = New Point(0, 25)
                lblAucunElementsREL_RELEVE.Size = New Size(DataGrid1.gcFrame2ReleveExtraits.Width, 20)
                lblAucunElementsREL_RELEVE.Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)

                ' The label is added to the frame only on its first use, so it is never added
                ' twice.
                If lblAucunElementsREL_RELEVE.Parent Is Nothing Then
                    gcFrame3ReleveExtraits.Controls.Add(lblAucunElementsREL_RELEVE)
                End If
                lblAucunElementsREL_RELEVE.Show()
            Else
                lblAucunElementsREL_RELEVE.Hide()

                For Each lig In dt.Rows
                    ' TransformeCBool turns the raw flag values into Booleans, which drive the
                    ' filtering and layout below.
                    Dim BooleanECR_05 = TransformeCBool(lig("ECR_05"))
                    Dim BooleanECR_COMMENTAIRE = TransformeCBool(lig("ECR_COMMENTAIRE"))
                    boolVisible = True
                    ' When option 5 is off, a row with either flag set is skipped entirely.
                    If Not CBool(ChampRecherchePossible(5)) Then
                        If BooleanECR_05 = True OrElse BooleanECR_COMMENTAIRE = True Then
                            boolVisible = False
                        End If
                    End If
                    If boolVisible Then
                        drElement1 = TryCast(gcFrame3ReleveExtraits.DataSource, DataView).Table.NewRow

                        ' Rows flagged by ECR_05 are shown without an operation date.
                        If BooleanECR_05 = False Then
                            drElement1("ECR_DATEOPE") = lig("ECR_DATEOPE")
                        Else
                            drElement1("ECR_DATEOPE") = DBNull.Value
                        End If

                        drElement1("ECR_NUM_04") = lig("ECR_NUM_04")

                        drElement1("ECR_05") = lig("ECR_05")
                        drElement1("ECR_COMMENTAIRE") = lig("ECR_COMMENTAIRE")

                        ' The complementary text is used for ECR_05 rows, and for comment rows
                        ' whose ECR_COMPL is not null. Any other row shows its label and
                        ' reference, for example "Virement / 123".
                        If BooleanECR_05 = True OrElse (BooleanECR_COMMENTAIRE = True AndAlso (lig("ECR_COMPL") IsNot DBNull.Value)) Then
                            drElement1("LIBREF") = RelevesMiseEnFormeLibelleComplementaire(lig("ECR_COMPL"), lig("ECR_05_CODE"))
                        Else
                            drElement1("LIBREF") = lig("ECR_LIBELLE").ToString() & " / " & lig("ECR_REF").ToString()
                        End If

                        ' Only ordinary rows, with neither flag set, get a piece number, a value
                        ' date and an amount.
                        If BooleanECR_05 = False AndAlso BooleanECR_COMMENTAIRE = False Then
                            drElement1("ECR_NUMPIECE") = lig("ECR_NUMPIECE")
                            drElement1("ECR_DATEVAL") = lig("ECR_DATEVAL")

                            If lig("ECR_MONTANT_TRANSMIS") IsNot DBNull.Value Then
                                ' The amount column is chosen by sign. For example, -25.5 goes to
                                ' debit and 40 goes to credit. Zero counts as credit. A null
                                ' amount leaves both columns empty.
                                If CDbl(lig("ECR_MONTANT_TRANSMIS")) < 0 Then
                                    drElement1("ECR_MONTANT_DEBIT") = lig("ECR_MONTANT_TRANSMIS")
                                Else
                                    drElement1("ECR_MONTANT_CREDIT") = lig("ECR_MONTANT_TRANSMIS")
                                End If
                            End If
                        End If

                        ' The new row is added to the table under the grid's DataView, so that
                        ' view's sort and filter apply to it.
                        TryCast(gcFrame3ReleveExtraits.DataSource, DataView).Table.Rows.Add(drElement1)
                    End If
                Next lig

                ' The currency comes from the row selected in the parent statement grid, which
                ' gives captions such as "Débit en EUR".
                drElement = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveExtraits)
                gvFrame3ReleveExtraits.Columns("ECR_MONTANT_DEBIT").Caption = "Débit en " & CType(drElement("MONNAIE"), String)
                gvFrame3ReleveExtraits.Columns("ECR_MONTANT_CREDIT").Caption = "Crédit en " & CType(drElement("MONNAIE"), String)
            End If
        End If

        DataTableGrid.EndLoadData()
    End Sub

End Module
