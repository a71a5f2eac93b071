' Validates and normalizes one imported bank-payment row in place, and fills the grid with
' generated demo rows. The validator reads each column through its name as cleaned by
' ImportSMR.Formats.getClean. It strips spaces from IBAN and QXBAN and derives a missing BIC,
' agency, bank name or country code from the IBAN, BIC or QXBAN. Every problem is appended to the
' caller's error list, and the row's Validation and Commentaire columns are then set from that
' list. The demo generator creates DonneeAleatoire records and copies their values into new rows
' by matching suffixes of each column's raw field name.
Imports TurboDLL

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Plain public fields with no logic: a date field name and the simplified-format flag.
    ''' </summary>
    Public Class elementsABackuperDansLeXML

#Region "Controles en cours"
        Public strChampDate As String
        Public isFormatSimplifie As Boolean
#End Region

    End Class

    ''' <summary>
    ''' Bundles an integer, a boolean and a DataTable into one return value.
    ''' </summary>
    Public Class clsResult
        Private _blnResult As Boolean = False
        Private _dtResult As DataTable = Nothing
        Private _intResult As Integer = 0
        Public Property IntResult() As Integer
            Get
                Return Me._intResult
            End Get
            Set(ByVal value As Integer)
                Me._intResult = value
            End Set
        End Property

        Public Property BlnResult() As Boolean
            Get
                Return Me._blnResult
            End Get
            Set(ByVal value As Boolean)
                Me._blnResult = value
            End Set
        End Property
        Public Property DatatableResult() As DataTable
            Get
                Return Me._dtResult
            End Get
            Set(ByVal value As DataTable)
                Me._dtResult = value
            End Set
        End Property

        ''' <summary>
        ''' This is the class's only constructor, so the field initializers are always overwritten
        ''' by the three arguments.
        ''' </summary>
        Public Sub New(ByVal intResultPP As Integer, ByVal blnResultPP As Boolean, ByVal dtResultPP As DataTable)
            Me._intResult = intResultPP
            Me._blnResult = blnResultPP
            Me._dtResult = dtResultPP
        End Sub
    End Class

    ''' <summary>
    ''' Works on the row in place, and lstErreurs is appended to but never cleared, so messages
    ''' already in the list when it is passed in also make the row fail at the end.
    ''' </summary>
    Private Sub validerFichierImportPersonnalise_SEPAmail(ByRef dr As DataRow, ByRef lstErreurs As List(Of String), ByVal isFormatSimplifie As Boolean)
        ' The table is used only for Columns.Contains checks, so each optional column is validated
        ' only when the import layout includes it.
        Dim dt As DataTable = dr.Table

        '------------------ IBAN --------------------------
        Dim strIban As String = ""
        ' Column names are cleaned with getClean exactly as the other columns are, so the lookups
        ' match the grid's column names.
        Dim strF_IBAN As String = ImportSMR.Formats.getClean("DOD_IBAN") 'formatage du nom de champ
        ' Failures in the IBAN block are swallowed without a message, so strIban may stay empty
        ' and every later IBAN-based derivation is skipped.
        Try
            If dt.Columns.Contains(strF_IBAN) Then
                ' strIban keeps any inner spaces, while the row receives the space-free value. For
                ' example, "FR76 3000" is stored as "FR763000", but the spaced form is what
                ' isIBANCorrect and the later lookups receive.
                strIban = General.TransformeCStr(dr(strF_IBAN), False, True)
                dr(strF_IBAN) = strIban.Replace(" ", "")

                ' An empty IBAN is not an error here; whether an IBAN or a QXBAN is present at all
                ' is checked further down.
                If Not General.IsEmpty(strIban, True) AndAlso Not General.isIBANCorrect(strIban) Then
                    lstErreurs.Add("IBAN incorrect")
                End If
            End If
        Catch ex As Exception
        End Try

        '------------------ BIC --------------------------
        Dim strBic As String = ""
        Try
            Dim strF_BIC As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.Banque().BQE_BIC)

            If dt.Columns.Contains(strF_BIC) Then
                'récupération de la valeur du champ
                strBic = General.TransformeCStr(dr(strF_BIC), False, True)

                Dim rvBic As Boolean = False

                ' With no BIC but an IBAN, the BIC is derived. rvBic is set even when the lookup
                ' finds nothing, so the IBAN/BIC consistency check below is skipped in that case.
                If General.IsEmpty(strBic, True) AndAlso Not General.IsEmpty(strIban, True) Then
                    strBic = TurboDLL.General.GetBicFromIban(strIban) 'récuperer le BIC de l'IBAN (+ de fiabilité que le bic requéré)
                    rvBic = True
                    If Not General.IsEmpty(strBic, True) Then 'l'IBAN est correct
                        dr(strF_BIC) = strBic
                    Else 'l'IBAN est correct et le BIC introuvable
                        lstErreurs.Add("Code BIC introuvable pour cet IBAN")
                    End If
                End If

                'si le BIC n'a pas encore été controllé
                If Not rvBic Then
                    'la correspondance de l'IBAN et du BIC est controllée
                    Dim strCodeBicFromIban As String = String.Empty
                    ' When the check returns a message but also a BIC taken from the IBAN, the
                    ' row's BIC is silently replaced and no error is added. strBic takes the same
                    ' value, and the agency, bank name and country lookups below use it.
                    Dim controlBicIban As String = TurboDLL.General.GeneralControlerBicIbanBDD(strIban, strBic, strCodeBicFromIban, False)
                    If Not General.IsEmpty(controlBicIban, True) Then
                        If Not General.IsEmpty(strCodeBicFromIban, True) Then
                            dr(strF_BIC) = strCodeBicFromIban 'on assure que le BIC trouvé correcpond à l'IBAN
                            strBic = strCodeBicFromIban
                        Else
                            lstErreurs.Add(controlBicIban)
                        End If
                    End If
                End If
            End If

            '------------------ QXBAN --------------------------
            Dim strQXIBAN As String = New ImportSMR.MCD.Domiciliation().DOD_QXBAN
            Dim strF_QXIBAN As String = ImportSMR.Formats.getClean(strQXIBAN) 'formatage du nom de champ

            Dim strQxban As String = String.Empty

            ' A QXBAN is checked only when its cell holds a value. The length test and the
            ' IBAN-format test are independent, so a 30-character value can add both the "taille =
            ' 30" message and the "incorrect" message.
            If dt.Columns.Contains(strF_QXIBAN) Then
                strQxban = General.TransformeCStr(dr(strF_QXIBAN), False, True)
                If Not General.IsEmpty(strQxban, True) Then
                    strQxban = General.TransformeCStr(dr(strF_QXIBAN), False, True).Replace(" ", "")
                    dr(strF_QXIBAN) = strQxban

                    If strQxban.Length <> 34 Then
                        lstErreurs.Add("QXBAN renseigné de taille incorrecte (taille = " & strQxban.Length & ", taille attendue = 34")
                    End If

                    If Not General.isIBANCorrect(strQxban) Then
                        lstErreurs.Add("QXBAN renseigné incorrect")
                    End If
                End If
            End If

            '------------------ CODE DESTINATAIRE DU FICHIER --------------------
            Dim strCode As String = ImportSMR.Formats.getClean("DEST_CODE") 'formatage du nom de champ
            ' Unlike most columns, DEST_CODE must exist in the layout, and its cell must hold a
            ' value.
            If Not dt.Columns.Contains(strCode) Then
                lstErreurs.Add("Colonne '" & strCode & "' absente")
            Else
                If General.IsEmpty(dr(strCode), True) Then
                    lstErreurs.Add("Code destinataire non renseigné")
                End If
            End If

            '------------------ NOM DESTINATAIRE DU FICHIER (RD) --------------------
            Dim strNom As String = ImportSMR.Formats.getClean("DEST_RS") 'Formatage du nom de champ
            'Si la colonne existe mais que la case est vide alors remplacement du contenu par la valeur du code destinataire
            If dt.Columns.Contains(strNom) Then
                ' An empty name is filled with the recipient code. If the DEST_CODE column is
                ' missing, dr(strCode) raises an exception that the Catch below turns into an
                ' extra message.
                If General.IsEmpty(dr(strNom), True) Then 'si le contenu du champ est vide
                    dr(strNom) = General.TransformeCStr(dr(strCode), False, True)
                End If
            End If

            '------------------ IBAN / QXBAN --------------------------
            If Not dt.Columns.Contains(strF_IBAN) AndAlso Not dt.Columns.Contains(strF_QXIBAN) Then
                lstErreurs.Add("Colonnes IBAN et QXBAN absentes")
            Else
                ' Uses the cell values after space removal. For example, an empty IBAN cell with
                ' no QXBAN column gives "Aucun IBAN ni QXBAN renseigné".
                If (Not dt.Columns.Contains(strF_IBAN) OrElse General.IsEmpty(dr(strF_IBAN), True)) AndAlso (Not dt.Columns.Contains(strF_QXIBAN) OrElse General.IsEmpty(dr(strF_QXIBAN), True)) Then
                    lstErreurs.Add("Aucun IBAN ni QXBAN renseigné")
                End If
            End If

            '------------------ AGENCE --------------------
            Dim strF_AGENCE As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.Domiciliation().DOD_AGENCE)
            Dim strF_NOMBANQUE As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.Banque().BQE_NOM)
            Dim strF_CODEPAYSBANQUE As String = New ImportSMR.MCD.Destinataire().DEST_CODEPAYS
            Dim strF_BQE_CODEPAYS As String = New ImportSMR.MCD.Banque().BQE_CODEPAYS

            Dim strF_MONTANT As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.DemandeReglement().DRE_MONTANT)
            Dim strF_REF As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.DemandeReglement().DRE_REF_ID)

            ' Amount and reference are required only when their columns are part of the layout.
            If dt.Columns.Contains(strF_MONTANT) Then
                If General.IsEmpty(dr(strF_MONTANT), True) Then
                    lstErreurs.Add("Montant non renseigné")
                End If
            End If

            If dt.Columns.Contains(strF_REF) Then
                If General.IsEmpty(dr(strF_REF), True) Then
                    lstErreurs.Add("Référence non renseignée")
                End If
            End If


            ' An empty agency is derived from the IBAN's bank name first, then from the BIC.
            ' strBic may already have been replaced by the BIC that the consistency check took
            ' from the IBAN. Without an IBAN, the agency comes from the BIC obtained from the
            ' QXBAN.
            If dt.Columns.Contains(strF_AGENCE) Then
                If General.IsEmpty(dr(strF_AGENCE), True) Then
                    If Not General.IsEmpty(strIban, True) Then
                        dr(strF_AGENCE) = TurboDLL.General.GetNomBankFromIban(strIban)
                        If General.IsEmpty(dr(strF_AGENCE), True) AndAlso Not General.IsEmpty(strBic, True) Then
                            dr(strF_AGENCE) = TurboDLL.General.GetAgenceFromCodeBic(strBic)
                        End If
                    ElseIf Not General.IsEmpty(strQxban, True) Then
                        Dim strBicFromQXIBAN As String = General.getBICFromQXBAN(strQxban)
                        If Not General.IsEmpty(strBicFromQXIBAN, True) Then
                            dr(strF_AGENCE) = TurboDLL.General.GetAgenceFromCodeBic(strBicFromQXIBAN)
                        End If
                    End If
                End If
            End If


            Dim nomBanque As String = String.Empty
            ' Runs only for an empty cell. The lookup order is BIC, then IBAN, then QXBAN, which
            ' differs from the agency order above, and the cell is written even if every lookup
            ' returns empty.
            If dt.Columns.Contains(strF_NOMBANQUE) Then
                If General.IsEmpty(dr(strF_NOMBANQUE), True) Then
                    nomBanque = General.TransformeCStr(dr(strF_NOMBANQUE), False, True)
                    If General.IsEmpty(nomBanque, True) Then
                        If Not General.IsEmpty(strBic, True) Then
                            nomBanque = TurboDLL.General.GetAgenceFromCodeBic(strBic)
                        ElseIf Not General.IsEmpty(strIban, True) Then
                            nomBanque = TurboDLL.General.GetNomBankFromIban(strIban)
                        ElseIf Not General.IsEmpty(strQxban, True) Then
                            nomBanque = TurboDLL.General.GetAgenceFromCodeBic(General.getBICFromQXBAN(strQxban))
                        End If
                    End If
                    dr(strF_NOMBANQUE) = nomBanque
                End If
            End If

            '------------------ CODEPAYS BANQUE--------------------
            Dim strF_CODEPAYS As String = ImportSMR.Formats.getClean(New ImportSMR.MCD.Banque().BQE_CODEPAYS)
            ' strF_BQE_CODEPAYS is reused here to hold the cell's value rather than a column name.
            ' An empty country code is taken from the BIC when there is one, and otherwise from
            ' CutString applied to the IBAN.
            If dt.Columns.Contains(strF_CODEPAYS) Then
                strF_BQE_CODEPAYS = General.TransformeCStr(dr(strF_CODEPAYS), False, True)
                If General.IsEmpty(strF_BQE_CODEPAYS, True) AndAlso Not General.IsEmpty(strBic, True) Then
                    strF_BQE_CODEPAYS = General.GetCodePaysBanqueIntFromBIC(strBic)
                    dr(strF_CODEPAYS) = strF_BQE_CODEPAYS
                ElseIf General.IsEmpty(strF_BQE_CODEPAYS, True) AndAlso Not General.IsEmpty(strIban, True) Then
                    strF_BQE_CODEPAYS = TurboDLL.General.CutString(strIban, 2)
                    dr(strF_CODEPAYS) = strF_BQE_CODEPAYS
                End If
            End If

            ' The group label and group reference columns become mandatory only when the row names
            ' a group.
            Dim strGroupeNom As String = ImportSMR.Formats.getClean("GROUPE_NOM")
            If dt.Columns.Contains(strGroupeNom) AndAlso Not General.IsEmpty(General.TransformeCStr(dr(strGroupeNom), False, True), True) Then
                Dim strF_REPERE_RI As String = ImportSMR.Formats.getClean("GROUPE_RI")
                If Not dt.Columns.Contains(strF_REPERE_RI) Then
                    lstErreurs.Add("Colonne Libellé motif dans un groupe absente")
                ElseIf General.IsEmpty(General.TransformeCStr(dr(strF_REPERE_RI), False, True), True) Then
                    lstErreurs.Add("Libellé motif dans un groupe non renseigné")
                End If

                Dim strF_REPERE_ID As String = ImportSMR.Formats.getClean("GROUPE_REF_ID")
                If Not dt.Columns.Contains(strF_REPERE_ID) Then
                    lstErreurs.Add("Colonne Référence dans un groupe absente")
                ElseIf General.IsEmpty(General.TransformeCStr(dr(strF_REPERE_ID), False, True), True) Then
                    lstErreurs.Add("Référence Groupe non renseignée")
                End If
            End If
        Catch ex As Exception
            ' Any exception after the IBAN block ends all remaining checks, and its message
            ' becomes one of the row's errors.
            lstErreurs.Add(ex.Message)
        End Try

        ' This runs even after an exception, whose message is among the errors. For example, two
        ' messages give Validation = 0 and a comment of "IBAN incorrect" and "Montant non
        ' renseigné" on separate lines (CRLF).
        If lstErreurs.Count > 0 Then
            ' Validation and Commentaire are written without a Contains check, so the table must
            ' always have both columns.
            dr("Validation") = 0
            dr("Commentaire") = String.Join(vbCrLf, lstErreurs.ToArray())
        Else
            dr("Validation") = 1
            dr("Commentaire") = "Enregistrement correct"
        End If

    End Sub

    ''' <summary>
    ''' The demo button appends generated rows to whatever is already in the grid.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbDemo.Click
        GenererDonneesDemonstration()
    End Sub

    Private Sub GenererDonneesDemonstration()
        Dim strCodeSociete As String = General.TransformeCStr(cboSocieteImport.EditValue, False, True)
        ' The grid's DataSource must be a DataView; otherwise CType throws before any row is
        ' added.
        Dim _dataview As DataView = CType(GridView1.DataSource, DataView)
        ' cboTypeImport must have a selected value, because calling ToString on a Nothing
        ' EditValue throws.
        Dim typeImport As General.enumTypeImport = getTypeImport(cboTypeImport.EditValue.ToString())

        Dim lstdonnees As New List(Of DonneeAleatoire)
        ' 0 To 50 is inclusive, so each click adds 51 rows.
        For iLigne As Integer = 0 To 50

            Dim donneeAleatoire As New DonneeAleatoire
            ' Each row gets a fresh random record. All the column values of one row come from that
            ' record, so its IBAN, BIC and agency belong to the same record.
            donneeAleatoire.Generate(typeImport) ' création de la ligne de données
            lstdonnees.Add(donneeAleatoire)
            Dim drNew As DataRow = _dataview.Table.NewRow
            For j As Integer = 0 To _dataview.Table.Columns.Count - 1 ' boucle sur les colonnes
                ' getRaw turns the displayed column name back into the raw field name for the
                ' import type and format, so the suffix tests below work on names such as
                ' "DOD_IBAN".
                Dim strNomColonneImportCible As String = General.getRaw(_dataview.Table.Columns(j).ColumnName, typeImport, chkFormatSimplifie.Checked)

                ' The first matching branch wins, so the order of these tests decides the value.
                ' For example, "GROUPE_RI" gets the motif, "DEST_CODE" gets the code, and a name
                ' matching no test, such as "DEST_CODEPAYS", stays DBNull.
                If strNomColonneImportCible.EndsWith("_REF_ID") OrElse strNomColonneImportCible.EndsWith("_REF") Then
                    drNew(j) = donneeAleatoire.REF
                ElseIf strNomColonneImportCible = "DOB_TYPE" Then
                    drNew(j) = "1"
                ElseIf strNomColonneImportCible.EndsWith("_RI") Then
                    drNew(j) = donneeAleatoire.Motif
                ElseIf strNomColonneImportCible.EndsWith("_REPERE") Then
                    drNew(j) = donneeAleatoire.Groupe
                ElseIf strNomColonneImportCible.Contains("RIB") Then
                    drNew(j) = donneeAleatoire.RIB
                ElseIf strNomColonneImportCible.Contains("AGENCE") Then
                    drNew(j) = donneeAleatoire.Agence
                ElseIf strNomColonneImportCible.Contains("IBAN") Then
                    drNew(j) = donneeAleatoire.IBAN
                ElseIf strNomColonneImportCible.EndsWith("_BIC") Then
                    drNew(j) = donneeAleatoire.BIC
                ElseIf strNomColonneImportCible.Contains("QXBAN") Then
                    drNew(j) = donneeAleatoire.QXBAN
                ElseIf strNomColonneImportCible.EndsWith("MANDAT_REF") Then
                    drNew(j) = donneeAleatoire.MANDAT_REF
                ElseIf strNomColonneImportCible.EndsWith("MANDAT_ICS") Then
                    drNew(j) = donneeAleatoire.MANDAT_ICS
                ElseIf strNomColonneImportCible.EndsWith("_CODE") Then
                    drNew(j) = donneeAleatoire.CODE

                ElseIf strNomColonneImportCible.EndsWith("_RS") Then
                    drNew(j) = donneeAleatoire.RS

                ElseIf strNomColonneImportCible.EndsWith("_AD1") Then
                    drNew(j) = donneeAleatoire.AD1

                ElseIf strNomColonneImportCible.EndsWith("_AD2") Then
                    drNew(j) = donneeAleatoire.AD2

                ElseIf strNomColonneImportCible.EndsWith("_CP") Then
                    drNew(j) = donneeAleatoire.CP

                ElseIf strNomColonneImportCible.EndsWith("_VILLE") Then
                    drNew(j) = donneeAleatoire.VILLE

                ElseIf strNomColonneImportCible.EndsWith("_MONTANT") Then
                    drNew(j) = donneeAleatoire.Montant

                ElseIf strNomColonneImportCible.EndsWith("ETAT_MANDAT") Then
                    drNew(j) = donneeAleatoire.EtatMandat

                ElseIf strNomColonneImportCible.EndsWith("_REF_ID") Then
                    drNew(j) = donneeAleatoire.REF

                End If
            Next

            ' The row is added to the view's underlying table, so it shows in the grid through the
            ' same DataView.
            _dataview.Table.Rows.Add(drNew)

        Next

    End Sub

    Partial Public Class DonneeAleatoire
        ''' <summary>
        ''' Each field holds one value of a single generated record, and the demo generator copies
        ''' these values into the matching columns of one row.
        ''' </summary>
        Private _CODE As String
        Private _RS As String
        Private _AD1 As String
        Private _AD2 As String
        Private _AD3 As String
        Private _AD4 As String
        Private _CP As String
        Private _VILLE As String
        Private _BIC As String
        Private _IBAN As String
        Private _QXBAN As String
        Private _CODEPAYS_BANQUE As String
        Private _RIB As String
        Private _MANDAT_REF As String
        Private _MANDAT_ICS As String
        Private _Montant As String
        Private _EtatMandat As String
        Private _Agence As String
        Private _REF As String
        Private _Groupe As String
        Private _Libelle As String
        Private _Motif As String
    End Class

End Class
