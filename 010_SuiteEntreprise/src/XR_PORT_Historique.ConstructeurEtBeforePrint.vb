Imports ComponentFactory.Krypton.Toolkit

Imports ComponentFactory.Krypton.Navigator
Imports System.IO
Imports TurboDLL.FichiersPlats
Imports TurboDLL.GestionDesFichiersIni

Partial Public Class XR_PORT_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private strSoc_adresse As String = "" 'adresse de la société dans la table).
    Private strBordereauSimplifie As String = ""
    Private strNom_Soc As String = "" 'nom de la société
    Private strFax As String = "" 'n° de Fax
    Private strAgence As String = "" 'agence de la banque
    Private strRib As String = "" 'Rib de la banque
    Private strDos_banque As String = "" 'dossier client sous lequel la remise est éditée (Cde ou Eff)
    Private strDos_siege As String = "" 'dossier client sous lequel la remise est éditée (Cde ou Eff)
    Private strno_emetteur As String = "" 'n° de la société remettant l'effet (pour les effets EDI / TRAITE)
    Private strContact As String = "" 'Ctc de la remise
    Private strTelContact As String = "" 'N° de tél du Ctc de la remise
    Private strFaxContact As String = "" 'N° fax du Ctc de la remise
    Private strAcc As String = ""
    Private strTypeRemise As String = "" 'type de remise
    Private strReferenceRemise As String = "" 'référence de la remise
    Private strMediaUtilise As String = "" 'format du support utilisé pour l'envoit
    Private strMontantTotal As String = ""
    Private strNombreTotal As String = ""
    Private strDateAcc As String = "" 'date d'acceptation du dossier banque
    Private strDateRemise As String = "" 'date de la remise
    Private strDateValeur As String = "" 'date de valeur à porter en compte 
    Private intCompteurLigne As Integer = 0

    Private intNombrePage As Integer = 0

#Region "Constructor"

    '=== Déclaration du constructeur de l'état.
    Public Sub New(ByVal dTablePP As System.Data.DataTable, _
                    ByVal strSoc_adressePP As String, _
                    ByVal strBordereauSimplifiePP As String, _
                    ByVal strNom_SocPP As String, _
                    ByVal strFaxPP As String, _
                    ByVal strAgencePP As String, _
                    ByVal strRibPP As String, _
                    ByVal strDos_banquePP As String, _
                    ByVal strDos_siegePP As String, _
                    ByVal strno_emetteurPP As String, _
                    ByVal strContactPP As String, _
                    ByVal strTelContactPP As String, _
                    ByVal strFaxContactPP As String, _
                    ByVal strAccPP As String, _
                    ByVal strTypeRemisePP As String, _
                    ByVal strReferenceRemisePP As String, _
                    ByVal strMediaUtilisePP As String, _
                    ByVal strMontantTotalPP As String, _
                    ByVal strNombreTotalPP As String, _
                    ByVal strDateAccPP As String, _
                    ByVal strDateRemisePP As String, _
                    ByVal strDateValeurPP As String, _
                    ByVal strTabTriPP As String(), _
                    ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try
            ' Méthode permettant d'initialiser les composants.
            InitializeComponent()

            ' When language administration is running, the report is built only so its controls
            ' can be translated, so the constructor stops here. All fields keep their defaults and
            ' viewDataView stays Nothing.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            strSoc_adresse = strSoc_adressePP 'adresse de la société dans la table).
            strBordereauSimplifie = strBordereauSimplifiePP
            strNom_Soc = strNom_SocPP 'nom de la société
            strFax = strFaxPP 'n° de Fax
            strAgence = strAgencePP 'agence de la banque
            strRib = strRibPP 'Rib de la banque
            strDos_banque = strDos_banquePP 'dossier client sous lequel la remise est éditée (Cde ou Eff)
            strDos_siege = strDos_siegePP 'dossier client sous lequel la remise est éditée (Cde ou Eff)
            strno_emetteur = strno_emetteurPP 'n° de la société remettant l'effet (pour les effets EDI / TRAITE)
            strContact = strContactPP 'Ctc de la remise
            strTelContact = strTelContactPP 'N° de tél du Ctc de la remise
            strFaxContact = strFaxContactPP 'N° fax du Ctc de la remise
            strAcc = strAccPP
            strTypeRemise = strTypeRemisePP 'type de remise
            strReferenceRemise = strReferenceRemisePP 'référence de la remise
            strMediaUtilise = strMediaUtilisePP 'format du support utilisé pour l'envoit
            strMontantTotal = strMontantTotalPP
            strNombreTotal = strNombreTotalPP
            strDateAcc = strDateAccPP 'date d'acceptation du dossier banque
            strDateRemise = strDateRemisePP  'date de la remise
            strDateValeur = strDateValeurPP  'date de valeur à porter en compte 

            Dim gObjIniFile As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            '===  Récupération de l'affichage du code client dans le bouton bordereau sinon on cache le champ
            If gObjIniFile.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeClient.Visible = True
                lblCodeClient_Value.Visible = True
            Else
                lblCodeClient.Visible = False
                lblCodeClient_Value.Visible = False
            End If

            ' Set the report name.
            Me.Name = "XR_PORT_Historique"

            '=== Si le tri est incorrect, cela ne doit pas empêcher l'affichage de la feuille à l'écran => donc à mettre dans un try catch.
            Try
                ' A bad sort only shows a message, and the view keeps its unsorted row order. This
                ' also sets the order in which the detail blocks print.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' Only the exact string "False" hides the assignment page. Any other value, including
            ' "", prints it.
            If strAcc = "False" Then
                ReportFooter.Visible = False
            End If
            Text26.Text = TurboDLL.General.gstrNomProduit

            Dim ctl As DevExpress.XtraReports.UI.XRControl = Me
            ' Translation runs after the fixed texts above are set, and before the BeforePrint
            ' handlers fill the dynamic texts.
            TurboDLL.General.GeneralRechercherControlATraduireEtat(ctl)

        Catch ex As Exception
            ' The message loses its last character, which assumes it ends with a period. Only the
            ' text after the last dot of ToString is kept. Example: "Index invalide." inside
            ' "SuiteEntreprise.XR_PORT_Historique" becomes "Index invalide dans la création de
            ' XR_PORT_Historique".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try


    End Sub

