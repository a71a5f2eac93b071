' Builds, for a list of account codes, what the smartphones receive about each account. The
' account row and its last statement come from the in-memory tables, and the entries come from a
' query on the ECRITURE table. Accounts that can't be found are skipped without any report, so the
' result can be shorter than the input. The remaining accounts keep their input order.
Imports System.Data.SqlClient

Partial Public Module TSS

    ''' <summary>
    ''' The statement of an account as its smartphones receive it: the account, the last statement
    ''' integrated (its dates and balances) and its entries.
    ''' </summary>
    Public Class Releve

        Public Property Dos_Code As Integer
        Public Property Intitule As String
        Public Property Iban As String
        Public Property Devise As String
        Public Property Rel_Num As Integer
        Public Property Date_Debut As Date
        Public Property Solde_Debut As Double
        Public Property Date_Fin As Date
        Public Property Solde_Fin As Double
        Public Property Ecritures As New List(Of EcritureReleve)

        ''' <summary>
        ''' The statements of the accounts (DOS_CODE joined by ",") whose last statement is in
        ''' memory (SE_REL_RELEVE), in that order, each with its entries: those of that statement
        ''' when the suite sends only the last statement's (gblnEcritureDernierReleveUniquement),
        ''' else the account's latest; at most gintNbEcrituresReleveMax.
        ''' </summary>
        Public Shared Function ListeDesComptes(ByVal strDosCodes As String) As List(Of Releve)
            Dim lst As New List(Of Releve)
            ' An empty or Nothing list of codes gives an empty list and makes no lookup.
            If IsEmpty(strDosCodes) Then Return lst
            For Each strDosCode As String In strDosCodes.Split(","c)
                ' Trim allows codes written with spaces, such as "12, 15".
                Dim intDosCode As Integer = TransformeCInt(strDosCode.Trim())
                Dim drCompte As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire({intDosCode}, {"DOS_CODE"}, BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
                ' An account missing from memory, or one with no last statement number, is
                ' skipped.
                If drCompte Is Nothing OrElse IsDBNull(drCompte("DOS_NUM_DERN_RLV")) Then Continue For
                ' The statement is looked up by REL_NUM alone, using the number stored on the
                ' account.
                Dim drReleve As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire({drCompte("DOS_NUM_DERN_RLV")}, {"REL_NUM"}, BaseDeDonnees.ListeBDDMemoire.SE_REL_RELEVE)
                If drReleve Is Nothing Then Continue For
                Dim objReleve As New Releve With {
                    .Dos_Code = intDosCode,
                    .Intitule = TransformeCStr(drCompte("DOS_INTITULE")),
                    .Iban = TransformeCStr(drCompte("DOS_IBAN")),
                    .Devise = TransformeCStr(drReleve("REL_DEVISE")),
                    .Rel_Num = TransformeCInt(drReleve("REL_NUM")),
                    .Date_Debut = TransformeCDateTime(drReleve("REL_DATE_DEBUT")),
                    .Solde_Debut = TransformeCDbl(drReleve("REL_SOLDE_DEBUT")),
                    .Date_Fin = TransformeCDateTime(drReleve("REL_DATE_FIN")),
                    .Solde_Fin = TransformeCDbl(drReleve("REL_SOLDE_FIN"))}
                ' TOP is at least 1, so a limit of 0 or less still returns one entry. The newest
                ' entries come first, with ECR_NUM breaking ties on the same date. The flag
                ' chooses both the column and the value of @P1, so they always match: with the
                ' flag set and Rel_Num 42, the filter is REL_NUM = 42; otherwise it is DOS_CODE =
                ' the account code.
                Dim strRequete As String = "SELECT TOP " & Math.Max(gintNbEcrituresReleveMax, 1) & " * FROM ECRITURE WHERE " &
                    If(gblnEcritureDernierReleveUniquement, "REL_NUM = @P1", "DOS_CODE = @P1") &
                    " AND ECR_COMMENTAIRE = False ORDER BY ECR_DATEOPE DESC, ECR_NUM DESC"
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, -1, Nothing,
                    New List(Of SqlParameter) From {New SqlParameter("@P1", If(gblnEcritureDernierReleveUniquement, objReleve.Rel_Num, intDosCode))})
                ' When the query returns no table, the statement is still added, with no entries.
                If dt IsNot Nothing Then
                    For Each dr As DataRow In dt.Rows
                        objReleve.Ecritures.Add(New EcritureReleve With {
                            .Date_Operation = TransformeCDateTime(dr("ECR_DATEOPE")),
                            .Date_Valeur = TransformeCDateTime(dr("ECR_DATEVAL")),
                            .Code_Operation = TransformeCStr(dr("ECR_CODEOPE")),
                            .Libelle = TransformeCStr(dr("ECR_LIBELLE")),
                            .Reference = TransformeCStr(dr("ECR_REF")),
                            .Montant = TransformeCDbl(dr("ECR_MONTANT_TRANSMIS"))})
                    Next
                End If
                ' Entries stay newest first, in the order of the query.
                lst.Add(objReleve)
            Next
            Return lst
        End Function

    End Class

End Module
