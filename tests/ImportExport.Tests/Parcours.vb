''' <summary>The user's ways through the program, from its start, as the tests take them.</summary>
Public Module Parcours

    ''' <summary>
    ''' Starts the program with no argument (menu Utilitaires > Importations et exportations),
    ''' chooses Import in the welcome window, then does in FormImport what the given action does
    ''' (once). The wait window and the report (FormRapportImportation) are closed when they are
    ''' done; message boxes are answered with OK (or the given answer), then FormImport is closed.
    ''' Other windows are handed to the given answer.
    ''' </summary>
    Public Function Importer(ByVal inst As Installation, ByVal action As Action(Of FormImport),
                             Optional ByVal autreFenetre As Func(Of Form, Boolean) = Nothing,
                             Optional ByVal reponseMessage As Func(Of String, DialogResult) = Nothing) As Repondeur
        Dim blnFait As Boolean = False
        Return inst.Lancer(Function(f)
                               If Repondeur.EstMessage(f) Then
                                   Dim dr As DialogResult = If(reponseMessage Is Nothing, DialogResult.OK, reponseMessage(Repondeur.TexteMessage(f)))
                                   Repondre(f, dr) : Return True
                               ElseIf TypeOf f Is FormAccueil Then
                                   Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "RadioImport").Checked = True
                                   Clic(f, "BtnSuivant")
                                   Return True
                               ElseIf TypeOf f Is FormImport Then
                                   If blnFait Then
                                       f.Close()
                                       Return True
                                   End If
                                   blnFait = True
                                   action(DirectCast(f, FormImport))
                                   Return False
                               ElseIf TypeOf f Is FormRapportImportation Then
                                   f.Close()
                                   Return True
                               ElseIf autreFenetre IsNot Nothing Then
                                   Return autreFenetre(f)
                               End If
                               Return False
                           End Function)
    End Function

    ''' <summary>Chooses the tab of FormImport (and its option, by the name of its radio button) and the company.</summary>
    Public Sub Choisir(ByVal inst As Installation, ByVal f As FormImport, ByVal strOnglet As String, Optional ByVal strOption As String = Nothing)
        Dim xtc = Ctrl(Of DevExpress.XtraTab.XtraTabControl)(f, "XTC")
        xtc.SelectedTabPage = Ctrl(Of DevExpress.XtraTab.XtraTabPage)(f, strOnglet)
        If strOption IsNot Nothing Then Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, strOption).Checked = True
        Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboSocieteImport").EditValue = CStr(inst.SocCode)
    End Sub

    ''' <summary>Imports one file from the given tab of FormImport (option: its radio button, Nothing for the tab's default).</summary>
    Public Function ImporterUnFichier(ByVal inst As Installation, ByVal strOnglet As String, ByVal strOption As String, ByVal strFichier As String,
                                      Optional ByVal reponseMessage As Func(Of String, DialogResult) = Nothing) As Repondeur
        Return Importer(inst, Sub(f)
                                  Choisir(inst, f, strOnglet, strOption)
                                  Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkImportFichier").Checked = True
                                  Ctrl(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtFichierImport").Text = strFichier
                                  Clic(f, "BtnImport")
                              End Sub, Nothing, reponseMessage)
    End Function

    ''' <summary>
    ''' Starts the program with no argument, chooses Export in the welcome window, then does in
    ''' FormExport what the given action does (once); the wait window and the report are closed when
    ''' done, message boxes answered with OK, then FormExport is closed. Other windows are handed to
    ''' the given answer.
    ''' </summary>
    Public Function Exporter(ByVal inst As Installation, ByVal action As Action(Of FormExport),
                             Optional ByVal autreFenetre As Func(Of Form, Boolean) = Nothing) As Repondeur
        Dim blnFait As Boolean = False
        Return inst.Lancer(Function(f)
                               If Repondeur.EstMessage(f) Then
                                   Repondre(f, DialogResult.OK) : Return True
                               ElseIf TypeOf f Is FormAccueil Then
                                   Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "RadioExport").Checked = True
                                   Clic(f, "BtnSuivant")
                                   Return True
                               ElseIf TypeOf f Is FormExport Then
                                   If blnFait Then
                                       f.Close()
                                       Return True
                                   End If
                                   blnFait = True
                                   action(DirectCast(f, FormExport))
                                   Return False
                               ElseIf TypeOf f Is FormRapportImportation Then
                                   f.Close()
                                   Return True
                               ElseIf autreFenetre IsNot Nothing Then
                                   Return autreFenetre(f)
                               End If
                               Return False
                           End Function)
    End Function

    ''' <summary>Chooses the tab of FormExport (and its option, by the name of its radio button), the company and the file.</summary>
    Public Sub ChoisirExport(ByVal inst As Installation, ByVal f As FormExport, ByVal strOnglet As String, ByVal strOption As String, ByVal strFichier As String)
        Dim xtc = Ctrl(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1")
        xtc.SelectedTabPage = Ctrl(Of DevExpress.XtraTab.XtraTabPage)(f, strOnglet)
        If strOption IsNot Nothing Then Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, strOption).Checked = True
        Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboSocieteExport").EditValue = CStr(inst.SocCode)
        If strFichier IsNot Nothing Then Ctrl(Of DevExpress.XtraEditors.TextEdit)(f, "txtFichierExport").Text = strFichier
    End Sub

End Module
