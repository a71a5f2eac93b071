' Prints a client list with company name, identifier, previous and current rating with their
' dates, and previous and new trend pictures, taken from the DataTable passed to the constructor.
' The constructor wraps that table in a DataView. The report-level BeforePrint resets a shared row
' counter and makes the detail band repeat once per table row. Each detail print reads the row at
' that counter, fills the labels, shows the matching trend pictures, then advances the counter, so
' the report-level handler must run before any detail band.
Option Strict On
Option Explicit On
Imports System
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_PORT_ModificationsCoface

  ''' <summary>
  ''' View over the constructor's table, read by row index in Detail_BeforePrint.
  ''' </summary>
  Private viewDataView As DataView
  ''' <summary>
  ''' Index of the next row to print, shared between both print handlers.
  ''' </summary>
  Private intCompteurLigne As Integer

  Public Sub New(ByVal dTablePP As DataTable)
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    Try
      InitializeComponent()

      ' In language administration mode the constructor returns here, before the view is created.
      If gblnAdministrationDesLanguesEnCours Then
        Exit Sub
      End If

      ' Description des champs
      viewDataView = New DataView(dTablePP)

      ' Nom du composant
      Me.Name = "XR_PORT_ModificationsCoface"
      Text26.Text = gstrNomProduit
      GeneralRechercherControlATraduireEtat(Me)
    Catch ex As Exception
      ' Drops the message's last character and appends the class's short name, e.g. "Erreur."
      ' becomes "Erreur dans la création de XR_PORT_ModificationsCoface".
      Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
    End Try
  End Sub
  Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

    lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
    intCompteurLigne = 0
    ' With 3 rows the band prints three times, reading rows 0, 1 and 2.
    Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
    Detail.PrintOnEmptyDataSource = True
  End Sub

  Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

    ' Libellés - Société 
    lblCLI_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_RS"), False, True)
    lblCLI_SIREN.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_SIREN"), False, True)
    lblDATE_RATING_ANTERIEURE1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DATE_RATING_ANTERIEURE1"), False, True)
    lblCLI_RATING_ANTERIEUR1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_RATING_ANTERIEUR1"), False, True)
    lblDATE_RATING.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DATE_RATING"), False, True)
    lblCLI_RATING.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_RATING"), False, True)

    'Tendances stables
    picAncTendanceALaBaisse.Visible = False
    picNouvTendanceStable.Visible = False

    picAncTendanceStable.Visible = False
    picNouvTendanceALaBaisse.Visible = False

    picAncTendanceALaHausse.Visible = False
    picNouvTendanceALaHausse.Visible = False

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_ANTERIEURE"), False, True) = "+" Then
      picAncTendanceALaHausse.Visible = True
    End If

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_ANTERIEURE"), False, True) = "-" Then
      picAncTendanceALaBaisse.Visible = True
    End If

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_ANTERIEURE"), False, True) = "=" Then
      picAncTendanceStable.Visible = True
    End If

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_TEXT"), False, True) = "+" Then
      picNouvTendanceALaHausse.Visible = True
    End If

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_TEXT"), False, True) = "-" Then
      picNouvTendanceALaBaisse.Visible = True
    End If

    If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_TENDANCE_TEXT"), False, True) = "=" Then
      picNouvTendanceStable.Visible = True
    End If

    ' on incrémente le compteur de ligne 
    intCompteurLigne += 1
  End Sub
End Class
