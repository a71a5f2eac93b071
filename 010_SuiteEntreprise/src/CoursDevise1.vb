' Handles currency rates. It reads a local XML rate file through XmlSerializer, downloads a daily
' rate feed and writes it into the DEVISE table as a single transaction, and looks up the currency
' of a domiciliation. The feed path parses the XML with external resolution disabled and builds
' one UPDATE per currency node.
Imports TurboDLL
Module CoursDevise1

  ''' <summary>
  ''' Returns silently when the fixed file is absent or when deserialization yields Nothing.
  ''' </summary>
  Public Sub LancementCoursDevise()

    Dim strFichier As String = "cours.devise.xml"
    Dim strRepertoire As String = "D:\Projets\SE2005\NlleGamme\bin"
    Dim fichierCoursDevise As GestionDesFichiers.GestionFichier

    fichierCoursDevise = New GestionDesFichiers.GestionFichier(strRepertoire, strFichier)

    If fichierCoursDevise.TestFichierExist Then
      Dim monXml As SuiteEntreprise.CoursDevise.Document = DeserialiserXMLCoursDevise(strRepertoire & "\" & strFichier)

      If monXml Is Nothing Then
        Exit Sub
      End If

      Dim I As Integer
      Dim intCount As Integer = monXml.CoursDevise.LesDevises.Length
      Dim i_ligne(intCount - 1) As String

      For i = 0 To intCount - 1
        Dim lstrCours, lstrDevise As String

        lstrCours = monXml.CoursDevise.LesDevises(i).Cours.ToString
        lstrDevise = monXml.CoursDevise.LesDevises(i).Intitule.ToString

        i_ligne(i) = "UPDATE DEVISE SET DEV_TAUX= '" & lstrCours & "' WHERE DEV_ISO_DEVISE = '" & lstrDevise & "' ; "
      Next i

    End If
  End Sub

  ''' <summary>
  ''' On any failure, alert 8426 is shown with the path and error, and Nothing is returned. The
  ''' Finally block closes the stream on both paths.
  ''' </summary>
  Public Function DeserialiserXMLCoursDevise(ByVal strFilePath As String) As SuiteEntreprise.CoursDevise.Document

    Dim xmlTextReader As System.Xml.XmlTextReader = Nothing
    Dim fileStream As System.IO.FileStream = Nothing
    Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = Nothing
    Dim maRessource As SuiteEntreprise.CoursDevise.Document = Nothing

    Try
      xmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(SuiteEntreprise.CoursDevise.Document))
      fileStream = New System.IO.FileStream(strFilePath, IO.FileMode.Open)
      xmlTextReader = New System.Xml.XmlTextReader(fileStream)
      ' With no resolver, external entities and DTDs in the file are not fetched.
      xmlTextReader.XmlResolver = Nothing

      maRessource = xmlSerializer.Deserialize(xmlTextReader)

      Return maRessource

    Catch ex As Exception
      Alerte1.AlerteAfficherMessage(8426, strFilePath, ex.Message, "")
    Finally
      If Not fileStream Is Nothing Then fileStream.Close()
    End Try

    Return maRessource

  End Function

  ''' <summary>
  ''' Returns True once the transaction is submitted, without checking its outcome. Returns False
  ''' when the download gives Nothing or an error occurs outside the per-currency loop.
  ''' </summary>
  Public Function UpdateDevises() As Boolean

    Try
      ' The address of the daily file of rates: RalreRex.ini [INTERNET] CoursDevise, the central
      ' bank's file when the key is missing.
      Dim strAdresse As String = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini").LireINI("INTERNET", "CoursDevise", "http://www.ecb.europa.eu/stats/eurofxref/eurofxref-daily.xml")
      Dim xmlData As String = Internet.OpenUrl(strAdresse)
      If xmlData IsNot Nothing Then

        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.LoadXml(xmlData)

        Dim root As System.Xml.XmlNode = xmlDoc.DocumentElement

        Dim strRequete As String = ""
        Dim tabTransact(-1) As String
        Dim dtCoursDevises As DataTable

        dtCoursDevises = BaseDeDonnees.RecupererDonneesBase("SELECT ID_DEVISE, DEV_ISO_DEVISE, DEV_INTITULE_DEVISE, DEV_TAUX FROM DEVISE", BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        ' The rate nodes are the children of root.LastChild.LastChild, whose first attribute holds
        ' the date. Each child's first attribute is the ISO code and its second is the rate. The
        ' date is parsed inside the loop, so a bad date skips every currency.
        For Each rootNode As Xml.XmlNode In root.LastChild.LastChild.ChildNodes
          Try
            Dim dtCours As Date = Date.ParseExact(root.LastChild.LastChild.Attributes(0).Value.Trim(), "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
            ' The feed gives units of currency per 1 EUR, so 1 / rate gives EUR per unit. For
            ' example, 1.25 becomes 0.8, rounded to 10 decimals. The rate is read with the
            ' invariant culture. A rate of 0 throws and only that currency is skipped.
            strRequete = "UPDATE DEVISE SET DEV_TAUX = " & BaseDeDonnees.FormaterMontantSQL(Math.Round(1 / Decimal.Parse(rootNode.Attributes(1).Value.Trim(), System.Globalization.CultureInfo.InvariantCulture), 10)) & ", DEV_DATE_MAJ = #" & dtCours.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "# " & "WHERE DEV_ISO_DEVISE = '" & rootNode.Attributes(0).Value.Replace("'", "''") & "'"
            ' The array grows by one slot per statement that was built successfully, so skipped
            ' currencies leave no gaps.
            ReDim Preserve tabTransact(tabTransact.Length)
            tabTransact(tabTransact.Length - 1) = strRequete
          Catch ex As Exception
          End Try

        Next
        BaseDeDonnees.ExecuterTransaction(tabTransact, BaseDeDonnees.ListeBDD.PAYSDEVISE)

        Return True
      End If
    Catch ex As Exception
    End Try

    Return False

  End Function

  ''' <summary>
  ''' Returns the DOS_DEVISE of the last matching row, or an empty string when there are no rows or
  ''' on any error, such as a DBNull that cannot be assigned to String.
  ''' </summary>
  Public Function getDeviseFromDosCode(ByVal intDosCode As Integer) As String

    Try
      Dim strDevise As String = String.Empty
      Dim sql As String = "SELECT DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & intDosCode.ToString
      Dim dtDevise As DataTable = BaseDeDonnees.RecupererDonneesBase(sql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
      If Not IsNothing(dtDevise) Then
        For Each dr As DataRow In dtDevise.Rows
          strDevise = dr.Item("DOS_DEVISE")
        Next
      End If
      Return strDevise

    Catch ex As Exception
      Return ""
    End Try
  End Function

End Module
