Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Builds the controls of a form whose designer layout is lost (FormEffet, FormVirement,
''' FormPrelevement keep only their WithEvents declarations): each declared control or component
''' still Nothing is created under its name (so its Handles clauses are joined), and the controls
''' are laid out in declaration order, a label opening each line, in a scrolling panel; the panels
''' and groups exist for the code that shows or hides them but hold nothing. A plain layout that
''' lets the forms run; their original placement is not known.
''' </summary>
Friend Module ConstructionFormulaire

    ''' <summary>
    ''' The result of the buttons as the forms' designers give it (FormVirementEuropeen's, laid out
    ''' alike): the forms' Closing saves on OK and asks before quitting on Cancel.
    ''' </summary>
    Private ReadOnly dicResultatsBoutons As New Dictionary(Of String, DialogResult) From {
        {"btnEnregistrer", DialogResult.OK}, {"btnEnrEtNouveau", DialogResult.OK}, {"btnEnregistrerModif", DialogResult.OK},
        {"btnQuitter", DialogResult.Cancel}, {"btnAnnuler", DialogResult.Cancel}}

    ''' <summary>
    ''' The free texts (name, addresses, town, label, reference) take spaces and punctuation, in
    ''' capitals, as the same fields of the designers that remain (FormDestinataire, FormBeneficiaire).
    ''' </summary>
    Private ReadOnly strTextesLibres As String() = {"txtRaisonSociale", "txtAdresse1", "txtAdresse2", "txtAdresse3", "txtVille", "txtLibelle", "txtReference"}

    Friend Sub ConstruireControles(ByVal frm As Form, ByRef components As IContainer, ByVal tailleClient As Size)
        If components Is Nothing Then components = New Container
        frm.SuspendLayout()
        frm.ClientSize = tailleClient
        frm.StartPosition = FormStartPosition.CenterParent

        Dim flpControles As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.LeftToRight, .WrapContents = True}
        Dim flpBoutons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        Dim lstProprietes As New List(Of PropertyInfo)
        Dim typeForm As Type = frm.GetType
        ' Declaration order is the order of the fields (WithEvents properties have a backing field).
        For Each fi As FieldInfo In typeForm.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If Not fi.Name.StartsWith("_") Then Continue For
            Dim pi As PropertyInfo = typeForm.GetProperty(fi.Name.Substring(1), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If pi Is Nothing OrElse Not pi.CanWrite OrElse Not GetType(IComponent).IsAssignableFrom(pi.PropertyType) Then Continue For
            If pi.GetValue(frm, Nothing) IsNot Nothing OrElse pi.PropertyType.IsAbstract OrElse pi.PropertyType.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
            lstProprietes.Add(pi)
        Next

        For Each pi As PropertyInfo In lstProprietes
            Dim objElement As Object = Activator.CreateInstance(pi.PropertyType)
            Dim ctl As Control = TryCast(objElement, Control)
            If ctl Is Nothing Then
                components.Add(CType(objElement, IComponent), pi.Name)
            Else
                ctl.Name = pi.Name
                If (TypeOf ctl Is DevExpress.XtraEditors.LabelControl OrElse TypeOf ctl Is DevExpress.XtraEditors.CheckEdit OrElse TypeOf ctl Is DevExpress.XtraEditors.SimpleButton) Then
                    ctl.Text = NomLisible(pi.Name)
                End If
            End If
            If TypeOf ctl Is ControlUtil.TextboxUtil AndAlso strTextesLibres.Contains(pi.Name) Then
                With DirectCast(ctl, ControlUtil.TextboxUtil)
                    .AutoriserCaractEspace = True
                    .AutoriserCaractNonAlphaNum = True
                    .CharacterCasing = "Upper"
                End With
            End If
            pi.SetValue(frm, objElement, Nothing)
            If ctl Is Nothing Then Continue For
            If TypeOf ctl Is DevExpress.XtraEditors.SimpleButton Then
                If dicResultatsBoutons.ContainsKey(pi.Name) Then DirectCast(ctl, Button).DialogResult = dicResultatsBoutons(pi.Name)
                flpBoutons.Controls.Add(ctl)
            ElseIf TypeOf ctl Is DevExpress.XtraEditors.PanelControl OrElse TypeOf ctl Is Panel OrElse TypeOf ctl Is GroupBox Then
                ' Containers: their children are not known.
            Else
                If TypeOf ctl Is DevExpress.XtraEditors.LabelControl OrElse TypeOf ctl Is Label Then
                    ctl.Width = 140
                    flpControles.SetFlowBreak(If(flpControles.Controls.Count > 0, flpControles.Controls(flpControles.Controls.Count - 1), ctl), flpControles.Controls.Count > 0)
                ElseIf ctl.Width < 120 Then
                    ctl.Width = 200
                End If
                flpControles.Controls.Add(ctl)
            End If
        Next

        frm.Controls.Add(flpControles)
        frm.Controls.Add(flpBoutons)
        frm.ResumeLayout(False)
    End Sub

    ''' <summary>"lblRaisonSociale" gives "Raison Sociale".</summary>
    Private Function NomLisible(ByVal strNom As String) As String
        Dim i As Integer = 0
        While i < strNom.Length AndAlso Char.IsLower(strNom(i))
            i += 1
        End While
        Dim sb As New System.Text.StringBuilder
        For j As Integer = i To strNom.Length - 1
            If j > i AndAlso Char.IsUpper(strNom(j)) AndAlso Not Char.IsUpper(strNom(j - 1)) Then sb.Append(" "c)
            sb.Append(strNom(j))
        Next
        Return sb.ToString
    End Function

End Module
