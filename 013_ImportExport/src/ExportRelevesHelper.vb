Public Module ExportRelevesHelper

    ''' <summary>
    ''' Exporte un ou plusieurs relevés de compte au format CFONB.
    ''' </summary>
    ''' <param name="CheminBDD">Chemin vers la BDD source.</param>
    ''' <param name="DosCodeToExtractPP">Dossier à exporter. Si vaut "0", on prend tous les dossiers autorisés par la société passée en paramètre</param>
    ''' <param name="SocCodeToExtractPP">Société à exporter.</param>
    ''' <param name="dateDebutRelevePP">Date de début du relevé.</param>
    ''' <param name="dateFinRelevePP">Date de fin du relevé.</param>
    ''' <returns>String de confirmation/erreur.</returns>
    Public Function ExporterRelevesCFONB(ByVal CheminBDD As String, ByVal DosCodeToExtractPP As String, ByVal SocCodeToExtractPP As String, _
                                         ByVal dateDebutRelevePP As Date, ByVal dateFinRelevePP As Date) As String
        Try

            ' Deleting the previous report first keeps counts from an earlier run out of this one;
            ' a missing file is simply skipped.
            If IO.File.Exists(gstrCheminRapportImportation) Then IO.File.Delete(gstrCheminRapportImportation)

            Dim strSocCodeExtraction As String = SocCodeToExtractPP
            Dim strDosCodeExtraction As String = DosCodeToExtractPP

            Dim lstSoc As List(Of String) = General.getListeSocCodeAutorises(CheminBDD)
            Dim lstDos As List(Of String) = General.getListeDosCodeAutorises(CheminBDD)

            Dim lstSocAExporter As New List(Of String)
            Dim lstDosAExporter As New List(Of String)

            If strSocCodeExtraction = "0" Then
                ' Interface tous dossiers, toutes sociétés : on prend tout
                lstSocAExporter = lstSoc
                lstDosAExporter = lstDos
            ElseIf strDosCodeExtraction = "0" Then
                ' Une ou plusieurs sociétés, tous les dossiers
                lstSocAExporter.Add(strSocCodeExtraction)
                Dim index As Integer
                ' Each dossier of the chosen company is added once, in the order first met. A
                ' company with no authorised entries gives an empty list, so the file is written
                ' empty.
                For index = 0 To General.lstSocEtComptesAutorises.Count - 1 Step 1

                    Dim StrSoctmp, StrDostmp As String
                    StrSoctmp = General.lstSocEtComptesAutorises.Item(index).SOC_CODE
                    StrDostmp = General.lstSocEtComptesAutorises.Item(index).DOS_CODE

                    If StrSoctmp = strSocCodeExtraction Then
                        If Not lstDosAExporter.Contains(StrDostmp) Then lstDosAExporter.Add(StrDostmp)
                    End If

                Next
            Else
                ' Une société et un dossier
                lstSocAExporter.Add(strSocCodeExtraction)
                lstDosAExporter.Add(strDosCodeExtraction)
            End If

            ' Fill the dataview
            Dim RecalculerSoldes As Boolean = TurboDLL.General.TransformeCBool(GBPEuroIni.LireINI("IMPEXP", "chkRecalculerSoldes", "True"))
            General.chargerDataViewEcrituresEtReleves(CheminBDD, RecalculerSoldes, True)

            ' Remove filters potentially left from another process
            General.dvEcrituresEtReleves.RowFilter = ""

            Dim strbCFONB12 As New Text.StringBuilder

            Dim listeSoldes As List(Of String)
            Dim releveCFONB As ReleveCFONB
            Dim releveCFONBAsString As String

            Dim nbEcrituresExportees As Integer = 0
            ' One statement per dossier, concatenated in list order into a single file.
            For Each dosCode In lstDosAExporter
                listeSoldes = New List(Of String)

                Dim dateDebutReleve As Date = TurboDLL.General.TransformeCDateTime(dateDebutRelevePP)
                Dim dateFinReleve As Date = TurboDLL.General.TransformeCDateTime(dateFinRelevePP)

                releveCFONB = New ReleveCFONB With {.DateDebut = dateDebutReleve, .DateFin = dateFinReleve, .DosCode = dosCode}
                releveCFONBAsString = releveCFONB.ToString

                nbEcrituresExportees += releveCFONB.NbEcritures
                strbCFONB12.Append(releveCFONBAsString)
            Next

            ' The count is logged before the file is written, so it is recorded even if the write
            ' then fails.
            Dim logNbEcritures As New clsRecapRapport
            logNbEcritures.cle = "Nombre d'écritures exportées"
            logNbEcritures.valeur = CStr(nbEcrituresExportees)
            logNbEcritures.Write()


            ' The file is written only after every statement is built, so a failure earlier leaves
            ' no partial file. An existing file of the same name is overwritten.
            IO.File.WriteAllText(IO.Path.Combine(gstrCheminFichierCible, gstrNomFichierExp), strbCFONB12.ToString)

            Return "OK"
        Catch ex As Exception
            ' Failures are returned as text, not thrown, so callers must check for "OK".
            Return "Erreur lors de la création du relevé au format CFONB 120 : " & ex.Message
        End Try
    End Function

End Module
