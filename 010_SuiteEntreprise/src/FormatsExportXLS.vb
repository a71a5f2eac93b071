''' <summary>
''' Holds, for each export type, the tables ReformaterColonnes needs: which source columns to keep
''' and under which labels, which record codes are header, detail or footer, and which columns are
''' joined into one. The constructor uses reflection to find a public method whose name matches the
''' enum value, ignoring case, and runs it. Each format method rebuilds ColonnesExport and
''' LignesExport, and some also rebuild GroupesExport. These are class-level, so the instance
''' carries no state and callers read the properties right after constructing it.
''' </summary>
Public Class FormatsExportXLS

    ''' <summary>
    ''' The key is a prefix plus the source column name. The value is the display label, or
    ''' "groupId|label" for a grouped column, so "1|Compte Emetteur" puts HEADER_DOS_COMPTE in group
    ''' 1.
    ''' </summary>
    Public Shared Property ColonnesExport As Dictionary(Of String, String)
    ''' <summary>
    ''' Maps a record code to the prefix its records fill. Integer keys such as 31 are stored as the
    ''' text "31", since the keys are Strings.
    ''' </summary>
    Public Shared Property LignesExport As Dictionary(Of String, String)
    ''' <summary>
    ''' Maps a group id, as text, to the merged column name, optionally preceded by "ordinal|".
    ''' Formats that do not assign it leave the previous value in place.
    ''' </summary>
    Public Shared Property GroupesExport As Dictionary(Of String, String)

    ''' <summary>
    ''' These must match the module prefixes in ExportXLS. Footer is used only as a LignesExport
    ''' value, and no format defines FOOTER_ columns.
    ''' </summary>
    Public Shared Header As String = "HEADER_"
    Public Shared Contenu As String = "CONTENU_"
    Public Shared Footer As String = "FOOTER_"


    Public Sub New(ByVal typeExport As EnumTypeExportXLS, ByRef isFormatConnu As Boolean)

        Dim nameTypeExport As String = typeExport.ToString

        Try
            Dim aa As System.Reflection.MethodInfo()
            ' GetMethods returns public instance and Shared methods, including those inherited
            ' from Object. Each enum name must therefore match exactly one format method and no
            ' name such as ToString. Invoking with Me also works for Shared methods, whose target
            ' is ignored.
            aa = Me.GetType().GetMethods()


            For Each methodeInfo As System.Reflection.MethodInfo In aa

                Dim nameMethode As String = methodeInfo.Name

                If nameMethode.Equals(nameTypeExport, StringComparison.InvariantCultureIgnoreCase) Then

                    ' isFormatConnu becomes True only after the call returns. An exception inside
                    ' a format method, such as a duplicate key in Add, is swallowed below, so the
                    ' caller reports an unsupported format while the dictionaries may be half
                    ' filled.
                    methodeInfo.Invoke(Me, Nothing)
                    isFormatConnu = True
                    Exit For

                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

#Region " Formats "

    ''' <summary>
    ''' Records coded 31 are headers and 34 are detail lines. The four bank parts form group 1 and
    ''' are merged into "RIB Emetteur" at ordinal 9. When the header columns come out in the order
    ''' added, this places the merged column right after the key column.
    ''' </summary>
    Public Shared Sub Virement_Recu_CFONB()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Header & "ID_RELEVE", "Id. Relevé")
        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "DATE_RELEVE", "Date du relevé")
        ColonnesExport.Add(Header & "EMETEUR", "Emetteur")
        ColonnesExport.Add(Header & "DOS_CB", "1|Code Banque Emetteur")
        ColonnesExport.Add(Header & "DOS_CG", "1|Code Guichet Emetteur")
        ColonnesExport.Add(Header & "DOS_COMPTE", "1|Compte Emetteur")
        ColonnesExport.Add(Header & "DOS_CLERIB", "1|Clé RIB Emetteur")
        ColonnesExport.Add(Header & "MONTANT_TOTAL", "Montant total")
        ColonnesExport.Add(Header & "NB_ECRITURES", "Nombre d'opérations")


        ColonnesExport.Add(Contenu & "ECR_DESTINATAIRE", "Donneur d'ordre")
        ColonnesExport.Add(Contenu & "ECR_DATE1", "Echéance")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Domiciliation Bancaire")
        ColonnesExport.Add(Contenu & "ECR_MOTIF_REJET", "Libellé")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Référence")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE3", "Banque")


        LignesExport = New Dictionary(Of String, String)()

        LignesExport.Add(31, Header)
        LignesExport.Add(34, Contenu)

        GroupesExport = New Dictionary(Of String, String)()
        GroupesExport.Add(1, "9|RIB Emetteur")

    End Sub

    ''' <summary>
    ''' This format uses no group labels and does not assign GroupesExport, so no merge happens.
    ''' HEADER_BIC and HEADER_AGENCE trigger the lookups from HEADER_DOS_CB, and HEADER_DOS_BANQUE
    ''' triggers the bank name lookup with an empty rib, since there is no HEADER_DOS_CLERIB column.
    ''' </summary>
    Public Shared Sub Virement_Recu()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Header & "ID_RELEVE", "Id. Relevé")
        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "DATE_RELEVE", "Date du relevé")
        ColonnesExport.Add(Header & "EMETEUR", "Bénéficiaire")
        ColonnesExport.Add(Header & "DOS_CB", "Domiciliation Bancaire")
        ColonnesExport.Add(Header & "BIC", "BIC Bénéficiaire")
        ColonnesExport.Add(Header & "AGENCE", "Agence Bénéficiaire")
        ColonnesExport.Add(Header & "DOS_BANQUE", "Code Banque + Code Guichet")
        ColonnesExport.Add(Header & "MONTANT_TOTAL", "Montant total")
        ColonnesExport.Add(Header & "NB_ECRITURES", "Nombre d'opérations")

        ColonnesExport.Add(Contenu & "ECR_DESTINATAIRE", "Emetteur")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Libellé")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Référence")
        ColonnesExport.Add(Contenu & "COMPTE_DEBITEUR", "IBAN Emetteur")
        ColonnesExport.Add(Contenu & "NOM_DEBITEUR", "BIC Emetteur")
        ColonnesExport.Add(Contenu & "INFOS_ADD", "Informations additionnelles")


        LignesExport = New Dictionary(Of String, String)()
        LignesExport.Add(31, Header)
        LignesExport.Add(34, Contenu)

    End Sub

    ''' <summary>
    ''' All columns are detail columns. A 31 record still becomes headerRow but fills nothing, so
    ''' each 34 record gives one output row holding only its own values.
    ''' </summary>
    Public Shared Sub Prelevement_Rejete()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Contenu & "ECR_DESTINATAIRE", "Débiteur")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE3", "IBAN Débiteur")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Libellé")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Référence")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "ECR_DATE1", "Échéance")
        ColonnesExport.Add(Contenu & "ECR_MOTIF_REJET", "Motif")
        ColonnesExport.Add(Contenu & "INFOS_ADD", "Informations additionnelles")

        LignesExport = New Dictionary(Of String, String)()

        LignesExport.Add(31, Header)
        LignesExport.Add(34, Contenu)

    End Sub

    ''' <summary>
    ''' Detail records use code 33 here. ECR_LIBELLE2 appears under both prefixes, so the same
    ''' source column lands in HEADER_ECR_LIBELLE2 for a 31 record and in CONTENU_ECR_LIBELLE2 for a
    ''' 33 record. Group 1 is merged into "RIB" with no ordinal, so that column stays last.
    ''' </summary>
    Public Shared Sub CB_Commercant()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "ECR_LIBELLE1", "N° commerçant")
        ColonnesExport.Add(Header & "ECR_LIBELLE2", "Banque")
        ColonnesExport.Add(Header & "DOS_CB", "1|Domiciliation Bancaire (CB)")
        ColonnesExport.Add(Header & "DOS_CG", "1|Domiciliation Bancaire (CG)")
        ColonnesExport.Add(Header & "DOS_COMPTE", "1|Domiciliation Bancaire (Compte)")
        ColonnesExport.Add(Header & "DOS_CLERIB", "1|Domiciliation Bancaire (Clé RIB)")
        ColonnesExport.Add(Header & "NUMERO_RELEVE", "N° Relevé")

        ColonnesExport.Add(Contenu & "ECR_DATE2", "Date de vente")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant brut de la transaction")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Sens Transaction")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE3", "Numéro Carte")
        ColonnesExport.Add(Contenu & "MONTANT_TOTAL", "Montant de la commission")
        ColonnesExport.Add(Contenu & "INFOS_ADD", "Montant en devises")


        LignesExport = New Dictionary(Of String, String)()

        LignesExport.Add(31, Header)
        LignesExport.Add(33, Contenu)

        GroupesExport = New Dictionary(Of String, String)
        GroupesExport.Add(1, "RIB")

    End Sub


    ''' <summary>
    ''' Codes are given as two-digit text. A 09 footer fills no column but still replaces headerRow,
    ''' so detail records between it and the next 01 carry empty header columns. CHEQUE_CREATION has
    ''' no DATE in its name, so it is not reformatted.
    ''' </summary>
    Public Shared Sub Lettre_Cheques()


        ColonnesExport = New Dictionary(Of String, String)()


        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "DOS_CB", "1|Domiciliation Bancaire (CB)")
        ColonnesExport.Add(Header & "DOS_CG", "1|Domiciliation Bancaire (CG)")
        ColonnesExport.Add(Header & "DOS_COMPTE", "1|Domiciliation Bancaire (Compte)")
        ColonnesExport.Add(Header & "DOS_CLERIB", "1|Domiciliation Bancaire (Clé RIB)")


        ColonnesExport.Add(Contenu & "CHEQUE_CREATION", "Date de Création")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Bénéficiaire")
        ColonnesExport.Add(Contenu & "ADRESSE", "Adresse Bénéficiaire")
        ColonnesExport.Add(Contenu & "MATRICULE_PRESTATAIRE", "Matricule prestataire")
        ColonnesExport.Add(Contenu & "CODE_ENTITE", "Code entité")
        ColonnesExport.Add(Contenu & "NUMERO_CHEQUE", "Numero Cheque")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "CODE_STATUT", "Statut")
        ColonnesExport.Add(Contenu & "STATUT", "Type")


        LignesExport = New Dictionary(Of String, String)()


        LignesExport.Add("01", Header)
        LignesExport.Add("04", Contenu)
        LignesExport.Add("09", Footer)

        GroupesExport = New Dictionary(Of String, String)()
        GroupesExport.Add(1, "RIB")


    End Sub

    ''' <summary>
    ''' Works like Lettre_Cheques, with footer code 07. All four bank parts exist under HEADER_, so
    ''' a missing key can be computed and rib is complete when HEADER_DOS_BANQUE is looked up.
    ''' </summary>
    Public Shared Sub CB_Debit()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "ID_RELEVE", "Numéro Relevé")
        ColonnesExport.Add(Header & "DOS_CB", "1|Domiciliation Bancaire (CB)")
        ColonnesExport.Add(Header & "DOS_CG", "1|Domiciliation Bancaire (CG)")
        ColonnesExport.Add(Header & "DOS_COMPTE", "1|Domiciliation Bancaire (Compte)")
        ColonnesExport.Add(Header & "DOS_CLERIB", "1|Domiciliation Bancaire (Clé RIB)")
        ColonnesExport.Add(Header & "DOS_BANQUE", "Banque")

        ColonnesExport.Add(Contenu & "DATE_REGLEMENT", "Date de vente")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant brut de la transaction")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Numéro de Pièce")
        ColonnesExport.Add(Contenu & "EMETEUR", "Numéro Carte")



        LignesExport = New Dictionary(Of String, String)()
        LignesExport.Add("01", Header)
        LignesExport.Add("04", Contenu)
        LignesExport.Add("07", Footer)

        GroupesExport = New Dictionary(Of String, String)()
        GroupesExport.Add(1, "RIB")


    End Sub

    ''' <summary>
    ''' There is a single record code, NF, mapped to detail, and every column is under CONTENU_.
    ''' headerRow therefore stays the initial empty row, and each NF record gives one output row.
    ''' The key computation and bank lookups test HEADER_ names only, but group 1 still merges the
    ''' four bank parts into RIB.
    ''' </summary>
    Public Shared Sub Note_de_Frais()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Contenu & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Contenu & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Commerçant")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE3", "Code Collaborateur-Matricule")
        ColonnesExport.Add(Contenu & "DOS_CB", "1|Domiciliation Bancaire (CB)")
        ColonnesExport.Add(Contenu & "DOS_CG", "1|Domiciliation Bancaire (CG)")
        ColonnesExport.Add(Contenu & "DOS_COMPTE", "1|Domiciliation Bancaire (Compte)")
        ColonnesExport.Add(Contenu & "DOS_CLERIB", "1|Domiciliation Bancaire (Clé RIB)")
        ColonnesExport.Add(Contenu & "NUMERO_RELEVE", "N° Relevé")

        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "ECR_MONNAIE", "Devise")
        ColonnesExport.Add(Contenu & "EMETEUR", "Numéro Carte")
        ColonnesExport.Add(Contenu & "MONTANT_COMM_DEBITS", "Montant de la commission")
        ColonnesExport.Add(Contenu & "DATE_REGLEMENT", "Date de réglement")
        ColonnesExport.Add(Contenu & "CODE_OPERATION", "Type opération")
        ColonnesExport.Add(Contenu & "ICQX", "Code MCC")


        LignesExport = New Dictionary(Of String, String)()

        LignesExport.Add("NF", Contenu)

        GroupesExport = New Dictionary(Of String, String)()
        GroupesExport.Add(1, "RIB")

    End Sub

    ''' <summary>
    ''' Uses the same header columns, detail columns and group as Virement_Recu_CFONB, plus drawee
    ''' columns. CONTENU_DATE_CREATION contains DATE, so it is reformatted when its value falls at
    ''' midnight.
    ''' </summary>
    Public Shared Sub Impaye_LCR()

        ColonnesExport = New Dictionary(Of String, String)()

        ColonnesExport.Add(Header & "ID_RELEVE", "Id. Relevé")
        ColonnesExport.Add(Header & "NOM_FICHIER", "Fichier analysé")
        ColonnesExport.Add(Header & "DATE_RECEPTION", "Reçu le")
        ColonnesExport.Add(Header & "DATE_RELEVE", "Date du relevé")
        ColonnesExport.Add(Header & "EMETEUR", "Emetteur")
        ColonnesExport.Add(Header & "DOS_CB", "1|Code Banque Emetteur")
        ColonnesExport.Add(Header & "DOS_CG", "1|Code Guichet Emetteur")
        ColonnesExport.Add(Header & "DOS_COMPTE", "1|Compte Emetteur")
        ColonnesExport.Add(Header & "DOS_CLERIB", "1|Clé RIB Emetteur")
        ColonnesExport.Add(Header & "MONTANT_TOTAL", "Montant total")
        ColonnesExport.Add(Header & "NB_ECRITURES", "Nombre d'opérations")


        ColonnesExport.Add(Contenu & "ECR_DESTINATAIRE", "Donneur d'ordre")
        ColonnesExport.Add(Contenu & "ECR_DATE1", "Echéance")
        ColonnesExport.Add(Contenu & "ECR_MONTANT", "Montant")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE1", "Domiciliation Bancaire")
        ColonnesExport.Add(Contenu & "ECR_MOTIF_REJET", "Libellé")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE2", "Référence")
        ColonnesExport.Add(Contenu & "ECR_LIBELLE3", "Banque")


        ColonnesExport.Add(Contenu & "TYPE_ID", "Code Banque Tiré")
        ColonnesExport.Add(Contenu & "INFOS_ADD", "Code Guichet Tiré")
        ColonnesExport.Add(Contenu & "STATUT", "Numero Compte Tiré")
        ColonnesExport.Add(Contenu & "ECR_MONT_ORI", "Montant Initial")
        ColonnesExport.Add(Contenu & "MANDAT_REF", "Code Acceptation")
        ColonnesExport.Add(Contenu & "NOM_CREANCIER", "Ref Tiré")
        ColonnesExport.Add(Contenu & "DATE_CREATION", "Date Création Traite")


        LignesExport = New Dictionary(Of String, String)()
        LignesExport.Add(31, Header)
        LignesExport.Add(34, Contenu)

        GroupesExport = New Dictionary(Of String, String)()
        GroupesExport.Add(1, "9|RIB Emetteur")

    End Sub

#End Region

End Class
