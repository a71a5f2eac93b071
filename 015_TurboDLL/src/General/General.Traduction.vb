Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI

Partial Public Module General

    ''' <summary>
    ''' True while the administration of the language files runs (010, Langues): the forms and the
    ''' reports that it opens to gather their texts keep them in French, untranslated, and skip what
    ''' only makes sense on a real screen.
    ''' </summary>
    Public gblnAdministrationDesLanguesEnCours As Boolean = False

    ''' <summary>
    ''' The Tag that keeps a control's text as it is (a code, a name): the administration of the
    ''' languages leaves it out of the dictionary, and it is not translated.
    ''' </summary>
    Private Const PAS_TRADUIRE As String = "PASTRADUIRE"

    ''' <summary>
    ''' Translates the texts of a form (or of a control, a grid, a menu) into the language in use,
    ''' through the dictionary (Traduire): the texts that the administration of the languages
    ''' gathers in the dictionary, walked the same way (010, Langues.LanguesRechercherControlATraduire):
    ''' the caption of the form, the labels, group boxes and group controls, buttons (with their
    ''' tooltip title), check boxes, tab pages, the items of the menus and of the bars, the groups
    ''' and links of the navigation bars, the layout items and the column captions of the grids;
    ''' the children of every container are walked. A control whose Tag is "PASTRADUIRE" keeps its
    ''' text. In French, and while the administration of the languages runs, nothing changes.
    ''' </summary>
    Public Sub GeneralRechercherControlATraduire(ByVal ControlATraduire As Control)
        If ControlATraduire Is Nothing OrElse gblnAdministrationDesLanguesEnCours Then Return
        Try
            TraduireControl(ControlATraduire, True)
        Catch ex As Exception
            AddErreurSev2ToLog("GeneralRechercherControlATraduire " & ControlATraduire.Name & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Translates the column captions of a grid's view (a view restored from its layout file keeps
    ''' the captions of the file) into the language in use; while the administration of the
    ''' languages runs, nothing changes.
    ''' </summary>
    Public Sub GeneralRechercherControlATraduire(ByVal VueATraduire As BaseView)
        If VueATraduire Is Nothing OrElse gblnAdministrationDesLanguesEnCours Then Return
        TraduireColonnes(VueATraduire)
    End Sub

    ''' <summary>
    ''' Translates the texts of a report (or of one of its bands or controls) into the language in
    ''' use: the text of every report control, through the bands and the tables. While the
    ''' administration of the languages runs, nothing changes.
    ''' </summary>
    Public Sub GeneralRechercherControlATraduireEtat(ByVal ControlATraduire As XRControl)
        If ControlATraduire Is Nothing OrElse gblnAdministrationDesLanguesEnCours Then Return
        Try
            TraduireControlEtat(ControlATraduire)
        Catch ex As Exception
            AddErreurSev2ToLog("GeneralRechercherControlATraduireEtat " & ControlATraduire.Name & " : " & ex.Message)
        End Try
    End Sub

    Private Sub TraduireControlEtat(ByVal ctl As XRControl)
        If Not TypeOf ctl Is XtraReportBase AndAlso Not String.IsNullOrEmpty(ctl.Text) Then ctl.Text = Traduire(ctl.Text)
        For Each ctlEnfant As XRControl In ctl
            TraduireControlEtat(ctlEnfant)
        Next
    End Sub

    Private Function EstATraduire(ByVal ctl As Control) As Boolean
        Return Not (TypeOf ctl.Tag Is String AndAlso CStr(ctl.Tag) = PAS_TRADUIRE)
    End Function

    Private Sub TraduireControl(ByVal ctl As Control, ByVal blnRacine As Boolean)
        If EstATraduire(ctl) Then
            ' The caption of the form itself, and the text of the controls that show a fixed text
            ' (never the text that the user types: text boxes, combos, date boxes keep theirs).
            If (blnRacine AndAlso TypeOf ctl Is Form) OrElse TypeOf ctl Is Label OrElse TypeOf ctl Is ButtonBase OrElse TypeOf ctl Is GroupBox OrElse
               TypeOf ctl Is TabPage OrElse TypeOf ctl Is DevExpress.XtraEditors.LabelControl OrElse TypeOf ctl Is DevExpress.XtraEditors.GroupControl OrElse
               TypeOf ctl Is DevExpress.XtraEditors.CheckEdit OrElse TypeOf ctl Is DevExpress.XtraTab.XtraTabPage Then
                If Not String.IsNullOrEmpty(ctl.Text) Then ctl.Text = Traduire(ctl.Text)
            End If
            If TypeOf ctl Is DevExpress.XtraEditors.SimpleButton Then
                Dim bouton As DevExpress.XtraEditors.SimpleButton = DirectCast(ctl, DevExpress.XtraEditors.SimpleButton)
                If Not String.IsNullOrEmpty(bouton.ToolTipTitle) Then bouton.ToolTipTitle = Traduire(bouton.ToolTipTitle)
            End If
        End If

        If TypeOf ctl Is ToolStrip Then TraduireElementsMenu(DirectCast(ctl, ToolStrip).Items)
        If TypeOf ctl Is GridControl Then
            For Each vue As BaseView In DirectCast(ctl, GridControl).Views
                TraduireColonnes(vue)
            Next
        End If
        If TypeOf ctl Is NavBarControl Then
            Dim nbc As NavBarControl = DirectCast(ctl, NavBarControl)
            For Each groupe As NavBarGroup In nbc.Groups
                If Not String.IsNullOrEmpty(groupe.Caption) Then groupe.Caption = Traduire(groupe.Caption)
            Next
            For Each element As NavBarItem In nbc.Items
                If Not String.IsNullOrEmpty(element.Caption) Then element.Caption = Traduire(element.Caption)
            Next
        End If
        If TypeOf ctl Is BarDockControl AndAlso DirectCast(ctl, BarDockControl).Manager IsNot Nothing Then
            ' Every dock control of one bar manager shows the same items: Traduire of a text
            ' already translated gives it back as it is.
            For Each element As BarItem In DirectCast(ctl, BarDockControl).Manager.Items
                If Not String.IsNullOrEmpty(element.Caption) Then element.Caption = Traduire(element.Caption)
            Next
        End If
        If TypeOf ctl Is LayoutControl Then
            For Each element As BaseLayoutItem In DirectCast(ctl, LayoutControl).Items
                ' The names that the designer gives the items are no texts.
                Dim strTexte As String = element.Text
                If String.IsNullOrEmpty(strTexte) OrElse strTexte = "Root" OrElse strTexte.StartsWith("lc") OrElse strTexte.StartsWith("ss") OrElse
                   strTexte.StartsWith("esp") OrElse strTexte.StartsWith("esi") OrElse strTexte.StartsWith("EmptySpace") OrElse strTexte.StartsWith("Layout") Then Continue For
                element.Text = Traduire(strTexte)
            Next
        End If
        If ctl.ContextMenuStrip IsNot Nothing Then TraduireElementsMenu(ctl.ContextMenuStrip.Items)

        For Each ctlEnfant As Control In ctl.Controls
            TraduireControl(ctlEnfant, False)
        Next
    End Sub

    Private Sub TraduireColonnes(ByVal vue As BaseView)
        If Not TypeOf vue Is ColumnView Then Return
        For Each colonne As Columns.GridColumn In DirectCast(vue, ColumnView).Columns
            If Not String.IsNullOrEmpty(colonne.Caption) Then colonne.Caption = Traduire(colonne.Caption)
        Next
    End Sub

    Private Sub TraduireElementsMenu(ByVal elements As ToolStripItemCollection)
        For Each element As ToolStripItem In elements
            If Not String.IsNullOrEmpty(element.Text) AndAlso Not (TypeOf element.Tag Is String AndAlso CStr(element.Tag) = PAS_TRADUIRE) Then
                element.Text = Traduire(element.Text)
            End If
            If TypeOf element Is ToolStripDropDownItem Then TraduireElementsMenu(DirectCast(element, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

End Module
