' Runs the program by its command-line arguments through Installation.Lancer, with a Repondeur
' answer deciding what happens to each window that opens. The first test runs /import and then
' /export on the same install, so the export can only find the row the import put into
' SE_PREW.accdb; both reports are read back as Windows-1252. The other two pass a mode ("2" or
' "3") followed by parameters that ParametresDeLaSuite encrypts. They check which window opens,
' and for mode 2 that the file named in log\fileToImport was imported.
Imports System.Security.Cryptography

''' <summary>
''' Job 7: the scheduled import and export (/import, /export with their report file), and the two
''' command lines of the suite (2: a file dropped on a grid, 3: the statement export).
''' </summary>
Public Class LigneDeCommandeTests

    ''' <summary>
    ''' The header and the one data row of the AVP file imported by two tests. The row's first two
    ''' fields, DURAND;DURAND JEAN;, are what the exported line must start with.
    ''' </summary>
    Private Const ENTETE_AVP As String = "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
    Private Const LIGNE_AVP As String = "DURAND;DURAND JEAN;3 RUE HAUTE;;35000;RENNES;;30001007941234567890185;AGENCE RENNES;45,00;E;COTISATION;REF42;15/03/2024"

    ''' <summary>The parameters as the suite passes them: TripleDES then Base64 (DataGrid1.TripleDesEncrypt).</summary>
    Private Shared Function ParametresDeLaSuite(ByVal strParametres As String) As String
        ' TripleDESCryptoServiceProvider defaults to CBC mode with PKCS7 padding, so the UTF-8
        ' bytes are padded to a multiple of 8. For example, 20 bytes become 24 bytes and then 32
        ' Base64 characters.
        Using tripleDes As New TripleDESCryptoServiceProvider
            ' The key text is 24 ASCII characters, so its UTF-8 form is the 24 bytes of a
            ' three-key TripleDES key. The IV has the cipher's 8-byte block size.
            Using encryptor As ICryptoTransform = tripleDes.CreateEncryptor(Text.Encoding.UTF8.GetBytes("CHANGE_ME_24_BYTES_KEY!!"), New Byte() {65, 111, 68, &H1A, 69, 178, 222, 219})
                ' In UTF-8, accented letters in module names, such as é in Prélèvements, take two
                ' bytes each.
                Dim octets As Byte() = Text.Encoding.UTF8.GetBytes(strParametres)
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(octets, 0, octets.Length))
            End Using
        End Using
    End Function

    <Fact>
    Public Sub TachePlanifiee_ImporterPuisExporter_AvecLeFichierRapport()
        Using inst As New Installation()
            Dim strFichier As String = inst.Fichier("avp.csv", ENTETE_AVP, LIGNE_AVP)
            Dim strRapportImport As String = Path.Combine(inst.Fichiers, "rapport_import.txt")
            ' The answer returns False for every window, so any window would be asked again until
            ' time ran out. Assert.Empty then proves that no window appeared.
            Dim r As Repondeur = inst.Lancer(Function(f) False, "/import", "/societe=" & Installation.SOCIETE, "/file=" & strFichier, "/fichier_rapport=" & strRapportImport)
            Assert.Empty(r.Fenetres)
            Assert.Equal(1, CInt(inst.Valeur("SE_PREW.accdb", "SELECT COUNT(*) FROM PRELEVEMENT")))
            ' The trailing '#' stops a count of 10 or 12 from matching, since "insérés:1" alone is
            ' also found in "insérés:10".
            Assert.Contains("Nombre de prélèvements insérés:1#", File.ReadAllText(strRapportImport, Text.Encoding.GetEncoding(1252)))

            Dim strExport As String = Path.Combine(inst.Fichiers, "prelevements.csv")
            Dim strRapportExport As String = Path.Combine(inst.Fichiers, "rapport_export.txt")
            r = inst.Lancer(Function(f) False, "/export", "/societe=" & Installation.SOCIETE, "/file=" & strExport, "/type_export=avp", "/fichier_rapport=" & strRapportExport)
            Assert.Empty(r.Fenetres)
            Dim lignes As String() = File.ReadAllLines(strExport, Text.Encoding.GetEncoding(1252))
            ' There is one header line plus one line for the single imported row.
            Assert.Equal(2, lignes.Length)
            Assert.StartsWith("DURAND;DURAND JEAN;", lignes(1))
            Assert.Contains("Nombre de prélèvements exportés:1#", File.ReadAllText(strRapportExport, Text.Encoding.GetEncoding(1252)))
        End Using
    End Sub

    <Fact>
    Public Sub LancementParLaSuite_FichierDeposeSurUneGrille_EstImporte()
        Using inst As New Installation()
            Dim strFichier As String = inst.Fichier("avp.csv", ENTETE_AVP, LIGNE_AVP)
            ' The folder is made first because File.WriteAllText throws DirectoryNotFoundException
            ' when the folder does not exist.
            Directory.CreateDirectory(Path.Combine(inst.Programme, "log"))
            File.WriteAllText(Path.Combine(inst.Programme, "log", "fileToImport"), strFichier & vbCrLf)
            ' Each parameter is written as /name+"value", with the quotes doubled in VB, so
            ' /profil+"" carries an empty value. intSociete carries the install's company code.
            Dim strParametres As String = "/profil+"""" /module+""Prélèvements"" /noeud+""Destinataires"" /nomSociete+""" & Installation.SOCIETE & """ /intSociete+""" & inst.SocCode & """ /intCompte+""1"""
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 ' Closing the report and returning True leaves it
                                                 ' alone, which lets Lancer end. Any other window
                                                 ' returns False and is asked again.
                                                 If TypeOf f Is FormRapportImportation Then f.Close() : Return True
                                                 Return False
                                             End Function, "2", ParametresDeLaSuite(strParametres))
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Assert.Equal(1, CInt(inst.Valeur("SE_PREW.accdb", "SELECT COUNT(*) FROM PRELEVEMENT")))
        End Using
    End Sub

    <Fact>
    Public Sub LancementParLaSuite_ExportDesReleves_OuvreLExportDesRelevesCFONB()
        Using inst As New Installation()
            Dim strTitre As String = Nothing
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 If TypeOf f Is FormExportEcritures Then
                                                     ' The title is read inside the answer, which runs on
                                                     ' the form's thread through BeginInvoke. It is kept
                                                     ' in a captured variable for the assert after Lancer
                                                     ' returns.
                                                     strTitre = f.Text
                                                     f.Close()
                                                     Return True
                                                 End If
                                                 Return False
                                             End Function, "3", ParametresDeLaSuite("/profil+"""" /module+""Relevés"" /noeud+""Relevés"""))
            Assert.Equal("Exportation des relevés CFONB", strTitre)
        End Using
    End Sub

End Class
