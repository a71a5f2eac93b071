''' <summary>
''' Dialog that lists the mandates of recipients with more than one mandate and keeps one selected
''' row per recipient. Closing the form writes the choices into objTableCible.
''' </summary>
Public Class FormMultiAjoutGroup_SelectionMandat
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Declarations"
    Friend objTableSource As DataTable   ' Table contenant les informations des mandats des destinataires
    Friend objTableCible As DataTable   ' Table contenant les informations des destinataires 
    Friend dicElementSelectionne As New Dictionary(Of String, Boolean)  'Dictionnaire contenant les clés des destinataires à ajouter
    Friend strIcs As String = Nothing   'Identifiant de l'ICS du support client
    Private sngCoordonneesClique2(1) As Single
    ''' <summary>
    ''' Row handle under the last mouse press. SelectionChanged reads it to tell a group-row click
    ''' from a data-row click.
    ''' </summary>
    Private intRowHandleSelected As Integer = 0
    ''' <summary>
    ''' Snapshot of the selection taken before a click changes it. Ctrl+A and SelectionChanged
    ''' rebuild the selection from it.
    ''' </summary>
    Private tabSelectedRows() As Integer

#End Region

#Region "Initialisation"
    Public Sub New(ByRef objTableSourcePP As DataTable, ByRef objTableCiblePP As DataTable, ByRef dicElementSelectionnePP As Dictionary(Of String, Boolean), ByVal strIcsPP As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        'Instanciation des icones
        Me.Icon = General.IconeSuiteEntreprise

        'Traduction de la fiche
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        'Affectation des variables
        Me.objTableSource = objTableSourcePP
        ' DataTable is a reference type, so Enregistrer writes into the caller's own table, not a
        ' copy.
        Me.objTableCible = objTableCiblePP
        Me.dicElementSelectionne = dicElementSelectionnePP
        Me.strIcs = strIcsPP

    End Sub

    'Remplissage de la grille d'affichage des mandats de chaque destinataire
    Private Sub remplirGrille()
        Dim drwGrille As DataRowView
        Dim stId As String = Nothing
        Dim blnIcsExiste As Boolean = False

        'Initialisation du dataSource pour le DataGrid
        Me.gcMandat.DataSource = Me.objTableGrille

        'Debut de la modification de la grille
        Me.gvMandat.BeginSelection()

        'Nettoyage du grille d'affichage
        Me.gvMandat.ClearSelection()

        'Vérification de l'existence de l'identifiant de l'ICS dans le support du modèle
        If strIcs <> "" AndAlso strIcs IsNot Nothing Then
            filtrerICS(True)
            blnIcsExiste = True
        Else
            filtrerICS(False)
            blnIcsExiste = False
        End If

        'Début de l'ajout de ligne
        Me.objTableGrille.BeginLoadData()

        ' stId only skips a recipient repeated in consecutive rows. When an ICS is set, only the
        ' mandates with that ICS are added; with no ICS every mandate is added.
        For Each rwCible As DataRow In Me.objTableCible.Rows
            'Vérification que l'unique choix est d'affecter un mandat ou l'identifiant de l'ICS existe.
            If rwCible("ID").ToString <> stId AndAlso CInt(rwCible("NB_MANDAT")) > 1 AndAlso dicElementSelectionne.ContainsKey(CStr(rwCible("ID"))) Then

                Dim drwSource() As DataRow = Me.objTableSource.Select("ID = '" & rwCible("ID").ToString & "'", "ID")
                ' vérification de l'existence d'un mandat
                For Each dtrSource As DataRow In drwSource
                    'Ajout des mandats pour chaque destinataire choisis en tant qu'unique mandat.

                        'On vérifie que l'on insert uniquement les mandats ayant le même identifiant de l'ICS
                        'que celui enregisté dans le support relatif au modèle de repart.
                        If Not blnIcsExiste OrElse dtrSource("MANDAT_ICS").ToString = strIcs Then
                            ' AddNew goes through the view bound to objTableGrille. EndEdit
                            ' commits the row to the table.
                            drwGrille = CType(Me.gvMandat.DataSource, DataView).AddNew()
                            drwGrille("ID") = dtrSource("ID")
                            drwGrille("ID_COMPTE") = dtrSource("ID_COMPTE")
                            drwGrille("ID_MANDAT") = dtrSource("ID_MANDAT")
                            drwGrille("CODE") = dtrSource("CODE")
                            drwGrille("RS") = dtrSource("RS")
                            drwGrille("COMPTE") = dtrSource("COMPTE")
                            drwGrille("MANDAT_REF") = dtrSource("MANDAT_REF")
                            drwGrille("MANDAT_DATE_SIGN") = dtrSource("MANDAT_DATE_SIGN")
                            drwGrille("MANDAT_TYPE") = dtrSource("MANDAT_TYPE")
                            drwGrille("MANDAT_ICS") = dtrSource("MANDAT_ICS")
                            drwGrille.EndEdit()
                            stId = rwCible("ID").ToString
                        End If
                Next
            End If
        Next
        'Fin de  l'ajout de ligne
        Me.objTableGrille.EndLoadData()

        'On met en routine le fait de regrouper les lignes dans la gride
        Me.gvMandat.ExpandAllGroups()

        'Nettoyage de tout les objets sélectionnés 
        Me.gvMandat.UnselectRow(-1)

        'Initilisation du compteur
        Dim intCpt As Integer = -1
        'Boucle for déterminant le nombre d'élèment à pré-sélectionné.
        For intIndex As Integer = intCpt To Me.objTableGrille.Rows.Count - Me.gvMandat.RowCount Step -1
            ' Group rows have negative handles (-1, -2, ...). When every group is expanded,
            ' RowCount counts data rows plus group rows. Example: 3 recipients with 5 mandates
            ' give RowCount 8, so the loop runs from -1 to 5-8 = -3 and preselects the first
            ' mandate of each group.
            If intIndex = -1 Then
                'Affectation du focus à la première ligne
                Me.gvMandat.FocusedRowHandle = Me.gvMandat.GetDataRowHandleByGroupRowHandle(intIndex)
            End If
            'Sélection du groupe souhaité.
            Me.gvMandat.SelectRow(Me.gvMandat.GetDataRowHandleByGroupRowHandle(intIndex))
        Next
        'ON stocke le tableau d'objets sélectionés.
        tabSelectedRows = CType(Me.gvMandat.GetSelectedRows().Clone(), Integer())

        'Fin de la modification de la grille
        Me.gvMandat.EndSelection()

    End Sub

    'Application du filtre selon l'identifiant de l'ICS du support client 
    Private Sub filtrerICS(ByVal blnActiverFiltre As Boolean)
        If blnActiverFiltre Then
            ' This filter keeps rows whose ICS contains strIcs, while rows were inserted only on
            ' an exact match.
            Me.gvMandat.ActiveFilterString = "MANDAT_ICS LIKE '%" & strIcs & "%'"
        Else
            Me.gvMandat.ActiveFilterString = Nothing
        End If
    End Sub

    'Enregistrement des mandats choisis 
    Private Function Enregistrer() As Boolean
        Dim dicMandatSelectionne As New Dictionary(Of String, String)
        Dim drwGrille As DataRowView
        For Each idx As Integer In Me.gvMandat.GetSelectedRows
            drwGrille = CType(Me.gvMandat.GetRow(idx), DataRowView)
            ' Add throws if two selected rows share an ID. The selection handlers must leave at
            ' most one row per recipient.
            dicMandatSelectionne.Add(drwGrille("ID").ToString, drwGrille("ID_MANDAT").ToString)
        Next

        Me.objTableCible.BeginLoadData()
        ' Recipients with no selected row keep their existing ID_MANDAT.
        For Each rwCible As DataRow In Me.objTableCible.Rows
            'Vérification que l'unique choix est d'affecter un mandat
            If CInt(rwCible("NB_MANDAT")) > 1 AndAlso dicMandatSelectionne.ContainsKey(CStr(rwCible("ID"))) Then
                'Ajout des mandats pour chaque destinataire choisis en tant qu'unique mandat.
                rwCible("ID_MANDAT") = dicMandatSelectionne(CStr(rwCible("ID")))
            End If
        Next
        Me.objTableCible.EndLoadData()
        ' Always returns True. FormClosing ignores the result, so closing is never cancelled here.
        Return True

    End Function
#End Region

#Region "Events"
    'Event gérant la fermeture de l'interface .
    Private Sub FormMultiAjoutGroup_SelectionMandat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'Enregistrement des choix d'unique Mandat
        Enregistrer()

    End Sub

    'Event gérant le chargement de l'interface de choix des mandats.
    Private Sub FormMultiAjoutGroup_SelectionMandat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Mise en forme de la grid view
        Me.remplirGrille()
    End Sub

    'Event gérant le regroupement des lignes 
    Private Sub gvMandat_GroupRowCollapsing(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles gvMandat.GroupRowCollapsing
        ' Groups stay expanded so that the saved row handles and the preselection stay valid.
        e.Allow = False
    End Sub

    'Event gérant la multisélection dans la grid view 
    Private Sub gvMandat_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvMandat.KeyUp
        ' Ctrl+A restores the saved selection instead of selecting every row, and focuses the
        ' first saved row.
        If e.Modifiers = Keys.Control AndAlso e.KeyCode = Keys.A Then
            Me.gvMandat.BeginSelection()
            Me.gvMandat.ClearSelection()
            If Not IsNothing(tabSelectedRows) Then
                For Each index As Integer In tabSelectedRows
                    Me.gvMandat.SelectRow(index)
                    If index = tabSelectedRows(0) Then
                        Me.gvMandat.FocusedRowHandle = index
                    End If
                Next
            End If
            Me.gvMandat.EndSelection()
        End If
    End Sub

    'Event gérant la multisélection dans la grid view 
    Private Sub gvMandat_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gvMandat.MouseDown
        ' MouseDown runs before SelectionChanged, so the snapshot holds the selection as it was
        ' before this click. A click on a group row keeps the older snapshot.
        If Not Me.gvMandat.IsGroupRow(Me.gvMandat.CalcHitInfo(e.Location).RowHandle) Then
            tabSelectedRows = CType(Me.gvMandat.GetSelectedRows().Clone(), Integer())
        End If
        intRowHandleSelected = Me.gvMandat.CalcHitInfo(e.Location).RowHandle
    End Sub

    'Event gérant la multisélection dans la grid view 
    Private Sub gvMandat_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles gvMandat.SelectionChanged
        ' The selection is rebuilt on every change. Saved rows for other recipients are kept, and
        ' the saved row for the focused recipient is replaced by the focused row.
        Me.gvMandat.BeginSelection()
        Me.gvMandat.ClearSelection()
        Dim idx As Integer
        Dim selection As Integer

        If Not Me.gvMandat.IsGroupRow(intRowHandleSelected) Then
            If Not IsNothing(tabSelectedRows) Then
                'Si ce n'est pas une ligne de groupe
                For Each idx In tabSelectedRows
                    If Me.gvMandat.GetRowCellValue(Me.gvMandat.FocusedRowHandle, "ID").ToString() <> Me.gvMandat.GetRowCellValue(idx, "ID").ToString() Then
                        Me.gvMandat.SelectRow(idx)
                    Else
                        Me.gvMandat.UnselectRow(idx)
                        Me.gvMandat.SelectRow(Me.gvMandat.FocusedRowHandle)
                    End If
                Next
            End If
        Else
            'si c'est une ligne de groupe
            If Not IsNothing(tabSelectedRows) Then
                For Each selection In tabSelectedRows
                    Me.gvMandat.SelectRow(selection)
                    If selection = tabSelectedRows(0) Then
                        Me.gvMandat.FocusedRowHandle = selection
                    End If

                Next
            Else
                ' With no snapshot, a group click selects that group's first data row.
                Me.gvMandat.FocusedRowHandle = Me.gvMandat.GetDataRowHandleByGroupRowHandle(intRowHandleSelected)
                Me.gvMandat.SelectRow(Me.gvMandat.GetDataRowHandleByGroupRowHandle(intRowHandleSelected))
            End If
        End If
        Me.gvMandat.EndSelection()
    End Sub

#End Region

End Class
