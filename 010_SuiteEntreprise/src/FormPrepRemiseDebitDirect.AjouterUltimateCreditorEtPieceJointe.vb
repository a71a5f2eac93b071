' Saves the ultimate creditor typed on the direct-debit preparation form into ULTIMATE_CREDITOR
' for the selected company, and manages an optional attachment (pick a file, show its type and
' size, open it). The update and insert methods share one guard: gintUltimate is 1, the group box
' is visible, and a real creditor name is chosen rather than the placeholder. When the guard fails
' they return True without touching the database. Each query targets the B2B or the standard SEPA
' database according to blnIsB2b. IsOneNewDestAtleast checks debit rows for a first-presentation
' mandate whose debtor has no other debit already tied to a remittance.
#Region " Imports "

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Texte
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ControlUtil
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.IO.Compression
Imports System.Xml.Serialization
Imports TurboDLL
Imports EbicsSecurityClientNet

#End Region

Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Déclaration des variables "

#End Region

#Region " Méthodes "

    ''' <summary>
    ''' Updates address lines, country and identifier of the row whose ULTCDT_RS equals the combo
    ''' text for the current company. It returns False only when the UPDATE affects zero rows, which
    ''' means no row with that name exists for the company.
    ''' </summary>
    Private Function ModifierUltimateCreditor() As Boolean
        Dim strRequete As String
        Dim intNbLigneAffe As Integer

        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True AndAlso Not IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then

            strRequete = " UPDATE ULTIMATE_CREDITOR"
            strRequete += " SET "
            strRequete += " ULTCDT_AD1 = '" + TransformeCStr(txtUltimateCreditorAdresse1.strDoubleApostrophe, False, True) + "'"
            strRequete += ",  ULTCDT_AD2 = '" + TransformeCStr(txtUltimateCreditorAdresse2.strDoubleApostrophe, False, True) + "'"
            strRequete += ",  ULTCDT_CODEPAYS = '" + Replace(Convert.ToString(cboUltimateCreditorCodePays.SelectedValue), "'", "''") + "'"
            strRequete += ",  ULTCDT_IDENT = '" + TransformeCStr(txtUltimateCreditorIdentification.strDoubleApostrophe, False, True) + "'"
            ' Apostrophes are doubled so the name stays a valid SQL literal: a name such as
            ' L'Atelier is sent as 'L''Atelier'.
            strRequete += " WHERE ULTCDT_RS = '" + Replace(cbosCodeUltimateCreditorDEST.Text, "'", "''") + "'"
            strRequete += " AND SOC_CODE = " & gintSocieteSelectionne
            strRequete += ";"

            intNbLigneAffe = ExecuterRequete(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)

            If intNbLigneAffe = 0 Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Inserts a new creditor row from the form fields, then reads it back by name and company to
    ''' fill strUltimateRs. It returns False if the insert affects no row, the read-back yields
    ''' Nothing, or the read-back finds no row.
    ''' </summary>
    Private Function AjouterUltimateCreditor() As Boolean
        Dim strRequete As String
        Dim intNbLigneAffe As Integer

        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True AndAlso Not IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then

            strRequete = " INSERT INTO ULTIMATE_CREDITOR ( "
            strRequete += " ULTCDT_RS"
            strRequete += ",  ULTCDT_AD1"
            strRequete += ",  ULTCDT_AD2"
            strRequete += ",  ULTCDT_CODEPAYS"
            strRequete += ",  ULTCDT_IDENT"
            strRequete += ",  SOC_CODE"
            strRequete += " ) VALUES ( "
            strRequete += "'" + Replace(cbosCodeUltimateCreditorDEST.Text, "'", "''") + "'"
            strRequete += ", '" + TransformeCStr(txtUltimateCreditorAdresse1.strDoubleApostrophe, False, True) + "'"
            strRequete += ", '" + TransformeCStr(txtUltimateCreditorAdresse2.strDoubleApostrophe, False, True) + "'"
            strRequete += ", '" + Replace(Convert.ToString(cboUltimateCreditorCodePays.SelectedValue), "'", "''") + "'"
            strRequete += ", '" + TransformeCStr(txtUltimateCreditorIdentification.strDoubleApostrophe, False, True) + "'"
            strRequete += ", " & gintSocieteSelectionne
            strRequete += ");"

            intNbLigneAffe = ExecuterRequete(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)

            If intNbLigneAffe = 0 Then
                Return False
            End If

            ' The read-back uses the same name and company filter as the insert, so it finds the
            ' row just written, or an older row with the same name.
            strRequete = " SELECT *"
            strRequete += " FROM ULTIMATE_CREDITOR "
            strRequete += " WHERE ULTCDT_RS = '" + Replace(cbosCodeUltimateCreditorDEST.Text, "'", "''") + "'"
            strRequete += " AND SOC_CODE = " & gintSocieteSelectionne
            strRequete += " ; "

            ' objTableTemp is a form-level field. Clearing it first means that if
            ' RecupererDonneesBase throws, the field is left as Nothing rather than holding an
            ' older table.
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then
                Return False
            End If

            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If

            ' Only the first returned row is used. If several rows share the name and company,
            ' whichever comes first supplies strUltimateRs.
            strUltimateRs = CStr(objTableTemp.Rows(0)("ULTCDT_RS"))
        End If

        Return True

    End Function

