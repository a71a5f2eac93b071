Imports System.Data.SqlClient
Imports System.Xml
Imports TurboDLL

Partial Module CofaceRating1

    ''' <summary>
    ''' Adds or updates the drawee's row of RATING (rating base) from the service's answer: the
    ''' current rating, trend, comment and the five earlier ratings with their dates. When a stored
    ''' rating changes, the row is flagged MAJ_TIRE (dated DATE_MAJ_TIRE) and unread (LU False), so
    ''' that the list of modified clients shows it.
    ''' </summary>
    Public Sub CofaceRatingADDouMAJClient(ByVal objInfos As CofaceRatingInfosTireCoface)
        If objInfos Is Nothing OrElse Trim(objInfos.SIREN) = "" Then Exit Sub
        Dim strSIREN As String = Trim(objInfos.SIREN)
        Dim dtbExistant As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT CLI_RATING FROM RATING WHERE CLI_SIREN=@CLI_SIREN;", BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, -1, Nothing,
                                                                          New List(Of SqlParameter) From {New SqlParameter("@CLI_SIREN", strSIREN)})

        Dim lstNoms As New List(Of String) From {"NUM_SCRL", "CLI_RATING", "CLI_TENDANCE", "DATE_RATING", "COMMENTAIRE"}
        Dim lstValeurs As New List(Of Object) From {If(objInfos.SCRL, ""), If(objInfos.Cote, ""), If(objInfos.Tendance, ""), Date.Now, If(objInfos.Commentaire, "")}
        Dim tabCotes() As String = {objInfos.CA1, objInfos.CA2, objInfos.CA3, objInfos.CA4, objInfos.CA5}
        Dim tabDates() As String = {objInfos.DA1, objInfos.DA2, objInfos.DA3, objInfos.DA4, objInfos.DA5}
        For i As Integer = 1 To 5
            lstNoms.Add("CLI_RATING_ANTERIEUR" & i) : lstValeurs.Add(If(tabCotes(i - 1), ""))
            lstNoms.Add("DATE_RATING_ANTERIEURE" & i) : lstValeurs.Add(If(IsDate(tabDates(i - 1)), CObj(CDate(tabDates(i - 1))), DBNull.Value))
        Next

        If dtbExistant IsNot Nothing AndAlso dtbExistant.Rows.Count > 0 Then
            If dtbExistant.Rows(0)("CLI_RATING").ToString <> If(objInfos.Cote, "") Then
                lstNoms.AddRange(New String() {"MAJ_TIRE", "DATE_MAJ_TIRE", "LU"})
                lstValeurs.AddRange(New Object() {True, Date.Now, False})
            End If
            Dim strSet As String = String.Join(", ", lstNoms.Select(Function(n) n & "=@" & n))
            lstNoms.Add("CLI_SIREN") : lstValeurs.Add(strSIREN)
            BaseDeDonnees.ExecuterRequete("UPDATE RATING SET " & strSet & " WHERE CLI_SIREN=@CLI_SIREN;", BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, True, -1, ParametresRating(lstNoms, lstValeurs))
        Else
            lstNoms.AddRange(New String() {"CLI_SIREN", "MAJ_TIRE", "LU"})
            lstValeurs.AddRange(New Object() {strSIREN, False, False})
            BaseDeDonnees.ExecuterRequete("INSERT INTO RATING (" & String.Join(", ", lstNoms) & ") VALUES (" & String.Join(", ", lstNoms.Select(Function(n) "@" & n)) & ");",
                                          BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, True, -1, ParametresRating(lstNoms, lstValeurs))
        End If
    End Sub

    ''' <summary>
    ''' Companies answering to the drawee's name and place (CS_NSCRL, CS_RAISOC, CS_ADR, CS_CPOS,
    ''' CS_VILLE, CS_LACT... rows of the answer) in TableSocietes, asked with the same signed request
    ''' as CofaceRatingRequeteEtRecupDonneesFichierXML, the name, postal code and town taking the place
    ''' of the SIREN. Probleme "4": no account for the company, or the request refused (CS_RET 01);
    ''' "5": CS_RET 02; "1": no readable answer.
    ''' </summary>
    Public Function CofaceRatingRequeteEtRecupDonneesFichierXMLSociete(ByVal objSaisie As CofaceRatingInfosTireSE2005, ByVal intIDSociete As Integer) As CofaceRatingInfosTireCoface
        Dim objRetour As New CofaceRatingInfosTireCoface
        Dim objIniFile As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim strURL As String = objIniFile.LireINI("CofaceRating", "URL", "-1")
        If strURL = "-1" Or strURL = "" Then strURL = gstrURLCofaceRating
        Dim strMnemo As String = gstrProduitCofaceRating
        If objIniFile.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then strMnemo = objIniFile.LireINI("CofaceRating", "Produit", "-1")

        If DataViewRecupereeCompteCoface Is Nothing OrElse DataViewRecupereeCompteCoface.Find(intIDSociete) = -1 Then
            objRetour.Probleme = "4"
            Return objRetour
        End If
        Dim drvCompte As DataRowView = DataViewRecupereeCompteCoface.Item(DataViewRecupereeCompteCoface.Find(intIDSociete))
        Dim strSociete As String = CStr(drvCompte.Item("LOGIN"))
        Dim strCle As String = TurboDLL.General.DeCrypter(CStr(drvCompte.Item("MDP")))
        Dim strDate As String = Format(Now, "yyyyMMdd")
        Dim strHeure As String = Format(Now, "HHmm")

        Dim strRequete As String = strURL & "/sda/requetes/infos.asp?SOC=1&COS=" & strSociete & "&COC=&J=" & strDate & "&H=" & strHeure & "&mnemo=" & strMnemo & "&" &
                                   "raisoc=" & Uri.EscapeDataString(If(objSaisie.RS, "")) & "&cpos=" & Uri.EscapeDataString(If(objSaisie.CP, "")) & "&ville=" & Uri.EscapeDataString(If(objSaisie.Ville, "")) & "&"
        strRequete &= "K=" & EncryptCoface("SOC=1&COS=" & strSociete & "&COC=&J=" & strDate & "&H=" & strHeure & strCle & "ServeurSda")

        Try
            Dim dtsReponse As New DataSet
            Using lecteur As New XmlTextReader(New IO.StringReader(Internet.OpenUrl(strRequete)))
                lecteur.XmlResolver = Nothing
                dtsReponse.ReadXml(lecteur)
            End Using
            For Each dtb As DataTable In dtsReponse.Tables
                If dtb.Columns.Contains("CS_NSCRL") Then objRetour.TableSocietes = dtb
            Next
            objRetour.Probleme = "0"
            ' A refused request answers its code alone, read as the report's reader does (01: "4", 02: "5").
            If dtsReponse.Tables.Contains("REPONSE") AndAlso dtsReponse.Tables("REPONSE").Columns.Contains("CS_RET") Then
                Select Case dtsReponse.Tables("REPONSE").Rows(0)("CS_RET").ToString()
                    Case "01" : objRetour.Probleme = "4"
                    Case "02" : objRetour.Probleme = "5"
                End Select
            End If
        Catch ex As Exception
            objRetour.Probleme = "1"
        End Try
        Return objRetour
    End Function

    ''' <summary>
    ''' The changed ratings not read yet (LU False) of the list PortefeuilleLancementListeModifClientCR
    ''' gives; Nothing when there is none.
    ''' </summary>
    Public Function MAJListeClientsNonLu(ByVal dtbModifies As DataTable) As DataTable
        If dtbModifies Is Nothing OrElse Not dtbModifies.Columns.Contains("LU") Then Return dtbModifies
        Dim dtbNonLus As DataTable = dtbModifies.Clone
        For Each drw As DataRow In dtbModifies.Rows
            If drw("LU") Is DBNull.Value OrElse Not CBool(drw("LU")) Then dtbNonLus.ImportRow(drw)
        Next
        If dtbNonLus.Rows.Count = 0 Then Return Nothing
        Return dtbNonLus
    End Function

    Private Function ParametresRating(ByVal lstNoms As List(Of String), ByVal lstValeurs As List(Of Object)) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To lstNoms.Count - 1
            lst.Add(New SqlParameter("@" & lstNoms(i), lstValeurs(i)))
        Next
        Return lst
    End Function

End Module
