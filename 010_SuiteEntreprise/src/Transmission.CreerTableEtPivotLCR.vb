' Rebuilds and reshapes the in-memory table of remittance-file records for printing. One routine
' rebuilds TableDetailFichierDeRemise with a fixed 92-column schema, and another returns that same
' table. A third filters the table to the selected file's path and pivots it into a two-table
' DataSet for an LCR print layout. The schema routine must run before rows are loaded, because
' Reset discards existing rows and the pivot reads columns by name. In the pivot, each "03" row
' becomes a header and each "06" row after it becomes a detail row tied to that header by a
' running counter. Any exception in the pivot returns Nothing instead of a DataSet.
Imports System.IO.Stream
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler
Imports System.Security.Cryptography.X509Certificates


Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports System.Security.Principal
Imports System.Security.Cryptography
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.UserSkins
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports TurboDLL
Imports ComponentFactory
Imports ControlUtil
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports System.Runtime.InteropServices
Imports ADODB

Partial Module Transmission

    ''' <summary>
    ''' Rebuilds the schema of the shared table from nothing. Reset drops every column, row and
    ''' constraint, so any records already loaded are lost; call this before filling the table, not
    ''' between loading and printing. Each loop pass builds one column and appends it, so the loop
    ''' index becomes the column's ordinal: ID_REMISE is column 0 and ID_PIECE_JOINTE is column 91.
    ''' Code that reads columns by position depends on this order.
    ''' </summary>
    Public Sub TransmissionCreerTableFichierDeRemise()                  '***V9.2     
        '------------------------------------------------------------
        Dim l_DC As DataColumn = Nothing
        ' Loop index and column ordinal; its range 0 to 91 gives exactly 92 columns, one per Case
        ' below.
        Dim i_i As Integer = 0

        '----------------------------------
        TableDetailFichierDeRemise.Reset()
        '----------------------------------
        For i_i = 0 To 91
            '--------------------------------------------------------
            l_DC = New DataColumn
            '--------------------------------------------------------
            Select Case i_i
                ' No DefaultValue is set, so a new row has DBNull here until a value is assigned.
                ' The pivot below sorts on this column before it sorts on CODE_ENREGISTREMENT.
                Case 0 ' ID_REMISE
                    ' Setting DataType after DefaultValue in the other cases works because the ""
                    ' default converts to String without trouble. This column has no default to
                    ' convert.
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.Caption = "ID_REMISE"
                    l_DC.ColumnName = "ID_REMISE"
                Case 1 ' NOM_FICHIER
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "NOM_FICHIER"
                    l_DC.ColumnName = "NOM_FICHIER"
                Case 2 ' DOS_CB
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_CB"
                    l_DC.ColumnName = "DOS_CB"
                Case 3 ' DOS_CG
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_CG"
                    l_DC.ColumnName = "DOS_CG"
                Case 4 ' DOS_COMPTE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_COMPTE"
                    l_DC.ColumnName = "DOS_COMPTE"
                Case 5 ' DOS_CLERIB
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_CLERIB"
                    l_DC.ColumnName = "DOS_CLERIB"
                ' Date columns default to DBNull rather than a sentinel date. The pivot turns
                ' DBNull into Date.MinValue when it copies these values into the print tables.
                Case 6 ' DATE_CREATION_FICHIER
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_CREATION_FICHIER"
                    l_DC.ColumnName = "DATE_CREATION_FICHIER"
                Case 7 ' NUM_EMETTEUR
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "NUM_EMETTEUR"
                    l_DC.ColumnName = "NUM_EMETTEUR"
                Case 8 ' RAISON_SOCIALE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "RAISON_SOCIALE"
                    l_DC.ColumnName = "RAISON_SOCIALE"
                Case 9 ' DOS_INTITULE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_INTITULE"
                    l_DC.ColumnName = "DOS_INTITULE"
                Case 10 ' DOS_BANQUE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_BANQUE"
                    l_DC.ColumnName = "DOS_BANQUE"
                Case 11 ' DOS_AGENCE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_AGENCE"
                    l_DC.ColumnName = "DOS_AGENCE"
                ' Integer counters such as this one default to 0, so a row loaded without them
                ' still converts cleanly with CInt.
                Case 12 ' NUM_REMISE
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NUM_REMISE"
                    l_DC.ColumnName = "NUM_REMISE"
                ' The pivot copies this count into the header's NB_EFFETS column. It does not
                ' count the "06" rows itself.
                Case 13 ' NB_OPERATIONS
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NB_OPERATIONS"
                    l_DC.ColumnName = "NB_OPERATIONS"
                Case 14 ' REF_REMISE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "REF_REMISE"
                    l_DC.ColumnName = "REF_REMISE"
                Case 15 ' DATE_REMISE
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_REMISE"
                    l_DC.ColumnName = "DATE_REMISE"
                ' Double amount columns get no DefaultValue, so they stay DBNull unless loaded. In
                ' the pivot, a DBNull here makes CDec throw, and the whole pivot then returns
                ' Nothing.
                Case 16 ' MONTANT_TOTAL_REMISE
                    l_DC.DataType = System.Type.GetType("System.Double")
                    l_DC.Caption = "MONTANT_TOTAL_REMISE"
                    l_DC.ColumnName = "MONTANT_TOTAL_REMISE"
                Case 17 ' TYPE_REMISE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "TYPE_REMISE"
                    l_DC.ColumnName = "TYPE_REMISE"
                Case 18 ' ID_LOT_OPERATION
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "ID_LOT_OPERATION"
                    l_DC.ColumnName = "ID_LOT_OPERATION"
                Case 19 ' NOM_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "NOM_OPERANT"
                    l_DC.ColumnName = "NOM_OPERANT"
                Case 20 ' LIBELLE_OPERATION
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "LIBELLE_OPERATION"
                    l_DC.ColumnName = "LIBELLE_OPERATION"
                Case 21 ' DOM_BANCAIRE_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOM_BANCAIRE_OPERANT"
                    l_DC.ColumnName = "DOM_BANCAIRE_OPERANT"
                Case 22 ' RIB_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "RIB_OPERANT"
                    l_DC.ColumnName = "RIB_OPERANT"
                Case 23 ' REF_OPERATION
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "REF_OPERATION"
                    l_DC.ColumnName = "REF_OPERATION"
                ' Per-operation amount, also without a default. The pivot reads it through
                ' TransformeCDbl rather than through a plain conversion.
                Case 24 ' MONTANT_OPERATION
                    l_DC.DataType = System.Type.GetType("System.Double")
                    l_DC.Caption = "MONTANT_OPERATION"
                    l_DC.ColumnName = "MONTANT_OPERATION"
                Case 25 ' TYPE_FICHIER
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "TYPE_FICHIER"
                    l_DC.ColumnName = "TYPE_FICHIER"
                ' The address, postal code and town of the operating party feed the detail row's
                ' EFF_AD1, EFF_CP and EFF_VILLE columns.
                Case 26 ' ADRESSE_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "ADRESSE_OPERANT"
                    l_DC.ColumnName = "ADRESSE_OPERANT"
                Case 27 ' CODE_POSTAL_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "CODE_POSTAL_OPERANT"
                    l_DC.ColumnName = "CODE_POSTAL_OPERANT"
                Case 28 ' VILLE_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "VILLE_OPERANT"
                    l_DC.ColumnName = "VILLE_OPERANT"
                Case 29 ' SIREN_OPERANT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "SIREN_OPERANT"
                    l_DC.ColumnName = "SIREN_OPERANT"
                ' The same column feeds both the header's DOS_ACC (read from the "03" row) and
                ' each detail row's EFF_ACCEPT (read from the "06" row).
                Case 30 ' ACCEPTATION_OPERATION
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "ACCEPTATION_OPERATION"
                    l_DC.ColumnName = "ACCEPTATION_OPERATION"
                Case 31 ' DATE_CREATION
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_CREATION"
                    l_DC.ColumnName = "DATE_CREATION"
                Case 32 ' REF_TIRE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "REF_TIRE"
                    l_DC.ColumnName = "REF_TIRE"
                Case 33 ' REF_TIREUR
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "REF_TIREUR"
                    l_DC.ColumnName = "REF_TIREUR"
                Case 34 ' RAPPORT_CONFORMITE_REMISE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "RAPPORT_CONFORMITE_REMISE"
                    l_DC.ColumnName = "RAPPORT_CONFORMITE_REMISE"
                ' CODE_ENREGISTREMENT selects how the pivot treats a row: "03" opens a header and
                ' "06" adds a detail line. Because it is a string, sorting compares text, and "03"
                ' sorts before "06".
                Case 35 ' CODE_ENREGISTREMENT
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    ' This second assignment replaces the "" set two lines up, so the effective
                    ' default is "0". Rows left at that default match neither "03" nor "06" and
                    ' are skipped by the pivot.
                    l_DC.DefaultValue = "0"
                    l_DC.Caption = "CODE_ENREGISTREMENT"
                    l_DC.ColumnName = "CODE_ENREGISTREMENT"
                Case 36 ' CODE_OPERATION
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "CODE_OPERATION"
                    l_DC.ColumnName = "CODE_OPERATION"
                ' Int32 with default 0, like the other counters.
                Case 37 ' NUM_LIGNE
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NUM_LIGNE"
                    l_DC.ColumnName = "NUM_LIGNE"
                Case 38 ' DOS_NUMFAX
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_NUMFAX"
                    l_DC.ColumnName = "DOS_NUMFAX"
                ' DATE_VALEUR and DATE_ECHEANCE default to DBNull. The pivot maps them to
                ' REE_DATEVAL on headers and EFF_ECHEANCE on details, using Date.MinValue when
                ' they are empty.
                Case 39 ' DATE_VALEUR
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_VALEUR"
                    l_DC.ColumnName = "DATE_VALEUR"
                Case 40 ' DATE_ECHEANCE
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_ECHEANCE"
                    l_DC.ColumnName = "DATE_ECHEANCE"
                Case 41 ' DOS_SIEGE
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_SIEGE"
                    l_DC.ColumnName = "DOS_SIEGE"
                ' SOC_AD1, SOC_CP, SOC_VILLE and SOC_AD2 are copied as they stand into the header
                ' columns of the same names.
                Case 42 ' SOC_AD1
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "SOC_AD1"
                    l_DC.ColumnName = "SOC_AD1"
                Case 43 ' SOC_CP
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "SOC_CP"
                    l_DC.ColumnName = "SOC_CP"
                Case 44 ' SOC_VILLE
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "SOC_VILLE"
                    l_DC.ColumnName = "SOC_VILLE"
                Case 45 ' SOC_AD2
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "SOC_AD2"
                    l_DC.ColumnName = "SOC_AD2"
                Case 46 ' DOS_IBAN
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_IBAN"
                    l_DC.ColumnName = "DOS_IBAN"
                Case 47 ' IBAN_OPERANT
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "IBAN_OPERANT"
                    l_DC.ColumnName = "IBAN_OPERANT"
                Case 48 ' NOM_BANQUE_OPERANT
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "NOM_BANQUE_OPERANT"
                    l_DC.ColumnName = "NOM_BANQUE_OPERANT"
                Case 49 ' CTC_NOM
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CTC_NOM"
                    l_DC.ColumnName = "CTC_NOM"
                Case 50 ' CTC_TEL
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CTC_TEL"
                    l_DC.ColumnName = "CTC_TEL"
                Case 51 ' CTC_FAX
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CTC_FAX"
                    l_DC.ColumnName = "CTC_FAX"
                Case 52 ' CTC_EMAIL
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CTC_EMAIL"
                    l_DC.ColumnName = "CTC_EMAIL"
                Case 53 ' VIR_MOTIF1
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "VIR_MOTIF1"
                    l_DC.ColumnName = "VIR_MOTIF1"
                Case 54 ' VIR_MOTIF2
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "VIR_MOTIF2"
                    l_DC.ColumnName = "VIR_MOTIF2"
                Case 55 ' VIR_MOTIF3
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "VIR_MOTIF3"
                    l_DC.ColumnName = "VIR_MOTIF3"
                Case 56 ' VIR_MOTIF4
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "VIR_MOTIF4"
                    l_DC.ColumnName = "VIR_MOTIF4"
                Case 57 ' CODE_ECO
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CODE_ECO"
                    l_DC.ColumnName = "CODE_ECO"
                Case 58 ' VIR_DEVISE
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "VIR_DEVISE"
                    l_DC.ColumnName = "VIR_DEVISE"
                ' The only numeric column with a non-zero default: new rows start with 2 here.
                Case 59 ' VIR_NBDECIMALES
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 2
                    l_DC.Caption = "VIR_NBDECIMALES"
                    l_DC.ColumnName = "VIR_NBDECIMALES"
                Case 60 ' CODE_PAYS
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CODE_PAYS"
                    l_DC.ColumnName = "CODE_PAYS"
                Case 61 ' TYPE_IBAN
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "TYPE_IBAN"
                    l_DC.ColumnName = "TYPE_IBAN"
                Case 62 ' CODE_FRAIS_TEXT
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "CODE_FRAIS_TEXT"
                    l_DC.ColumnName = "CODE_FRAIS_TEXT"
                Case 63 ' MODE_REG_TEXT
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "MODE_REG_TEXT"
                    l_DC.ColumnName = "MODE_REG_TEXT"
                Case 64 ' NUM_DEBUT_REMISE
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NUM_DEBUT_REMISE"
                    l_DC.ColumnName = "NUM_DEBUT_REMISE"
                Case 65 ' NUM_FIN_REMISE
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NUM_FIN_REMISE"
                    l_DC.ColumnName = "NUM_FIN_REMISE"
                Case 66 ' DOS_DEVISE
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_DEVISE"
                    l_DC.ColumnName = "DOS_DEVISE"
                Case 67 ' MONTANT_IMPAYE
                    l_DC.DataType = System.Type.GetType("System.Double")
                    l_DC.Caption = "MONTANT_IMPAYE"
                    l_DC.ColumnName = "MONTANT_IMPAYE"
                Case 68 ' MONTANT_A_PAYER
                    l_DC.DataType = System.Type.GetType("System.Double")
                    l_DC.Caption = "MONTANT_A_PAYER"
                    l_DC.ColumnName = "MONTANT_A_PAYER"
                Case 69 ' MOTIF_IMPAYE
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "MOTIF_IMPAYE"
                    l_DC.ColumnName = "MOTIF_IMPAYE"
                Case 70 ' NUM_ORDRE_ETABLISSEMENT
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "NUM_ORDRE_ETABLISSEMENT"
                    l_DC.ColumnName = "NUM_ORDRE_ETABLISSEMENT"
                Case 71 ' TYPE_IBAN_SUPL
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "TYPE_IBAN_SUPL"
                    l_DC.ColumnName = "TYPE_IBAN_SUPL"
                Case 72 ' DOS_IBAN_SUPL
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_IBAN_SUPL"
                    l_DC.ColumnName = "DOS_IBAN_SUPL"
                Case 73 ' DOS_DEVISE_SUPL
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.DefaultValue = ""
                    l_DC.Caption = "DOS_DEVISE_SUPL"
                    l_DC.ColumnName = "DOS_DEVISE_SUPL"
                Case 74 ' NUM_SEQUENCE
                    l_DC.DataType = System.Type.GetType("System.Int32")
                    l_DC.DefaultValue = 0
                    l_DC.Caption = "NUM_SEQUENCE"
                    l_DC.ColumnName = "NUM_SEQUENCE"
                ' Read by the pivot into the header's DATE_CONVENTION, with Date.MinValue standing
                ' in for DBNull.
                Case 75 ' DATE_CONVENTION
                    l_DC.DataType = System.Type.GetType("System.DateTime")
                    l_DC.DefaultValue = System.DBNull.Value
                    l_DC.Caption = "DATE_CONVENTION"
                    l_DC.ColumnName = "DATE_CONVENTION"
                Case 76 ' NOM_OPERANT_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "NOM_OPERANT_BIS"
                    l_DC.ColumnName = "NOM_OPERANT_BIS"
                Case 77 ' ADRESSE1_OPERANT_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "ADRESSE1_OPERANT_BIS"
                    l_DC.ColumnName = "ADRESSE1_OPERANT_BIS"
                Case 78 ' ADRESSE2_OPERANT_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "ADRESSE2_OPERANT_BIS"
                    l_DC.ColumnName = "ADRESSE2_OPERANT_BIS"
                Case 79 ' IDENTIFIANT_OPERANT_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "IDENTIFIANT_OPERANT_BIS"
                    l_DC.ColumnName = "IDENTIFIANT_OPERANT_BIS"
                Case 80 ' CODE_PAYS_OPERANT_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "CODE_PAYS_OPERANT_BIS"
                    l_DC.ColumnName = "CODE_PAYS_OPERANT_BIS"
                Case 81 ' RAISON_SOCIALE_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "RAISON_SOCIALE_BIS"
                    l_DC.ColumnName = "RAISON_SOCIALE_BIS"
                Case 82 ' SOC_AD1_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "SOC_AD1_BIS"
                    l_DC.ColumnName = "SOC_AD1_BIS"
                Case 83 ' SOC_AD2_BIS
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "SOC_AD2_BIS"
                    l_DC.ColumnName = "SOC_AD2_BIS"
                ' The pivot filters the whole table on an exact, case-sensitive match of this
                ' column against the selected file path. A row whose path is left at "" never
                ' appears in any print.
                Case 84 ' CHEMIN_COMPLET_FICHIER
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "CHEMIN_COMPLET_FICHIER"
                    l_DC.ColumnName = "CHEMIN_COMPLET_FICHIER"
                Case 85 ' CATEGORY_PURPOSE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "CATEGORY_PURPOSE"
                    l_DC.ColumnName = "CATEGORY_PURPOSE"
                Case 86 ' NOM_DEBITEUR
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "NOM_DEBITEUR"
                    l_DC.ColumnName = "NOM_DEBITEUR"
                Case 87 ' DOM_BANCAIRE_DEBITEUR
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOM_BANCAIRE_DEBITEUR"
                    l_DC.ColumnName = "DOM_BANCAIRE_DEBITEUR"
                Case 88 ' IBAN_DEBITEUR
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "IBAN_DEBITEUR"
                    l_DC.ColumnName = "IBAN_DEBITEUR"
                ' The string columns from 76 to 91 all default to "" and are not read by the LCR
                ' pivot in this module.
                Case 89 ' DOS_QXBAN
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "DOS_QXBAN"
                    l_DC.ColumnName = "DOS_QXBAN"
                Case 90 ' HIGH_PRIORITY
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "HIGH_PRIORITY"
                    l_DC.ColumnName = "HIGH_PRIORITY"
                Case 91 ' ID_PIECE_JOINTE
                    l_DC.DefaultValue = ""
                    l_DC.DataType = System.Type.GetType("System.String")
                    l_DC.Caption = "ID_PIECE_JOINTE"
                    l_DC.ColumnName = "ID_PIECE_JOINTE"
            End Select

            ' Each column is appended in loop order. Inserting a new Case anywhere but at the end
            ' shifts the ordinals of every later column.
            TableDetailFichierDeRemise.Columns.Add(l_DC)
        Next
    End Sub

    ''' <summary>
    ''' Returns the module's table object itself, not a copy, so changes the caller makes to its
    ''' rows show up in later pivots.
    ''' </summary>
    Public Function TransmissionRecupererTableFichierDeRemise() As DataTable                '***V9.2
        Return TableDetailFichierDeRemise
    End Function


    ''' <summary>
    ''' Returns a DataSet named "Impression" holding an "EnTete" table (24 columns) and a "Detail"
    ''' table (19 columns). These are filled from the rows of TableDetailFichierDeRemise whose
    ''' CHEMIN_COMPLET_FICHIER equals the currently selected file. ID_REMISE in both tables is a
    ''' fresh 1-based sequence, not the source ID_REMISE, and it links each detail row to its
    ''' header. The function returns Nothing if anything throws, so callers must test for Nothing
    ''' before binding a report.
    ''' </summary>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_LCR() As DataSet
        'Cette fonction retourne un dataset avec 2 datatables édition LCR
        Dim dcEnTete As DataColumn
        Dim dcDetail As DataColumn
        Dim drEnTete As DataRow
        Dim drDetail As DataRow
        Dim drDetailsRemise As DataRow()
        Dim drDetailRemise As DataRow

        Dim CheminCompletFichier As String

        Dim ident As Integer
        Dim dtEnTete As DataTable
        Dim dtDetail As DataTable
        Dim dsImpression As DataSet

        Try
            ' The returned path is used only as the filter value in the Select call further down.
            CheminCompletFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)

            ident = 0
            ' Both tables are created here, and the DataSet then takes ownership of them. No
            ' DataRelation is added, so the link between header and detail rests only on matching
            ' ID_REMISE values.
            dtEnTete = New DataTable("EnTete")
            dtDetail = New DataTable("Detail")

            dsImpression = New DataSet("Impression")
            dsImpression.Tables.Add(dtEnTete)
            dsImpression.Tables.Add(dtDetail)

            ' Header schema: 24 columns with ordinals 0 to 23. String columns default to "" and
            ' date columns to DBNull. ID_REMISE, NB_EFFETS and EFF_MONTANT have no default.
            For ident = 0 To 23
                dcEnTete = New DataColumn
                Select Case ident
                    Case 0  'ID_REMISE
                        dcEnTete.DataType = System.Type.GetType("System.Int32")
                        dcEnTete.ColumnName = "ID_REMISE"
                    Case 1 'NB_EFFETS
                        dcEnTete.DataType = System.Type.GetType("System.Int32")
                        dcEnTete.ColumnName = "NB_EFFETS"
                    Case 2 'SOC_NOM
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "SOC_NOM"
                    Case 3 'DOS_BANQUE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_BANQUE"
                    Case 4 'DOS_AGENCE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_AGENCE"
                    Case 5  'DOS_NUMFAX
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_NUMFAX"
                    Case 6  'DOS_EMETTEUR
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_EMETTEUR"
                    Case 7  'CONTACT
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "CONTACT"
                    Case 8  'CTC_TEL
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "CTC_TEL"
                    Case 9  'CTC_FAX
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "CTC_FAX"
                    Case 10  'RIB
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "RIB"
                    Case 11  'DOS_SIEGE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_SIEGE"
                    ' DOS_ACC_DATE is typed String, so the Date.MinValue assigned to it later is
                    ' stored as the text form of that date, not as a DateTime.
                    Case 12  'DOS_ACC_DATE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_ACC_DATE"
                    Case 13  'REE_REFERENCE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "REE_REFERENCE"
                    Case 14  'TYR_CODE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "TYR_CODE"
                    Case 15 'DOS_ACC
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "DOS_ACC"
                    Case 16 'REE_DATE
                        dcEnTete.DataType = System.Type.GetType("System.DateTime")
                        dcEnTete.DefaultValue = DBNull.Value
                        dcEnTete.ColumnName = "REE_DATE"
                    Case 17 'REE_DATEVAL
                        dcEnTete.DataType = System.Type.GetType("System.DateTime")
                        dcEnTete.DefaultValue = DBNull.Value
                        dcEnTete.ColumnName = "REE_DATEVAL"
                    Case 18 'EFF_MONTANT
                        dcEnTete.DataType = System.Type.GetType("System.Double")
                        ' The inner Select tests the same value as the outer Case, so the name is
                        ' always assigned. This Double column has no default.
                        Select Case ident
                            Case 18 'EFF_MONTANT
                                dcEnTete.ColumnName = "EFF_MONTANT"
                        End Select
                    Case 19 'SOC_AD1
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "SOC_AD1"
                    Case 20 'SOC_AD2
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "SOC_AD2"
                    Case 21 'SOC_CP
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "SOC_CP"
                    Case 22 'SOC_VILLE
                        dcEnTete.DefaultValue = ""
                        dcEnTete.DataType = System.Type.GetType("System.String")
                        dcEnTete.ColumnName = "SOC_VILLE"
                    Case 23 'DATE_CONVENTION
                        dcEnTete.DataType = System.Type.GetType("System.DateTime")
                        dcEnTete.DefaultValue = DBNull.Value
                        dcEnTete.ColumnName = "DATE_CONVENTION"
                End Select
                dtEnTete.Columns.Add(dcEnTete)
            Next

            ident = 0
            ' Detail schema: 19 columns with ordinals 0 to 18. The names match those used in the
            ' row-filling code below, so renaming a column here requires the same change there.
            For ident = 0 To 18
                dcDetail = New DataColumn
                Select Case ident
                    Case 0  'ID_REMISE
                        dcDetail.DataType = System.Type.GetType("System.Int32")
                        ' As in the header schema, the inner Select always matches, so ID_REMISE
                        ' is named and left without a default.
                        Select Case ident
                            Case 0  'ID_REMISE
                                dcDetail.ColumnName = "ID_REMISE"
                        End Select
                    Case 1 'EFF_RS
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_RS"
                    Case 2 'EFF_AD1
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_AD1"
                    Case 3 'EFF_AD2
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_AD2"
                    Case 4 'EFF_CP
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_CP"
                    Case 5 'EFF_VILLE
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_VILLE"
                    Case 6 'EFF_AGENCE
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_AGENCE"
                    Case 7 'EFF_CB
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_CB"
                    Case 8  'EFF_CG
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_CG"
                    Case 9 'EFF_COMPTE
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_COMPTE"
                    Case 10 'EFF_CLERIB
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_CLERIB"
                    Case 11 'EFF_REFTIRE
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_REFTIRE"
                    Case 12 'EFF_REFTIREUR
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_REFTIREUR"
                    Case 13 'EFF_ACCEPT
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_ACCEPT"
                    Case 14 'EFF_SIREN
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "EFF_SIREN"
                    Case 15 'EFF_ECHEANCE
                        dcDetail.DataType = System.Type.GetType("System.DateTime")
                        dcDetail.DefaultValue = DBNull.Value
                        dcDetail.ColumnName = "EFF_ECHEANCE"
                    Case 16 'EFF_CREATION
                        dcDetail.DataType = System.Type.GetType("System.DateTime")
                        dcDetail.DefaultValue = DBNull.Value
                        dcDetail.ColumnName = "EFF_CREATION"
                    Case 17 'EFF_MONTANT
                        dcDetail.DataType = System.Type.GetType("System.Double")
                        ' The inner Select always matches here as well. EFF_MONTANT is a Double
                        ' without a default.
                        Select Case ident
                            Case 17 'EFF_MONTANT
                                dcDetail.ColumnName = "EFF_MONTANT"
                        End Select
                    Case 18 'CLI_CODE
                        dcDetail.DefaultValue = ""
                        dcDetail.DataType = System.Type.GetType("System.String")
                        dcDetail.ColumnName = "CLI_CODE"
                End Select
                dtDetail.Columns.Add(dcDetail)
            Next


            ' Any single quote in the path is doubled to escape it inside the DataTable filter
            ' literal; without this, a name such as O'Brien would break the expression and throw.
            ' The sort puts each remise's rows together and puts its "03" row before its "06"
            ' rows. The pivot depends on this order to attach each detail row to the right header.
            drDetailsRemise = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(CheminCompletFichier, "'", "''") & "'", "ID_REMISE ASC, CODE_ENREGISTREMENT ASC")

            ' Running header counter. It starts at 0, so a "06" row met before any "03" row gets
            ' ID_REMISE 0 and has no matching header row.
            ident = 0

            drEnTete = Nothing
            drDetail = Nothing

            ' Single pass over the sorted rows. A header row is added as soon as its "03" record
            ' is met, and each following "06" record reuses the counter value in force at that
            ' moment.
            For Each drDetailRemise In drDetailsRemise
                ' CStr throws on DBNull. A row whose code was explicitly set to DBNull therefore
                ' aborts the pivot, and the function returns Nothing. Codes other than "03" and
                ' "06" fall through with no effect.
                Select Case CStr(drDetailRemise.Item("CODE_ENREGISTREMENT"))
                    Case "03"
                        drEnTete = dtEnTete.NewRow

                        ' Incremented before use, so headers are numbered 1, 2, 3 and so on. For
                        ' example, sorted rows (remise 7 "03", 7 "06", 7 "06", remise 9 "03", 9
                        ' "06") give headers 1 and 2 and details 1, 1 and 2.
                        ident += 1
                        drEnTete.Item("ID_REMISE") = ident
                        ' NB_EFFETS comes from the stored count, not from the number of "06" rows
                        ' found, so the two can differ.
                        drEnTete.Item("NB_EFFETS") = CInt(drDetailRemise.Item("NB_OPERATIONS"))
                        drEnTete.Item("SOC_NOM") = CStr(drDetailRemise.Item("RAISON_SOCIALE"))
                        drEnTete.Item("DOS_BANQUE") = CStr(drDetailRemise.Item("DOS_BANQUE"))
                        drEnTete.Item("DOS_AGENCE") = CStr(drDetailRemise.Item("DOS_AGENCE"))
                        drEnTete.Item("DOS_NUMFAX") = CStr(drDetailRemise.Item("DOS_NUMFAX"))
                        drEnTete.Item("DOS_EMETTEUR") = CStr(drDetailRemise.Item("NUM_EMETTEUR"))
                        ' The contact fields are set to DBNull, even though the source table
                        ' carries CTC_NOM, CTC_TEL and CTC_FAX.
                        drEnTete.Item("CONTACT") = DBNull.Value
                        drEnTete.Item("CTC_TEL") = DBNull.Value
                        drEnTete.Item("CTC_FAX") = DBNull.Value
                        ' Builds the display RIB by joining the four account parts with single
                        ' spaces. For example, "30001", "00064", "12345678901" and "23" give
                        ' "30001 00064 12345678901 23". This is the 26-character layout that the
                        ' detail rows below split back apart.
                        drEnTete.Item("RIB") = CStr(drDetailRemise.Item("DOS_CB")) & " " & CStr(drDetailRemise.Item("DOS_CG")) & " " & CStr(drDetailRemise.Item("DOS_COMPTE")) & " " & CStr(drDetailRemise.Item("DOS_CLERIB"))
                        drEnTete.Item("DOS_SIEGE") = CStr(drDetailRemise.Item("DOS_SIEGE"))
                        ' Date.MinValue goes into a String column, so the cell holds that date's
                        ' text form rather than DBNull.
                        drEnTete.Item("DOS_ACC_DATE") = Date.MinValue
                        drEnTete.Item("REE_REFERENCE") = CStr(drDetailRemise.Item("REF_REMISE"))
                        drEnTete.Item("TYR_CODE") = CStr(drDetailRemise.Item("TYPE_REMISE"))
                        ' Empty dates become Date.MinValue rather than DBNull, so the report must
                        ' treat that value as "no date" if it should print blank.
                        If IsDBNull(drDetailRemise.Item("DATE_REMISE")) = True Then
                            drEnTete.Item("REE_DATE") = Date.MinValue
                        Else
                            drEnTete.Item("REE_DATE") = CDate(drDetailRemise.Item("DATE_REMISE"))
                        End If

                        If IsDBNull(drDetailRemise.Item("DATE_VALEUR")) = False Then
                            drEnTete.Item("REE_DATEVAL") = CDate(drDetailRemise.Item("DATE_VALEUR"))
                        Else
                            drEnTete.Item("REE_DATEVAL") = Date.MinValue
                        End If

                        ' CDec throws on DBNull. Because MONTANT_TOTAL_REMISE has no default, a
                        ' header row without an amount makes the function return Nothing. The
                        ' Decimal is converted again when it is stored in the Double column.
                        drEnTete.Item("EFF_MONTANT") = CDec(drDetailRemise.Item("MONTANT_TOTAL_REMISE"))
                        drEnTete.Item("DOS_ACC") = CStr(drDetailRemise.Item("ACCEPTATION_OPERATION"))

                        drEnTete.Item("SOC_AD1") = CStr(drDetailRemise.Item("SOC_AD1"))
                        drEnTete.Item("SOC_AD2") = CStr(drDetailRemise.Item("SOC_AD2"))
                        drEnTete.Item("SOC_CP") = CStr(drDetailRemise.Item("SOC_CP"))
                        drEnTete.Item("SOC_VILLE") = CStr(drDetailRemise.Item("SOC_VILLE"))


                        ' This uses the row's default indexer, which is the same as .Item, with
                        ' the same fallback to Date.MinValue for an empty value.
                        If IsDBNull(drDetailRemise("DATE_CONVENTION")) = False Then
                            drEnTete("DATE_CONVENTION") = CDate(drDetailRemise("DATE_CONVENTION"))
                        Else
                            drEnTete("DATE_CONVENTION") = Date.MinValue
                        End If



                        ' The header row is added only after every field is set. If an assignment
                        ' throws first, the row is never added, and the whole DataSet is discarded
                        ' anyway.
                        dtEnTete.Rows.Add(drEnTete)

                    ' Detail rows never look back at the header row itself; they pick up only the
                    ' current counter value.
                    Case "06"
                        drDetail = dtDetail.NewRow

                        ' Links the detail line to the most recently added header by the shared
                        ' sequence number, not by the source ID_REMISE.
                        drDetail.Item("ID_REMISE") = ident
                        drDetail.Item("EFF_RS") = CStr(drDetailRemise.Item("NOM_OPERANT"))
                        ' CLI_CODE always receives "-", and EFF_AD2 below is always DBNull.
                        ' Neither is read from the source row.
                        drDetail.Item("CLI_CODE") = "-"
                        drDetail.Item("EFF_AD1") = CStr(drDetailRemise.Item("ADRESSE_OPERANT"))
                        drDetail.Item("EFF_AD2") = DBNull.Value
                        drDetail.Item("EFF_CP") = CStr(drDetailRemise.Item("CODE_POSTAL_OPERANT"))
                        drDetail.Item("EFF_VILLE") = CStr(drDetailRemise.Item("VILLE_OPERANT"))
                        drDetail.Item("EFF_AGENCE") = CStr(drDetailRemise.Item("DOM_BANCAIRE_OPERANT"))
                        ' The party's RIB is split by fixed positions, assuming the spaced
                        ' 26-character layout: 5 characters, a separator, 5 characters (from
                        ' position 7), a separator, 11 characters (from position 13), a separator,
                        ' and the last 2. For example, "30002 01234 00012345678 45" gives "30002",
                        ' "01234", "00012345678" and "45". A RIB without separators would shift
                        ' the middle parts.
                        drDetail.Item("EFF_CB") = Left(CStr(drDetailRemise.Item("RIB_OPERANT")), 5)
                        drDetail.Item("EFF_CG") = Mid(CStr(drDetailRemise.Item("RIB_OPERANT")), 7, 5)
                        drDetail.Item("EFF_COMPTE") = Mid(CStr(drDetailRemise.Item("RIB_OPERANT")), 13, 11)
                        ' Right takes the last two characters whatever the length, so the key
                        ' stays correct even if the middle parts are misaligned.
                        drDetail.Item("EFF_CLERIB") = Right(CStr(drDetailRemise.Item("RIB_OPERANT")), 2)
                        drDetail.Item("EFF_REFTIRE") = CStr(drDetailRemise.Item("REF_TIRE"))
                        drDetail.Item("EFF_REFTIREUR") = CStr(drDetailRemise.Item("REF_TIREUR"))

                        ' Empty due and creation dates both become Date.MinValue, as they do for
                        ' the header dates.
                        If IsDBNull(drDetailRemise.Item("DATE_ECHEANCE")) = True Then
                            drDetail.Item("EFF_ECHEANCE") = Date.MinValue
                        Else
                            drDetail.Item("EFF_ECHEANCE") = CDate(drDetailRemise.Item("DATE_ECHEANCE"))
                        End If

                        If IsDBNull(drDetailRemise.Item("DATE_CREATION")) = False Then
                            drDetail.Item("EFF_CREATION") = CDate(drDetailRemise.Item("DATE_CREATION"))
                        Else
                            drDetail.Item("EFF_CREATION") = Date.MinValue
                        End If

                        ' The amount goes through TransformeCDbl with 0 as its second argument,
                        ' rather than through the CDec used for the header total.
                        drDetail.Item("EFF_MONTANT") = TurboDLL.General.TransformeCDbl(drDetailRemise.Item("MONTANT_OPERATION"), 0)
                        drDetail.Item("EFF_ACCEPT") = CStr(drDetailRemise.Item("ACCEPTATION_OPERATION"))
                        drDetail.Item("EFF_SIREN") = CStr(drDetailRemise.Item("SIREN_OPERANT"))

                        ' The detail row is added straight away. A malformed later record still
                        ' makes the whole function return Nothing, so the caller never receives a
                        ' partly filled set.
                        dtDetail.Rows.Add(drDetail)

                End Select
            Next

            ' The return is set by assigning to the function name. Only this successful path
            ' reaches it.
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_LCR = dsImpression

        Catch ex As Exception
            ' Every exception is absorbed here and only Nothing reaches the caller; the cause is
            ' not reported or logged.
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_LCR = Nothing
            Exit Function
        End Try

    End Function


End Module
