''' <summary>The user's ways through the program, from its start, as the tests take them.</summary>
Public Module Parcours

    ''' <summary>
    ''' Starts the program with no argument (menu Utilitaires > Importations et exportations),
    ''' chooses Import in the welcome window, then imports one file from the given tab of
    ''' FormImport, the option of the tab given by the name of its radio button (Nothing: the
    ''' tab's default). The wait window and the report (FormRapportImportation) are closed when
    ''' they are done; message boxes are answered with their default, then FormImport is left.
    ''' </summary>
    Public Function ImporterUnFichier(ByVal inst As Installation, ByVal strOnglet As String, ByVal strOption As String, ByVal strFichier As String,
                                      Optional ByVal reponseMessage As Func(Of String, DialogResult) = Nothing) As Repondeur
        Dim blnImporte As Boolean = False
        Return inst.Lancer(Function(f)
                               If Repondeur.EstMessage(f) Then
                                   Dim dr As DialogResult = If(reponseMessage Is Nothing, DialogResult.OK, reponseMessage(Repondeur.TexteMessage(f)))
                                   Repondre(f, dr) : Return True
                               ElseIf TypeOf f Is FormAccueil Then
                                   Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "RadioImport").Checked = True
                                   Clic(f, "BtnSuivant")
                                   Return True
                               ElseIf TypeOf f Is FormImport Then
                                   If blnImporte Then
                                       f.Close()
                                       Return True
                                   End If
                                   Dim xtc = Ctrl(Of DevExpress.XtraTab.XtraTabControl)(f, "XTC")
                                   xtc.SelectedTabPage = Ctrl(Of DevExpress.XtraTab.XtraTabPage)(f, strOnglet)
                                   If strOption IsNot Nothing Then Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, strOption).Checked = True
                                   Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkImportFichier").Checked = True
                                   Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboSocieteImport").EditValue = CStr(inst.SocCode)
                                   Ctrl(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtFichierImport").Text = strFichier
                                   blnImporte = True
                                   Clic(f, "BtnImport")
                                   Return False
                               ElseIf TypeOf f Is FormRapportImportation Then
                                   f.Close()
                                   Return True
                               End If
                               Return False
                           End Function)
    End Function

End Module
