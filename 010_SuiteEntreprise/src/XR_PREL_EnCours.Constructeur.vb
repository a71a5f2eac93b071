' Sets up a DevExpress report over a DataTable whose rows are split by their NUM_REMISE value. The
' constructor wraps the table in a sorted DataView and stores the company, selection and sort
' strings. BeforePrint then fills the header labels from those strings. It picks one of four band
' sets depending on whether the recipient and group selections equal "TOUS", and counts the rows
' for NUM_REMISE 0, 1 and 2. Each non-empty category is queued in lstAffichageAEffectuer, whose
' count sets how many times the chosen header band repeats.
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Partial Public Class XR_PREL_EnCours
  Inherits DevExpress.XtraReports.UI.XtraReport

  ' Déclarations au niveau de la Class
  Private strNomSoc As String = ""
  Private strSelectionDestinataire As String = ""
  Private strSelectionGroupe As String = ""
  Private strTri As String = ""
  Private strSousTotal As String = ""
  Private strOrdreTri As String = ""
  ''' <summary>
  ''' Header band picked in BeforePrint from the four selection combinations; it stays Nothing until
  ''' the first print.
  ''' </summary>
  Private WithEvents ghbGroupHeaderEnTeteAAfficher As DevExpress.XtraReports.UI.GroupHeaderBand = Nothing
  ''' <summary>
  ''' Holds only the categories that have rows, always in NUM_REMISE order 0, 1, 2; it is rebuilt on
  ''' every print.
  ''' </summary>
  Private lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
  ''' <summary>
  ''' Set back to -1 at each BeforePrint.
  ''' </summary>
  Private intDetailPrecedent As Integer = -1
  Private intCompteurDateExec As Integer = 0
  Private intEnTetePrecedent As Integer = -1
  Private blnEnTeteGroupHeaderAffiche As Boolean = False
  Private blnDetailTotalAffiche As Boolean = False

#Region "Constructeur de la Class"
  ''' <summary>
  ''' strTabTriPP and strTabOrdreTriPP build the DataView sort, while strTriPP and strOrdreTriPP
  ''' only feed the sort label printed in BeforePrint.
  ''' </summary>
  Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, _
                 ByVal strSelectionDestinatairePP As String, ByVal strSelectionGroupePP As String, _
                 ByVal strTriPP As String, ByVal strOrdreTriPP As String, _
                 ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As  _
                 DevExpress.XtraReports.UI.XRColumnSortOrder)
    Try
      InitializeComponent()
      ' During language administration the report is built only so its controls can be translated,
      ' so all data setup is skipped.
      If gblnAdministrationDesLanguesEnCours Then Exit Sub
      'Modification de la DataSource generales
      ' Récupération de la variable en argument
      ' Test du tri dans la variable dans le cas ou il n'y aurait pas de tri souhaité
      dTable = dTablePP
      viewDataView = New DataView(dTablePP)
      strTri = strTriPP
      strNomSoc = strNomSocPP
      strSelectionDestinataire = strSelectionDestinatairePP
      strSelectionGroupe = strSelectionGroupePP
      strTri = strTriPP
      strOrdreTri = strOrdreTriPP
      Me.Name = "XR_PREL_EnCours"
      ' A sort expression that fails only raises a message box, and the report goes on with the
      ' view unsorted.
      Try
        viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
      Catch excectpt As Exception
        MsgBox("erreur de tri pour la Form :" & Me.Name)
      End Try

      XrLabel1.Text = gstrNomProduit

      'Demande de traduction automatique de la Form
      Call GeneralRechercherControlATraduireEtat(Me)

      If gblnAdministrationDesLanguesEnCours Then Exit Sub
    Catch ex As Exception
      ' Rethrows with the message minus its last character, followed by the text after the last
      ' dot of Me.ToString, so the caller sees which report failed; the original exception is not
      ' attached as inner exception.
      Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
    End Try

  End Sub

#End Region

  ''' <summary>
  ''' Runs before each print, so every value set here is recomputed for a reprint from the same
  ''' instance.
  ''' </summary>
  Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
    ' Initialisation des variables - Remise en état à chaque appel du Report
    Dim intCompteurEnAttente As Integer = 0
    Dim intCompteurRemisEchus As Integer = 0
    Dim intCompteurRemisNonEchus As Integer = 0

    ' Initialisation de la propriété Tag dela DetailTraitFinDetail1 à False
    DetailTraitFinDetail1.Tag = False

    ' Date d'édition de la Form
    lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")

    ' Paramétres de la Form
    lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc


    ' A sort key not listed below leaves lblTri with its previous text.
    Select Case strTri
      Case "DEST_CODE"
        lblTri.Text = Traduire("code destinataire") & " " & strOrdreTri
      Case "PRE_RS"
        lblTri.Text = Traduire("raison sociale destinataire") & " " & strOrdreTri
      Case "PRE_REF"
        lblTri.Text = Traduire("référence") & " " & strOrdreTri
      Case "PRE_MONTANT"
        lblTri.Text = Traduire("montant") & " " & strOrdreTri
      Case "PRE_EXECUTION"
        lblTri.Text = Traduire("date d'exécution") & " " & strOrdreTri
      Case "PRE_LIBELLE"
        lblTri.Text = Traduire("libellé") & " " & strOrdreTri
      Case "PRE_REPERE"
        lblTri.Text = Traduire("groupe") & " " & strOrdreTri
    End Select

    lblCodeDestinataire.Text = Traduire("Code destinataire :") & " " & strSelectionDestinataire
    lblGroupe.Text = Traduire("Groupe :") & " " & strSelectionGroupe

    ' Selection des DatBand a afficher
    If strSelectionDestinataire = "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
      ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionDestinataireTousSelectionGroupe
      dbEnTeteAAfficher = DetailTousSelectionBeneficiaireTousSelectionGroupe
      dbDetailAAfficher = SousDetailTousSelectionBeneficiaireTousSelectionGroupe
      dbSousTotalAAfficher = DetailSousTotal1
      dbDetailTraitFinDetail = DetailTraitFinDetail1
      dbTotalAAfficher = DetailTotal1
      gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
    ElseIf strSelectionDestinataire <> "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
      ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionDestinataireTousSelectionGroupe
      dbEnTeteAAfficher = DetailSelectionBeneficiaireTousSelectionGroupe
      dbDetailAAfficher = SousDetailSelectionBeneficiaireTousSelectionGroupe
      dbSousTotalAAfficher = DetailSousTotal2
      dbDetailTraitFinDetail = DetailTraitFinDetail2
      dbTotalAAfficher = DetailTotal2
      gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireTousSelectionGroupe
    ElseIf strSelectionDestinataire = "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
      ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionDestinataireSelectionGroupe
      dbEnTeteAAfficher = DetailTousSelectionBeneficiaireSelectionGroupe
      dbDetailAAfficher = SousDetailTousSelectionBeneficiaireSelectionGroupe
      dbSousTotalAAfficher = DetailSousTotal3
      dbDetailTraitFinDetail = DetailTraitFinDetail3
      dbTotalAAfficher = DetailTotal3
      gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireSelectionGroupe
    ElseIf strSelectionDestinataire <> "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
      ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionDestinataireSelectionGroupe
      dbEnTeteAAfficher = DetailSelectionBeneficiaireSelectionGroupe
      dbDetailAAfficher = SousDetailSelectionBeneficiaireSelectionGroupe
      dbSousTotalAAfficher = DetailSousTotal4
      dbDetailTraitFinDetail = DetailTraitFinDetail4
      dbTotalAAfficher = DetailTotal4
      gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireSelectionGroupe
    End If

    ' Per-print state is reset so a second print does not reuse the previous run's list or
    ' counters.
    lstAffichageAEffectuer.Clear()
    intEnTetePrecedent = -1
    intDetailPrecedent = -1
    intCompteurDateExec = 0
    blnEnTeteGroupHeaderAffiche = False
    ' DataTable.Select queries the underlying table rather than the view, so these row arrays do
    ' not follow the view's sort order.
    drNonRemis = viewDataView.Table.Select("NUM_REMISE = 0")
    intCompteurEnAttente = drNonRemis.Length
    If intCompteurEnAttente > 0 Then
      lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
    End If
    drRemisEchus = viewDataView.Table.Select("NUM_REMISE = 1")
    intCompteurRemisEchus = drRemisEchus.Length
    If intCompteurRemisEchus > 0 Then
      lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)
    End If
    drRemisNonEchus = viewDataView.Table.Select("NUM_REMISE = 2")
    intCompteurRemisNonEchus = drRemisNonEchus.Length
    If intCompteurRemisNonEchus > 0 Then
      lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
    End If

    ' For example, rows with NUM_REMISE 0 and 2 but none with 1 give two entries. The header band
    ' then repeats twice even with an empty data source.
    If lstAffichageAEffectuer.Count > 0 Then
      dbEnTeteAAfficher.Visible = True
      dbEnTeteAAfficher.PrintOnEmptyDataSource = True
      dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
      dbTotalAAfficher.Visible = True
      ghbGroupHeaderEnTeteAAfficher.Visible = True
      gfbGroupFooterEnTeteAAfficher.Visible = True
    ElseIf lstAffichageAEffectuer.Count = 0 Then
      dbEnTeteAAfficher.Visible = False
      dbTotalAAfficher.Visible = False
    End If

  End Sub

End Class