#End Region

#Region "Evènements"
    ''' <summary>
    ''' Fills the header once per print run from the values captured in the constructor.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        '==== Mise en forme de l'en-tête.
        lblDate.Text = Format(Now, "dd/MM/yyyy")
        intCompteurLigne = 0
        intNombrePage = 0

        ' Only "1" selects the teletransmitted title; every other value, including "", gives the
        ' magnetic title.
        If strMediaUtilise = "1" Then 'si fichier dvp en sortie
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de LCR télétransmis")
        Else 'si fichier magnétique en sortie
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de LCR magnétiques")
        End If
        lblNomSoc.Text = strNom_Soc
        ' The contact, phone and fax header groups are hidden when their value is empty. Their
        ' labels are still filled in below.
        If strContact = "" Then
            GroupHeaderContact.Visible = False
        Else
            GroupHeaderContact.Visible = True
        End If
        lblContact.Text = TurboDLL.General.Traduire("Contact :") & " " & strContact
        If strTelContact = "" Then
            GroupHeaderTelContact.Visible = False
        Else
            GroupHeaderTelContact.Visible = True
        End If
        lblTelContact.Text = TurboDLL.General.Traduire("Tél :") & " " & strTelContact
        If strFaxContact = "" Then
            GroupHeaderFax.Visible = False
        Else
            GroupHeaderFax.Visible = True
        End If
        lblFaxContact.Text = TurboDLL.General.Traduire("Fax :") & " " & strFaxContact

        Dim strChaine As String = strAgence
        ' The fax suffix is added only when a fax number exists, so the agency line never shows an
        ' empty "N° Fax :".
        If strFax <> "" Then
            strChaine = strChaine & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & strFax & ")"
        End If

        lblAgence.Text = strChaine
        lblRib.Text = strRib

        ' A missing value prints "-" so the field does not look forgotten. The value date below is
        ' left blank instead.
        If strno_emetteur = "" Then
            lblNo_emetteur.Text = "-"
        Else
            lblNo_emetteur.Text = strno_emetteur
        End If

        If strDateRemise = "" Then
            lblDateRemise.Text = "-"
        Else
            lblDateRemise.Text = strDateRemise 'date de la remise
        End If

        If strDateValeur = "" Then
            lblDateValeur.Text = ""
        Else
            lblDateValeur.Text = strDateValeur 'date de valeur à porter en compte 
        End If


        lblTypeRemise.Text = strTypeRemise ' type de remise
        If strReferenceRemise = "" Then
            lblReferenceRemise.Text = "-"
        Else
            lblReferenceRemise.Text = strReferenceRemise 'référence de la remise
        End If


        lblNombreTotal.Text = strNombreTotal
        ' The total arrives as a string and is formatted with 2 decimals, with the currency
        ' appended.
        lblMontantTotal.Text = TurboDLL.General.FormaterMontant(strMontantTotal, 2) & " EUR "

        '==== Suppression des sections de détail et affichage du bordereau simplifié
        If General.IsEditionSimplifiee() Then
            GroupHeaderTitre1.Visible = False
            Detail.Visible = False
            Detail1.Visible = False
            GroupFooter.Visible = False
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
        End If

        ' No data source is bound, so the detail band is repeated once per table row instead of
        ' being driven by data binding. Detail_BeforePrint reads row intCompteurLigne of the
        ' sorted view. The count comes from the underlying table, which matches the view only
        ' while no RowFilter is applied. Example: 5 rows gives 5 detail blocks, reading view rows
        ' 0 to 4.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        ' Without this the band would not print at all, because the report has no bound rows.
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Runs once per repetition of the detail band and fills one bill block from the current view
    ''' row.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        '==== Mise en forme de la section détail.
        lblEFF_RS1.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_RS"), False, True)
        lblEFF_AD1.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_AD1"), False, True)
        lblEFF_AD2.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_AD2"), False, True)
        lblEFF_CP_EFF_VILLE.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_VILLE"), False, True)
        lblEFF_AGENCE.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_AGENCE"), False, True)
        ' The four bank-detail parts are joined into one string before formatting. A null part
        ' adds nothing.
        lblRIBTire.Text = General.GeneralFormaterRIB(TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_CB"), False, True) & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_CG"), False, True) & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_COMPTE"), False, True) & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_CLERIB"), False, True))
        lblCodeClient_Value.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("CLI_CODE"), False, True)
        ' A null or non-numeric amount becomes 0 and prints "0.00". Group and decimal separators
        ' follow the current culture. Example: 1234.5 prints "1,234.50" under en-US and "1 234,50"
        ' under fr-FR.
        lblEFF_MONTANT1.Text = Format(TurboDLL.General.TransformeCDbl(Me.viewDataView.Item(intCompteurLigne).Item("EFF_MONTANT"), 0D), "###,###,###,###,###,##0.00") & " EUR " ' Montant
        ' An empty due date marks a sight bill. Otherwise the raw value is formatted as a date.
        If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"), False, True) = "" Then
            lblEFF_ECHEANCE1.Text = TurboDLL.General.Traduire("Effet à vue") 's'il n'y a pas d'échéance
        Else
            lblEFF_ECHEANCE1.Text = Format(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"), "dd/MM/yyyy") 'échéance
        End If
        lblEFF_SIREN.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_SIREN"), False, True)
        ' Codes 0 to 3 are the only ones handled. Any other value leaves the label unchanged, so
        ' it still shows the previous bill's text.
        If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "0" Then
            lblEFF_ACCEPT1.Text = TurboDLL.General.Traduire("Non Accepté")
        ElseIf TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "1" Then
            lblEFF_ACCEPT1.Text = TurboDLL.General.Traduire("Accepté")
        ElseIf TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "2" Then
            lblEFF_ACCEPT1.Text = TurboDLL.General.Traduire("Billet à ordre")
        ElseIf TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "3" Then
            lblEFF_ACCEPT1.Text = TurboDLL.General.Traduire("En Attente")
        End If
        lblEFF_CREATION.Text = TurboDLL.General.Traduire("Création :") & " " & Format(Me.viewDataView.Item(intCompteurLigne).Item("EFF_CREATION"), "dd/MM/yyyy")
        lblEFF_REFTIRE.Text = TurboDLL.General.Traduire("Ref Tiré :") & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_REFTIRE"), False, True)
        lblEFF_REFTIREUR.Text = TurboDLL.General.Traduire("Ref Tireur :") & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne).Item("EFF_REFTIREUR"), False, True)

        ' This must stay the last step so each repetition reads the next view row. The counter
        ' is reset to 0 at the start of each print run.
        intCompteurLigne = intCompteurLigne + 1 'incrémentation du n° de ligne

    End Sub

    ''' <summary>
    ''' Fills the receivables assignment page. This runs only when that page is visible.
    ''' </summary>
    Private Sub ReportFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportFooter.BeforePrint
        '===== Mise en forme de la section acceptation client.
        lblDos_Banque.Text = strDos_banque
        lblDos_Siege.Text = TurboDLL.General.Traduire("Société dont le siège social est à") & " " & strDos_siege
        lblAgenceActeCession.Text = TurboDLL.General.Traduire("Domiciliée en son agence de") & " " & strAgence
        lblNom_Soc.Text = TurboDLL.General.Traduire("Raison sociale :") & " " & strNom_Soc
        lblAdresse.Text = strSoc_adresse
        lblRibCessionCreance.Text = TurboDLL.General.Traduire("Numéro de compte à créditer :") & " " & strRib
        ' intNombrePage is the number of title group headers printed so far. The report footer
        ' prints after them, so the legal text reads the final count. Example: 3 headers gives
        ' "numbered from 1 to 3".
        lblFormuleLegale.Text = TurboDLL.General.Traduire("Le présent bordereau est stipulé à ordre, il constate la cession par le client à la banque, en conformité des dispositions des articles L313.23 à L313.34 du code monétaire et financier (anciennement loi 81 du 2 janvier 1981), et de la convention intervenue entre les parties le") & " " & strDateAcc & TurboDLL.General.Traduire(", des créances énumérées sur le (ou les) feuillet(s) ci-joints numéroté(s) de 1 à") & " " & intNombrePage & "."
        lblTypeRemiseActeCession.Text = TurboDLL.General.Traduire("Type de remise :") & " " & strTypeRemise
        lblNombreTotalActeCession.Text = strNombreTotal
        ' The same total as the header, but without the currency suffix. A non-numeric string
        ' prints "0.00".
        lblMontantTotalActeCession.Text = Format(TurboDLL.General.TransformeCDbl(strMontantTotal, 0D), "###,###,###,###,###,##0.00")

    End Sub

    Private Sub GroupHeaderTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTitre.BeforePrint
        ' Counts the sheets quoted in the legal text of the report footer.
        intNombrePage = intNombrePage + 1
    End Sub

#End Region

End Class
