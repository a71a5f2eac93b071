Public Class XR_B2B_MANDAT_IT

    ''' <summary>
    ''' Contient le dernier rang parcouru dans la table.
    ''' </summary>
    Dim intParcourir As Integer = 0

    ''' <summary>
    ''' Contient la table des données.
    ''' </summary>
    Dim objDataTable As DataTable = Nothing

    ''' <summary>
    ''' Nom de la société
    ''' </summary>
    Dim strSocNom As String = ""

    ''' <summary>
    ''' Code de Domiciliation
    ''' </summary>
    Dim strDocCode As String = ""

    ''' <summary>
    ''' Code Banque
    ''' </summary>
    Dim strDosCb As String = ""

    ''' <summary>
    ''' Code guichet
    ''' </summary>
    Dim strDocCg As String = ""

    ''' <summary>
    ''' numero du compte
    ''' </summary>
    Dim strDocCompte As String = ""

    ''' <summary>
    ''' cle Rib
    ''' </summary>
    Dim strDosCleRIB As String = ""

    ''' <summary>
    ''' Code Emmeteur
    ''' </summary>
    Dim strDocEmetteur As String = ""

    ''' <summary>
    ''' Intitulé
    ''' </summary>
    Dim strDosIntitulé As String = ""

    ''' <summary>
    ''' Adresse 1
    ''' </summary>
    Dim strSocAd1 As String = ""

    ''' <summary>
    ''' Adresse 2
    ''' </summary>
    Dim strSocAd2 As String = ""

    ''' <summary>
    ''' code postal
    ''' </summary>
    Dim strCocCp As String = ""

    ''' <summary>
    ''' Ville
    ''' </summary>
    Dim strSocVille As String = ""

    ''' <summary>
    ''' Code Pays
    ''' </summary>
    Dim strSocCodePays As String = ""

    ''' <summary>
    ''' Code benef du combo Compte bancaire
    ''' </summary>
    Dim strCodeBenef As String = ""

    ''' <summary>
    ''' Benef
    ''' </summary>
    Dim strRaisonSociale As String = ""

    ''' <summary>
    ''' adresse 1
    ''' </summary>
    Dim strAdresse1 As String = ""

    ''' <summary>
    ''' Adresse 2
    ''' </summary>
    Dim strAdresse2 As String = ""

    ''' <summary>
    ''' Code du pays
    ''' </summary>
    Dim strCodePays As String = ""

    ''' <summary>
    ''' Numero du compte
    ''' </summary>
    Dim strCompte As String = ""

    ''' <summary>
    ''' Banque
    ''' </summary>
    Dim strBanque As String = ""

    ''' <summary>
    ''' Code Bic
    ''' </summary>
    Dim strCodeBic As String = ""

    ''' <summary>
    ''' Code pays de la banque
    ''' </summary>
    Dim strCodePaysBanque As String = ""

    ''' <summary>
    ''' Valeur de L'iban
    ''' </summary>
    Dim strIban As String = ""

    ''' <summary>
    ''' Valeur de la RUM
    ''' </summary>
    Dim strMandatRef As String = ""

    ''' <summary>
    ''' Valeur du type de mandat
    ''' </summary>
    Dim strMandatType As String = ""

    ''' <summary>
    ''' Valeur de l'ICS  de la société
    ''' </summary>
    Dim strMandatICS As String = ""

    ''' <summary>
    ''' Procédure d'intialisation pour la designer
    ''' </summary>
    Public Sub New()

        MyBase.new()

        Try
            'Cet appel est requis par le concepteur.
            Me.InitializeComponent()

            ' Replaces the footer text from the designer with the product name at run time.
            Me.Text2.Text = TurboDLL.General.gstrNomProduit
        Catch ex As Exception
            ' Drops the last character of the original message before adding the class name taken
            ' after the last dot. This assumes the message is not empty.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Procédure d'intialisation
    ''' </summary>
    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")

        MyBase.new()

        Try
            'Cet appel est requis par le concepteur.
            Me.InitializeComponent()

            Me.Text2.Text = TurboDLL.General.gstrNomProduit

            ' on hydrate les variables de classe concernant le compte donneur d'ordre (Domiciliation)
            strMandatICS = MANDAT_ICS
            If strMandatICS <> "" Then
                Dim strSQL As String = ""
                Dim objDataTable1 As DataTable = Nothing
                ' Quotes are doubled to keep the values inside the SQL literals. The company
                ' filter is added only when a company is selected; otherwise every company sharing
                ' this emitter matches and only the first row is used.
                strSQL = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                        " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                        " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                        " NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & If(TurboDLL.General.IsEmpty(TurboDLL.General.gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "'") & ";"

                objDataTable1 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                ' If the query finds nothing, the creditor fields stay empty and their labels keep
                ' the dotted placeholders.
                If Not IsNothing(objDataTable1) AndAlso objDataTable1.Rows.Count > 0 Then
                    strSocNom = objDataTable1.Rows(0)("SOC_NOM").ToString
                    ' DOS_CODE exists in both DOMICILIATION_SOCIETE and NO_EMETTEUR, so it is read
                    ' by its qualified name.
                    strDocCode = objDataTable1.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                    strDosCb = objDataTable1.Rows(0)("DOS_CB").ToString
                    strDocCg = objDataTable1.Rows(0)("DOS_CG").ToString
                    strDocCompte = objDataTable1.Rows(0)("DOS_COMPTE").ToString
                    strDosCleRIB = objDataTable1.Rows(0)("DOS_CLERIB").ToString
                    strDocEmetteur = objDataTable1.Rows(0)("DOS_EMETTEUR").ToString
                    strDosIntitulé = objDataTable1.Rows(0)("DOS_INTITULE").ToString
                    strSocAd1 = objDataTable1.Rows(0)("SOC_AD1").ToString
                    strSocAd2 = objDataTable1.Rows(0)("SOC_AD2").ToString
                    strCocCp = objDataTable1.Rows(0)("SOC_CP").ToString
                    strSocVille = objDataTable1.Rows(0)("SOC_VILLE").ToString
                    strSocCodePays = objDataTable1.Rows(0)("SOC_CODEPAYS").ToString
                End If

            End If

            ' on hydrate les variables de classe concernant le compte créditeur (Bénéficiaire)
            strCodeBenef = cbosCodeBenef
            strRaisonSociale = txtRaisonSociale
            strAdresse1 = txtAdresse1
            strAdresse2 = txtAdresse2
            strCodePays = cboCodePays
            strCompte = cbosCompte
            strBanque = cbosBanque
            strCodeBic = txtCodeBic
            strCodePaysBanque = cboCodePaysBanque
            strIban = Iban


            ' Both default to "", which leaves the mandate reference out and both payment boxes
            ' unticked.
            strMandatRef = sMandatRef
            strMandatType = sMandatType

        Catch ex As Exception
            ' Same wrapping as the designer constructor, covering the database read as well.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub



    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        intParcourir = 0

        ' Makes the Detail band print once even with no data source, since every value comes from
        ' fields rather than bound data.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True


        'date de remise
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        'nom du/des créancier(s)
        If Not Trim(TurboDLL.General.gstrSocieteSelectionne) = "" Then
            ' Without a selected company, the designer text "Créancier : ..." stays in the header.
            Me.lblCreancier.Text = "Creditore : " & vbCrLf & TurboDLL.General.gstrSocieteSelectionne
        End If

        ' The selected company name is inserted twice. When it is empty, the sentence prints with
        ' gaps.
        Me.lblAutorisation.Text = "La sottoscrizione del presente mandato comporta (A) l’autorizzazione a  " & TurboDLL.General.gstrSocieteSelectionne & " a richiedere alla banca del debitore l’addebito del suo conto e (B) l’autorizzazione alla banca del debitore di procedere a tale addebito conformemente alle disposizioni impartite da " & TurboDLL.General.gstrSocieteSelectionne & ". " & vbCrLf & "Il presente mandato è riservato esclusivamente ai rapporti tra imprese. " & _
            " Il debitore non ha diritto al rimborso dalla propria banca successivamente all’addebito sul suo conto, ma ha diritto di chiedere alla propria banca che il suo conto non venga addebitato entro il giorno antecedente a quello in cui il pagamento è dovuto."

        '*****************
        'qui a besoin des informations du compte à créditer (informations récupérées dans Tiers infos bancaires)
        'ces informations sont dans strCodeBenef (code RIP), strRaisonSociale, strAdresse1, strAdresse2, strCodePays
        '*****************
        'Nome del beneficiario : type debiteur/creditore
        If Not Trim(strRaisonSociale) = "" Then
            ' Each label is overwritten only when its value is not blank. Otherwise the dotted
            ' line from the designer stays for handwriting.
            Me.lblNomDebiteur.Text = Trim(strRaisonSociale)
        End If

        'Indirizzo: type adresse 1
        If Not Trim(strAdresse1) = "" Then
            Me.lblAdresse1Debiteur.Text = Trim(strAdresse1)
        End If

        'Adresse2 du débiteur
        If Not Trim(strAdresse2) = "" Then
            Me.lblAdresse2Debiteur.Text = Trim(strAdresse2)
        End If

        'Pays du débiteur
        If Not Trim(strCodePays) = "" Then
            Me.lblAdresse3Debiteur.Text = Trim(strCodePays)
        End If




        'Casetta di testo 8 = IBAN
        If Not Trim(strIban) = "" Then
            ' Splits the IBAN into eight blocks of four, so only the first 32 characters print.
            ' Mid past the end returns an empty string. A 27-character IBAN gives six blocks of
            ' four, one of three and a trailing space. Spaces already in the value are not removed
            ' and shift the blocks.
            Me.lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)

        End If

        'Casetta di testo 9 = BIC
        If Not Trim(strCodeBic) = "" Then
            Me.lblBIC.Text = strCodeBic
        End If


        'Nom du créancier
        If Not Trim(TurboDLL.General.gstrSocieteSelectionne) = "" Then
            Me.lblNomCreancier.Text = Trim(TurboDLL.General.gstrSocieteSelectionne)
        End If


        'Identifiant du créancier
        If Not Trim(strDocEmetteur) = "" Then
            Me.lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If

        'Adresse1 du créancier
        If Not Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) = "" Then
            ' The inner Trim calls and the outer Trim keep a lone space from being printed when
            ' one part is empty. For example, "A" and "" give "A".
            Me.lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If

        'Adresse2 du créancier
        If Not Trim(Trim(strCocCp) & " " & Trim(strSocVille)) = "" Then
            Me.lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If

        'Adresse3 du créancier
        If Not Trim(strSocCodePays) = "" Then
            Me.lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If


        If Not Trim(strMandatRef) = "" Then
            Me.lblRUM.Text = "Riferimento del mandato (da indicare  a cura del creditore) " & vbCrLf & Trim(strMandatRef)
        End If


        If Not Trim(strMandatType) = "" Then
            ' Only a case-insensitive match on the French word "Récurrent" ticks Ricorrente. Any
            ' other non-blank value ticks Singolo.
            If Trim(strMandatType).ToUpper = "Récurrent".ToUpper Then
                Me.chkPaiementRecurrent.Checked = True
                Me.chkPaimentPonctuel.Checked = False
            Else
                Me.chkPaiementRecurrent.Checked = False
                Me.chkPaimentPonctuel.Checked = True
            End If
        Else
            ' With no mandate type both boxes are left unticked, so the debtor chooses by hand.
            Me.chkPaiementRecurrent.Checked = False
            Me.chkPaimentPonctuel.Checked = False
        End If


        Me.lblTiersDebiteurBlaBla.Text = "Nome della controparte di riferimento del debitore: se si effettua un pagamento relativo a un contratto tra " & TurboDLL.General.gstrSocieteSelectionne & " e un altro soggetto diverso dal debitore indicato nel presente mandato (ad es. pagamento di fatture intestate a terzi) indicare il nominativo di tale soggetto" & vbCrLf & "Se il pagamento concerne il sottoscrittore lasciare in bianco"

        ' The optional contract and third-party section prints only when gintUltimate is not 0.
        If General.gintUltimate = 0 Then 'on ne montre pas la partie Ultimate
            Me.DetailReportUltimate.Visible = False
        Else
            Me.DetailReportUltimate.Visible = True
        End If

        ' Counts Detail passes. It is reset to 0 in the report-level BeforePrint.
        intParcourir = intParcourir + 1


    End Sub
End Class
