' Prints a DevExpress report about a pain.002.001.02 status file: the constructor loads the file
' into doc212, and the BeforePrint handlers then fill the header, the original-order summary, one
' row per group status reason and one row per remise of the matching order. The rows come from
' bands with no data source, each repeated as many times as its collection has items. Fields
' shared between handlers supply the row data. A parent band's handler resets a counter, and each
' row's handler reads the item at that counter and then increments it. So the parent band must
' print before its rows, and DetailSolo must print before DetailReport and DetailRemise, since it
' loads objContenuFichier.
Imports System.Drawing.Printing
Imports System.IO
Imports TurboDLL
Imports TurboDLL.pain_002_001_02
Imports DevExpress.XtraReports.UI


Public Class XR_REL_InfosComplementaires_ZENMEVEL_Protocolaire

    #Region " Variables "

    Dim strNomFichier As String = ""
    Dim doc212 As Document
    ''' <summary>
    ''' Index into StsRsnInfCollection: DetailSolo_BeforePrint resets it, and
    ''' DetailStatusReason_BeforePrint reads it and then increments it.
    ''' </summary>
    Dim intCompteurRaison As Integer = 0
    Dim intCompteurLibelleCompl As Integer = 0
    ''' <summary>
    ''' Index into objContenuFichier.RemiseCollection: DetailReport_BeforePrint resets it, and
    ''' DetailRemise_BeforePrint reads it and then increments it.
    ''' </summary>
    Dim intCompteurRemise As Integer = 0
    Dim intCompteurStatusRemise As Integer = 0
    ''' <summary>
    ''' Content of the original order file matched to this status report. DetailSolo_BeforePrint
    ''' sets it, and it stays Nothing when no match is found, which hides the remise section.
    ''' </summary>
    Dim objContenuFichier As CLSContenuFichier = Nothing

    #End Region

    #Region " Métodos "

    Public Sub New(ByVal strNomFichierPP As String)

        Try
            Me.InitializeComponent()
            ' When this global flag is set, the constructor stops here, so strNomFichier stays
            ' empty and doc212 stays Nothing. Every handler below then skips its data filling.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub
            strNomFichier = strNomFichierPP
            ' IsPain212 fills doc212 through its ByRef argument. If the file is not recognised,
            ' the exception message names the report by the text after the last dot of
            ' Me.ToString.
            If Not Releves.IsPain212(strNomFichier, doc212) Then Throw New System.Exception("Type de fichier inconnu dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))


            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Day, month, 24-hour time, e.g. a print at 14:05 on 3 March 2024 shows "03/03/2024
        ' 14:05".
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblFichierAnalyse_Value.Text = Path.GetFileName(strNomFichier)
        Me.FillHeader()

        If Not doc212 Is Nothing Then
            ' With a parsed file, the solo band carries the order summary. DetailReport starts
            ' hidden and is shown again by DetailSolo_BeforePrint only when a matching order file
            ' was found.
            Me.DetailReportSolo.Visible = True
            Me.DetailReport.Visible = False
            ' These repeat settings for DetailRemise are replaced by DetailReport_BeforePrint,
            ' which sets them from the remise count when that band prints.
            Me.DetailRemise.PrintOnEmptyDataSource = (doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0)
            Me.DetailRemise.RepeatCountOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count
            ' The Detail band has no data source, so these two settings make it print exactly
            ' once.
            Me.Detail.RepeatCountOnEmptyDataSource = 1
            Me.Detail.PrintOnEmptyDataSource = True
        End If

    End Sub

    Private Sub DetailSolo_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSolo.BeforePrint

        If Not doc212 Is Nothing Then
            Me.lblRefOrigine_Value.Text = doc212.pain_002_001_02.OrgnlGrpInfAndSts.OrgnlMsgId
            ' The original order is looked up by the original message id, together with the
            ' initiating party's BIC, or its name when the BIC is blank.
            objContenuFichier = ContenuFichier.GetClsContenuFichierFromOrderId(doc212.pain_002_001_02.OrgnlGrpInfAndSts.OrgnlMsgId, If(Not TurboDLL.General.IsEmpty(doc212.__pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC, True), doc212.__pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC, doc212.__pain_002_001_02.GrpHdr.InitgPty.Nm))
            If objContenuFichier Is Nothing Then
                Me.lblMontantGlobal_Value.Text = ""
                Me.lblTypeOrigine_Value.Text = ""
                Me.lblSociete_Value.Text = ""
            Else
                Dim decTotal As Decimal = 0
                Dim strDevise As String = Nothing
                ' Sums all remise amounts and keeps one currency label. For example, 100 EUR plus
                ' 50 EUR gives a total of 150 labelled EUR. Adding 20 USD gives 170 labelled
                ' "Toutes devises", and the label then stays that way, because it never equals a
                ' real currency.
                For Each objRemise As Remise In objContenuFichier.RemiseCollection
                    decTotal += objRemise.Montant_Remise.Value
                    If TurboDLL.General.IsEmpty(strDevise, True) Then
                        strDevise = objRemise.Montant_Remise.Currency
                    ElseIf Not strDevise = objRemise.Montant_Remise.Currency Then
                        strDevise = "Toutes devises"
                    End If
                Next
                Me.lblMontantGlobal_Value.Text = TurboDLL.General.FormaterMontant(CStr(decTotal), 2) & " " & strDevise
                Me.lblTypeOrigine_Value.Text = TurboDLL.General.TransformeCStr(objContenuFichier.Type_Fichier_Complet, False, True)
                ' The company comes from the first remise's issuing account, or from the file
                ' itself when it has no remises.
                Me.lblSociete_Value.Text = If(objContenuFichier.RemiseCollection.Count > 0, objContenuFichier.RemiseCollection(0).Compte_Emetteur.Societe_Nom, objContenuFichier.Societe_Nom)
            End If
            ' The group status text is built in the masculine singular with "Ordre", e.g. RJCT
            ' gives "Ordre rejeté (RJCT)".
            Me.lblStatus_Value.Text = Me.TransactionGroupCodeToString(doc212.pain_002_001_02.OrgnlGrpInfAndSts.GrpSts, "Ordre", False, False)
            ' The reason band prints only when reasons exist, and its row repeats once per reason.
            ' The counter is reset so that the rows read indexes 0 to n-1 in order.
            Me.DetailReportStatusReason.PrintOnEmptyDataSource = (doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0)
            Me.DetailStatusReason.RepeatCountOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count
            Me.intCompteurRaison = 0
            Me.DetailReport.Visible = Not objContenuFichier Is Nothing
        End If

    End Sub

    Private Sub DetailStatusReason_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailStatusReason.BeforePrint
        If Not doc212 Is Nothing Then
            ' The row index comes from intCompteurRaison, so this handler depends on the repeat
            ' count set in DetailSolo_BeforePrint to stay within the collection.
            Dim statusraio As StatusReasonInformation1 = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection(Me.intCompteurRaison)
            Dim strMotif As String = Releves.GetMotifRejetFromCode(System.Enum.GetName(GetType(TransactionRejectReason2Code), statusraio.StsRsn.Cd))
            ' NARR means free text, so no code label is shown and only the additional lines below
            ' appear. Other codes show the rejection reason followed by the code, e.g. "reason
            ' (AC04)", or just the code name when GetMotifRejetFromCode returns nothing.
            Me.lblInfoCompl_Value.Text = If(Not statusraio.StsRsn.Cd = TransactionRejectReason2Code.NARR, If(Not TurboDLL.General.IsEmpty(strMotif, True), strMotif & " (" & System.Enum.GetName(GetType(TransactionRejectReason2Code), statusraio.StsRsn.Cd) & ")", System.Enum.GetName(GetType(TransactionRejectReason2Code), statusraio.StsRsn.Cd)), Nothing)
            ' Each non-blank additional line starts on a new line of the label. If
            ' GetMessageEbicsFromCode returns a message, it is shown with the raw text in
            ' parentheses; otherwise the raw text is shown as is.
            For Each str As String In statusraio.AddtlStsRsnInfCollection
                If Not TurboDLL.General.IsEmpty(str, True) Then
                    If Not TurboDLL.General.IsEmpty(Me.lblInfoCompl_Value.Text, True) Then Me.lblInfoCompl_Value.Text &= vbCrLf
                    Dim strMessage As String = Transmission.GetMessageEbicsFromCode(str)
                    Me.lblInfoCompl_Value.Text &= If(Not TurboDLL.General.IsEmpty(strMessage, True), strMessage & " (" & str & ")", str)
                End If
            Next
            statusraio = Nothing
        End If
        ' The counter is incremented even when doc212 is Nothing, so the reason rows stay in step
        ' with the repeat count.
        Me.intCompteurRaison += 1
        Me.intCompteurLibelleCompl = 0
    End Sub

    Private Sub DetailInfoCompl_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        If Not doc212 Is Nothing Then
            Me.lblInfoCompl_Value.Text = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection(Me.intCompteurRaison - 1).AddtlStsRsnInfCollection(Me.intCompteurLibelleCompl)
        End If
        Me.intCompteurLibelleCompl += 1

    End Sub

    Private Sub DetailReport_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReport.BeforePrint
        ' Sets one remise row per remise of the matched order, or none when no order matched, and
        ' restarts the row index at zero.
        Me.DetailRemise.PrintOnEmptyDataSource = Not objContenuFichier Is Nothing
        Me.DetailRemise.RepeatCountOnEmptyDataSource = If(Not objContenuFichier Is Nothing, objContenuFichier.RemiseCollection.Count, 0)
        Me.intCompteurRemise = 0
    End Sub

    Private Sub DetailRemise_BeforePrint(sender As Object, e As PrintEventArgs) Handles DetailRemise.BeforePrint
        ' The label is 1-based while the counter is 0-based, so the first row reads "Remise n°1"
        ' for index 0.
        Me.lblNumRemise.Text = "Remise n°" & Me.intCompteurRemise + 1
        ' This needs objContenuFichier to be set and the counter to be below
        ' RemiseCollection.Count. Both hold only because this band repeats exactly Count times
        ' after DetailReport_BeforePrint.
        Dim objRemise As Remise = objContenuFichier.RemiseCollection(Me.intCompteurRemise)
        Me.lblReferenceRemise_Value.Text = objRemise.Reference_Remise
        Me.lblSocieteRemise_Value.Text = objRemise.Compte_Emetteur.Societe_Nom
        Me.lblCompteEmetteur_Value.Text = objRemise.Compte_Emetteur.Libelle_Compte & " (" & objRemise.Compte_Emetteur.Numero_Compte & ")"
        Me.lblNbTransactionRemise_Value.Text = objRemise.Nombre_Operations
        Me.lblMontantTotal_Valeur.Text = TurboDLL.General.FormaterMontant(CStr(objRemise.Montant_Remise.Value), 2) & " " & objRemise.Montant_Remise.Currency
        objRemise = Nothing
        Me.intCompteurRemise += 1
    End Sub

    ''' <summary>
    ''' Builds the French group-status text, with "s" or "e" added per blnPluriel and blnFeminin,
    ''' and cd's code in parentheses.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TransactionGroupStatus1Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResult As String = Nothing
        Select Case cd
            Case TransactionGroupStatus1Code.ACCP
                strResult = strType & " exécutable" & If(blnPluriel, "s", "")
            Case TransactionGroupStatus1Code.ACSP
                strResult = strType & " en cours d'exécution"
            Case TransactionGroupStatus1Code.ACTC
                strResult = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case TransactionGroupStatus1Code.ACWC
                strResult = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case TransactionGroupStatus1Code.PART
                strResult = strType & " partiellement accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & ""
            Case TransactionGroupStatus1Code.PDNG
                strResult = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case TransactionGroupStatus1Code.RCVD
                strResult = strType & " reçu" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case TransactionGroupStatus1Code.RJCT
                strResult = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case Else
                strResult = Nothing
        End Select
        ' Unlisted codes end with strResult as Nothing and fall back to the bare enum name. Listed
        ' codes get the name appended, e.g. strType "Remise" with both flags True gives "Remise
        ' rejetées (RJCT)".
        If strResult Is Nothing Then
            strResult = System.Enum.GetName(GetType(TransactionGroupStatus1Code), cd)
        Else
            strResult &= " (" & System.Enum.GetName(GetType(TransactionGroupStatus1Code), cd) & ")"
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' This overload for reject reasons ignores strType, blnFeminin and blnPluriel. It maps each
    ''' listed code to a fixed French sentence and appends the code, e.g. AC04 gives "Compte fermé
    ''' (AC04)". MD03, MD04 and any code not listed return only the enum name.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TransactionRejectReason2Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResult As String = Nothing
        Select Case cd
            Case TransactionRejectReason2Code.NARR
                strResult = "Code libre"
            Case TransactionRejectReason2Code.AC01
                strResult = "Numéro de compte invalide ou absent"
            Case TransactionRejectReason2Code.AC04
                strResult = "Compte fermé"
            Case TransactionRejectReason2Code.AC06
                strResult = "Compte bloqué"
            Case TransactionRejectReason2Code.AM01
                strResult = "Le montant est à zéro"
            Case TransactionRejectReason2Code.AM02
                strResult = "Montant supérieur au maximum autorisé"
            Case TransactionRejectReason2Code.AM03
                strResult = "Montant dans une devise non valide"
            Case TransactionRejectReason2Code.AM04
                strResult = "Fond insuffisant"
            Case TransactionRejectReason2Code.AM05
                strResult = "Dupplication"
            Case TransactionRejectReason2Code.AM06
                strResult = "Montant inférieur au minium autorisé"
            Case TransactionRejectReason2Code.AM07
                strResult = "Montant des fonds disponibles pour ce type de transaction insuffisant"
            Case TransactionRejectReason2Code.BE01
                strResult = "Les informations du débiteur ne correspondent pas au numéro de compte"
            Case TransactionRejectReason2Code.BE04
                strResult = "L'adresse du créditeur est requise"
            Case TransactionRejectReason2Code.BE05
                strResult = "L'établissement émetteur n'est pas reconnu par le destinataire"
            Case TransactionRejectReason2Code.AG01
                strResult = "Opération interdite sur ce type de compte"
            Case TransactionRejectReason2Code.AG02
                strResult = "Le code dopération bancaire n'est pas valide selon le destinataire"
            Case TransactionRejectReason2Code.DT01
                strResult = "La date d'exécution est absente ou invalide"
            Case TransactionRejectReason2Code.RF01
                strResult = "La référence de la transacton n'est pas unique dans le message"
            Case TransactionRejectReason2Code.RC01
                strResult = "L'identifiant bancaire a un format incorrect"
            Case TransactionRejectReason2Code.TM01
                strResult = "Le message, les informations de paiement ou la transaction ont été reçues après la date de prise en compte convenue"
            Case TransactionRejectReason2Code.ED01
                strResult = "Banque de correspondance impossible"
            Case TransactionRejectReason2Code.ED03
                strResult = "Des informations complémentaires sur la balance de paiement sont requises"
            Case TransactionRejectReason2Code.MS03
                strResult = "La raison n'a pas été spécifiée par l'agent"
            Case TransactionRejectReason2Code.MS02
                strResult = "La raison n'a pas été spécifiée par le destinataire finale"
            Case TransactionRejectReason2Code.BE06
                strResult = "Le destinataire finale n'est pas ou plus connu de l'établissement bancaire finale"
            Case TransactionRejectReason2Code.BE07
                strResult = "L'adresse du débiteur est absente ou incorrecte"
            Case TransactionRejectReason2Code.AM09
                strResult = "Le montant reçu n'est pas celui convenu ou attendu"
            Case TransactionRejectReason2Code.AM10
                strResult = "La somme de controle n'est pas égale à la somme totale des montants spécifiées"
            Case TransactionRejectReason2Code.MD01
                strResult = "Pas de mandat"
            Case TransactionRejectReason2Code.MD02
                strResult = "Les informations de mandats nécessaires sont absentes"
            Case TransactionRejectReason2Code.MD03
                strResult = Nothing
            Case TransactionRejectReason2Code.MD04
                strResult = Nothing
            Case TransactionRejectReason2Code.MD06
                strResult = "Retour des fonds exigé par le destinataire finale"
            Case TransactionRejectReason2Code.MD07
                strResult = "Le destinataire finale est mort"
            Case TransactionRejectReason2Code.ED05
                strResult = "Le scellement de la transaction a échoué"
        End Select
        If strResult Is Nothing Then
            strResult = System.Enum.GetName(GetType(TransactionRejectReason2Code), cd)
        Else
            strResult &= " (" & System.Enum.GetName(GetType(TransactionRejectReason2Code), cd) & ")"
        End If
        Return strResult
    End Function

    Private Sub FillHeader()
        If Not doc212 Is Nothing Then
            ' The creation date is printed as a short date in the current culture, with its time
            ' dropped. The issuer label shows the initiating party's BIC, or its name when the BIC
            ' is blank, the same key used for the order lookup.
            Me.lblDateEmission_Value.Text = doc212.pain_002_001_02.GrpHdr.CreDtTm.ToShortDateString
            Me.lblBic_Value.Text = doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC
            If TurboDLL.General.IsEmpty(doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC, True) Then Me.lblBic_Value.Text = doc212.pain_002_001_02.GrpHdr.InitgPty.Nm
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the GroupHeaderInfos band as a whole.
    ''' </summary>
    Private Sub AfficherHeaders(ByVal blnAfficher As Boolean)
        Me.GroupHeaderInfos.Visible = blnAfficher
    End Sub

    #End Region

End Class
