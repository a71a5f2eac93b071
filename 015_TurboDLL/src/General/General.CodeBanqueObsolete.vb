Partial Public Module General

    ' Joined from 005 (Main.vb), on TurboDLL's connections.

    ''' <summary>
    ''' Looks in the bases of a data folder for an account held at a bank whose code no longer
    ''' exists (IBANs FR76 11907 and FR76 13907): the beneficiaries of the SEPA transfers, then the
    ''' recipients of the SEPA direct debits, then the company accounts. The first one found sets
    ''' bpeuro.ini [GENERAL] CODEBANQUE_OBSOLETE to TRUE (the suite then asks for the accounts to
    ''' be updated). A base that can't be read is passed over.
    ''' </summary>
    Public Sub Detection_CodeBanque_Obsolete(ByVal CheminDonnees As String)
        Dim tabRecherches As String()() = {
            New String() {"SE_SEPA_CT.accdb", "SELECT DOB_IBAN FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_IBAN LIKE 'FR7611907%' OR DOB_IBAN LIKE 'FR7613907%' ;"},
            New String() {"SE_SEPA_DD.accdb", "SELECT DOD_IBAN FROM DOMICILIATION_DESTINATAIRE WHERE DOD_IBAN LIKE 'FR7611907%' OR DOD_IBAN LIKE 'FR7613907%' ;"},
            New String() {"SE_SOCW.accdb", "SELECT DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_IBAN LIKE 'FR7611907%' OR DOS_IBAN LIKE 'FR7613907%' ;"}}
        For Each tabRecherche As String() In tabRecherches
            Dim strCheminFichier As String = Path.Combine(TransformeCStr(CheminDonnees, False, False), tabRecherche(0))
            If Not File.Exists(strCheminFichier) Then Continue For
            Try
                Using cnx As New OleDbConnection(BaseDeDonnees.ChaineConnexionAccess(strCheminFichier))
                    cnx.Open()
                    Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(tabRecherche(1), Nothing, False, cnx, -1, Nothing, Nothing)
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        GestionDesFichiersIni.EcrireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "GENERAL", "CODEBANQUE_OBSOLETE", "TRUE")
                        Return
                    End If
                End Using
            Catch ex As Exception
                AddErreurSev2ToLog("Detection_CodeBanque_Obsolete " & strCheminFichier & " : " & ex.Message)
            End Try
        Next
    End Sub

End Module
