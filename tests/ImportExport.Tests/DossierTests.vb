''' <summary>Job 3: a whole folder imported, each file by the type its header shows.</summary>
Public Class DossierTests

    <Fact>
    Public Sub ImporterUnDossier_ChaqueFichierSelonLeTypeDeSonEntete()
        Using inst As New Installation()
            ' avp.csv carries direct debit columns (PRE_), sct.csv credit transfer columns (CT_),
            ' and notes.csv a header of neither kind.
            inst.Fichier("avp.csv",
                "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION",
                "DURAND;DURAND JEAN;3 RUE HAUTE;;35000;RENNES;;30001007941234567890185;AGENCE RENNES;45,00;E;COTISATION;REF42;15/03/2024")
            inst.Fichier("sct.csv",
                "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF",
                "LEROY;LEROY SAS;4 PLACE VERTE;;;;FR;FR7630001007941234567890185;AGENCE;BDFEFRPPCCT;BANQUE DE FRANCE;FR;250,00;15/03/2024;FACT-7;;FACTURE 7;;;;;;;;")
            inst.Fichier("notes.csv", "QUOI;QUAND", "RIEN;JAMAIS")
            Dim r As Repondeur = Importer(inst, Sub(f)
                                                    Choisir(inst, f, "Portefeuille")
                                                    Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkImporterDossier").Checked = True
                                                    ' With chkImporterDossier checked, the import path
                                                    ' is the folder itself, not a file.
                                                    Ctrl(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtFichierImport").Text = inst.Fichiers
                                                    Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkImporterRemises").Checked = True
                                                    Clic(f, "BtnImport")
                                                End Sub)
            ' One row in each base: each file went to the base its header matches, and notes.csv
            ' added nothing to either of them.
            Assert.Equal(1, CInt(inst.Valeur("SE_PREW.accdb", "SELECT COUNT(*) FROM PRELEVEMENT")))
            Assert.Equal(1, CInt(inst.Valeur("SE_SEPA_CT.accdb", "SELECT COUNT(*) FROM CREDIT_TRANSFERT")))
            Assert.Contains("FormRapportImportation", r.Fenetres)
        End Using
    End Sub

End Class
