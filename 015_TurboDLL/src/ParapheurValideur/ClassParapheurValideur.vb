Imports System.Xml

Partial Public Module ParapheurValideur

    ''' <summary>
    ''' A file to send as the validation sees it: its kind (its extension: SCT, SDD...), its
    ''' account and company (the debtor's IBAN of a SEPA transfer, the creditor's of a direct debit,
    ''' among the accounts of DOMICILIATION_SOCIETE), its amount (CtrlSum), its hash; the profiles
    ''' that must validate it (RecupInfosValideurs) and the one that did (Valideur).
    ''' </summary>
    Public Class ClassParapheurValideur

        Public ReadOnly Property CheminFichier As String
        Public ReadOnly Property TypeOperation As String = ""
        Public ReadOnly Property DosCode As Integer
        Public ReadOnly Property SocCode As Integer
        Public ReadOnly Property Montant As Double
        Public ReadOnly Property HashB64 As String

        Public Sub New(ByVal strCheminFichier As String, ByVal objDonnees As Object)
            _CheminFichier = strCheminFichier
            _TypeOperation = Path.GetExtension(strCheminFichier).TrimStart("."c).ToUpperInvariant()
            Try
                _HashB64 = Convert.ToBase64String(TSS.CalculHashFichierAValider(strCheminFichier))
                Dim doc As New XmlDocument() With {.XmlResolver = Nothing}
                doc.Load(strCheminFichier)
                Dim strCompte As String = If(_TypeOperation = "SDD", "CdtrAcct", "DbtrAcct")
                Dim lstIban As XmlNodeList = doc.GetElementsByTagName("IBAN")
                For Each n As XmlNode In lstIban
                    If n.ParentNode IsNot Nothing AndAlso n.ParentNode.ParentNode IsNot Nothing AndAlso n.ParentNode.ParentNode.LocalName = strCompte Then
                        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOS_CODE, SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_IBAN = @P1", AccesModules.ListeModule.ModuleSociete.BDD, Nothing, False, -1, Nothing, Parametres(n.InnerText.Trim()))
                        If dr IsNot Nothing Then
                            _DosCode = TransformeCInt(dr("DOS_CODE"))
                            _SocCode = TransformeCInt(dr("SOC_CODE"))
                        End If
                        Exit For
                    End If
                Next
                Dim lstMontant As XmlNodeList = doc.GetElementsByTagName("CtrlSum")
                If lstMontant.Count > 0 Then _Montant = CDbl(TransformeCDec(lstMontant(0).InnerText))
            Catch
                ' A file that is not XML (a CFONB file) keeps its kind alone.
            End Try
        End Sub

        ''' <summary>
        ''' The values of a field of VALID_VALIDEUR (PROFIL_SE: the profiles) for the rules that fit
        ''' the file: each of company, account and kind of the rule is 0 (any) or the file's, and
        ''' its amount 0 or not above the file's. blnDistinct gives each value once.
        ''' </summary>
        Public Function RecupInfosValideurs(ByVal strChamp As String, Optional ByVal blnDistinct As Boolean = True) As List(Of String)
            Dim lst As New List(Of String)
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT VALID_VALIDEUR." & strChamp & " FROM VALID_VALIDEUR INNER JOIN VALID_SERVICE ON VALID_VALIDEUR.ID_SERVICE = VALID_SERVICE.ID_SERVICE " &
                                                                     "WHERE (VALID_SERVICE.SOC_CODE = 0 OR VALID_SERVICE.SOC_CODE = @P1) AND (VALID_SERVICE.DOS_CODE = 0 OR VALID_SERVICE.DOS_CODE = @P2) " &
                                                                     "AND (VALID_SERVICE.TYPE_OPERATION = '0' OR VALID_SERVICE.TYPE_OPERATION = @P3) AND (VALID_SERVICE.MONTANT = 0 OR VALID_SERVICE.MONTANT <= @P4)",
                                                                     AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, -1, Nothing, Parametres(SocCode, DosCode, TypeOperation, Montant))
            If dt Is Nothing Then Return lst
            For Each dr As DataRow In dt.Rows
                Dim strValeur As String = TransformeCStr(dr(0))
                If strValeur <> "" AndAlso Not (blnDistinct AndAlso lst.Contains(strValeur)) Then lst.Add(strValeur)
            Next
            Return lst
        End Function

        ''' <summary>The profile whose smartphone validated or refused the file (SYNC_FILE_TSS.ACTEUR); Nothing when none did.</summary>
        Public ReadOnly Property Valideur As String
            Get
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ACTEUR FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Parametres(HashB64))
                If dr Is Nothing OrElse IsDBNull(dr("ACTEUR")) Then Return Nothing
                Return If(TSS.RecupererProfilSeAssocierAvecSmartphoneTSS(TransformeCStr(dr("ACTEUR"))), TransformeCStr(dr("ACTEUR")))
            End Get
        End Property

        ''' <summary>The state of the file's validation (SYNC_FILE_TSS.ETAT), Nothing when not given yet.</summary>
        Public ReadOnly Property EtatValidation As String
            Get
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ETAT FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Parametres(HashB64))
                If dr Is Nothing OrElse IsDBNull(dr("ETAT")) Then Return Nothing
                Return TransformeCStr(dr("ETAT"))
            End Get
        End Property

    End Class

End Module