#End Region

#Region "Méthode : cboUltimateCreditorCodePays_Leave "
    ''' <summary>
    ''' Labels are reset to plain text each time, then suffixed with " *" only when a creditor is
    ''' chosen and address 1, address 2 or country holds a value. The identifier field alone does
    ''' not trigger the asterisks.
    ''' </summary>
    Private Sub cboUltimateCreditorCodePays_Leave(sender As Object, e As EventArgs) Handles cboUltimateCreditorCodePays.Leave
        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then

            lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
            lblUltimateCreditorPays.Text = "Pays"
            lblUltimateCreditorIdentification.Text = "Identifiant"

            If Not IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                If Not IsEmpty(txtUltimateCreditorAdresse1.Text, True) OrElse Not IsEmpty(txtUltimateCreditorAdresse2.Text, True) OrElse Not IsEmpty(cboUltimateCreditorCodePays.SelectedValue, True) Then
                    lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateCreditorPays.Text = "Pays *"
                    lblUltimateCreditorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub
#End Region

#Region "Méthode : CheckEditAddPieceJointe_CheckedChanged "
    ''' <summary>
    ''' The attachment panel is editable only while the checkbox is ticked.
    ''' </summary>
    Private Sub CheckEditAddPieceJointe_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub
#End Region

#Region "Méthode : SimpleButtonBrowsePieceJointe_Click "
    ''' <summary>
    ''' The chosen path is copied into the text box even when the file does not exist. In that case
    ''' the type and size labels keep their previous values. A read error shows message 89600 and
    ''' clears the path.
    ''' </summary>
    Private Sub SimpleButtonBrowsePieceJointe_Click(sender As Object, e As EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        Using objForm As New FormTurboBrowser(ListeModule.ModuleTSS.ValeurModule())
            objForm.ShowDialog()
            TextEditPathPieceJointe.Text = objForm.SelectedFile

            If File.Exists(objForm.SelectedFile) Then
                Dim allBytes As Byte() = New Byte() {}
                Try
                    Using fsSource As New FileStream(objForm.SelectedFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                        allBytes = ReadAllBytesFromStream2(fsSource)
                        fsSource.Close()
                    End Using
                Catch exStreamIn As Exception
                    AlerteAfficherMessage(89600, objForm.SelectedFile, "", "")
                    TextEditPathPieceJointe.Text = ""
                    Exit Sub
                End Try

                ' The extension without its dot, e.g. "PDF" for report.PDF.
                lblType_Value.Text = Path.GetExtension(objForm.SelectedFile).Replace(".", "")
                ' Sizes use decimal units. 999 bytes shows "999 bytes", 1,536 bytes shows 1.54 Ko,
                ' and 2,500,000 bytes shows 2.5 Mo.
                If allBytes.Length < 1000 Then
                    lblTaille_Value.Text = allBytes.Length & " bytes"
                ElseIf allBytes.Length >= 1000 AndAlso allBytes.Length < 1000000 Then
                    lblTaille_Value.Text = Math.Round((allBytes.Length / 1000), 2) & " Ko"
                Else
                    lblTaille_Value.Text = Math.Round((allBytes.Length / 1000000), 2) & " Mo"
                End If
            End If
        End Using
    End Sub
#End Region

#Region "Méthode : SimpleButtonCheck_Click "
    ''' <summary>
    ''' Opens the path with the application the system associates with it. Any failure, including an
    ''' empty path, shows message 89693 instead of raising.
    ''' </summary>
    Private Sub SimpleButtonCheck_Click(sender As Object, e As EventArgs) Handles SimpleButtonCheck.Click
        Try
            Process.Start(TextEditPathPieceJointe.Text)
        Catch exStart As Exception
            AlerteAfficherMessage(89693, "", "", "")
        End Try
    End Sub
#End Region

#Region "Méthode : IsOneNewDestAtleast "
    ''' <summary>
    ''' Returns True as soon as one FRST row is found whose lookup yields Nothing, meaning no other
    ''' debit with the same DOD_CODE is already attached to a remittance (REDD_NUM set). Rows in
    ''' other mandate states are skipped. The result is False when the table is empty or every FRST
    ''' row has such a sibling.
    ''' </summary>
    Private Function IsOneNewDestAtleast(ByRef objTableSDD As DataTable) As Boolean
        Dim obj As DataRow
        For Each obj In objTableSDD.Rows
            If TransformeCStr(obj.Item("DD_ETAT_MANDAT"), False, True) = "FRST" Then
                ' DD_NUM fills both {0} placeholders. The subquery takes the DOD_CODE of the
                ' current debit, and the outer query excludes that debit itself.
                Dim query As String = "SELECT DD_NUM FROM DEBIT_DIRECT WHERE REDD_NUM IS NOT NULL AND DD_NUM <> {0} AND DOD_CODE = (SELECT TOP 1 DOD_CODE FROM DEBIT_DIRECT WHERE DD_NUM = {0})"
                query = String.Format(query, obj.Item("DD_NUM"))

                If RecupererDonneesDataRow(query, ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing) Is Nothing Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
#End Region

End Class
