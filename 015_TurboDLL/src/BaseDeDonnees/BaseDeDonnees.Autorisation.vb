Partial Public Module BaseDeDonnees

    ''' <summary>The tables kept in memory are searched there rather than in their base.</summary>
    Public gblnAccesMemoireSiDispo As Boolean = False

    ''' <summary>bpeuro.ini [GENERAL] RapprocherRUMAvecComptesBancaire: a mandate (RUM) is matched only with its bank account.</summary>
    Public gblnRapprocherMandatAvecCompteBancaire As Boolean = False

    ''' <summary>
    ''' True when the bases of the data folder may be opened: none is held open in exclusive mode
    ''' by another program (a maintenance, a restore...).
    ''' </summary>
    Public Function OuvertureBasesDeDonneesAutorisee() As Boolean
        For Each bdd As ListeBDD In BasesDuDossierDeDonnees
            Dim strFichier As String = CheminBase(bdd)
            If Not File.Exists(strFichier) Then Continue For
            Try
                Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";Data Source=" & strFichier & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False")
                    cnx.Open()
                End Using
            Catch ex As Exception
                AddErreurSev2ToLog("OuvertureBasesDeDonneesAutorisee > " & strFichier & " : " & ex.Message)
                Return False
            End Try
        Next
        Return True
    End Function

End Module
