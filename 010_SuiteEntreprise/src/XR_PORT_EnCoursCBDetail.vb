Imports TurboDLL
Imports System
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Data
Imports System.Math

''' <summary>
''' Rows are not bound: the detail band repeats once per table row, and Detail_BeforePrint reads
''' each row from the sorted view by a running index.
''' </summary>
Public Class XR_PORT_EnCoursCBDetail
    Dim viewDataView As DataView = Nothing 'utiliser pour trier le datatable de l'état
    Dim strNomSoc As String = "", strTri As String = "", strOrdreTri As String = "", strEquivalent As String = "", strDateEcheance As String = "" 'utiliser pour remplir le titre de l'état
    Dim intCompteurLigne As Integer = 0 'sert de compteur pour le calcule du nombre de ligne et montant total dans le BeforePrint
    Dim dblSousTotalFormule As Double = 0 'utiliser pour calculer le sous-total en fonction du tri actif
    Public Sub New(ByVal dTablePP As System.Data.DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strEquivalentPP As String, ByVal strDateEcheancePP As String, ByVal strTabTriPP As String(), ByVal strTabOrdreTriPP As DevExpress.XtraReports.UI.XRColumnSortOrder())
        Try
            InitializeComponent()
            ' In language administration mode, only the layout is built, for translating its
            ' labels.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PORT_EnCoursCBDetail"
            Try
                ' If the sort string is refused, a message is shown and the view stays in table
                ' order; the report still prints.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name) 'Doit être utiliser seulement pour les tris inverse (DESC)
                'Voir description de la fonction pour plus de détail
            End Try

            'remplir le titre de document
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strEquivalent = strEquivalentPP
            strDateEcheance = strDateEcheancePP
            Text11.Text = TurboDLL.General.gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the message, expected to be its final period, is dropped, then
            ' the class name after the last dot of the full type name is added.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                                                " dans la création de " & _
                                                Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_PORT_EnCoursCBDetail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'remplir le titre-----------------------------------------------
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm") 'Set the Date format
        ' The due date arrives as text and is printed unchanged.
        lblTitre.Text = Traduire("Détail des effets tombés le") & " " & strDateEcheance
        lblSoc.Text = Traduire("Société :") & " " & strNomSoc

        Select Case strTri 'remplir le Titre avec le bon tri
            Case "CLI_CODE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("code client") & " " & strOrdreTri
            Case "EFF_RS"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("raison sociale client") & " " & strOrdreTri
            Case "EFF_REFTIRE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("référence tiré") & " " & strOrdreTri
            Case "EFF_MONTANT"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("montant") & " " & strOrdreTri
            Case "EFF_ECHEANCE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("date d'échéance") & " " & strOrdreTri
            Case "EFF_ACCEPT2"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("code d'acceptation") & " " & strOrdreTri
        End Select

        'act du pied de page de groupe si le tri est par montant car il n'y aurait qu'une seule ligne----------------------------
        If strTri = "EFF_MONTANT" Then
            GroupFooter.Visible = False
        Else
            GroupFooter.Visible = True
        End If

        'remplir le détail-----------------------------------------------
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count 'N°32
        Detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0
        dblSousTotalFormule = 0
        'Remplir les champs du Detail dans le BeforePrint du Detail qui est appelé pour chaque ligne
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        'remplir montant
        lblEffMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("EFF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
        'remplir accept2

        If TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_ACCEPT2"), False, True) = "4" Then
            lblEffAccept2.Text = "NA"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_ACCEPT2"), False, True) = "1" Then
            lblEffAccept2.Text = "AC"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_ACCEPT2"), False, True) = "2" Then
            lblEffAccept2.Text = "BO"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_ACCEPT2"), False, True) = "3" Then
            lblEffAccept2.Text = ""
        End If

        'remplir code client
        lblCliCode.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_CODE"), False, True)
        'remplir raison sociale
        lblEffRs.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_RS"), False, True)
        'remplir cb cg cpt et cle rib
        lblEffCbEffCgEffCompteEffCleRib.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_CB"), False, True) & " " & _
                                                TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_CG"), False, True) & " " & _
                                                TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_COMPTE"), False, True) & " " & _
                                                TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_CLERIB"), False, True)
        'remplir ref_tiré
        lblEffReftire.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_REFTIRE"), False, True)
        'remplir ref_tireur
        lblEffReftireur.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_REFTIREUR"), False, True)

        Dim strTxtLibelleTri As String = ""
        ' Index 1 is the word after the count; it starts singular.
        Dim strLibelleAccompagnement() As String = {"", " " & Traduire("effet")}

        Select Case strTri 'rempli le sous-total selon le tri actif
            Case "EFF_ECHEANCE"
                strTxtLibelleTri = Traduire("pour cette échéance")

            Case "CLI_CODE"
                strTxtLibelleTri = Traduire("client")

            Case "EFF_RS"
                strTxtLibelleTri = Traduire("raison sociale")

            Case "EFF_REFTIRE"
                strTxtLibelleTri = Traduire("réf. tiré")

            Case "EFF_ACCEPT2"
                ' The label follows the code of the current row, so each subtotal names the
                ' acceptance group just printed.
                Select Case TransformeCStr(viewDataView.Item(intCompteurLigne)("EFF_ACCEPT2"), False, True)
                    Case "4"
                        strTxtLibelleTri = Traduire("effets non acceptés")
                    Case "1"
                        strTxtLibelleTri = Traduire("effets acceptés")
                    Case "2"
                        strTxtLibelleTri = Traduire("billets à ordre")
                    Case "3"
                        strTxtLibelleTri = Traduire("effets en attente d'acceptation")
                End Select
        End Select


        ' The counter still holds the zero-based index, so the first row reads "1 effet" and the
        ' second "2 effets".
        If intCompteurLigne >= 1 Then
            strLibelleAccompagnement(1) = " " & Traduire("effets")
        End If

        'remplir pied groupe (sous-total) 
        dblSousTotalFormule = dblSousTotalFormule + TransformeCDbl(viewDataView.Item(intCompteurLigne)("EFF_MONTANT"), 0) 'Calculer le sous-total selon le tri actif
        ' The counter moves only after the amount is added, and neither value is reset here, so
        ' they hold for one pass over the rows; the report footer prints after the last row and
        ' shows the final count and sum.
        intCompteurLigne = intCompteurLigne + 1 'noter le passage dans un détail
        lblSousTotalFormule.Text = "Sous-total " & strTxtLibelleTri & _
                                            " : " & _
                                            CStr(intCompteurLigne) & _
                                            strLibelleAccompagnement(1) & _
                                            " " & Traduire("pour") & " " & _
                                            Format(dblSousTotalFormule, "###,###,###,###,###,##0.00") & _
                                            " EUR"

        lblTotal.Text = Traduire("Nombre d'effets :") & " " & CStr(intCompteurLigne) 'remplir le nombre d'effets
        lblTotal2.Text = Traduire("Montant total :") & " " & Format(dblSousTotalFormule, "###,###,###,###,###,##0.00") & " EUR" 'remplir le montant total

        'remplir équivalence
        If strEquivalent = "True" Then
            ' 6.55957 francs per euro, the fixed conversion rate; 100 EUR prints as 655.96 FRF.
            lblEquivalent.Text = Traduire("Equivalent à :") & " " & Format(dblSousTotalFormule * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblEquivalent.Text = ""
        End If
    End Sub

End Class
