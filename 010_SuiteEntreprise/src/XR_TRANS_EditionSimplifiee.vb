' Builds a printable summary of a payment file, with one detail block per batch ("remise") in that
' file. The constructor records the file path and turns the file's type code into a TypeRemise
' value. Each time the report prints, it stamps the date, blanks the value labels and picks the
' count caption for that type. It also sets how many times the detail band repeats, one per batch.
' Each detail pass advances the shared intIndex cursor and fills the labels from the batch at that
' position, after a currency check for MT101/ETR files.
Imports System.Drawing.Printing
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.ContenuFichier

Public Class XR_TRANS_EditionSimplifiee

#Region "Enum TypeRemise"
    ''' <summary>
    ''' Batch kinds the report distinguishes; the constructor maps file type codes onto them, and
    ''' any code it does not recognise leaves the field at Unknown.
    ''' </summary>
    Enum TypeRemise
        SDD
        SCT
        VirCom
        Cheque
        VirEur_MT101
        Reponse_LCR
        LCR
        Virement
        Prelevement
        Unknown
    End Enum
#End Region

#Region "Methods"
    Public Sub New(ByVal strNomFichierPP As String)

        Try

            InitializeComponent()

            '16/04/2012 - Lors de l'administration des langues, le résultat de la requete Me.ToString est différent et ce qui genère un message d'erreur
            If gblnAdministrationDesLanguesEnCours = True Then
                ' In language-administration mode the constructor stops right after
                ' InitializeComponent, so the title, path and type are never set and
                ' strCheminFichier stays Nothing.
                Exit Sub
            End If

            Me.lblTitre_Value.Text = "Résumé du fichier " & System.IO.Path.GetFileName(strNomFichierPP)
            Me.strCheminFichier = strNomFichierPP

            ' Type code mapping, for example "VSOT" gives VirCom, and both "ETR" and "MT101" give
            ' VirEur_MT101.
            Dim strTypeRemise As String = GetAvailableObjParapheurValideur(strNomFichierPP).Contenu_Fichier.Type_Fichier
            If strTypeRemise = "SDD" Then
                Me.typeRemiseCourante = TypeRemise.SDD
            ElseIf strTypeRemise = "SCT" Then
                Me.typeRemiseCourante = TypeRemise.SCT
            ElseIf strTypeRemise = "VSOT" Then
                Me.typeRemiseCourante = TypeRemise.VirCom
            ElseIf strTypeRemise = "RLC" Then
                Me.typeRemiseCourante = TypeRemise.Reponse_LCR
            ElseIf strTypeRemise = "LCR" Then
                Me.typeRemiseCourante = TypeRemise.LCR
            ElseIf strTypeRemise = "ETR" OrElse strTypeRemise = "MT101" Then
                Me.typeRemiseCourante = TypeRemise.VirEur_MT101
            ElseIf strTypeRemise = "VIR" Then
                Me.typeRemiseCourante = TypeRemise.Virement
            ElseIf strTypeRemise = "AVP" Then
                Me.typeRemiseCourante = TypeRemise.Prelevement
            End If

            Me.Name = "XR_TRANS_EditionSimplifiee"

            Me.XrLabel1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Rethrows with the original message minus its last character, followed by the
            ' report's class name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                                " dans la création de " & _
                                Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Runs once per print before any band, so every value label starts blank and the caption
        ' fits the file type.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Me.InitialisationToutLabel()

        'Ajout des libellés "traduits"
        Select Case Me.typeRemiseCourante
            Case XR_TRANS_EditionSimplifiee.TypeRemise.VirCom, XR_TRANS_EditionSimplifiee.TypeRemise.VirEur_MT101, XR_TRANS_EditionSimplifiee.TypeRemise.Virement
                Me.lblNbEffet.Text = Traduire("Nombre de virements :")
            Case XR_TRANS_EditionSimplifiee.TypeRemise.SCT
                Me.lblNbEffet.Text = Traduire("Nombre de virements :")
            Case XR_TRANS_EditionSimplifiee.TypeRemise.SDD
                Me.lblNbEffet.Text = Traduire("Nombre de prélèvements :")
            Case XR_TRANS_EditionSimplifiee.TypeRemise.Prelevement
                Me.lblNbEffet.Text = Traduire("Nombre de prélèvements :")
            Case Else
                Me.lblNbEffet.Text = Traduire("Nombre d'effets :")

        End Select

        ' With no data source bound, the detail band repeats once per batch, so a file holding 3
        ' batches yields 3 detail passes.
        Me.Detail.RepeatCountOnEmptyDataSource = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Count

    End Sub

    Private Sub DetailReport_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReport.BeforePrint

        ' intIndex starts at -1, so the first pass reads batch 0. It is only ever incremented
        ' here, which makes band order the batch order.
        intIndex = intIndex + 1

        Select Case Me.typeRemiseCourante

            ' Only MT101/ETR transfers get the currency check; for other types
            ' blnIsRemiseCouranteMultiRemise keeps its False default.
            Case XR_TRANS_EditionSimplifiee.TypeRemise.VirEur_MT101
                'Trouver si il y a plusieurs dévises dans la remise courante.
                CheckIfMultiRemise()
        End Select

        Me.RemplirHeader()

    End Sub

    ''' <summary>
    ''' Looks only two levels deep, at the bands of DetailReport and their direct child controls. It
    ''' matches names containing "value" in any case, so the caption labels are left alone.
    ''' </summary>
    Private Sub InitialisationToutLabel()

        For Each controlDetailReportCourant As DevExpress.XtraReports.UI.XRControl In Me.DetailReport.Controls
            For Each controlLabelCourant As DevExpress.XtraReports.UI.XRControl In controlDetailReportCourant.Controls
                If controlLabelCourant.Name.ToLower.Contains("value") = True Then
                    controlLabelCourant.Text = ""
                End If
            Next
        Next

    End Sub

    Private Sub RemplirHeader()

        ' Guards against a pass past the last batch: with 3 batches, indexes 0 to 2 are filled and
        ' any later pass leaves the labels blank.
        If intIndex < GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Count Then

            Me.lblTypeRemise_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Type_Remise
            Me.lblRefRemise_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Reference_Remise
            Me.lblDomciliation_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Compte_Emetteur.Libelle_Banque
            Me.lblNumRemise_Value.Text = "Remise n°" & CStr(intIndex + 1)
            Me.lblNumEmetteur_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Compte_Emetteur.Numero_Emetteur
            ' The remise date comes from the file's creation date, the same for every batch, while
            ' the value date is read per batch.
            Me.lblDateRemise_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.Date_Creation.ToShortDateString
            Me.lblDateValeur_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).DateExecution.ToShortDateString
            Me.lblNbEffet_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Nombre_Operations

            ' With a single currency, the amount shows 2 decimals plus its currency code, and a
            ' blank code is shown as EUR.
            If Me.blnIsRemiseCouranteMultiRemise = False Then
                Dim intNumberfMaxdecimals As Integer = 2
                intNumberfMaxdecimals = 2

                Me.lblMontantRemise_Value.Text = FormaterMontant(GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Montant_Remise.Value, intNumberfMaxdecimals)
                Me.lblMontantRemise_Value.Text &= " " & _
                    If(IsEmpty(GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Montant_Remise.Currency, True) = True, "EUR", GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Montant_Remise.Currency)
            Else

                ' When currencies differ, the total is not a meaningful amount, so it is
                ' relabelled as a control sum with 0 decimals and no currency suffix.
                Me.lblMontantRemise.Text = Traduire("Somme de control :")
                Me.lblMontantRemise_Value.Text = FormaterMontant(GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Montant_Remise.Value, 0)

            End If

            Me.lblRibIban_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Compte_Emetteur.Numero_Compte
            Me.lblRemettantTire_Value.Text = GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection.Item(intIndex).Compte_Emetteur.Societe_Nom

        End If

    End Sub

    ''' <summary>
    ''' Scans every batch of the file, not just the current one, treating a blank currency as EUR.
    ''' For example, EUR, blank, USD: the blank matches EUR, USD differs, so the sentinel becomes
    ''' "DIFF" and the loop stops.
    ''' </summary>
    Public Sub CheckIfMultiRemise()

        Dim strDevice As String = Nothing

        For Each remiseCourante As Remise In GetAvailableObjParapheurValideur(Me.strCheminFichier).Contenu_Fichier.RemiseCollection
            If strDevice Is Nothing Then
                strDevice = If(IsEmpty(remiseCourante.Montant_Remise.Currency, True) = True, "EUR", remiseCourante.Montant_Remise.Currency)
            Else
                If strDevice <> If(IsEmpty(remiseCourante.Montant_Remise.Currency, True) = True, "EUR", remiseCourante.Montant_Remise.Currency) Then
                    strDevice = "DIFF"
                    Exit For
                End If
            End If
        Next

        ' An empty batch list leaves strDevice as Nothing, which VB compares as an empty string,
        ' so the flag ends up False.
        Me.blnIsRemiseCouranteMultiRemise = (strDevice = "DIFF")

    End Sub

#End Region

#Region "Variables"
    ''' <summary>
    ''' Shared cursor between DetailReport_BeforePrint, which advances it, and RemplirHeader, which
    ''' reads the batch at it.
    ''' </summary>
    Private intIndex As Integer = -1
    Public typeRemiseCourante As TypeRemise = TypeRemise.Unknown
    Private blnIsRemiseCouranteMultiRemise As Boolean = False
    Private strCheminFichier As String = Nothing

#End Region
End Class
