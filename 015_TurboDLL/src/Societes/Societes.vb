Imports System.Data.SqlClient

''' <summary>
''' TurboDLL.Societes: what the parts read of the companies of the suite (SE_SOCW).
''' </summary>
Public Module Societes

    ''' <summary>
    ''' The creditor identifiers (ICS) of a company for an application ("SDD" the SEPA direct debits,
    ''' "B2B" the business-to-business ones): the issuer numbers (NO_EMETTEUR.DOS_EMETTEUR) of that
    ''' application on the accounts of the company; of every company for -1 (all companies
    ''' selected). Each identifier once, in order; an empty list when there is none.
    ''' </summary>
    Public Function GetIcsFromSociete(ByVal intSociete As Integer, ByVal strApplication As String) As List(Of String)
        Dim lstIcs As New List(Of String)
        Dim strRequete As String = "SELECT DISTINCT NO_EMETTEUR.DOS_EMETTEUR FROM DOMICILIATION_SOCIETE INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE WHERE NO_EMETTEUR.APPL_CODE = @P1"
        Dim lstParametres As New List(Of SqlParameter) From {New SqlParameter("@P1", General.TransformeCStr(strApplication))}
        If intSociete > 0 Then
            strRequete &= " AND DOMICILIATION_SOCIETE.SOC_CODE = @P2"
            lstParametres.Add(New SqlParameter("@P2", intSociete))
        End If
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete & " ORDER BY NO_EMETTEUR.DOS_EMETTEUR", BaseDeDonnees.ListeBDD.SE_SOCW, False, Nothing, -1, Nothing, lstParametres)
        If dt Is Nothing Then Return lstIcs
        For Each dr As DataRow In dt.Rows
            Dim strIcs As String = General.TransformeCStr(dr(0), False, True)
            If strIcs <> "" AndAlso Not lstIcs.Contains(strIcs) Then lstIcs.Add(strIcs)
        Next
        Return lstIcs
    End Function

End Module
