' Builds a DevExpress report that summarises the account and bank corrections carried in one file,
' which is parsed as either an acmt.022 document or an acmt_02z document. The constructor parses
' the file and records which format matched in TypeAcmt. The report-level BeforePrint fills the
' header and makes the detail band repeat once per modification. Detail1's BeforePrint then fills
' one row per call, using intIndiceModCourante as a shared cursor that the header handler resets
' to 0. The blnPrel and blnVir flags feed GenererlabelApplicationsConcernnees, which builds the
' applications label for each row.
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports System.Drawing.Printing
Imports TurboDLL

Public Class XR_REL_InfosComplementaires_CorrectionDomiciliation
    Dim strNomFichier As String

    ''' <summary>
    ''' Only one of docAcmt and docAcmtz is filled, and TypeAcmt says which one the handlers read.
    ''' </summary>
    Dim docAcmt As acmt_022_001_02.Document
    Dim docAcmtz As acmt_02z_001_01.Document

    ''' <summary>
    ''' "acmt22" selects docAcmt; any other value makes every handler use docAcmtz.
    ''' </summary>
    Dim TypeAcmt As String

    ''' <summary>
    ''' Position of the next modification to print. Detail1_BeforePrint advances it after each
    ''' filled row, so NomClient_BeforePrint reads the entry at one less than this value.
    ''' </summary>
    Dim intIndiceModCourante As Integer
    Dim blnPrel, blnVir As Boolean
    Dim _strIbanEmetteur As String

    Public Sub New(ByVal strNomFichierPP As String)
        MyBase.New()

        strNomFichier = Nothing
        docAcmt = Nothing
        docAcmtz = Nothing
        ' acmt22 is the default, and the constructor changes it only when the 02z parse succeeds.
        TypeAcmt = "acmt22"
        intIndiceModCourante = 0
        blnPrel = False
        blnVir = False
        _strIbanEmetteur = String.Empty

        Try
            ' Cet appel est requis par le concepteur.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                ' When language administration is running, the constructor returns here without
                ' parsing, so both documents stay Nothing.
                Exit Sub
            End If

            strNomFichier = strNomFichierPP
            ' The 02z format is tried first, and IsAcmt022 runs only if that fails. If neither
            ' parse succeeds, an exception is thrown.
            If Releves.IsAcmt02z(strNomFichierPP, docAcmtz) Then
                TypeAcmt = "acmt2z"
            ElseIf Not Releves.IsAcmt022(strNomFichierPP, docAcmt) Then
                Throw New Exception("Erreur lors de l'analyse du fichier")
            End If

            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken from after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intIndiceModCourante = 0

        If TypeAcmt = "acmt22" Then

            ' The band has no data source, so its repeat count sets the number of rows to the
            ' number of modifications. With zero modifications, no detail row prints.
            Me.Detail1.RepeatCountOnEmptyDataSource = docAcmt.IdModAdvc.ModCollection.Count
            Me.Detail1.PrintOnEmptyDataSource = docAcmt.IdModAdvc.ModCollection.Count > 0

            Me.lblNomFichier.Text = System.IO.Path.GetFileName(strNomFichier)
            ' The reception date is the file's last write time, not a date read from the message.
            Me.lblDateReception.Text = New System.IO.FileInfo(strNomFichier).LastWriteTime.ToShortDateString

            Dim strEmetteur As String = String.Empty
            Dim NbRect As Integer

            If docAcmt.IdModAdvc.Assgnmt IsNot Nothing Then
                ' The emitter is the creditor agent's BIC when the chain is present. Otherwise the
                ' code falls back to the assignee party name.
                If docAcmt.IdModAdvc.Assgnmt.Cretr IsNot Nothing AndAlso docAcmt.IdModAdvc.Assgnmt.Cretr.Agt IsNot Nothing AndAlso docAcmt.IdModAdvc.Assgnmt.Cretr.Agt.FinInstnId IsNot Nothing Then
                    strEmetteur = docAcmt.IdModAdvc.Assgnmt.Cretr.Agt.FinInstnId.BICFI
                End If

                If docAcmt.IdModAdvc.Assgnmt.Assgne IsNot Nothing AndAlso docAcmt.IdModAdvc.Assgnmt.Assgne.Pty IsNot Nothing Then
                    If TurboDLL.General.IsEmpty(strEmetteur, True) Then
                        If docAcmt.IdModAdvc.Assgnmt.Assgne.Pty.Nm IsNot Nothing Then
                            strEmetteur = docAcmt.IdModAdvc.Assgnmt.Assgne.Pty.Nm
                        End If
                    End If

                    Try
                        ' Reads the first Othr identifier of the assignee organisation. Any
                        ' exception, such as a missing element or an empty collection, leaves it
                        ' empty.
                        _strIbanEmetteur = docAcmt.IdModAdvc.Assgnmt.Assgne.Pty.Id.OrgId.OthrCollection(0).Id.ToString
                    Catch ex As Exception
                        _strIbanEmetteur = String.Empty
                    End Try
                    If (Not TurboDLL.General.IsEmpty(_strIbanEmetteur, True)) AndAlso strEmetteur IsNot Nothing Then
                        ' Appends the identifier in parentheses. Example: emitter "ABC" and
                        ' identifier "X1" give "ABC (X1)", while an empty emitter gives "(X1)".
                        strEmetteur = strEmetteur & If(strEmetteur.Length = 0, "", " ") & String.Format("({0})", _strIbanEmetteur)
                    ElseIf Not TurboDLL.General.IsEmpty(_strIbanEmetteur, True) Then
                        'Cas improbable, à moins d'un bgp eccident oublijant le BIC
                        strEmetteur += String.Format("({0})", _strIbanEmetteur)
                    End If

                End If

                ' The original message name sets the flags: pain.008 means direct debit and
                ' pain.001 means credit transfer, and both can be set. On this path they are set
                ' once for the whole document, so every row shows the same label.
                If docAcmt.IdModAdvc.OrgnlTxRef IsNot Nothing AndAlso docAcmt.IdModAdvc.OrgnlTxRef.MsgNmId IsNot Nothing Then
                    Dim msgNmId As String = ""
                    msgNmId = docAcmt.IdModAdvc.OrgnlTxRef.MsgNmId

                    If msgNmId.Contains("pain.008") Then
                        blnPrel = True
                    End If
                    If msgNmId.Contains("pain.001") Then
                        blnVir = True
                    End If

                End If
            End If

            Me.lblEmetteur_Value.Text = strEmetteur

            ' The count excludes entries whose Id and updated party name are both "NOT PROVIDED".
            ' Example: 5 entries with 2 such entries give 3. The detail band still prints all 5
            ' rows.
            NbRect = docAcmt.IdModAdvc.ModCollection.Count
            For intIndice As Integer = 0 To docAcmt.IdModAdvc.ModCollection.Count - 1
                With docAcmt.IdModAdvc.ModCollection.Item(intIndice)
                    If .Id = "NOT PROVIDED" AndAlso .UpdtdPtyAndAcctId.Pty.Nm = "NOT PROVIDED" Then
                        NbRect -= 1
                    End If
                End With
            Next

            Me.lblNbCorr.Text = NbRect

        Else

            Me.Detail1.RepeatCountOnEmptyDataSource = docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Count
            Me.Detail1.PrintOnEmptyDataSource = docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Count > 0

            Me.lblNomFichier.Text = System.IO.Path.GetFileName(strNomFichier)
            Me.lblDateReception.Text = New System.IO.FileInfo(strNomFichier).LastWriteTime.ToShortDateString

            Dim strEmetteur As String = String.Empty

            ' Same rule as the acmt22 branch, except the first choice is the assigner agent's BIC.
            strEmetteur = docAcmtz.AcctSwtchngInfSvcRptV01.Assgnmt.Assgnr.Agt.FinInstnId.BICFI
            If TurboDLL.General.IsEmpty(strEmetteur, True) Then
                strEmetteur = docAcmtz.AcctSwtchngInfSvcRptV01.Assgnmt.Assgne.Pty.Nm
            End If
            Try
                _strIbanEmetteur = docAcmtz.AcctSwtchngInfSvcRptV01.Assgnmt.Assgne.Pty.Id.OrgId.OthrCollection(0).Id.ToString
            Catch ex As Exception
                _strIbanEmetteur = String.Empty
            End Try
            If (Not TurboDLL.General.IsEmpty(_strIbanEmetteur, True)) Then
                ' Uses the same "name (identifier)" format as the acmt22 branch.
                strEmetteur = strEmetteur & If(String.IsNullOrEmpty(strEmetteur), "", " ") & String.Format("({0})", _strIbanEmetteur)
            End If

            Me.lblEmetteur_Value.Text = strEmetteur

            Dim NbRect As Integer = docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Count

            For intIndice As Integer = 0 To NbRect - 1
                With docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Item(intIndice)
                    If .Id = "NOT PROVIDED" AndAlso .UpdtdPtyAndAcctId.Pty.Nm = "NOT PROVIDED" Then
                        NbRect -= 1
                    End If
                End With
            Next

            Me.lblNbCorr.Text = NbRect

        End If

    End Sub

    ''' <summary>
    ''' Fills one detail row from the modification at the cursor. The count check stops reads past
    ''' the end of the collection.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        If TypeAcmt = "acmt22" Then

            If docAcmt.IdModAdvc.ModCollection.Count > intIndiceModCourante Then

                With docAcmt.IdModAdvc.ModCollection.Item(intIndiceModCourante)

                    Me.NomClient.Text = .OrgnlPtyAndAcctId.Pty.Nm
                    Me.lblOldCompte_Value.Text = .OrgnlPtyAndAcctId.Acct.IBAN
                    Me.lblOldBic_Value.Text = .OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI

                    Me.lblNewCompte_Value.Text = .UpdtdPtyAndAcctId.Acct.IBAN
                    Me.lblNewBic_Value.Text = .UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI

                End With

                ' On the acmt22 path, the label comes from the document-wide flags set in the
                ' header handler.
                Me.AppClient.Text = GenererlabelApplicationsConcernnees()
                intIndiceModCourante = intIndiceModCourante + 1
            End If

        Else
            ' On the 02z path, the flags are cleared for each row and then rebuilt only from this
            ' modification's transaction reports.
            MasquerApp()


            If docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Count > intIndiceModCourante Then

                With docAcmtz.AcctSwtchngInfSvcRptV01.ModCollection.Item(intIndiceModCourante)

                    Me.NomClient.Text = .OrgnlPtyAndAcctId.Pty.Nm
                    Me.lblOldCompte_Value.Text = .OrgnlPtyAndAcctId.Acct.IBAN
                    Me.lblOldBic_Value.Text = .OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI

                    Me.lblNewCompte_Value.Text = .UpdtdPtyAndAcctId.Acct.IBAN
                    Me.lblNewBic_Value.Text = .UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI

                    Me.NomClient.Text = .OrgnlPtyAndAcctId.Pty.Nm

                    For Each TxRprt As TurboDLL.acmt_02z_001_01.TransactionReport In .TxRprt
                        If TxRprt.TxsSummry.TtlNtriesPerBkTxCd IsNot Nothing Then
                            ' Only the first bank transaction code of each report is examined.
                            ' Family ICDT marks credit transfer and IDDT marks direct debit, and
                            ' ICDT is tested first.
                            If TxRprt.TxsSummry.TtlNtriesPerBkTxCd(0).BkTxCd.Domn.Fmly.Cd.ToString.Contains("ICDT") Then
                                blnVir = True
                            ElseIf TxRprt.TxsSummry.TtlNtriesPerBkTxCd(0).BkTxCd.Domn.Fmly.Cd.ToString.Contains("IDDT") Then
                                blnPrel = True
                            End If
                        End If
                    Next

                    Me.AppClient.Text = GenererlabelApplicationsConcernnees()
                End With

                ' The cursor advances only when a row was filled.
                intIndiceModCourante = intIndiceModCourante + 1
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs after Detail1_BeforePrint has advanced the cursor, so it re-reads the original party
    ''' name of the row just filled. The check that the index is above 0 and within the count keeps
    ''' index - 1 valid.
    ''' </summary>
    Private Sub NomClient_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles NomClient.BeforePrint
        If TypeAcmt = "acmt22" Then
            If intIndiceModCourante > 0 AndAlso docAcmt.IdModAdvc.ModCollection.Count >= intIndiceModCourante Then

                With docAcmt.IdModAdvc.ModCollection.Item(intIndiceModCourante - 1)
                    Me.NomClient.Text = .OrgnlPtyAndAcctId.Pty.Nm
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets both flags and clears the label, so the 02z path rebuilds them for every row.
    ''' </summary>
    Private Sub MasquerApp()
        blnPrel = False
        blnVir = False
        Me.AppClient.Text = ""
    End Sub

    ''' <summary>
    ''' Maps the two flags to the label. Both flags give the combined text, and neither gives an
    ''' empty string.
    ''' </summary>
    Private Function GenererlabelApplicationsConcernnees() As String

        If blnPrel AndAlso blnVir Then
            Return "Prél et Vir"
        ElseIf blnVir Then
            Return "Virement"
        ElseIf blnPrel Then
            Return "Prélèvement"
        Else
            Return ""
        End If

    End Function

    Private Sub lblDate_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDate.BeforePrint
        ' The printed date is the current date when the report prints.
        Me.lblDate.Text = Date.Now.ToLongDateString
    End Sub

End Class
