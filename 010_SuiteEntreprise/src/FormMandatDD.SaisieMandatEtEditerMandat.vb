' Builds and previews a printable direct-debit mandate for the current recipient, and detects
' whether the user changed a mandate entry. A dropdown button attaches a four-item popup menu when
' it gets focus and opens it on click. Each menu item calls editerMandat with a different edition
' type. editerMandat takes the address from the grid's focused row or from a DESTINATAIRE query,
' then picks a B2B or standard report from blnIsB2b and shows it in a modal print preview.
' clsSaisieMandat is one shared instance whose XML checksum is stored before and after editing, so
' the two can be compared.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports TurboDLL
Imports System.Data.SqlClient


Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Scores how far strStr1 is from strStr2, where lower is closer. It returns 0 when all of
    ''' strStr1 appears in strStr2. Otherwise it returns the number of space-separated words in
    ''' strStr1 minus those longer than 2 characters that occur in strStr2. Example: "rue des lilas"
    ''' against "12 rue lilas" matches "rue" and "lilas", so the result is 3 - 2 = 1. blnPointCommun
    ''' is only ever set to True, so the caller must reset it.
    ''' </summary>
    Private Function Ressemblance(ByVal strStr1 As String, ByVal strStr2 As String, ByRef blnPointCommun As Boolean) As Integer
        'La chaine ayant l'index les plus bas est la recherche final et le plus haut set de recherche
        strStr1 = strStr1.ToLower
        strStr2 = strStr2.ToLower

        ' Containment short-circuits the word count and also marks a common point. An empty
        ' strStr1 is always contained, so it returns 0.
        If strStr2.Contains(strStr1) Then
            blnPointCommun = True
            Return 0
        End If

        Dim iResult As Integer = 0

        ' Splitting on single spaces gives empty entries for doubled spaces. Those entries still
        ' count in the total at the end.
        Dim lRecherche As List(Of String) = New List(Of String)(strStr1.Split(" "))
        For Each strSearch As String In lRecherche

            ' Words of 2 characters or fewer never reduce the score, but they still count in the
            ' word total.
            If strSearch.Length > 2 Then
                If strStr2.Contains(strSearch) Then iResult += 1
            End If
        Next
        If iResult <> 0 Then
            If blnPointCommun = False Then blnPointCommun = True
        End If
        ' Converts the number of matches into the number of words not found, so a full word match
        ' gives 0.
        iResult = (lRecherche.Count - iResult)

        Return iResult
    End Function

    ''' <summary>
    ''' Pairs a display name with a value. ToString returns only Name, so any control that shows
    ''' items through ToString displays the name.
    ''' </summary>
    Public Structure LectureEtRaccourci
        Public Name As String
        Public Valeur As String

        Public Sub New(ByVal strName As String, ByVal strValeur As String)
            Me.Name = strName
            Me.Valeur = strValeur
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Structure

    ''' <summary>
    ''' Pairs a file name with an integer mark. ToString gives, for example, "scan.pdf - 3".
    ''' </summary>
    Public Structure FileMark
        Public FileName As String
        Public Mark As Integer
        Public Sub New(ByVal strFileName As String, ByVal intMark As Integer)
            FileName = strFileName
            Mark = intMark
        End Sub

        Public Overrides Function ToString() As String
            Return FileName & " - " & Mark
        End Function


    End Structure


    ''' <summary>
    ''' The check ignores case because the extension is lower-cased first. For example, "Scan.PDF"
    ''' gives ".pdf" and returns True. A path with no extension gives "", which is not in the list.
    ''' </summary>
    Public Function IsApercuFichierSupporte(ByVal strPath As String) As Boolean
        Dim lExtension As List(Of String) = New List(Of String)({".jpg", ".bmp", ".jpeg", ".png", ".gif", ".ico", ".pdf", ".txt", ".xml", ".pdf"})
        'retour de la fonction
        Return lExtension.Contains(Path.GetExtension(strPath).ToLower)

    End Function

    ''' <summary>
    ''' The popup is rebuilt and attached each time the button gains focus. The Click handler's
    ''' ShowDropDown relies on this menu already being attached. The menu lists the four edition
    ''' commands in this order.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Enter

        Dim popMenu As New PopupMenu

        popMenu.AddItem(BarButtonEditerMandatVide)
        popMenu.AddItem(BarButtonEditerMandatAvecCoordonneesCreancier)
        popMenu.AddItem(barButtonAvecCoordonneesDebiteur)
        popMenu.AddItem(barButtonComplet)

        Me.DropDownButtonAjouterParametre.DropDownControl = popMenu

    End Sub
    Private Sub DropDownButtonAjouterParametre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Click

        Me.DropDownButtonAjouterParametre.ShowDropDown()

    End Sub

    ''' <summary>
    ''' Collects the recipient's address lines, fills ICS, reference and type according to blnIsB2b
    ''' and typeMandat, and then renders the report in a modal preview. Both the preview form and
    ''' the report are disposed once the dialog closes.
    ''' </summary>
    Private Sub editerMandat(ByVal typeMandat As TurboDLL.General.typeEditionMandat)

        Dim strICS As String = String.Empty, strRef As String = "", strType As String = ""
        Dim strAdresse1 As String = "", strAdresse2 As String = ""
        ' A positive intMandatAModifier makes the address come from DataGrid1's focused row.
        ' Otherwise it comes from the database by the code typed in lueCodeDestinataire.
        If intMandatAModifier > 0 Then
            strAdresse1 = TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_AD1"), False, True)
            strAdresse2 = TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_VILLE"), False, True)

            If IsNothing(Trim(strAdresse2)) OrElse Trim(strAdresse2) = "" Then
                strAdresse2 = TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_AD2"), False, True)
            Else
                strAdresse1 = TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_AD1"), False, True) & ", " & TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_AD2"), False, True)

                strAdresse2 = TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView().GetFocusedRowCellValue("DEST_VILLE"), False, True)
            End If
        Else

            Dim strCodeDestinataire As String = Me.lueCodeDestinataire.Text
            ' Doubling single quotes keeps a code containing an apostrophe inside the SQL literal.
            ' Sorting by ID_DEST descending makes row 0 the highest ID for that code.
            Dim strSQLDest As String = "SELECT * from DESTINATAIRE WHERE DEST_CODE = '" & Replace(strCodeDestinataire, "'", "''") & "' ORDER BY ID_DEST DESC;"
            Dim dtInfosDest As DataTable = Nothing
            dtInfosDest = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQLDest, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
            strAdresse1 = TurboDLL.General.TransformeCStr(dtInfosDest.Rows(0).Item("DEST_AD1"), False, True)
            strAdresse2 = TurboDLL.General.TransformeCStr(dtInfosDest.Rows(0).Item("DEST_AD2"), False, True)
        End If

        If blnIsB2b = True Then 'On teste si le mandat est b2b

            ' For B2B, only these two edition types pass ICS, reference and type. Other types
            ' leave them as empty strings, so the report gets blanks.
            If (typeMandat = TurboDLL.General.typeEditionMandat.CoordonnesDestinataire) OrElse (typeMandat = TurboDLL.General.typeEditionMandat.Complet) Then
                strICS = If(IsNothing(Me.lueICSMandat.EditValue), "", Me.lueICSMandat.EditValue.ToString)
                strRef = If(IsNothing(Me.teRefMandat.EditValue), "", Me.teRefMandat.EditValue.ToString)
                strType = If(IsNothing(Me.lueTypeMandat.EditValue), "", Me.lueTypeMandat.EditValue.ToString)
            End If

            Dim xrRapport As New XR_B2B_Mandat(strICS,
                                                    TurboDLL.General.TransformeCStr(Me.lueCodeDestinataire.Text, False, True),
                                                    TurboDLL.General.TransformeCStr(Me.txtRaisonSociale.Text, False, True),
                                                    strAdresse1,
                                                    strAdresse2,
                                                    TurboDLL.General.TransformeCStr(Me.lueCodeDestinataire.GetColumnValue("DEST_CODEPAYS"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.Text, False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_NOM"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_BIC"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_CODEPAYS"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("DOD_IBAN"), False, True),
                                                    strRef,
                                                    strType,
                                                    typeMandat)

            ' The preview saves through a file dialog without first showing export options.
            xrRapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            xrRapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            Dim formImp As New FormImpressionDevExpress
            ' The report's printing system is attached to the preview before CreateDocument runs.
            ' ShowDialog then blocks until the user closes the preview.
            formImp.PrintControl1.PrintingSystem = xrRapport.PrintingSystem
            xrRapport.CreateDocument()
            formImp.ShowDialog()
            formImp.Dispose()
            xrRapport.Dispose()
        Else
            ' The standard report always receives ICS, reference and type, whatever the edition
            ' type.
            strICS = If(IsNothing(Me.lueICSMandat.EditValue), "", Me.lueICSMandat.EditValue.ToString)
            strRef = If(IsNothing(Me.teRefMandat.EditValue), "", Me.teRefMandat.EditValue.ToString)
            strType = If(IsNothing(Me.lueTypeMandat.EditValue), "", Me.lueTypeMandat.EditValue.ToString)

            Dim xrRapport As New XR_SDD_Mandat(strICS,
                                                    TurboDLL.General.TransformeCStr(Me.lueCodeDestinataire.Text, False, True),
                                                    TurboDLL.General.TransformeCStr(Me.txtRaisonSociale.Text, False, True),
                                                    strAdresse1,
                                                    strAdresse2,
                                                    TurboDLL.General.TransformeCStr(Me.lueCodeDestinataire.GetColumnValue("DEST_CODEPAYS"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.Text, False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_NOM"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_BIC"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("BQE_CODEPAYS"), False, True),
                                                    TurboDLL.General.TransformeCStr(Me.lueCompteDestinataire.GetColumnValue("DOD_IBAN"), False, True),
                                                    strRef,
                                                    strType,
                                                    typeMandat)

            xrRapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            xrRapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            Dim formImp As New FormImpressionDevExpress
            formImp.PrintControl1.PrintingSystem = xrRapport.PrintingSystem
            xrRapport.CreateDocument()
            formImp.ShowDialog()
            formImp.Dispose()
            xrRapport.Dispose()
        End If
    End Sub

    Private Sub barButtonAvecCoordonneesDebiteur_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonAvecCoordonneesDebiteur.ItemClick
        ' In B2B mode this edition type gets empty ICS, reference and type. In standard mode they
        ' are still filled.
        editerMandat(TurboDLL.General.typeEditionMandat.CoordonneesCreancier)
    End Sub
    Private Sub barButtonComplet_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonComplet.ItemClick
        editerMandat(TurboDLL.General.typeEditionMandat.Complet)
    End Sub
    Private Sub BarButtonEditerMandatAvecCoordonneesCreancier_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatAvecCoordonneesCreancier.ItemClick
        ' CoordonnesDestinataire is one of the two types that fill ICS, reference and type in B2B
        ' mode.
        editerMandat(TurboDLL.General.typeEditionMandat.CoordonnesDestinataire)
    End Sub


    Private Sub BarButtonEditerMandatVide_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatVide.ItemClick
        ' In B2B mode the Vide type also gets empty ICS, reference and type.
        editerMandat(TurboDLL.General.typeEditionMandat.Vide)
    End Sub

    ''' <summary>
    ''' Holds one mandate entry as a lazily created shared instance. Its checksum lets a caller tell
    ''' whether the entry changed between StockerHashInitial and StockerHashFinal.
    ''' </summary>
    Public Class clsSaisieMandat

        ''' <summary>
        ''' Shared by every caller in the process. Values set by one screen remain for the next
        ''' until overwritten.
        ''' </summary>
        Private Shared instance As clsSaisieMandat

        ''' <summary>
        ''' These fields reach the XML, and so the checksum, only through the public read/write
        ''' properties below.
        ''' </summary>
        Private strID_DEST As String = Nothing, strDEST_CODE As String = Nothing, strDEST_RS As String = Nothing, strDOD_CODE As String = Nothing
        Private strDOD_AGENCE As String = Nothing, strREF_MANDAT As String = Nothing, dtMANDAT_DATE_SIGN As Date = Nothing
        Private strMANDAT_TYPE As String = Nothing, strETAT_MANDAT As String = Nothing, strICSMandat As String = Nothing
        ''' <summary>
        ''' The hashes have no public properties, so they are not serialized. A stored hash
        ''' therefore never alters the next checksum.
        ''' </summary>
        Private strHashInitial As String = Nothing, strHashFinal As String = Nothing
        Private blnMandatMigre As Boolean = False, blnMandatObsolete As Boolean = False

        Private Sub New()

        End Sub

        ''' <summary>
        ''' Creates the instance on first call and returns that same object afterwards. The private
        ''' constructor blocks any other creation.
        ''' </summary>
        Public Shared Function getInstance() As clsSaisieMandat
            If IsNothing(instance) Then instance = New clsSaisieMandat
            Return instance
        End Function

        ''' <summary>
        ''' Call this once the entry is loaded, before the user edits. It snapshots the current
        ''' serialized state.
        ''' </summary>
        Public Sub StockerHashInitial()
            Dim ms As MemoryStream = Serializer()
            strHashInitial = GestionDesFichiers.Checksum(ms.ToArray, ms, False)
        End Sub

        ''' <summary>
        ''' Call this after editing, just before ModificationUtilisateur.
        ''' </summary>
        Public Sub StockerHashFinal()
            Dim ms As MemoryStream = Serializer()
            strHashFinal = GestionDesFichiers.Checksum(ms.ToArray, ms, False)
        End Sub

        ''' <summary>
        ''' Compares the two stored checksums. When neither has been stored, both are Nothing and
        ''' the result is False.
        ''' </summary>
        Public Function ModificationUtilisateur() As Boolean
            If strHashInitial = strHashFinal Then
                Return False
            Else
                Return True
            End If
        End Function
        ''' <summary>
        ''' Writes all public read/write properties as XML into a memory stream. The bytes depend on
        ''' Encoding.Default, so checksums are only comparable within the same environment.
        ''' </summary>
        Private Function Serializer() As MemoryStream
            Dim serializerXML As XmlSerializer = Nothing
            Dim fileStream As StreamWriter = Nothing
            Dim ms As MemoryStream = New MemoryStream()
            serializerXML = New XmlSerializer(GetType(clsSaisieMandat))
            fileStream = New StreamWriter(ms, Encoding.Default)
            serializerXML.Serialize(fileStream, Me)
            ' Closing the writer flushes it into ms and also closes ms. MemoryStream.ToArray still
            ' returns the data after close, which is what the callers use.
            fileStream.Close()
            Return ms
        End Function

        Public Property IdentifiantDestinataire As String
            Get
                Return strID_DEST
            End Get
            Set(value As String)
                strID_DEST = value
            End Set
        End Property

        Public Property CodeDestinataire As String
            Get
                Return strDEST_CODE
            End Get
            Set(value As String)
                strDEST_CODE = value
            End Set
        End Property

        Public Property RaisonSocialeDestinataire As String
            Get
                Return strDEST_RS
            End Get
            Set(value As String)
                strDEST_RS = value
            End Set
        End Property

        Public Property IdentifiantCompteDestinataire As String
            Get
                Return strDOD_CODE
            End Get
            Set(value As String)
                strDOD_CODE = value
            End Set
        End Property

        ''' <summary>
        ''' Backed by strDOD_AGENCE, so the value set here is what the checksum sees for this
        ''' property.
        ''' </summary>
        Public Property LibelleCompteDestinataire As String
            Get
                Return strDOD_AGENCE
            End Get
            Set(value As String)
                strDOD_AGENCE = value
            End Set
        End Property

        Public Property ReferenceMandat As String
            Get
                Return strREF_MANDAT
            End Get
            Set(value As String)
                strREF_MANDAT = value
            End Set
        End Property

        ''' <summary>
        ''' A date never set stays at Date.MinValue and is serialized that way, so setting any real
        ''' date changes the checksum.
        ''' </summary>
        Public Property DateSignatureMandat As Date
            Get
                Return dtMANDAT_DATE_SIGN
            End Get
            Set(value As Date)
                dtMANDAT_DATE_SIGN = value
            End Set
        End Property

        Public Property TypeMandat As String
            Get
                Return strMANDAT_TYPE
            End Get
            Set(value As String)
                strMANDAT_TYPE = value
            End Set
        End Property

        Public Property EtatMandat As String
            Get
                Return strETAT_MANDAT
            End Get
            Set(value As String)
                strETAT_MANDAT = value
            End Set
        End Property

        Public Property ICSMandat As String
            Get
                Return strICSMandat
            End Get
            Set(value As String)
                strICSMandat = value
            End Set
        End Property

        ''' <summary>
        ''' Booleans are serialized as true or false, so toggling this flag alone counts as a
        ''' modification.
        ''' </summary>
        Public Property MandatMigre As Boolean
            Get
                Return blnMandatMigre
            End Get
            Set(value As Boolean)
                blnMandatMigre = value
            End Set
        End Property

        ''' <summary>
        ''' Like MandatMigre, changing only this flag makes ModificationUtilisateur return True.
        ''' </summary>
        Public Property MandatObsolete As Boolean
            Get
                Return blnMandatObsolete
            End Get
            Set(value As Boolean)
                blnMandatObsolete = value
            End Set
        End Property

    End Class

    Delegate Sub InitializeComponentExterneDelegate()

End Class
