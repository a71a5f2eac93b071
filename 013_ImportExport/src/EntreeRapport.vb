' Records the result of importing one line and writes it to the report as a tab-separated line.
' Once Add has filled hashTableCleValeur, the line uses a dynamic layout whose columns follow
' lstCles. Otherwise it uses a fixed layout built from the named fields and the messages.
' Write(sw, flag) writes through a writer the caller owns and uses the caller's ByRef flag to emit
' the dynamic header once. Write() appends to the file at gstrCheminRapportImportation and emits
' the header only when that file is missing or empty.
Imports System.IO
Imports System.Text

<Serializable()> _
Public Class EntreeRapport

    Public intIndexLigne As Integer
    Public raisonSociale As String
    Public isCorrect As Boolean
    Public BIC As String
    Public IBAN As String
    Public commentaire As String
    Public nomFichier As String
    Public hashTableCleValeur As Hashtable

    Public Enum enumTypePossibles
        TypeString
        TypeBoolean
        TypeInt32
        TypeDate
    End Enum

    Public listeMessages As New List(Of String)
    ''' <summary>
    ''' lstCles and lstTypesCles are parallel lists: entry i of each comes from the same Add call,
    ''' so their order is the column order of the dynamic header and record.
    ''' </summary>
    Public lstCles As New List(Of String)
    Public lstTypesCles As New List(Of String)

    Public Sub ajouterMessage(ByVal strMessage As String)
        ' A repeated message is skipped, so each text appears once in ToString and in the report.
        If listeMessages.Contains(strMessage) = False Then listeMessages.Add(strMessage)
    End Sub
    Public Sub Add(ByVal Cle As String, ByVal Valeur As Object)
        lstCles.Add(Cle)
        ' Valeur must not be Nothing, because its runtime type name is read here. A Boolean
        ' records System.Boolean, which later marks its header column with [bln].
        lstTypesCles.Add(Valeur.GetType.ToString)
        If hashTableCleValeur Is Nothing Then hashTableCleValeur = New Hashtable
        ' Adding a key again appends it again to both lists, while the table keeps only the last
        ' value, so that column is then written twice with that value.
        hashTableCleValeur(Cle) = General.TransformeCStr(Valeur, False, True)
    End Sub


    Public Overrides Function ToString() As String
        Dim message As String = String.Empty
        Dim strCle As String

        If hashTableCleValeur IsNot Nothing Then
            ' Hashtable enumeration does not follow insertion order, so the pairs here may come
            ' out in a different order than in Write.
            For Each strCle In hashTableCleValeur.Keys
                message += "[" + strCle.ToString.Trim + "]=" + hashTableCleValeur(strCle).ToString.Trim + " "
            Next
        End If

        For Each strMessage In listeMessages
            message += "," + strMessage + " "
        Next
        Return IntIndexLigne & " : " & BIC & IBAN & commentaire & message
    End Function

    Public Sub Write(ByRef sw As StreamWriter, ByRef isEnTeteCree As Boolean)

        'Si le rapporteur automatique est utilisé
        If Not hashTableCleValeur Is Nothing AndAlso hashTableCleValeur.Count > 0 Then

            Dim sbEnTeteDyn As StringBuilder = New StringBuilder
            If isEnTeteCree = False Then
                ' The flag is set to True before the header is built, so the caller's later calls
                ' skip the header. With keys Nom (String) and Actif (Boolean) the header is
                ' dyn__Nom, then a tab, then Actif[bln].
                isEnTeteCree = True
                sbEnTeteDyn.Append("dyn__")
                For i As Integer = 0 To lstCles.Count - 1
                    If lstTypesCles(i) = "System.Boolean" Then
                        sbEnTeteDyn.Append(lstCles(i) & "[bln]").Append(vbTab)
                    Else
                        sbEnTeteDyn.Append(lstCles(i)).Append(vbTab)
                    End If
                Next
                ' Drops the trailing tab. lstCles cannot be empty here, because the table has an
                ' entry and every Add also fills lstCles.
                sbEnTeteDyn.Remove(sbEnTeteDyn.Length - 1, 1)
            End If

            If sbEnTeteDyn.Length > 0 Then sw.WriteLine(sbEnTeteDyn.ToString)

            Dim sbEnregDyn As StringBuilder = New StringBuilder
            For i As Integer = 0 To lstCles.Count - 1
                sbEnregDyn.Append(hashTableCleValeur(lstCles(i))).Append(vbTab)
            Next
            sbEnregDyn.Remove(sbEnregDyn.Length - 1, 1)

            sw.WriteLine(sbEnregDyn.ToString)
        Else
            'Ecriture entete
            Dim strEnregistrement As New StringBuilder
            ' Fixed layout: file name, four empty columns, line index, RaisonSociale, IBAN, 1 or 0
            ' for isCorrect, an empty date column, commentaire, then each message followed by a
            ' pipe. BIC is not written.
            strEnregistrement.Append(nomFichier).Append(vbTab & vbTab & vbTab & vbTab)
            strEnregistrement.Append(IntIndexLigne).Append(vbTab)
            strEnregistrement.Append(raisonSociale).Append(vbTab)
            strEnregistrement.Append(IBAN).Append(vbTab)
            If isCorrect Then strEnregistrement.Append("1").Append(vbTab) Else strEnregistrement.Append("0").Append(vbTab)
            'Pas de date
            strEnregistrement.Append(vbTab)
            strEnregistrement.Append(commentaire).Append(vbTab)
            'Ecriture message
            For Each strMessage In listeMessages
                strEnregistrement.Append(strMessage).Append("|")
            Next
            sw.WriteLine(strEnregistrement.ToString)

        End If

    End Sub

    Public Sub Write()

        'Si le rapporteur automatique est utilisé 
        If Not hashTableCleValeur Is Nothing AndAlso hashTableCleValeur.Count > 0 Then

            '1ere phase - ecrire l'entete
            Dim sbEnTeteDyn As StringBuilder = New StringBuilder
            Dim creerEnTete As Boolean = True
            ' The check runs before the writer opens, because opening in append mode creates the
            ' file and would hide that it was missing.
            If File.Exists(gstrCheminRapportImportation) AndAlso New FileInfo(gstrCheminRapportImportation).Length > 0 Then creerEnTete = False

            If creerEnTete = True Then
                sbEnTeteDyn.Append("dyn__")
                For i As Integer = 0 To lstCles.Count - 1
                    If lstTypesCles(i) = "System.Boolean" Then
                        sbEnTeteDyn.Append(lstCles(i) & "[bln]").Append(vbTab)
                    Else
                        sbEnTeteDyn.Append(lstCles(i)).Append(vbTab)
                    End If
                Next
                sbEnTeteDyn.Remove(sbEnTeteDyn.Length - 1, 1)
            End If

            ' Opens in append mode with code page 1252, and the Using block closes the file after
            ' this one record.
            Using sw As StreamWriter = New StreamWriter(gstrCheminRapportImportation, True, System.Text.Encoding.GetEncoding(1252))
                If sbEnTeteDyn.Length > 0 Then sw.WriteLine(sbEnTeteDyn.ToString)

                Dim sbEnregDyn As StringBuilder = New StringBuilder
                For i As Integer = 0 To lstCles.Count - 1
                    sbEnregDyn.Append(hashTableCleValeur(lstCles(i))).Append(vbTab)
                Next
                sbEnregDyn.Remove(sbEnregDyn.Length - 1, 1)

                sw.WriteLine(sbEnregDyn.ToString)

            End Using

        Else


            Using sw As StreamWriter = New StreamWriter(gstrCheminRapportImportation, True, System.Text.Encoding.GetEncoding(1252))
                'Ecriture entete
                Dim strEnregistrement As New StringBuilder
                strEnregistrement.Append(nomFichier).Append(vbTab & vbTab & vbTab & vbTab)
                strEnregistrement.Append(IntIndexLigne).Append(vbTab)
                strEnregistrement.Append(raisonSociale).Append(vbTab)
                strEnregistrement.Append(IBAN).Append(vbTab)
                If isCorrect Then strEnregistrement.Append("1").Append(vbTab) Else strEnregistrement.Append("0").Append(vbTab)
                'Pas de date
                strEnregistrement.Append(vbTab)
                strEnregistrement.Append(commentaire).Append(vbTab)
                'Ecriture message
                For Each strMessage In listeMessages
                    strEnregistrement.Append(strMessage).Append("|")
                Next
                sw.WriteLine(strEnregistrement.ToString)
            End Using

        End If

    End Sub

End Class
