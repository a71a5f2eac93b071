' Sets up a DevExpress report over a caller-supplied DataTable. The constructor copies company,
' bank, contact and ultimate-creditor strings into fields, wraps the table in a DataView, and sets
' label visibility and sort order before the report is used. REDD_NUM is always the first sort
' key, with any user-requested keys added after it. A bpeuro.ini setting shows or hides the
' recipient code labels, and a global simplified-mode flag hides the group header and footer. Any
' failure is rethrown with the report's class name added to the message.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports DevExpress.Data.Filtering
Imports TurboDLL

Partial Public Class XR_SDD_RemisePrelevements
    Inherits DevExpress.XtraReports.UI.XtraReport

    Dim blnSautDePageAffiche As Boolean = False

    Dim intParcourir As Integer = 0
    Dim strNomSoc As String = ""
    Dim strDeviseCompte As String = ""
    Dim strSiret As String = ""
    Dim strAgence As String = ""
    Dim strIbanSoc As String = ""
    Dim strFax As String = ""
    Dim strNoEmetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strBanque As String = ""
    Dim strReference As String = ""
    Dim strUltimatecreditorRS As String = ""
    Dim strUltimatecreditorAD1 As String = ""
    Dim strUltimatecreditorAD2 As String = ""

    Dim intREDD_NUMPrecedent As Integer = -1
    Dim intPositionTraitementTable As Integer = -1
    Dim intOperationTraiteePrecedement As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal Nom_SocPP As String, ByVal DeviseComptePP As String, ByVal SiretPP As String, ByVal AgencePP As String, ByVal IbanSocPP As String, ByVal FaxPP As String _
                   , ByVal no_emetteurPP As String, ByVal ContactPP As String, ByVal TelContactPP As String, ByVal FaxContactPP As String, ByVal BanquePP As String, ByVal ReferencePP As String, ByVal MediaUtilisePP As String _
                   , ByVal UltimatecreditorRSPP As String, ByVal UltimatecreditorAD1PP As String, ByVal UltimatecreditorAD2PP As String _
                   , ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Dim objGestionDesFichiersIniULocal As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        'Cet appel est requis par le Concepteur.

        Try
            InitializeComponent()

            'Valorisation de variables d'environnement
            If gblnAdministrationDesLanguesEnCours = True Then Return

            ' This is reached only when language administration is not running. Otherwise the
            ' constructor returns right after InitializeComponent, leaving these fields empty and
            ' the data view unset.
            strNomSoc = Nom_SocPP
            strDeviseCompte = DeviseComptePP
            strSiret = SiretPP
            strAgence = AgencePP
            strIbanSoc = IbanSocPP
            strFax = FaxPP
            strNoEmetteur = no_emetteurPP
            strContact = ContactPP
            strTelContact = TelContactPP
            strFaxContact = FaxContactPP
            strBanque = BanquePP
            strReference = ReferencePP
            strUltimatecreditorRS = UltimatecreditorRSPP
            strUltimatecreditorAD1 = UltimatecreditorAD1PP
            strUltimatecreditorAD2 = UltimatecreditorAD2PP

            ' The sorts below reorder only this view, not the rows of dTablePP itself.
            viewDataView = New DataView(dTablePP)
            ' The ini file is read from the executable's folder.
            objGestionDesFichiersIniULocal = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The default "-1" can never equal "TRUE", so a missing key hides both labels. Because
            ' of ToUpper, "true" and "True" also show them.
            If objGestionDesFichiersIniULocal.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeDestinataire.Visible = True
                lblDEST_CODE.Visible = True
            Else
                lblCodeDestinataire.Visible = False
                lblDEST_CODE.Visible = False
            End If

            Me.Name = "XR_SDD_RemisePrelevements"

            'Si un tri est demandé
            Try
                ' The requested keys are placed after REDD_NUM, so rows sharing a REDD_NUM stay
                ' together and are only ordered within that group.
                If strFunctionOrdre(strTabTriPP, strTabOrdreTriPP) = "" Then
                    viewDataView.Sort = "REDD_NUM"
                Else
                    viewDataView.Sort = "REDD_NUM, " & strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
                End If
            Catch ex As Exception
                ' If building or applying the sort string throws, for example on an unknown
                ' column, the view sorts by REDD_NUM alone and construction carries on.
                viewDataView.Sort = "REDD_NUM"
            End Try

            'pour l'impression du bordereau en mode simplifié, ne sont pas imprimées les entêtes et pieds de page avec les totaux
            If gblnEditerBordereauSimplifie = True Then
                GroupHeaderEnTete.Visible = False
                GroupFooter.Visible = False
            End If

            Text31.Text = gstrNomProduit

            'Traduire cet etat avec le langage standard.
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the original message is removed before the context is added.
            ' The class name is the text after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

End Class
