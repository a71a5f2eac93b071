Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.Preview

''' <summary>
''' What the tests do on the program's windows, as a user would: read a control, click a button,
''' read a report shown in its preview.
''' </summary>
Friend Module Fenetres

    Public Function Controle(ByVal f As Form, ByVal strNom As String) As Control
        Return f.Controls.Find(strNom, True)(0)
    End Function

    ''' <summary>
    ''' Clicks a button once the user can: False while it is disabled, or while its window waits
    ''' for a dialog over it.
    ''' </summary>
    Public Function Cliquer(ByVal f As Form, ByVal strBouton As String) As Boolean
        Dim btn As SimpleButton = DirectCast(Controle(f, strBouton), SimpleButton)
        If Not btn.CanSelect Then Return False
        btn.PerformClick()
        Return True
    End Function

    ''' <summary>The text of the report shown in a preview window, which is then closed.</summary>
    Public Function LireEtFermerApercu(ByVal f As Form) As String
        Using flux As New MemoryStream
            DirectCast(f, PrintPreviewFormEx).PrintingSystem.ExportToText(flux)
            f.DialogResult = DialogResult.Cancel
            Return Text.Encoding.UTF8.GetString(flux.ToArray())
        End Using
    End Function

    ''' <summary>The values of the rows, one text each.</summary>
    Public Function Valeurs(ByVal dt As DataTable) As String()
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) Convert.ToString(v)))).ToArray()
    End Function

End Module
