Imports System.Data.SqlClient

Partial Public Module General

    ''' <summary>
    ''' The countervalue in euros of an amount in a currency: the amount times the euro value of
    ''' one unit of the currency (DEVISE.DEV_TAUX of the countries and currencies base, as the
    ''' currency rates form keeps it); an amount in euros (or with no currency) is its own
    ''' countervalue. blnReussi tells whether the conversion could be made: False (and 0) for a
    ''' currency without a rate.
    ''' </summary>
    Public Function getContreValeurMontantEnEuros(ByVal decMontant As Decimal, ByVal strDevise As String, ByRef blnReussi As Boolean) As Double
        Dim strCode As String = TransformeCStr(strDevise, False, True).ToUpperInvariant()
        If strCode = "" OrElse strCode = "EUR" Then
            blnReussi = True
            Return CDbl(decMontant)
        End If
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DEV_TAUX FROM DEVISE WHERE DEV_ISO_DEVISE = @P1", BaseDeDonnees.ListeBDD.PAYSDEVISE, False, Nothing, -1, Nothing, New List(Of SqlParameter) From {New SqlParameter("@P1", strCode)})
        Dim dblTaux As Double = 0
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then dblTaux = TransformeCDbl(dt.Rows(0)("DEV_TAUX"), 0)
        If dblTaux <= 0 Then
            blnReussi = False
            Return 0
        End If
        blnReussi = True
        Return CDbl(decMontant) * dblTaux
    End Function

    ''' <summary>
    ''' The charges code of an international transfer, as the rules of the payments within the
    ''' European Economic Area want it: when the ordering party's country and the country of the
    ''' beneficiary's bank are both in the area (isPaysEEE), the charges are shared, code "14";
    ''' otherwise the code stays as it is.
    ''' </summary>
    Public Function ForcerFraisPaysEEE(ByVal objCodeFrais As Object, ByVal strPaysEmetteur As String, ByVal strPaysBanqueBeneficiaire As String) As String
        Dim strCodeFrais As String = TransformeCStr(objCodeFrais, False, True)
        If isPaysEEE(TransformeCStr(strPaysEmetteur, False, True).ToUpperInvariant()) AndAlso isPaysEEE(TransformeCStr(strPaysBanqueBeneficiaire, False, True).ToUpperInvariant()) Then
            Return "14"
        End If
        Return strCodeFrais
    End Function

End Module
