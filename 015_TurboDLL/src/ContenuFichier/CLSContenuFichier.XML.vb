' Reads a SEPA XML file into this object's batches and operations, then sets the file's kind from
' what it read. LireXML walks the document through Noeud, Enfants and Texte, which match element
' local names along a slash path and ignore namespaces. Compte and Bic build on Texte to read
' accounts and agents. The choice between direct debit and transfer is made once, and it decides
' which party and date elements are read for every batch and operation. Values that fail to parse
' are left at their previous value instead of raising.
Imports System.Xml

Partial Public Class CLSContenuFichier

    ''' <summary>
    ''' Reads a SEPA file (a batch for each PmtInf, an operation for each CdtTrfTxInf or
    ''' DrctDbtTxInf, whatever the version of the message) or a SEPAmail payment request file.
    ''' </summary>
    Private Sub LireXML(ByVal strCheminFichier As String)
        ' A SEPAmail file returns before the XML is loaded, so it gets a kind but no batches.
        If Transmission.IsSEPAMAIL(strCheminFichier) Then
            DefinirType("SMRP13", General.TypeFichier.DemandeReglementSEPAMail, "Demande de règlement SEPAmail")
            Return
        End If
        ' With no resolver, loading fetches no external DTD or entity.
        Dim doc As New XmlDocument With {.XmlResolver = Nothing}
        doc.Load(strCheminFichier)
        Dim blnPrelevement As Boolean
        ' The direct debit test runs first, so it wins when a file also holds CdtTrfTxInf; a file
        ' with neither kind of transaction returns here with its kind and batches unchanged.
        If doc.GetElementsByTagName("CstmrDrctDbtInitn", "*").Count > 0 OrElse doc.GetElementsByTagName("DrctDbtTxInf", "*").Count > 0 Then
            blnPrelevement = True
        ElseIf doc.GetElementsByTagName("CdtTrfTxInf", "*").Count > 0 Then
            blnPrelevement = False
        Else
            Return
        End If
        ' Only the first GrpHdr in the document is read.
        Dim grpHdr As XmlNode = doc.GetElementsByTagName("GrpHdr", "*").Cast(Of XmlNode)().FirstOrDefault()
        If grpHdr IsNot Nothing Then
            Reference = Texte(grpHdr, "MsgId")
            Dim dtCreation As Date
            ' When CreDtTm is missing or unparsable, Date_Creation keeps the file time that the
            ' constructor set.
            If Date.TryParse(Texte(grpHdr, "CreDtTm"), CultureInfo.InvariantCulture, DateTimeStyles.None, dtCreation) Then Date_Creation = dtCreation
        End If

        For Each pmtInf As XmlNode In doc.GetElementsByTagName("PmtInf", "*")
            Dim objRemise As New Remise With {
                .Reference_Remise = Texte(pmtInf, "PmtInfId"),
                .LclInstrm = Texte(pmtInf, "PmtTpInf/LclInstrm/Cd"),
                .SeqTp_Remise = Texte(pmtInf, "PmtTpInf/SeqTp"),
                .Category_Purpose = Texte(pmtInf, "PmtTpInf/CtgyPurp/Cd")}
            Dim strDate As String = If(blnPrelevement, Texte(pmtInf, "ReqdColltnDt"), Texte(pmtInf, "ReqdExctnDt"))
            If strDate = "" Then strDate = Texte(pmtInf, If(blnPrelevement, "ReqdColltnDt/Dt", "ReqdExctnDt/Dt"))
            Dim dtExecution As Date
            If Date.TryParse(strDate, CultureInfo.InvariantCulture, DateTimeStyles.None, dtExecution) Then objRemise.DateExecution = dtExecution
            Dim intNombre As Integer
            If Integer.TryParse(Texte(pmtInf, "NbOfTxs"), intNombre) Then objRemise.Nombre_Operations_Annonce = intNombre
            Dim decSomme As Decimal
            ' A missing or unparsable NbOfTxs or CtrlSum keeps the property's default; Completer
            ' checks an announced value only when it is zero or more.
            If Decimal.TryParse(Texte(pmtInf, "CtrlSum"), NumberStyles.Number, CultureInfo.InvariantCulture, decSomme) Then objRemise.Montant_Annonce = decSomme

            Dim strPartie As String = If(blnPrelevement, "Cdtr", "Dbtr")
            objRemise.Compte_Emetteur = New Compte_Emetteur(Compte(pmtInf, strPartie & "Acct"), Bic(pmtInf, strPartie & "Agt"), Texte(pmtInf, strPartie & "Acct/Ccy")) With {
                .Nom_Emetteur = Texte(pmtInf, strPartie & "/Nm"),
                .Numero_Emetteur = If(blnPrelevement, Texte(pmtInf, "CdtrSchmeId/Id/PrvtId/Othr/Id"), "")}
            If blnPrelevement Then
                ' Example: an empty LclInstrm with SeqTp FRST gives "SDD CORE FRST"; Trim drops
                ' the trailing space when SeqTp is empty.
                objRemise.Type_Remise = ("SDD " & If(objRemise.LclInstrm = "", "CORE", objRemise.LclInstrm) & " " & objRemise.SeqTp_Remise).Trim()
            Else
                objRemise.Type_Remise = ("SCT " & objRemise.Category_Purpose).Trim()
            End If

            ' Only direct children of this PmtInf are read, so operations stay with their own
            ' batch.
            For Each tx As XmlNode In Enfants(pmtInf, If(blnPrelevement, "DrctDbtTxInf", "CdtTrfTxInf"))
                ' When the amount element is absent, the operation gets 0 with an empty currency.
                Dim montant As XmlNode = Noeud(tx, If(blnPrelevement, "InstdAmt", "Amt/InstdAmt"))
                Dim decMontant As Decimal = 0
                Dim strDevise As String = ""
                If montant IsNot Nothing Then
                    Decimal.TryParse(montant.InnerText.Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, decMontant)
                    strDevise = If(montant.Attributes("Ccy") IsNot Nothing, montant.Attributes("Ccy").Value, "")
                End If
                Dim strTiers As String = If(blnPrelevement, "Dbtr", "Cdtr")
                Dim nom As XmlNode = Noeud(tx, strTiers & "/Nm")
                Dim ope As New TSS.Operation With {
                    .Reference = Texte(tx, "PmtId/EndToEndId"),
                    .Nom_Operant = If(nom Is Nothing, Nothing, nom.InnerText.Trim()),
                    .Libelle = Texte(tx, "RmtInf/Ustrd"),
                    .Montant = New MontantDevise(decMontant, strDevise),
                    .Reference_Mandat = Texte(tx, "DrctDbtTx/MndtRltdInf/MndtId")}
                Dim dtSignature As Date
                If Date.TryParse(Texte(tx, "DrctDbtTx/MndtRltdInf/DtOfSgntr"), CultureInfo.InvariantCulture, DateTimeStyles.None, dtSignature) Then ope.Date_Signature_Mandat = dtSignature
                ' With no counterpart account element, Compte_Destinataire stays Nothing, and
                ' Completer skips such operations for countries and IBAN checks.
                If Noeud(tx, strTiers & "Acct") IsNot Nothing Then
                    ope.Compte_Destinataire = New Compte_Destinataire With {
                        .Numero_Compte = Compte(tx, strTiers & "Acct"),
                        .Code_Bic = Bic(tx, strTiers & "Agt"),
                        .Nom = TransformeCStr(ope.Nom_Operant)}
                End If
                objRemise.Operations.Add(ope)
                ' The batch takes the currency of the first operation that has one.
                If objRemise.Montant_Remise.Currency = "" Then objRemise.Montant_Remise.Currency = strDevise
            Next
            RemiseCollection.Add(objRemise)
        Next

        ' Only the first batch decides the kind of the whole file.
        Dim premiere As Remise = RemiseCollection.FirstOrDefault()
        Dim strCategorie As String = If(premiere Is Nothing, "", premiere.Category_Purpose.ToUpperInvariant())
        Dim strInstrument As String = If(premiere Is Nothing, "", premiere.LclInstrm.ToUpperInvariant())
        If blnPrelevement Then
            DefinirType("SDD", If(strInstrument = "B2B", General.TypeFichier.PrelSEPAB2B, General.TypeFichier.DomiciliationRemboursement), If(strInstrument = "B2B", "Prélèvement SEPA B2B", "Prélèvements SEPA"))
        ElseIf strInstrument = "INST" Then
            DefinirType("SCT", If(strCategorie = "SALA", General.TypeFichier.InstantVirSalaireXML_PainV4, General.TypeFichier.InstantVirXML_PainV4), If(strCategorie = "SALA", "Virements de Salaire Instantanés", "Virements Instantanés"))
        ElseIf strCategorie = "SALA" Then
            DefinirType("SCT", General.TypeFichier.VirementInternationalSalaire, "Virements de Salaire")
        ElseIf strCategorie = "TREA" OrElse strCategorie = "CASH" Then
            DefinirType("SCT", General.TypeFichier.VirementTresorerieXML, "Virements de Trésorerie")
        Else
            DefinirType("SCT", General.TypeFichier.VirementInternational, "Virements SEPA")
        End If
    End Sub

    ''' <summary>The node at a path of local names (A/B/C) under a node, whatever their namespace; Nothing when absent.</summary>
    Private Shared Function Noeud(ByVal parent As XmlNode, ByVal strChemin As String) As XmlNode
        Dim courant As XmlNode = parent
        For Each strNom As String In strChemin.Split("/"c)
            If courant Is Nothing Then Return Nothing
            courant = Enfants(courant, strNom).FirstOrDefault()
        Next
        Return courant
    End Function

    Private Shared Function Enfants(ByVal parent As XmlNode, ByVal strNom As String) As IEnumerable(Of XmlNode)
        ' Comparing LocalName alone lets any namespace prefix match, while text and comment nodes
        ' are skipped.
        Return parent.ChildNodes.Cast(Of XmlNode)().Where(Function(n) n.NodeType = XmlNodeType.Element AndAlso n.LocalName = strNom)
    End Function

    Private Shared Function Texte(ByVal parent As XmlNode, ByVal strChemin As String) As String
        Dim n As XmlNode = Noeud(parent, strChemin)
        ' An absent node gives "", so callers test for "" rather than Nothing.
        Return If(n Is Nothing, "", n.InnerText.Trim())
    End Function

    ''' <summary>The IBAN of an account element, else its other identification.</summary>
    Private Shared Function Compte(ByVal parent As XmlNode, ByVal strCompte As String) As String
        Dim strIban As String = Texte(parent, strCompte & "/Id/IBAN")
        ' Othr/Id is used when there is no IBAN; for example, " fr76 1234 " becomes "FR761234".
        Return If(strIban <> "", strIban, Texte(parent, strCompte & "/Id/Othr/Id")).Replace(" ", "").ToUpperInvariant()
    End Function

    ''' <summary>The BIC of an agent element (BIC or BICFI); NOTPROVIDED when it has none (IBAN only).</summary>
    Private Shared Function Bic(ByVal parent As XmlNode, ByVal strAgent As String) As String
        Dim strBic As String = Texte(parent, strAgent & "/FinInstnId/BIC")
        ' BIC is tried before BICFI.
        If strBic = "" Then strBic = Texte(parent, strAgent & "/FinInstnId/BICFI")
        ' CompleterCompteEmetteur and EmetteurFichier treat NOTPROVIDED as having no BIC.
        If strBic = "" Then strBic = "NOTPROVIDED"
        Return strBic
    End Function

End Class
