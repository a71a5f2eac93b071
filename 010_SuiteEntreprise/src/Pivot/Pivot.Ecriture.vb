' Writes a pivot back to the file format it was read from, after transactions or batches have been
' purged from it. ToTypeOrigine checks that a pivot and its source are loaded, then dispatches.
' SEPA transfers are written by editing the loaded XML document in place, and CFONB 160 by
' reassembling stored text lines. Both rely on maps kept in the class that tie each Remise and
' TransactionInformation to its XML node or its lines. Both also recompute counts and sums from
' the transactions still in the pivot.
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Pivot

    Partial Public Class Pivot

        ''' <summary>
        ''' Writes to strFichier, in the format it was read from, the file read less the batches and
        ''' transactions no longer in FichierPivot (PurgeTransaction): the numbers of transactions
        ''' and the control sums of the SEPA message and of its blocks, the totals ("08") of the
        ''' CFONB batches, follow; a batch left without transaction goes. Only a pivot read from a
        ''' transfer file can be written back.
        ''' </summary>
        Public Sub ToTypeOrigine(ByVal strFichier As String)
            If FichierPivot Is Nothing Then Throw New InvalidOperationException("Aucun fichier lu à réécrire.")
            Select Case FichierPivot.TypeOrigine
                Case PivotGeneral.FormatDeFichierEnEntree.SEPA_SCTv3, PivotGeneral.FormatDeFichierEnEntree.SEPA_SCTv4
                    ' SEPA output is the source document edited, so that document must still be
                    ' loaded.
                    If _xmlSource Is Nothing Then Throw New InvalidOperationException("Seul un fichier SEPA lu peut être réécrit.")
                    EcrireSCT(strFichier)
                Case PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                    ' An empty line map means the pivot was not read from CFONB, so there is
                    ' nothing to reassemble.
                    If _lignesRemise.Count = 0 Then Throw New InvalidOperationException("Seul un fichier CFONB lu peut être réécrit.")
                    EcrireCFONB_160(strFichier)
                Case Else
                    Throw New InvalidOperationException("Ce format ne se réécrit pas.")
            End Select
            AddEntreeRapport("Fichier réécrit : " & strFichier & " (" & FichierPivot.NombreDeTransaction & " opération(s))")
        End Sub

        Private Shared Sub EcrireTexte(ByVal parent As XmlNode, ByVal strNom As String, ByVal strValeur As String)
            ' Matching on local-name ignores the namespace of the message version. Only a direct
            ' child is looked at, and a missing element is not created.
            Dim noeud As XmlNode = parent.SelectSingleNode("*[local-name()='" & strNom & "']")
            If noeud IsNot Nothing Then noeud.InnerText = strValeur
        End Sub

        Private Sub EcrireSCT(ByVal strFichier As String)
            Dim intTotal As Integer = 0
            Dim decTotal As Decimal = 0D
            For Each paire As KeyValuePair(Of Remise, XmlNode) In _noeudsRemise
                Dim remise As Remise = paire.Key
                Dim pmtInf As XmlNode = paire.Value
                ' A batch removed from the pivot or left empty loses its whole PmtInf node.
                If Not FichierPivot.ListOfRemise.Contains(remise) OrElse remise.ListOfTransaction.Count = 0 Then
                    pmtInf.ParentNode.RemoveChild(pmtInf)
                    Continue For
                End If
                For Each tx As XmlNode In pmtInf.SelectNodes("*[local-name()='CdtTrfTxInf']")
                    Dim blnGardee As Boolean = False
                    For Each transaction As TransactionInformation In remise.ListOfTransaction
                        Dim noeud As XmlNode = Nothing
                        ' A transaction node is kept only if it is the very node mapped to one of
                        ' the batch's remaining transactions.
                        If _noeudsTransaction.TryGetValue(transaction, noeud) AndAlso noeud Is tx Then blnGardee = True : Exit For
                    Next
                    If Not blnGardee Then pmtInf.RemoveChild(tx)
                Next
                Dim decRemise As Decimal = remise.SommeDeControl()
                EcrireTexte(pmtInf, "NbOfTxs", remise.ListOfTransaction.Count.ToString(CultureInfo.InvariantCulture))
                ' Uses the invariant culture with two decimals, so 1234.5 becomes 1234.50 whatever
                ' the user's settings.
                EcrireTexte(pmtInf, "CtrlSum", decRemise.ToString("0.00", CultureInfo.InvariantCulture))
                intTotal += remise.ListOfTransaction.Count
                decTotal += decRemise
            Next
            ' The message totals are the sums of the kept batches: two batches of 3 and 2
            ' transactions give NbOfTxs 5.
            Dim grpHdr As XmlNode = _xmlSource.SelectSingleNode("//*[local-name()='GrpHdr']")
            If grpHdr IsNot Nothing Then
                EcrireTexte(grpHdr, "NbOfTxs", intTotal.ToString(CultureInfo.InvariantCulture))
                EcrireTexte(grpHdr, "CtrlSum", decTotal.ToString("0.00", CultureInfo.InvariantCulture))
            End If
            ' The removals stay in _xmlSource after saving.
            _xmlSource.Save(strFichier)
        End Sub

        ''' <summary>
        ''' Each batch kept: its header, its transactions' lines ("06" and their "07"), its total
        ''' ("08": the sum of its transactions in cents at 103, on 16 digits).
        ''' </summary>
        Private Sub EcrireCFONB_160(ByVal strFichier As String)
            Dim lstLignes As New List(Of String)
            For Each remise As Remise In FichierPivot.ListOfRemise
                Dim lignes As String() = Nothing
                ' lignes(0) is the batch header and lignes(1) its total line, which may be
                ' Nothing. Batches that are empty or have no stored lines are left out.
                If remise.ListOfTransaction.Count = 0 OrElse Not _lignesRemise.TryGetValue(remise, lignes) Then Continue For
                lstLignes.Add(lignes(0))
                For Each transaction As TransactionInformation In remise.ListOfTransaction
                    Dim lignesTransaction As List(Of String) = Nothing
                    If _lignesTransaction.TryGetValue(transaction, lignesTransaction) Then lstLignes.AddRange(lignesTransaction)
                Next
                If lignes(1) IsNot Nothing Then
                    ' Padding to 160 lets Substring(118) work on a short total line.
                    Dim strTotal As String = lignes(1).PadRight(160)
                    ' For example, 1234.56 becomes 123456 cents, written 0000000000123456.
                    Dim strMontant As String = Decimal.Round(remise.SommeDeControl() * 100D).ToString("0000000000000000", CultureInfo.InvariantCulture)
                    ' The 16 characters from offset 102 are replaced. The line is then cut back to
                    ' its own length, but never below 118, so the amount stays whole.
                    lstLignes.Add((strTotal.Substring(0, 102) & strMontant & strTotal.Substring(118)).Substring(0, Math.Max(lignes(1).Length, 118)))
                End If
            Next
            ' Lines are written in code page 1252, each ended by a line break.
            File.WriteAllLines(strFichier, lstLignes, Text.Encoding.GetEncoding(1252))
        End Sub

    End Class

End Namespace
