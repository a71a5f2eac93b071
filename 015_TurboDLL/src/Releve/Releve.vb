Imports System.Data.SqlClient

''' <summary>
''' TurboDLL.Releve: the bank statements of the accounts. The integration of the files of the
''' statement folders (AFB: statements in CFONB 120, unpaid items in CFONB 240, SEPAmail
''' missives) into the statement base (SE_RELW), and the daily balances of the accounts computed
''' from them (GenerationDesSoldes). An integration or a generation under way is marked for every
''' program sharing the data folder (TRAITEMENT_EN_COURS of SE_CONNEXION), so that two don't run
''' at once. The module is split by concern into Partial files (Releve.*.vb).
''' </summary>
Partial Public Module Releve

    ''' <summary>The lines of the report of the integrations of the run.</summary>
    Public glstEntreeRapportIntegration As New List(Of String)

    ''' <summary>The statements integrated and rejected by the last file integrated.</summary>
    Public intNBExtraitsIntegres As Integer = 0
    Public intNBExtraitsRejetes As Integer = 0

    ''' <summary>True when at least one file was integrated by the last integration.</summary>
    Public gblnIntegrationOK As Boolean = False

    ''' <summary>The accounts of the companies, sorted by bank, branch and account number.</summary>
    Public DataViewCompte As DataView = Nothing

    Private Const TRAITEMENT_INTEGRATION As String = "INTEGRATION"
    Private Const TRAITEMENT_GENERATION As String = "GENERATION"

    Friend Function ParametresReleve(ByVal ParamArray valeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), If(valeurs(i), DBNull.Value)))
        Next
        Return lst
    End Function

    Private Function EtatTraitement(ByVal strTraitement As String) As String
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ETAT FROM TRAITEMENT_EN_COURS WHERE TRAITEMENT = @P1", BaseDeDonnees.ListeBDD.CONNEXION, Nothing, False, -1, Nothing, ParametresReleve(strTraitement))
        Return If(dr Is Nothing, Nothing, TransformeCStr(dr("ETAT")))
    End Function

    Private Sub MarquerTraitement(ByVal strTraitement As String, ByVal strEtat As String)
        Dim lstRequetes As New List(Of String) From {"DELETE FROM TRAITEMENT_EN_COURS WHERE TRAITEMENT = @P1"}
        Dim lstParametres As New List(Of Object) From {ParametresReleve(strTraitement)}
        If strEtat IsNot Nothing Then
            lstRequetes.Add("INSERT INTO TRAITEMENT_EN_COURS (TRAITEMENT, ETAT, ID_UTILISATEUR, HEURE) VALUES (@P1, @P2, @P3, @P4)")
            lstParametres.Add(ParametresReleve(strTraitement, strEtat, CStr(gintIdUtilisateur), Now))
        End If
        BaseDeDonnees.ExecuterTransaction(lstRequetes, BaseDeDonnees.ListeBDD.CONNEXION, lstParametres)
    End Sub

    ''' <summary>True while an integration of statements runs on the data folder.</summary>
    Public ReadOnly Property IsIntegrationEnCours As Boolean
        Get
            Return EtatTraitement(TRAITEMENT_INTEGRATION) = "EN_COURS"
        End Get
    End Property

    ''' <summary>True when the last integration of statements ended in error.</summary>
    Public ReadOnly Property IsIntegrationEnErreur As Boolean
        Get
            Return EtatTraitement(TRAITEMENT_INTEGRATION) = "ERREUR"
        End Get
    End Property

    Public Sub IntegrationEnCours()
        MarquerTraitement(TRAITEMENT_INTEGRATION, "EN_COURS")
    End Sub

    Public Sub IntegrationEnErreur()
        MarquerTraitement(TRAITEMENT_INTEGRATION, "ERREUR")
    End Sub

    Public Sub FinIntegration()
        MarquerTraitement(TRAITEMENT_INTEGRATION, Nothing)
    End Sub

    ''' <summary>True while a generation of the balances runs on the data folder.</summary>
    Public Function IsGenerationEnCours() As Boolean
        Return EtatTraitement(TRAITEMENT_GENERATION) = "EN_COURS"
    End Function

    Public Sub GenerationEnCours()
        MarquerTraitement(TRAITEMENT_GENERATION, "EN_COURS")
    End Sub

    Public Sub FinGeneration()
        MarquerTraitement(TRAITEMENT_GENERATION, Nothing)
    End Sub

    ''' <summary>Adds a line to the report of the integrations, and to the report of the run.</summary>
    Friend Sub AddEntreeRapportIntegration(ByVal strTexte As String, Optional ByVal blnErreur As Boolean = False)
        If glstEntreeRapportIntegration Is Nothing Then glstEntreeRapportIntegration = New List(Of String)
        glstEntreeRapportIntegration.Add(strTexte)
        AddEntreeRapport(strTexte, , True, blnErreur)
    End Sub

    ''' <summary>The files of the AFB folder (gstrCheminAFB) with one of the extensions, in name order.</summary>
    Friend Function FichiersAFB(ByVal ParamArray extensions() As String) As List(Of String)
        Dim lst As New List(Of String)
        If IsEmpty(gstrCheminAFB) OrElse Not Directory.Exists(gstrCheminAFB) Then Return lst
        For Each strFichier As String In Directory.GetFiles(gstrCheminAFB)
            If extensions.Contains(Path.GetExtension(strFichier).ToUpperInvariant()) Then lst.Add(strFichier)
        Next
        lst.Sort(StringComparer.OrdinalIgnoreCase)
        Return lst
    End Function

End Module
