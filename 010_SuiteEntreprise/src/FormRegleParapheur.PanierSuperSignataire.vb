' Handles the super-signatory basket of the signing-rule form. It moves a profile between the
' available list and the super-signatory table, and keeps that profile out of the basket, the
' college groups and the P2P tables at the same time. Adding a profile that already sits in
' another signing table asks for confirmation first, then strips the profile from every other
' list. Removing a profile pushes it back into each potential-profile list. AjouterRowDataTable
' refuses duplicates and, by table name, refuses a profile already held by the paired table, so
' removals must run before the matching additions.
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports TurboDLL

Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Fonctions Panier SuperSignataire"

    ''' <summary>
    ''' Vérifie si le PP est présente dans la datatable
    ''' </summary>
    Private Function IsValeurDansDatatable(ByVal DataTablePP As DataTable, ByVal strNamePP As String, ByVal strValuePP As String) As Boolean
        Dim rowPP As DataRow
        Dim strTamponPP As String
        Dim blnRetourPP As Boolean = False

        ' Scans the rows in order and stops at the first non-null value in column strNamePP whose
        ' text equals strValuePP under String.Compare, which is case-sensitive; an empty table or
        ' no match returns False.
        If DataTablePP.Rows.Count > 0 Then
            For Each rowPP In DataTablePP.Rows
                If IsDBNull(rowPP(strNamePP)) = False Then
                    strTamponPP = rowPP(strNamePP).ToString
                    If String.Compare(strTamponPP, strValuePP) = 0 Then
                        blnRetourPP = True
                        Exit For
                    End If
                End If
            Next
        End If

        Return blnRetourPP
    End Function

    ''' <summary>
    ''' Ajoute à la liste le profil sélectionné
    ''' </summary>
    Private Sub AjouterAuPanierSuperSignataire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AjouterAuPanierSuperSignataire.Click
        Dim strSelectionProfilSE As String
        Dim blnSignatureAnormale As Boolean = False

        'sélection du Profil signataire
        strSelectionProfilSE = TransformeCStr(LBCPanierProfilsDispoSuperSignataire.SelectedValue, False, True)

        'verification qua la signature ne soit pas en double
        If (SelectionTable(DataTableGroupeA, "PROFIL_SE = '" & strSelectionProfilSE.Replace("'", "''") & "'", "").Length <= 0 _
               AndAlso SelectionTable(DataTableGroupeB, "PROFIL_SE = '" & strSelectionProfilSE.Replace("'", "''") & "'", "").Length <= 0 _
               AndAlso SelectionTable(DataTablePanier, "PROFIL_SE = '" & strSelectionProfilSE.Replace("'", "''") & "'", "").Length <= 0) Then

            ' Reached only when the profile is absent from groups A and B and from the basket
            ' (single quotes are doubled for the filter expression); it must also be absent from
            ' both P2P profile columns, otherwise the signature is flagged.
            If IsValeurDansDatatable(DataTableP2P, "PROFIL_SE_1", strSelectionProfilSE) = True _
              OrElse IsValeurDansDatatable(DataTableP2P, "PROFIL_SE_2", strSelectionProfilSE) = True Then

            Else
                ' A profile found nowhere else jumps past the flag below; every other path falls
                ' through and sets it.
                GoTo ContinuerTraitement
            End If

        End If
        blnSignatureAnormale = True

