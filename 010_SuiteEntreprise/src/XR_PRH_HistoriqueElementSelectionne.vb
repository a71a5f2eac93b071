' Builds a DevExpress report that prints either the history detail of one logged action or a
' signature ticket for a file. The constructors store the action row or the file path and, in
' ticket mode, a parapheur object whose Signataires list drives the signer band. At print time the
' report handler fills the action fields. DetailSignature_BeforePrint then resolves a file hash,
' loads the matching Contenu_Fichier XML from the LOG database and sets how often the remise band
' repeats. The remise and signer bands advance their own index fields on each pass, so they rely
' on the hash and content set earlier.
Imports TurboDLL.General
Imports TurboDLL.ContenuFichier
Imports System.Xml
Imports System.Xml.Serialization


Public Class XR_PRH_HistoriqueElementSelectionne

    ''' <summary>
    ''' Logged action row read for DATEHEURE, TYPE_ACTION, ACTION_EFFECTUEE, NOM_PROFIL and
    ''' ID_ACTION.
    ''' </summary>
    Dim drAction As DataRow
    Dim contenuFichierCourant As TurboDLL.CLSContenuFichier = Nothing
    ''' <summary>
    ''' Starts at -1 because the remise handler increments before reading, so the first pass reads
    ''' index 0.
    ''' </summary>
    Dim intIndexRemise As Integer = -1
    ''' <summary>
    ''' Selects ticket mode, which hides the history titles and shows the signer band, or history
    ''' mode, which does the reverse.
    ''' </summary>
    Dim blnIsTicketDeSignature As Boolean = False
    Dim strCheminFichier As String = Nothing
    ''' <summary>
    ''' Supplies the Signataires list that sets the signer band's repeat count and names.
    ''' </summary>
    Dim objParapheur As TurboDLL.ParapheurValideur.ClassParapheurValideur = Nothing
    Private intIndexSignataire As Integer = 0
    ''' <summary>
    ''' Shared between the signature band and the signer band; the signer band only hashes the file
    ''' itself when this is still Nothing.
    ''' </summary>
    Dim strHashFichier As String = Nothing

    Public Sub New(ByVal drActionPP As DataRow, Optional ByVal blnIsTicketDeSignaturePP As Boolean = False)
        MyBase.New()

        Try
            'Initialisation des composants du rapport
            Call InitializeComponent()

            ' When the global flag is set, construction stops once the layout is built, leaving
            ' drAction and the product label unset.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            drAction = drActionPP
            blnIsTicketDeSignature = blnIsTicketDeSignaturePP
            If blnIsTicketDeSignaturePP = True Then
                objParapheur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(strCheminFichier)
            End If

            Me.Name = "XR_PRH_HistoriqueElementSelectionne"
            XrLabel1.Text = gstrNomProduit

            'Afin de traduire le rapport
            Call GeneralRechercherControlATraduireEtat(Me)

        Catch e As Exception
            'Evite la multi-propositions des remonter des erreurs
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Public Sub New(ByVal strCheminFichierPP As String)
        MyBase.New()
        Try
            Call InitializeComponent()
            ' Path-based construction always produces a signature ticket, with no action row.
            strCheminFichier = strCheminFichierPP
            blnIsTicketDeSignature = True
            objParapheur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(strCheminFichier)
            Me.Name = "XR_PRH_HistoriqueElementSelectionne"
        Catch e As Exception
            ' Drops the message's last character and appends the class short name, so "Error."
            ' becomes "Error dans la création de XR_PRH_HistoriqueElementSelectionne".
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

 
    Private Sub XR_PRH_HistoriqueElementSelectionne_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Print timestamp, for example "05/03/2021 14:07" style day/month/year with a 24-hour
        ' clock.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        If blnIsTicketDeSignature = False Then
            ' A null DATEHEURE prints as an empty label instead of failing in CDate.
            If drAction("DATEHEURE") Is DBNull.Value Then
                lblDateAction_Value.Text = ""
            Else
                lblDateAction_Value.Text = CDate(drAction("DATEHEURE")).ToString
            End If

            lblAction_Value.Text = drAction("TYPE_ACTION").ToString
            lblLibelleAction_Value.Text = drAction("ACTION_EFFECTUEE").ToString
            lblProfil_Value.Text = drAction("NOM_PROFIL").ToString

            ' Only "Signature" actions show the file detail band. The remise band is forced to
            ' print without a data source, and its repeat count is set later from the deserialized
            ' content.
            If lblAction_Value.Text = "Signature" Then
                DetailReportSignature.Visible = True

                Me.DetailRemiseFichierSigne.PrintOnEmptyDataSource = True
            Else
                DetailReportSignature.Visible = False
            End If
        End If
        If blnIsTicketDeSignature = False Then
            Me.DetailReportSignataire.Visible = False
        Else
            ' Ticket mode retitles the report and hides the column-title header.
            Me.Text1.Text = "Ticket de signature"
            Me.GroupHeaderTitles.Visible = False
        End If
    End Sub

    Private Sub DetailSignature_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSignature.BeforePrint
        If blnIsTicketDeSignature Then
            ' In ticket mode, an action row takes priority; otherwise the hash is computed from
            ' the file on disk if it exists.
            If drAction IsNot Nothing AndAlso drAction("ID_ACTION") IsNot Nothing Then
                strHashFichier = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.BaseDeDonnees.ListeBDD.LOG, "Log", "HASH_FICHIER", "ID_ACTION = " & drAction("ID_ACTION").ToString, "", Nothing))
            ElseIf IO.File.Exists(strCheminFichier) Then
                Dim flstreamfichier As New System.IO.FileStream(strCheminFichier, IO.FileMode.Open, IO.FileAccess.Read)
                ' The SHA-1 digest of the file bytes is Base64 encoded, the same text form used
                ' for the HASH and HASH_FICHIER lookups.
                strHashFichier = Convert.ToBase64String(New System.Security.Cryptography.SHA1CryptoServiceProvider().ComputeHash(flstreamfichier))
                flstreamfichier.Close()
            End If
        Else
            strHashFichier = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.BaseDeDonnees.ListeBDD.LOG, "Log", "HASH_FICHIER", "ID_ACTION = " & drAction("ID_ACTION").ToString, "", Nothing))
        End If

        ' With no hash, or no stored content, every "_Value" field is blanked and the remise band
        ' is hidden.
        If strHashFichier IsNot Nothing Then
            ' Single quotes are doubled so the hash stays one SQL string literal, for example a'b
            ' becomes a''b.
            Dim drResult As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT Contenu_Fichier FROM Contenu_Fichier WHERE HASH = '" & strHashFichier.Replace("'", "''") & "'", TurboDLL.BaseDeDonnees.ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)
            If drResult IsNot Nothing Then
                ' The column holds Base64 text that decodes to the serialized CLSContenuFichier
                ' XML.
                Dim ms As New System.IO.MemoryStream(System.Convert.FromBase64String(CStr(drResult(0))))
                ' -- Deserialize le contenuFichier
                Dim importer As New XmlSerializer(GetType(TurboDLL.CLSContenuFichier))
                Dim settings As New XmlReaderSettings()
                ' DTDs are rejected and no resolver is set, so the reader loads no external
                ' resources while deserializing.
                settings.DtdProcessing = DtdProcessing.Prohibit
                settings.XmlResolver = Nothing
                contenuFichierCourant = CType(importer.Deserialize(XmlReader.Create(ms, settings)), TurboDLL.CLSContenuFichier)

                If contenuFichierCourant IsNot Nothing Then
                    lblSocieteEmetterice_Value.Text = contenuFichierCourant.Compte_Emetteur.Societe_Nom
                    lblEmetteur_Value.Text = contenuFichierCourant.Compte_Emetteur.Libelle_Compte
                    lblAgence_Value.Text = contenuFichierCourant.Compte_Emetteur.Libelle_Agence
                    lblBanque_Value.Text = contenuFichierCourant.Compte_Emetteur.Libelle_Banque
                    lblRibIban_Value.Text = contenuFichierCourant.Compte_Emetteur.Numero_Compte
                    lblNbRemise_Value.Text = CStr(contenuFichierCourant.RemiseCollection.Count)
                    ' Amount is formatted with two decimals, then followed by its currency code.
                    lblMontantTotal_Value.Text = FormaterMontant(CStr(contenuFichierCourant.Montant_Global.Value), 2) & " " & contenuFichierCourant.Montant_Global.Currency
                    lblCommentaire_Value.Text = contenuFichierCourant.Commentaire

                    ' With three remises, the remise band prints three times and the handler below
                    ' reads indexes 0, 1 and 2.
                    Me.DetailRemiseFichierSigne.RepeatCountOnEmptyDataSource = contenuFichierCourant.RemiseCollection.Count
                Else
                    Call InitialisationDetailFichier()
                End If
            Else
                Call InitialisationDetailFichier()
            End If
        Else
            Call InitialisationDetailFichier()
        End If
    End Sub

    Private Sub DetailRemiseFichierSigne_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailRemiseFichierSigne.BeforePrint
        'A chaque passage dans le couple de CrossBox, on affiche les informations correspondant à l'index contenu en variable globale
        intIndexRemise += 1
        ' A pass beyond the collection's end leaves the labels as they are.
        If intIndexRemise >= contenuFichierCourant.RemiseCollection.Count Then
            Return
        Else
            Dim remiseCourante As TurboDLL.Remise
            remiseCourante = contenuFichierCourant.RemiseCollection(intIndexRemise)

            lblTypeRemise_Value.Text = remiseCourante.Type_Remise
            lblReferenceRemise_Value.Text = remiseCourante.Reference_Remise
            lblDateExecutionRemise_Value.Text = remiseCourante.DateExecution.ToShortDateString
            lblNbOpeRemise_Value.Text = CStr(remiseCourante.Nombre_Operations)
            lblMontantTotalRemise_Value.Text = FormaterMontant(CStr(remiseCourante.Montant_Remise.Value), 2)
            lblDeviseRemise_Value.Text = remiseCourante.Montant_Remise.Currency
            remiseCourante = Nothing
        End If
    End Sub


    Private Sub GroupHeaderSignataire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSignataire.BeforePrint
        ' Prints the signer count and repeats the signer band once per signer.
        lblNbSignataire_Value.Text = CStr(objParapheur.Signataires.Count)
        DetailSignataire.RepeatCountOnEmptyDataSource = objParapheur.Signataires.Count

        ' With no signers, the signer header, footer and detail are all hidden.
        If objParapheur.Signataires.Count = 0 Then
            Me.GroupHeaderEnteteSignataire.Visible = False
            Me.GroupFooterSignataire.Visible = False
            Me.DetailSignataire.Visible = False
            Me.DetailSignataire.PrintOnEmptyDataSource = False
        Else
            Me.DetailSignataire.PrintOnEmptyDataSource = True
        End If
    End Sub

    Private Sub DetailSignataire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSignataire.BeforePrint

        ' Each pass shows the next signer; passes past the list blank both labels.
        If intIndexSignataire < objParapheur.Signataires.Count Then
            If strHashFichier Is Nothing Then
                Dim flstreamfichier As New System.IO.FileStream(strCheminFichier, IO.FileMode.Open, IO.FileAccess.Read)
                strHashFichier = Convert.ToBase64String(New System.Security.Cryptography.SHA1CryptoServiceProvider().ComputeHash(flstreamfichier))
                flstreamfichier.Close()
            End If

            lblSignataire_Value.Text = objParapheur.Signataires(intIndexSignataire)

            ' Looks for a Log row with code 6 for this signer's profile and file hash; only the
            ' first returned row's date is used.
            Dim dr As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT DATE_ACTION FROM Log WHERE PROFIL = '" & lblSignataire_Value.Text.Replace("'", "''") & "' AND CODE_ACTION = 6 AND HASH_FICHIER = '" & strHashFichier.Replace("'", "''") & "'", TurboDLL.BaseDeDonnees.ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)
            If dr IsNot Nothing Then
                ' Renders as "Le <short date> à <short time>" in the current culture.
                lblDateSignature_Value.Text = "Le " & CDate(dr("DATE_ACTION")).ToShortDateString & " à " & CDate(dr("DATE_ACTION")).ToShortTimeString
            Else
                lblDateSignature_Value.Text = ""
            End If
            ' Advanced only after a signer is printed, so the index always points at the next
            ' name.
            intIndexSignataire += 1
        Else
            lblSignataire_Value.Text = ""
            lblDateSignature_Value.Text = ""
        End If
    End Sub

    'Initialise les valeurs des champs de détail du fichier à vide
    Public Sub InitialisationDetailFichier()
        ' Clears every control in the signature band whose name contains "_Value", matching the
        ' labels filled from the file content.
        For Each ctrl As DevExpress.XtraReports.UI.XRControl In DetailSignature.Controls
            If ctrl.Name.Contains("_Value") Then
                ctrl.Text = ""
            End If
        Next
        ' Hiding the remise band keeps it from printing rows with no loaded content.
        Me.DetailRemiseFichierSigne.Visible = False
    End Sub

End Class
