''' <summary>The bank statements: a CFONB 120 file dropped into the AFB folder of the profile.</summary>
Public Class ReleveTests

    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"

    ''' <summary>A 120-character CFONB record of the test account: code, date, label, amount (cents, sign in the last character).</summary>
    Private Shared Function Enregistrement(ByVal strCode As String, ByVal strCodeOpe As String, ByVal strDate As String, ByVal strLibelle As String, ByVal lngCentimes As Long) As String
        Dim strMontant As String = Math.Abs(lngCentimes).ToString().PadLeft(14, "0"c)
        Dim intChiffre As Integer = CInt(strMontant.Substring(13))
        Dim chrSigne As Char = If(lngCentimes >= 0, If(intChiffre = 0, "{"c, ChrW(64 + intChiffre)), If(intChiffre = 0, "}"c, ChrW(73 + intChiffre)))
        Dim strLigne As String = strCode & CB & "    " & CG & "EUR2 " & COMPTE & strCodeOpe.PadRight(2) & strDate & "  " & If(strCode = "04", strDate, "      ") &
            strLibelle.PadRight(31) & "  " & "0000001" & "  " & strMontant.Substring(0, 13) & chrSigne & "REF".PadRight(16)
        Assert.Equal(120, strLigne.Length)
        Return strLigne
    End Function

    <Fact>
    Public Sub FichiersAIntegrer_MontreLeFichierCFONB120DuDossierAFB()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                                "SELECT SOC_CODE, ?, ?, ?, ?, ?, ?, 'EUR', 'FR', 2 FROM SOCIETE"
                            For Each v As String In {"COMPTE ESSAI", "BANQUE ESSAI", CB, CG, COMPTE, TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")}
                                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                            Next
                            Assert.Equal(1, cmd.ExecuteNonQuery())
                        End Using
                    End Using
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "01", "021126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("04", "05", "031126", "VIREMENT RECU ESSAI", 25000),
                        Enregistrement("07", "", "031126", "", 110000)})

                    Dim intFichiers As Integer = -1
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Releve = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the statements module on its files to integrate.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            m.nbcModulesFrame1.ActiveGroup = m.nbgREL
                            m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is m.nbi_RelFichiersAIntegrer)
                            intFichiers = DataGrid1.gvFrame2ReleveFichiersAIntegrer.RowCount
                            f.Close()
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intFichiers)
                End Using
            End Sub)
    End Sub

End Class
