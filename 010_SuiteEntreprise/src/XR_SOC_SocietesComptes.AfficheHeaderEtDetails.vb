' Fills the labels and toggles the bands of the company bank-accounts report while walking a data
' view row by row. The shared cursor intIndexLigneDataViewEnCours indexes the view. AfficheHeader
' looks at the row after the cursor to pick a header band, and AfficheDetails then moves the
' cursor onto that row and shows the matching detail band. DOS_TYPE2 values "1", "2" and "3"
' select the normal, currency (Devise) and RFT variants. fillTitle stores the company name, which
' fillRecap reuses in the account-count summary.
Imports TurboDLL

Partial Public Class XR_SOC_SocietesComptes
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub fillTitle(ByVal intIndiceLigne As Integer)


        ' On prends la société et l'adresse
        strNomSocieteEnCours = viewDataView.Item(intIndiceLigne).Row.Item("SOC_NOM").ToString
        Me.lblSocNom.Text = TurboDLL.General.Traduire("Liste des Comptes Bancaires pour la société") + " " + Chr(13) + strNomSocieteEnCours

        Me.lblSiret_Value.Text = viewDataView.Item(intIndiceLigne).Row.Item("SOC_SIRET").ToString
        Dim strAdresse As String
        ' Each of the first three parts gets a Chr(13) break only when it is non-empty, and the
        ' city ends without one. For example, AD1 "1 rue A", an empty AD2, CP "75001" and VILLE
        ' "Paris" give three lines: "1 rue A", "75001", "Paris".
        strAdresse = IIf(viewDataView.Item(intIndiceLigne).Row.Item("SOC_AD1").ToString <> "", viewDataView.Item(intIndiceLigne).Row.Item("SOC_AD1").ToString + Chr(13), "").ToString _
                       + IIf(viewDataView.Item(intIndiceLigne).Row.Item("SOC_AD2").ToString <> "", viewDataView.Item(intIndiceLigne).Row.Item("SOC_AD2").ToString + Chr(13), "").ToString _
                       + IIf(viewDataView.Item(intIndiceLigne).Row.Item("SOC_CP").ToString <> "", viewDataView.Item(intIndiceLigne).Row.Item("SOC_CP").ToString + Chr(13), "").ToString _
                       + viewDataView.Item(intIndiceLigne).Row.Item("SOC_VILLE").ToString

        Me.lblAdresse_Value.Text = strAdresse
    End Sub

    Private Sub fillRecap()
        ' The plural is used only above one, so 0 and 1 both read "compte", while 3 gives "3
        ' comptes pour la société" followed by the name.
        Me.lblTotal_Value.Text = CType(intNbComptesSociete, String) + IIf(intNbComptesSociete > 1, " comptes", " compte").ToString + " " + "pour la société" + " " + strNomSocieteEnCours
        ' Reset so that AfficheDetails counts the next company's accounts from zero.
        intNbComptesSociete = 0
    End Sub
    Private Sub AfficheRecap(ByVal blnAffiche As Boolean)
        Me.DetailReportRecap.Visible = blnAffiche
    End Sub

    Private Sub AfficheHeader()
        Dim strTypeCompteProchainCompte As String
        ' on regarde le type du compte prochain
        If intIndexLigneDataViewEnCours < viewDataView.Count - 1 Then
            strTypeCompteProchainCompte = viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row.Item("DOS_TYPE2").ToString
            Select Case strTypeCompteProchainCompte
                Case "1"
                    Me.GroupHeaderEntetes_Normal.Visible = True
                    Me.GroupHeaderEntetes_Devise.Visible = False
                    Me.GroupHeaderEntetes_RFT.Visible = False
                Case "2"
                    Me.GroupHeaderEntetes_Normal.Visible = False
                    Me.GroupHeaderEntetes_Devise.Visible = True
                    Me.GroupHeaderEntetes_RFT.Visible = False
                Case "3"
                    Me.GroupHeaderEntetes_Normal.Visible = False
                    Me.GroupHeaderEntetes_Devise.Visible = False
                    Me.GroupHeaderEntetes_RFT.Visible = True
            End Select
        End If

        ' This test reads the view's first row, not the cursor row. A null intitulé there forces
        ' the currency header and hides the subtotal, overriding the choice made above.
        If IsDBNull(viewDataView.Item(0)("DOS_INTITULE")) Then
            Me.GroupHeaderEntetes_Normal.Visible = False
            Me.GroupHeaderEntetes_Devise.Visible = True
            Me.GroupHeaderEntetes_RFT.Visible = False
            Me.lblSousTotal_Value.Visible = False
        Else
            Me.lblSousTotal_Value.Visible = True
        End If

    End Sub


    Private Sub AfficheDetails()

        ' on avance à la ligne suivante
        ' mais il ne doit y avoir 1 avancement de ligne que s'il y a déjà eu 1 compte dans la banque on doit au départ par initialiser intIndexLigneData à - 1
        ' car le prochain fillrpqtitre doit se faire sur la premiere ligne donc intIndexLigneData = 0
        If intIndexLigneDataViewEnCours < viewDataView.Count - 1 Then
            ' This is the same first-row test. With a null intitulé, the cursor only moves from -1
            ' to 0 and no counter changes, so later calls keep showing row 0.
            If Not IsDBNull(viewDataView.Item(0)("DOS_INTITULE")) Then
                intIndexLigneDataViewEnCours = intIndexLigneDataViewEnCours + 1


                intNbComptesBanqueEnCours = intNbComptesBanqueEnCours + 1

                ' Counts down the accounts of this type still to print for the current bank.
                intCompteDeCeTypeRestantPourCetteBanque = intCompteDeCeTypeRestantPourCetteBanque - 1

                intNbComptesSociete = intNbComptesSociete + 1
            Else
                If intIndexLigneDataViewEnCours = -1 Then
                    intIndexLigneDataViewEnCours = 0
                End If
            End If


            ' The detail band follows the type of the row the cursor now points to, and any other
            ' value leaves the bands as they were.
            Dim strTypeCompteCompteConcernePableDejaat As String = viewDataView.Item(intIndexLigneDataViewEnCours).Row.Item("DOS_TYPE2").ToString
            Select Case strTypeCompteCompteConcernePableDejaat
                Case "1"
                    Me.DetailsReport_Normal.Visible = True
                    Me.DetailsReport_Devise.Visible = False
                    Me.DetailsReport_RFT.Visible = False
                Case "2"
                    Me.DetailsReport_Normal.Visible = False
                    Me.DetailsReport_Devise.Visible = True
                    Me.DetailsReport_RFT.Visible = False
                Case "3"
                    Me.DetailsReport_Normal.Visible = False
                    Me.DetailsReport_Devise.Visible = False
                    Me.DetailsReport_RFT.Visible = True
            End Select

        End If
    End Sub
End Class
