Imports System.Data.SqlClient

Partial Public Module General

    ' The beneficiaries of the SEPA credit transfers (BENEFICIAIRE and DOMICILIATION_BENEFICIAIRE
    ' of SE_SEPA_CT) looked for by their IBAN or their code, as the conversion of the old
    ' transfers into SEPA ones finds them.

    ''' <summary>The beneficiary account (DOB_CODE) of an IBAN; Nothing when no beneficiary has it.</summary>
    Public Function GetDobCodeFromIBAN(ByVal strIban As String) As String
        Return ChampBeneficiaireSCT("SELECT DOB_CODE FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_IBAN = @P1 ORDER BY DOB_CODE", NettoyerCompte(strIban))
    End Function

    ''' <summary>The bank (ID_BANQUE) of a beneficiary account; Nothing when the account is unknown.</summary>
    Public Function GetIdBanqueFromDobCode(ByVal strDobCode As String) As String
        Return ChampBeneficiaireSCT("SELECT ID_BANQUE FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_CODE = @P1", TransformeCInt(strDobCode))
    End Function

    ''' <summary>The beneficiary (ID_BENEF) of a beneficiary code; Nothing when no beneficiary has it.</summary>
    Public Function GetIdBenefFromBenefCodeSCT(ByVal strBenefCode As String) As String
        Return ChampBeneficiaireSCT("SELECT ID_BENEF FROM BENEFICIAIRE WHERE BENEF_CODE = @P1 ORDER BY ID_BENEF", TransformeCStr(strBenefCode, False, True))
    End Function

    Private Function ChampBeneficiaireSCT(ByVal strRequete As String, ByVal objValeur As Object) As String
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, False, -1, Nothing, New List(Of SqlParameter) From {New SqlParameter("@P1", objValeur)})
        If dr Is Nothing OrElse IsDBNull(dr(0)) Then Return Nothing
        Return TransformeCStr(dr(0), True)
    End Function

End Module
