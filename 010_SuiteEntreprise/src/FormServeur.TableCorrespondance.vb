' Fills and saves the grid that maps each payment flow type of an EBICS server to the file format
' sent for it, and reads the server's transport profile options. ChargerTableCorrespondance merges
' the server's stored CORRESPONDANCE_OPE rows with every flow type the enumeration defines, and
' binds the result to GridControlCorrespondance along with a lookup of known formats. If the
' server has no stored rows, a default format list takes their place. Users pick formats in that
' lookup or type new ones, which the ProcessNewValue handler adds to it.
' SauvegarderTableCorrespondance then reads the same grid view back and writes inserts and updates
' in one batch, so it only does anything after a load has bound the grid. Every query keys on the
' form's intIdServeur.
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules
Imports TurboDLL.Outils
Imports TurboDLL.Criteres
Imports TurboDLL.Criteres.Enumerations
Imports TurboDLL.Transmission
Imports TurboDLL
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Xml
Imports Newtonsoft.Json

Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one grid row per handled flow type for the bank identified by CodeBanque. Stored rows
    ''' are taken first, so a type already configured keeps its ID and format; the remaining types
    ''' get a default format. The lookup source dv holds every format a row may show. Any failure
    ''' inside the Try is logged and leaves the grid and lookup bound to whatever they held before.
    ''' </summary>
    Public Sub ChargerTableCorrespondance(ByVal CodeBanque As String)
        ' Runs before the Try, so a failure of this query reaches the caller instead of the log.
        ' For a server not yet saved (intIdServeur = -1) it still runs, and its result is always
        ' replaced by the fallback list below.
        Dim dtCorrespondance As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM CORRESPONDANCE_OPE WHERE ID_SERVEUR = " & intIdServeur, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        Try
            Dim dtTmp As DataTable
            Dim dtOptim As DataTable
            Dim dv As DataView
            ' The local shadows the member of the same name, so Me is needed to call it. An empty
            ' result sends the load down the default-list branch even when blnListeExhaustive is
            ' on.
            Dim NomListeExhaustive As String = Me.NomListeExhaustive(CodeBanque)
            dtOptim = Nothing

            ' V 2.1.7
            If blnListeExhaustive = False OrElse IsEmpty(NomListeExhaustive, True) Then
                ' rq fichiers disponibles
                If intIdServeur = -1 OrElse dtCorrespondance.Rows.Count = 0 Then
                    ' With no stored mapping, the rows of the 'LISTE_DEFAUT' list in the format
                    ' catalogue stand in for it. Each row carries ID -1, the value
                    ' SauvegarderTableCorrespondance treats as a new mapping to insert for this
                    ' server.
                    dtCorrespondance = BaseDeDonnees.RecupererDonneesBase("SELECT -1 AS ID_CORRESPONDANCE, " & _
                                                                          "FileFormat as FILE_FORMAT, " & _
                                                                          "FileFormatLibelle, " & _
                                                                          "TYPE_FLUX " & _
                                                                          "FROM Ebics_Etebac3_FileFormat " & _
                                                                          "WHERE Sens = 'A' AND Nom_Ebics_Serveur = 'LISTE_DEFAUT'",
                                                                          BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                End If

                ' Lookup source: every outgoing (Sens = 'A') format in the catalogue, one row per
                ' FileFormat, with the FIRST aggregate picking a single label and type when a
                ' format appears more than once. Unlike the other branch, it is not restricted to
                ' any list name.
                dtOptim = BaseDeDonnees.RecupererDonneesBase("SELECT -1 AS ID_CORRESPONDANCE, " & _
                                                      "FileFormat as FILE_FORMAT, " & _
                                                      "FIRST(FileFormatLibelle) as FileFormatLibelle, " & _
                                                      "FIRST(TYPE_FLUX) " & _
                                                      "FROM Ebics_Etebac3_FileFormat " & _
                                                      "WHERE Sens = 'A' " & _
                                                      "GROUP BY FileFormat",
                                                      BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            Else
                ' rq fichiers disponibles
                If intIdServeur = -1 OrElse dtCorrespondance.Rows.Count = 0 Then
                    ' Same fallback, but taken from the bank's own list; doubling the quotes keeps
                    ' a name containing an apostrophe inside the SQL literal.
                    dtCorrespondance = BaseDeDonnees.RecupererDonneesBase("SELECT -1 AS ID_CORRESPONDANCE, " & _
                                                                          "FileFormat as FILE_FORMAT, " & _
                                                                          "FileFormatLibelle, " & _
                                                                          "TYPE_FLUX " & _
                                                                          "FROM Ebics_Etebac3_FileFormat " & _
                                                                          "WHERE Sens = 'A' AND Nom_Ebics_Serveur = '" & Replace(NomListeExhaustive, "'", "''") & "'",
                                                                          BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                End If

                ' In this branch the lookup only offers formats that belong to that list, grouped
                ' so each format appears once.
                dtOptim = BaseDeDonnees.RecupererDonneesBase("SELECT -1 AS ID_CORRESPONDANCE, " & _
                                                              "FileFormat as FILE_FORMAT, " & _
                                                              "FIRST(FileFormatLibelle) as FileFormatLibelle, " & _
                                                              "FIRST(TYPE_FLUX) " & _
                                                              "FROM Ebics_Etebac3_FileFormat " & _
                                                              "WHERE Sens = 'A' AND Nom_Ebics_Serveur = '" & Replace(NomListeExhaustive, "'", "''") & "' " & _
                                                              "GROUP BY FileFormat",
                                                              BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            End If

            ' Display label column, filled per type by the two loops below; the grid is sorted on
            ' it.
            dtCorrespondance.Columns.Add("TYPE_FLUX_CLAIR")
            ' Clone copies the columns only, so dtTmp starts empty and receives just the rows kept
            ' by the two loops.
            dtTmp = dtCorrespondance.Clone
            ' Rows with a null TYPE_FLUX are dropped. Only the first row seen for a given type is
            ' kept: with two stored LCR rows, the second finds the first already in dtTmp and is
            ' skipped.
            For Each Ligne As DataRow In dtCorrespondance.Rows
                If DBNull.Value.Equals(Ligne.Item("TYPE_FLUX")) = False Then
                    If General.SelectionTable(dtTmp, "TYPE_FLUX = '" & TransformeCStr(Ligne.Item("TYPE_FLUX"), False, True) & "'", "").Length = 0 Then
                        ' Enum.Parse accepts a member name or a numeric string; any other stored
                        ' value throws, the Catch logs it, and nothing is bound.
                        Dim TypeFlux As TurboDLL.General.TypeFichier = CType([Enum].Parse(GetType(TurboDLL.General.TypeFichier), TransformeCStr(Ligne.Item("TYPE_FLUX"), False, True)), TurboDLL.General.TypeFichier)
                        Dim blnAjout As Boolean = True
                        ' Only types with a case here keep their stored row. A stored row of
                        ' any other type is not
                        ' imported, and the loop below then adds that type afresh with its
                        ' default format and no stored ID.
                        Select Case TypeFlux
                            Case TurboDLL.General.TypeFichier.VirementSEPA
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement SEPA"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v4"
                            Case TurboDLL.General.TypeFichier.PrelevementSEPA
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Prélèvement SEPA"
                            Case TurboDLL.General.TypeFichier.Edifact
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Edifact"
                            Case TurboDLL.General.TypeFichier.VirementCommercial
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement commercial"
                            Case TurboDLL.General.TypeFichier.Prelevement
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Prélèvement"
                            Case TurboDLL.General.TypeFichier.LCR
                                Ligne.Item("TYPE_FLUX_CLAIR") = "LCR"
                            Case TurboDLL.General.TypeFichier.Domestique
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement domestique"
                            Case TurboDLL.General.TypeFichier.Tresorerie
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie"
                            Case TurboDLL.General.TypeFichier.VirementMultiOrdonnateur
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement Multi Ordonnateur"
                            Case TurboDLL.General.TypeFichier.ReponseLCR
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Réponse aux LCR"
                            Case TurboDLL.General.TypeFichier.Etranger
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement international"
                            Case TurboDLL.General.TypeFichier.MT101
                                Ligne.Item("TYPE_FLUX_CLAIR") = "MT101"
                            Case TurboDLL.General.TypeFichier.LettreMagnetiqueCheque
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Lettre magnétique chèque"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv3Salaire
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v3 de salaire"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv4Salaire
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v4 de salaire"
                            Case TurboDLL.General.TypeFichier.DemandeReglementSEPAMail
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Demande de règlement SEPAmail"
                            Case TurboDLL.General.TypeFichier.VirementNivellementXML
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement XML (CASH)"
                            Case TurboDLL.General.TypeFichier.VirementTresorerieXML
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie XML (TREA)"

                            Case TurboDLL.General.TypeFichier.VirementNivellementXMLv4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement XML (CASH v4)"
                            Case TurboDLL.General.TypeFichier.VirementTresorerieXMLv4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie XML (TREA v4)"

                            Case TurboDLL.General.TypeFichier.PrelevementSDD_B2B
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Prélèvement SDD B2B"
                            Case TurboDLL.General.TypeFichier.VirementInternationalXML
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement International XML"

                            Case TurboDLL.General.TypeFichier.InstantVirXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement instantané XML (INST v4)"
                            Case TurboDLL.General.TypeFichier.InstantVirSalaireXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Salaire (instantané)"
                            Case TurboDLL.General.TypeFichier.InstantVirTreaXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie (instantané)"
                            Case TurboDLL.General.TypeFichier.InstantVirCashXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement (instantané)"
                            Case TurboDLL.General.TypeFichier.InstantVirAdminXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement Administratif (instantané)"
                            Case TurboDLL.General.TypeFichier.InstantVirFournXML_PainV4
                                Ligne.Item("TYPE_FLUX_CLAIR") = "Virement Fournisseur (instantané)"

                            Case Else
                                blnAjout = False
                        End Select

                        If blnAjout Then
                            ' ImportRow copies the row with its ID_CORRESPONDANCE and FILE_FORMAT,
                            ' so an existing mapping is later saved as an update rather than a new
                            ' row.
                            dtTmp.ImportRow(Ligne)
                        End If
                    End If
                End If
            Next

            ' Second pass: every enumeration member still missing from dtTmp gets a fresh row, so
            ' the grid lists one row per handled type whether or not it was stored.
            Dim strTypeFluxs() As String = System.Enum.GetNames(GetType(TurboDLL.General.TypeFichier))
            For Each strTypeFlux As String In strTypeFluxs
                ' 'Inconnu' is never offered as a mappable type.
                If strTypeFlux <> "Inconnu" Then
                    ' The enum name goes into the filter literal unescaped, which holds because VB
                    ' identifiers cannot contain an apostrophe.
                    If General.SelectionTable(dtTmp, "TYPE_FLUX = '" & strTypeFlux & "'", "").Length = 0 Then
                        Dim LigneTmp As DataRow
                        ' NewRow leaves FILE_FORMAT and ID_CORRESPONDANCE without values, so each
                        ' IsEmpty test below picks the default format.
                        LigneTmp = dtTmp.NewRow
                        LigneTmp.Item("TYPE_FLUX") = strTypeFlux

                        Dim TypeFlux As TurboDLL.General.TypeFichier = CType([Enum].Parse(GetType(TurboDLL.General.TypeFichier), strTypeFlux), TurboDLL.General.TypeFichier)
                        Dim blnAjout As Boolean = True
                        ' These labels are kept separately from the first Select, and the CASH v4,
                        ' TREA v4 and first instant transfer labels are worded differently there,
                        ' so a label change has to be made in both places. Example: with no stored
                        ' VirementSEPAv4 row, this adds one labelled 'Virement SEPA v4' with
                        ' format pain.001.001.03.sct.
                        Select Case TypeFlux
                            Case TurboDLL.General.TypeFichier.VirementSEPA
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement SEPA"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.001.001.02.sct"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v4"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.001.001.03.sct"
                            Case TurboDLL.General.TypeFichier.PrelevementSEPA
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Prélèvement SEPA"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.008.001.02.sdd"
                            Case TurboDLL.General.TypeFichier.Edifact
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Edifact"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.payext96a.vct"
                            Case TurboDLL.General.TypeFichier.VirementCommercial
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement commercial"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.vcom400.vct"
                            Case TurboDLL.General.TypeFichier.Prelevement
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Prélèvement"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb160.ddd"
                            Case TurboDLL.General.TypeFichier.LCR
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "LCR"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb160.dco"
                            Case TurboDLL.General.TypeFichier.Domestique
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement domestique"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb160.dct"
                            Case TurboDLL.General.TypeFichier.Tresorerie
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb160.ict"
                            Case TurboDLL.General.TypeFichier.VirementMultiOrdonnateur
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement Multi Ordonnateur"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb240.dct.vmo"
                            Case TurboDLL.General.TypeFichier.ReponseLCR
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Réponse aux LCR"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb240.bco"
                            Case TurboDLL.General.TypeFichier.Etranger
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement international"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb320.xct"
                            Case TurboDLL.General.TypeFichier.MT101
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "MT101"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb320.rft"
                            Case TurboDLL.General.TypeFichier.LettreMagnetiqueCheque
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Lettre magnétique chèque"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.cfonb320.tch"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv3Salaire
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v3 de salaire"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.001.001.02.sct"
                            Case TurboDLL.General.TypeFichier.VirementSEPAv4Salaire
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement SEPA v4 de salaire"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.001.001.03.sct"
                            Case TurboDLL.General.TypeFichier.DemandeReglementSEPAMail
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Demande de règlement SEPAmail"
                                If IsEmpty(LigneTmp.Item("FILE_FORMAT"), True) Then LigneTmp.Item("FILE_FORMAT") = "pain.xxx.sepamail.prq"
                            Case TurboDLL.General.TypeFichier.VirementNivellementXML
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement XML (CASH)"
                                ' From here on, the If form writes FILE_FORMAT back in both cases:
                                ' the default when it is empty, otherwise the existing value
                                ' passed through TransformeCStr. On a fresh row it always takes
                                ' the default.
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.02.sct", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.VirementTresorerieXML
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie XML (TREA)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.02.ict", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))


                            Case TurboDLL.General.TypeFichier.VirementNivellementXMLv4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement XML (CASH - v4)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.VirementTresorerieXMLv4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie XML (TREA - v4)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.ict", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))


                            Case TurboDLL.General.TypeFichier.PrelevementSDD_B2B
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Prélèvement SDD B2B"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.008.001.02.sbb", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.VirementInternationalXML
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement International XML"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.xct", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))

                            Case TurboDLL.General.TypeFichier.InstantVirXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement Instantané"
                                ' All six instant transfer types share this same default format
                                ' string.
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.InstantVirSalaireXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Salaire (instantané)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))

                            Case TurboDLL.General.TypeFichier.InstantVirTreaXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Trésorerie (instantané)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.InstantVirCashXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement de Nivellement (instantané)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.InstantVirAdminXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement Administratif (instantané)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))
                            Case TurboDLL.General.TypeFichier.InstantVirFournXML_PainV4
                                LigneTmp.Item("TYPE_FLUX_CLAIR") = "Virement Fournisseur (instantané)"
                                LigneTmp.Item("FILE_FORMAT") = If(IsEmpty(LigneTmp.Item("FILE_FORMAT"), True), "pain.001.001.03.sct.int", TransformeCStr(LigneTmp.Item("FILE_FORMAT"), False, True))

                            ' An enumeration member with no case here gets no row, so it cannot be
                            ' mapped from this grid.
                            Case Else
                                blnAjout = False
                        End Select

                        If blnAjout Then
                            dtTmp.Rows.Add(LigneTmp)
                        End If
                    End If
                End If
            Next

            ' Sorting on FILE_FORMAT makes it the key that FindRows searches below.
            dv = New DataView(dtOptim, "", "FILE_FORMAT ASC", DataViewRowState.CurrentRows)

            ' Each grid format missing from the lookup is appended to it, so the lookup editor can
            ' display the row's value. Example: a stored row with format 'abc' that is absent from
            ' the catalogue adds an 'abc' entry carrying that row's ID.
            For Each Ligne As DataRow In dtTmp.Rows
                If Not DBNull.Value.Equals(Ligne.Item("FILE_FORMAT")) Then
                    If dv.FindRows(Ligne.Item("FILE_FORMAT")).Length = 0 Then
                        Dim DVL As DataRowView = dv.AddNew
                        DVL("ID_CORRESPONDANCE") = Ligne.Item("ID_CORRESPONDANCE")
                        DVL("FILE_FORMAT") = Ligne.Item("FILE_FORMAT")
                        ' EndEdit commits the new entry into dtOptim, the table behind dv.
                        DVL.EndEdit()
                    End If
                End If
            Next

            ' Bound as a DataView, which SauvegarderTableCorrespondance casts back; rows appear
            ' ordered by label.
            GridControlCorrespondance.DataSource = New DataView(dtTmp, "", "TYPE_FLUX_CLAIR ASC", DataViewRowState.CurrentRows)
            RepositoryItemLookUpEditFileFormat.DataSource = dv
        Catch ex As Exception
            ' Only the stack trace is logged, not the exception message.
            AddErreurSev2ToLog("Une erreur est intervenue dans la méthode 'ChargerTableCorrespondance' " & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the two transport profile check boxes from the server's SERV_EBICS row. A server not
    ''' yet saved (-1) and a missing row both leave the boxes unchanged.
    ''' </summary>
    Public Sub ChargerOptionsTransport()
        Dim dtServeur As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SERV_EBICS WHERE ID_SERVEUR = " & intIdServeur, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        If intIdServeur <> -1 Then
            If dtServeur.Rows.Count = 0 Then Exit Sub

            ' Both columns are converted implicitly to Boolean, so they must hold values that
            ' convert; the return flag feeds CheckEditReception and the outgoing flag feeds
            ' CheckEditTS.
            CheckEditReception.Checked = dtServeur.Rows(0).Item("PROFIL_T_RETOUR")
            CheckEditTS.Checked = dtServeur.Rows(0).Item("PROFIL_T_ALLER")
        End If
    End Sub

    ''' <summary>
    ''' True when the server has at least one SERV_EBICS_PROFIL row named '_DEFAULT_'; several
    ''' matching rows still give True, and no row gives False.
    ''' </summary>
    Public Function IsProfilT_Actif() As Boolean
        Dim dtEbics As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SERV_EBICS_PROFIL WHERE ID_SERVEUR = " & intIdServeur & " AND NOM_PROFIL_SE = '_DEFAULT_';", ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        Return dtEbics.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Writes the grid's mappings back to CORRESPONDANCE_OPE, with all statements passed together
    ''' to ExecuterTransaction. Rows with ID -1 (default-list rows) become INSERTs under
    ''' intIdServeur, so that field must already hold the server's saved ID. Other rows get an
    ''' UPDATE of their format, and no row is ever deleted. Rows in memory keep their ID after
    ''' saving, so saving again without reloading repeats the same INSERTs.
    ''' </summary>
    Public Sub SauvegarderTableCorrespondance()
        Dim LstRq As New Generic.List(Of String)
        ' With no grid bound yet, nothing is written.
        If GridControlCorrespondance.DataSource IsNot Nothing Then
            For Each Ligne As DataRowView In CType(GridControlCorrespondance.DataSource, DataView)
                ' A row whose format is null is skipped, and any stored mapping for it stays
                ' untouched in the database.
                If DBNull.Value.Equals(Ligne.Item("FILE_FORMAT")) = False Then
                    ' Both the -1 fallback given here and the -1 IDs set on load lead to the
                    ' INSERT path.
                    If TransformeCInt(Ligne.Item("ID_CORRESPONDANCE"), -1) = -1 Then
                        Dim strRq As String = String.Format("INSERT INTO CORRESPONDANCE_OPE (ID_SERVEUR, FILE_FORMAT, TYPE_FLUX) VALUES({0},'{1}','{2}')", intIdServeur, Replace(Convert.ToString(Ligne.Item("FILE_FORMAT")), "'", "''"), Replace(Convert.ToString(Ligne.Item("TYPE_FLUX")), "'", "''"))
                        LstRq.Add(strRq)
                    Else
                        ' The ID is written unquoted because it comes from the stored row's
                        ' numeric key.
                        Dim strRq As String = String.Format("UPDATE CORRESPONDANCE_OPE SET FILE_FORMAT = '{0}' WHERE ID_CORRESPONDANCE = {1}", Replace(Convert.ToString(Ligne.Item("FILE_FORMAT")), "'", "''"), Ligne.Item("ID_CORRESPONDANCE"))
                        LstRq.Add(strRq)
                    End If
                End If
            Next

            ' Called even when LstRq is empty, for example when no row has a format.
            BaseDeDonnees.ExecuterTransaction(LstRq, ModuleTransmission.BDD, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user type a format that is absent from the lookup. The value is added to the
    ''' lookup's DataView, written into the focused grid row, and marked handled so the editor
    ''' accepts it. The save never reads the -1 ID on the lookup entry; it uses the grid row's own
    ''' ID, so typing a new format on a stored row produces an UPDATE.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditFileFormat_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles RepositoryItemLookUpEditFileFormat.ProcessNewValue
        Dim DVL = CType(RepositoryItemLookUpEditFileFormat.DataSource, DataView).AddNew
        DVL.Item("ID_CORRESPONDANCE") = -1
        DVL.Item("FILE_FORMAT") = e.DisplayValue
        DVL.EndEdit()

        ' Setting the cell explicitly puts the typed text into FILE_FORMAT, even though the
        ' editor's list had no such entry when editing began.
        Me.GridViewCorrespondance.SetRowCellValue(GridViewCorrespondance.FocusedRowHandle, "FILE_FORMAT", e.DisplayValue)
        e.Handled = True
    End Sub

    Private Sub btnEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click, btnEnrEtNouveau.Click

    End Sub
End Class