ContinuerTraitement:

        If blnSignatureAnormale = True Then
            ' A flagged profile needs the user's Yes on alert 68118; any other answer exits with
            ' every table left untouched.
            If AlerteAfficherMessage(68118, "", "", "") <> vbYes Then
                Exit Sub
            End If
        End If

        '------------------------------
        'MAJ des DataTable correspondantes
        '------------------------------

        'Données temporaires correspondantes
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanierSuperSignataire, strSelectionProfilSE, 0)
        'Données définitives correspondantes
        AjouterRowDataTable("PROFIL_SE", strSelectionProfilSE, DataTablePanierSuperSignataire, "PLAFOND", _strPasDeLimite)

        ' Removal from the potential super-signatory list runs before the add, because
        ' AjouterRowDataTable rejects a profile still in that list when the target TableName is
        ' DataTablePanierSuperSignataire; the new row gets PLAFOND set to _strPasDeLimite. The
        ' buttons are refreshed here and again at the end, once the other lists have been cleaned.
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()

        '------------------------------
        'CORRECTION AU CHARGEMENT
        '------------------------------

        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanier, strSelectionProfilSE, 0)
        ' The profile is taken out of every other potential list, so it can no longer be picked
        ' for the basket, the college or P2P.
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsCollege, strSelectionProfilSE, 0)
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsP2P, strSelectionProfilSE, 0)

        ' It is also withdrawn from the basket and from both college groups, so a confirmed
        ' profile ends up held by the super-signatory basket instead.
        SupprimeLigneDansDatatable(DataTablePanier, strSelectionProfilSE, 0)
        'collège A+B
        SupprimeLigneDansDatatable(DataTableGroupeA, strSelectionProfilSE, 0)
        SupprimeLigneDansDatatable(DataTableGroupeB, strSelectionProfilSE, 0)

        '------------------------------
        'CORRECTION AU CHARGEMENT
        '------------------------------
        'A enlever si PP P2P déjà dans DataTableP2P Profil_SE_2
        SupprimeLigneDansDatatable(DataTableP2P, strSelectionProfilSE, 0)
        'enelever tous les PP de la DataTable si différents de PP Profil_SE_1 P2P
        SupprimeLigneDansDatatable(DataTableP2P, strSelectionProfilSE, 1)

        ' SupprimeLigneDansDatatable is called on DataTableP2P twice, with 0 and then 1 as its
        ' last argument; the three refreshes then resync the add and remove buttons of every
        ' basket.
        Panier_MiseAJourBoutonsAjoutSuppr()
        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

    ''' <summary>
    ''' Supprime la sélection du Panier de Signature
    ''' </summary>
    Private Sub RetirerDuPanierSuperSignataire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetirerDuPanierSuperSignataire.Click
        Dim strSelectionProfilSignature As String
        Dim rowProfilPanier As DataRow

        ' Reads the profile from the grid's focused row. The row is removed first so that the
        ' cross-check against DataTablePanierSuperSignataire no longer finds it when it is
        ' re-added to the potential list.
        strSelectionProfilSignature = CStr(gvPanierSuperSignataire.GetFocusedRowCellValue("PROFIL_SE"))

        'On enleve la sélection de sa datatable
        SupprimeLigneDansDatatable(DataTablePanierSuperSignataire, strSelectionProfilSignature, 0)

        ' Each re-add is skipped if the profile is already there or, by table name, is held by the
        ' paired table (basket, or groups A or B).
        AjouterRowDataTable("PROFIL_SE", strSelectionProfilSignature, DataTableProfilsPotentielsPanierSuperSignataire)
        AjouterRowDataTable("PROFIL_SE", strSelectionProfilSignature, DataTableProfilsPotentielsPanier)
        AjouterRowDataTable("PROFIL_SE", strSelectionProfilSignature, DataTableProfilsPotentielsCollege)
        ' The P2P potential table has two columns, both set to the profile, and this row is added
        ' without any duplicate check.
        rowProfilPanier = DataTableProfilsPotentielsP2P.NewRow()
        rowProfilPanier("PROFIL_SE_1_P") = strSelectionProfilSignature
        rowProfilPanier("PROFIL_SE_2_P") = strSelectionProfilSignature
        DataTableProfilsPotentielsP2P.Rows.Add(rowProfilPanier)

        Panier_MiseAJourBoutonsAjoutSuppr()
        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

    Private Sub SupprimerService(ByVal intIDServicePP As Integer)
        Dim listTableName As String()
        Dim strRequete As String

        ' The suffixes name SIGN_PANIER, SIGN_COLLEGE, SIGN_P2P and SIGN_SUPER_SIGNATAIRE, each
        ' purged in this order by one query.
        listTableName = New String() {"PANIER", "COLLEGE", "P2P", "SUPER_SIGNATAIRE"}

        For Each strNomTableTmp As String In listTableName
            ' For ID 12 the P2P pass runs DELETE FROM SIGN_P2P WHERE ID_SERVICE = 12;
            ' String.Format fills in the table name, and the integer is concatenated before
            ' formatting.
            strRequete = String.Format("DELETE FROM SIGN_{0} WHERE ID_SERVICE = " & intIDServicePP, strNomTableTmp)
            BaseDeDonnees.ExecuterRequete(strRequete, Nothing, False, gConnexionETEW, True, -1, Nothing)
        Next
    End Sub


    ''' <summary>
    ''' Both a click and a hover show the button's ToolTipTitle as a hint to the right; CacherHint
    ''' hides it on mouse leave for both buttons.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click, SimpleButton1.MouseHover
        Me.ToolTipController1.ShowHint(Me.SimpleButton1.ToolTipTitle.ToString, String.Empty, ToolTipLocation.RightCenter)
    End Sub

    Private Sub CacherHint(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.MouseLeave, SimpleButton2.MouseLeave
        Me.ToolTipController1.HideHint()
    End Sub


    ''' <summary>
    ''' Same behaviour as SimpleButton1, for the second button.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click, SimpleButton2.MouseHover
        Me.ToolTipController1.ShowHint(Me.SimpleButton2.ToolTipTitle.ToString, String.Empty, ToolTipLocation.RightCenter)
    End Sub
#End Region

#Region "Fonctions globales"

    ''' <summary>
    ''' Adds a row with strChampPP set to strValeurPP, plus an optional second column, unless that
    ''' value is already in the strChampPP column or the paired table rules it out.
    ''' </summary>
    Private Sub AjouterRowDataTable(ByVal strChampPP As String, ByVal strValeurPP As String, ByVal DataTablePP As DataTable, _
               Optional ByVal strChamp2PP As String = Nothing, Optional ByVal strValeur2PP As String = Nothing)
        'Vérifie que le ligne utilisé en valeur n'est pas déjà dans la datatable


        Dim rowPP As DataRow
        Dim rowTamponPP As DataRow
        Dim blnAjoutLignePP As Boolean = True

        ' The row is built before the checks; when refused, it is never added to Rows and is
        ' simply dropped.
        rowPP = DataTablePP.NewRow()
        rowPP(strChampPP) = strValeurPP

        If Not strChamp2PP Is Nothing Then
            rowPP(strChamp2PP) = strValeur2PP
        End If

        'Si ligne déjà présente, pas besoin d'ajouter
        For Each rowTamponPP In DataTablePP.Rows
            ' The comparison is on ToString text, so a stored value matches only by exact,
            ' case-sensitive text.
            If rowTamponPP(strChampPP).ToString = strValeurPP Then
                blnAjoutLignePP = False
                Exit For
            End If
        Next

        ' Pairs keyed on TableName keep a profile on only one side: potential basket versus
        ' basket, potential college versus groups A and B, and potential super-signatory versus
        ' super-signatory basket; other table names skip this step. For example, adding X to
        ' DataTableGroupeA while X is in DataTableProfilsPotentielsCollege adds nothing.
        Select Case DataTablePP.TableName
            Case "DataTableProfilsPotentielsPanier"
                ' Profils ni dans le Panier
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTablePanier) = True Then
                    blnAjoutLignePP = False
                End If
            Case "DataTablePanier"
                ' Profils ni dans les Profils potentiels du panier
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTableProfilsPotentielsPanier) = True Then
                    blnAjoutLignePP = False
                End If
            Case "DataTableProfilsPotentielsCollege"
                ' Profils ni dans le collège
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTableGroupeA) = True Then
                    blnAjoutLignePP = False
                End If
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTableGroupeB) = True Then
                    blnAjoutLignePP = False
                End If

            Case "DataTableGroupeA", "DataTableGroupeB"
                ' Profils ni dans les Profils potentiels du collège
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTableProfilsPotentielsCollege) = True Then
                    blnAjoutLignePP = False
                End If

            Case "DataTablePanierSuperSignataire"
                ' Profils ni dans les Profils potentiels du paneir super signataire
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTableProfilsPotentielsPanierSuperSignataire) = True Then
                    blnAjoutLignePP = False
                End If
            Case "DataTableProfilsPotentielsPanierSuperSignataire"
                ' Profils ni dans le panier super signataire
                If IsElementDansDataTable("PROFIL_SE", strValeurPP, DataTablePanierSuperSignataire) = True Then
                    blnAjoutLignePP = False
                End If

        End Select


        If blnAjoutLignePP = True Then
            DataTablePP.Rows.Add(rowPP)

        End If


    End Sub

    ''' <summary>
    ''' A linear scan that returns True at the first row whose strChampPP text equals strValeurPP,
    ''' and False for an empty table or no match; unlike IsValeurDansDatatable, it does not skip
    ''' null values.
    ''' </summary>
    Public Function IsElementDansDataTable(ByVal strChampPP As String, ByVal strValeurPP As String, ByVal DataTablePP As DataTable) As Boolean
        'Recherche d'un élément donnée dans une datatable passée en paramètre
        Dim rowCalculPP As DataRow

        For Each rowCalculPP In DataTablePP.Rows
            If rowCalculPP(strChampPP).ToString = strValeurPP Then
                Return True
            End If
        Next

        Return False
    End Function

#End Region

End Class
