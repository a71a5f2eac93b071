' Declares, in the Recherche module, a check box and the layout item that holds it; WithEvents
' lets their events be handled through Handles clauses.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Navigator
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Partial Module Recherche
    Friend WithEvents ceselectionReleveInfoComplFiltreFichiersIntegres As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Layout item that places the check box inside a DevExpress layout control.
    ''' </summary>
    Friend WithEvents lciSelectionReleveInfoComplFiltreFichiersIntegres As DevExpress.XtraLayout.LayoutControlItem

End Module
