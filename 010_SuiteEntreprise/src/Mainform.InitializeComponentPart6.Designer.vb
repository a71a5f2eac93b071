Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports ControlUtil
Imports DevExpress.XtraGauges.Win
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports DevExpress.XtraLayout.Utils
Imports SuiteEntreprise.Transfer
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports System.Security.Cryptography.X509Certificates.X509Certificate2
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'kpFrame2_131
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_131, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_131.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_131.Flags = 65534
        Me.kpFrame2_131.LastVisibleSet = True
        Me.kpFrame2_131.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_131.Name = "kpFrame2_131"
        Me.kpFrame2_131.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_131.Text = "Portefeuille - Encours CC"
        Me.kpFrame2_131.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_131.UniqueName = "A92ECA3D716B40D5A92ECA3D716B40D5"
        '
        'kpFrame2_132
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_132, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_132.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_132.Flags = 65534
        Me.kpFrame2_132.LastVisibleSet = True
        Me.kpFrame2_132.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_132.Name = "kpFrame2_132"
        Me.kpFrame2_132.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_132.Text = "Portefeuille - Encours CB"
        Me.kpFrame2_132.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_132.UniqueName = "213AACD5CB3F4C2C213AACD5CB3F4C2C"
        '
        'kpFrame2_14
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_14, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_14.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_14.Flags = 65534
        Me.kpFrame2_14.LastVisibleSet = True
        Me.kpFrame2_14.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_14.Name = "kpFrame2_14"
        Me.kpFrame2_14.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_14.Text = "Portefeuille - Historique"
        Me.kpFrame2_14.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_14.UniqueName = "CE9CB282D5C64BC6CE9CB282D5C64BC6"
        '
        'kpFrame2_21
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_21, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_21.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_21.Flags = 65534
        Me.kpFrame2_21.LastVisibleSet = True
        Me.kpFrame2_21.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_21.Name = "kpFrame2_21"
        Me.kpFrame2_21.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_21.Text = "Virement - En attente"
        Me.kpFrame2_21.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_21.UniqueName = "7EF5B68384584F647EF5B68384584F64"
        '
        'kpFrame2_22
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_22, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_22.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_22.Flags = 65534
        Me.kpFrame2_22.LastVisibleSet = True
        Me.kpFrame2_22.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_22.Name = "kpFrame2_22"
        Me.kpFrame2_22.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_22.Text = "Virement - Bénéficiaires"
        Me.kpFrame2_22.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_22.UniqueName = "4986120347D640BE4986120347D640BE"
        '
        'kpFrame2_23
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_23, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_23.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_23.Flags = 65534
        Me.kpFrame2_23.LastVisibleSet = True
        Me.kpFrame2_23.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_23.Name = "kpFrame2_23"
        Me.kpFrame2_23.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_23.Text = "Virement - Groupes de benef"
        Me.kpFrame2_23.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_23.UniqueName = "1AD4CAB7DCEF433F1AD4CAB7DCEF433F"
        '
        'kpFrame2_24
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_24, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_24.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_24.Flags = 65534
        Me.kpFrame2_24.LastVisibleSet = True
        Me.kpFrame2_24.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_24.Name = "kpFrame2_24"
        Me.kpFrame2_24.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_24.Text = "Virement - Vir. Groupes"
        Me.kpFrame2_24.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_24.UniqueName = "576A96EFECA34FFB576A96EFECA34FFB"
        '
        'kpFrame2_25
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_25, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_25.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_25.Flags = 65534
        Me.kpFrame2_25.LastVisibleSet = True
        Me.kpFrame2_25.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_25.Name = "kpFrame2_25"
        Me.kpFrame2_25.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_25.Text = "Virement - Encours"
        Me.kpFrame2_25.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_25.UniqueName = "2A6FC55DABB54D332A6FC55DABB54D33"
        '
        'kpFrame2_26
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_26, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_26.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_26.Flags = 65534
        Me.kpFrame2_26.LastVisibleSet = True
        Me.kpFrame2_26.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_26.Name = "kpFrame2_26"
        Me.kpFrame2_26.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_26.Text = "Virement - Historique"
        Me.kpFrame2_26.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_26.UniqueName = "D15DC29E9E4A4708D15DC29E9E4A4708"
        '
        'kpFrame2_31
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_31, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_31.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_31.Flags = 65534
        Me.kpFrame2_31.LastVisibleSet = True
        Me.kpFrame2_31.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_31.Name = "kpFrame2_31"
        Me.kpFrame2_31.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_31.Text = "Vir. Euro - En attente"
        Me.kpFrame2_31.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_31.UniqueName = "FEE251037C214A68FEE251037C214A68"
        '
        'kpFrame2_32
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_32, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_32.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_32.Flags = 65534
        Me.kpFrame2_32.LastVisibleSet = True
        Me.kpFrame2_32.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_32.Name = "kpFrame2_32"
        Me.kpFrame2_32.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_32.Text = "Vir. Euro - Bénéficiaires"
        Me.kpFrame2_32.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_32.UniqueName = "91524454D56640FF91524454D56640FF"
        '
        'kpFrame2_33
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_33, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_33.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_33.Flags = 65534
        Me.kpFrame2_33.LastVisibleSet = True
        Me.kpFrame2_33.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_33.Name = "kpFrame2_33"
        Me.kpFrame2_33.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame2_33.Text = "Vir. Euro - Banques"
        Me.kpFrame2_33.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_33.UniqueName = "D6C4BBA45D0E4EB1D6C4BBA45D0E4EB1"
        '
        'kpFrame2_34
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_34, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_34.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_34.Flags = 65534
        Me.kpFrame2_34.LastVisibleSet = True
        Me.kpFrame2_34.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_34.Name = "kpFrame2_34"
        Me.kpFrame2_34.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_34.Text = "Vir. Euro - Groupes de benef"
        Me.kpFrame2_34.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_34.UniqueName = "17E8989C14BA40DA17E8989C14BA40DA"
        '
        'kpFrame2_35
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_35, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_35.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_35.Flags = 65534
        Me.kpFrame2_35.LastVisibleSet = True
        Me.kpFrame2_35.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_35.Name = "kpFrame2_35"
        Me.kpFrame2_35.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_35.Text = "Vir. Euro - Vir. groupés"
        Me.kpFrame2_35.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_35.UniqueName = "068682303CDA429E068682303CDA429E"
        '
        'kpFrame2_36
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_36, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_36.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_36.Flags = 65534
        Me.kpFrame2_36.LastVisibleSet = True
        Me.kpFrame2_36.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_36.Name = "kpFrame2_36"
        Me.kpFrame2_36.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_36.Text = "Vir. Euro - Encours"
        Me.kpFrame2_36.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_36.UniqueName = "5555F9E7C5F14F505555F9E7C5F14F50"
        '
        'kpFrame2_37
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_37, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_37.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_37.Flags = 65534
        Me.kpFrame2_37.LastVisibleSet = True
        Me.kpFrame2_37.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_37.Name = "kpFrame2_37"
        Me.kpFrame2_37.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_37.Text = "Vir. Euro - Historique"
        Me.kpFrame2_37.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_37.UniqueName = "CC9280CAEB4741F3CC9280CAEB4741F3"
        '
        'kpFrame2_81
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_81, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_81.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_81.Flags = 65534
        Me.kpFrame2_81.LastVisibleSet = True
        Me.kpFrame2_81.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_81.Name = "kpFrame2_81"
        Me.kpFrame2_81.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_81.Text = "Vir. Int - En attente"
        Me.kpFrame2_81.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_81.UniqueName = "C730A8E3B2F6406DC730A8E3B2F6406D"
        '
        'kpFrame2_82
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_82, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_82.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_82.Flags = 65534
        Me.kpFrame2_82.LastVisibleSet = True
        Me.kpFrame2_82.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_82.Name = "kpFrame2_82"
        Me.kpFrame2_82.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_82.Text = "Vir. Int - Beneficiaires"
        Me.kpFrame2_82.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_82.UniqueName = "3432E81466DE4B2A3432E81466DE4B2A"
        '
        'kpFrame2_83
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_83, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_83.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_83.Flags = 65534
        Me.kpFrame2_83.LastVisibleSet = True
        Me.kpFrame2_83.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_83.Name = "kpFrame2_83"
        Me.kpFrame2_83.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_83.Text = "Vir. Int - Banques"
        Me.kpFrame2_83.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_83.UniqueName = "B0D410C52A9A4634B0D410C52A9A4634"
        '
        'kpFrame2_84
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_84, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_84.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_84.Flags = 65534
        Me.kpFrame2_84.LastVisibleSet = True
        Me.kpFrame2_84.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_84.Name = "kpFrame2_84"
        Me.kpFrame2_84.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_84.Text = "Vir. Int - Pays et devises"
        Me.kpFrame2_84.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_84.UniqueName = "9480C54A30E746089480C54A30E74608"
        '
        'kpFrame2_88
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_88, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_88.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_88.Flags = 65534
        Me.kpFrame2_88.LastVisibleSet = True
        Me.kpFrame2_88.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_88.Name = "kpFrame2_88"
        Me.kpFrame2_88.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_88.Text = "Vir. Int - Groupes de benef"
        Me.kpFrame2_88.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_88.UniqueName = "F777383EA0224E86F777383EA0224E86"
        '
        'kpFrame2_85
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_85, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_85.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_85.Flags = 65534
        Me.kpFrame2_85.LastVisibleSet = True
        Me.kpFrame2_85.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_85.Name = "kpFrame2_85"
        Me.kpFrame2_85.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_85.Text = "Vir. Int - Vir. groupés"
        Me.kpFrame2_85.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_85.UniqueName = "7161E087096144457161E08709614445"
        '
        'kpFrame2_86
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_86, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_86.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_86.Flags = 65534
        Me.kpFrame2_86.LastVisibleSet = True
        Me.kpFrame2_86.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_86.Name = "kpFrame2_86"
        Me.kpFrame2_86.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_86.Text = "Vir. Int - Encours"
        Me.kpFrame2_86.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_86.UniqueName = "8C0392A3218A4C878C0392A3218A4C87"
        '
        'kpFrame2_87
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_87, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_87.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_87.Flags = 65534
        Me.kpFrame2_87.LastVisibleSet = True
        Me.kpFrame2_87.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_87.Name = "kpFrame2_87"
        Me.kpFrame2_87.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_87.Text = "Vir. Int - Historique"
        Me.kpFrame2_87.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_87.UniqueName = "080E8FEF99C1471F080E8FEF99C1471F"
        '
        'kpFrame2_RFT1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT1.Flags = 65534
        Me.kpFrame2_RFT1.LastVisibleSet = True
        Me.kpFrame2_RFT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT1.Name = "kpFrame2_RFT1"
        Me.kpFrame2_RFT1.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_RFT1.Text = "MT101 - En attente"
        Me.kpFrame2_RFT1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT1.UniqueName = "A4CD35188D9744E6A4CD35188D9744E6"
        '
        'kpFrame2_RFT2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT2.Flags = 65534
        Me.kpFrame2_RFT2.LastVisibleSet = True
        Me.kpFrame2_RFT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT2.Name = "kpFrame2_RFT2"
        Me.kpFrame2_RFT2.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_RFT2.Text = "MT101 - Beneficiaires"
        Me.kpFrame2_RFT2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT2.UniqueName = "65E3F8E9FD8D4A6565E3F8E9FD8D4A65"
        '
        'kpFrame2_RFT3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT3.Flags = 65534
        Me.kpFrame2_RFT3.LastVisibleSet = True
        Me.kpFrame2_RFT3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT3.Name = "kpFrame2_RFT3"
        Me.kpFrame2_RFT3.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_RFT3.Text = "MT101 - Banques"
        Me.kpFrame2_RFT3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT3.UniqueName = "DDD7349F9C374D79DDD7349F9C374D79"
        '
        'kpFrame2_RFT4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT4.Flags = 65534
        Me.kpFrame2_RFT4.LastVisibleSet = True
        Me.kpFrame2_RFT4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT4.Name = "kpFrame2_RFT4"
        Me.kpFrame2_RFT4.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_RFT4.Text = "MT101 - Pays et devises"
        Me.kpFrame2_RFT4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT4.UniqueName = "5864FD9913BB45385864FD9913BB4538"
        '
        'kpFrame2_RFT5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT5.Flags = 65534
        Me.kpFrame2_RFT5.LastVisibleSet = True
        Me.kpFrame2_RFT5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT5.Name = "kpFrame2_RFT5"
        Me.kpFrame2_RFT5.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_RFT5.Text = "MT101 - Groupes de benef"
        Me.kpFrame2_RFT5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT5.UniqueName = "BFD2F78B845644B3BFD2F78B845644B3"
        '
        'kpFrame2_RFT6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT6.Flags = 65534
        Me.kpFrame2_RFT6.LastVisibleSet = True
        Me.kpFrame2_RFT6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT6.Name = "kpFrame2_RFT6"
        Me.kpFrame2_RFT6.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_RFT6.Text = "MT101 - MT101 groupés"
        Me.kpFrame2_RFT6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT6.UniqueName = "CBD265E711A044F9CBD265E711A044F9"
        '
        'kpFrame2_RFT7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT7.Flags = 65534
        Me.kpFrame2_RFT7.LastVisibleSet = True
        Me.kpFrame2_RFT7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT7.Name = "kpFrame2_RFT7"
        Me.kpFrame2_RFT7.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_RFT7.Text = "MT101 - Encours"
        Me.kpFrame2_RFT7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT7.UniqueName = "6F601369A15D484D6F601369A15D484D"
        '
        'kpFrame2_RFT8
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_RFT8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_RFT8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_RFT8.Flags = 65534
        Me.kpFrame2_RFT8.LastVisibleSet = True
        Me.kpFrame2_RFT8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_RFT8.Name = "kpFrame2_RFT8"
        Me.kpFrame2_RFT8.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_RFT8.Text = "MT101 - Historique"
        Me.kpFrame2_RFT8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_RFT8.UniqueName = "B35FEBD6B4E74FE5B35FEBD6B4E74FE5"
        '
        'kpFrame2_41
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_41, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_41.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_41.Flags = 65534
        Me.kpFrame2_41.LastVisibleSet = True
        Me.kpFrame2_41.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_41.Name = "kpFrame2_41"
        Me.kpFrame2_41.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_41.Text = "Prel. - En attente"
        Me.kpFrame2_41.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_41.UniqueName = "2C604C2AB12945D52C604C2AB12945D5"
        '
        'kpFrame2_42
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_42, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_42.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_42.Flags = 65534
        Me.kpFrame2_42.LastVisibleSet = True
        Me.kpFrame2_42.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_42.Name = "kpFrame2_42"
        Me.kpFrame2_42.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_42.Text = "Prel. - Destinataires"
        Me.kpFrame2_42.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_42.UniqueName = "7A1CFD504B3D487F7A1CFD504B3D487F"
        '
        'kpFrame2_43
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_43, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_43.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_43.Flags = 65534
        Me.kpFrame2_43.LastVisibleSet = True
        Me.kpFrame2_43.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_43.Name = "kpFrame2_43"
        Me.kpFrame2_43.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_43.Text = "Prel. - Groupes de dest"
        Me.kpFrame2_43.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_43.UniqueName = "427CE8150C68492D427CE8150C68492D"
        '
        'kpFrame2_44
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_44, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_44.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_44.Flags = 65534
        Me.kpFrame2_44.LastVisibleSet = True
        Me.kpFrame2_44.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_44.Name = "kpFrame2_44"
        Me.kpFrame2_44.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_44.Text = "Prel. - Generation auto"
        Me.kpFrame2_44.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_44.UniqueName = "CE6762F7B5834773CE6762F7B5834773"
        '
        'kpFrame2_45
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_45, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_45.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_45.Flags = 65534
        Me.kpFrame2_45.LastVisibleSet = True
        Me.kpFrame2_45.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_45.Name = "kpFrame2_45"
        Me.kpFrame2_45.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_45.Text = "Prel. - Prel. groupés"
        Me.kpFrame2_45.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_45.UniqueName = "78AF6593C19147FE78AF6593C19147FE"
        '
        'kpFrame2_46
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_46, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_46.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_46.Flags = 65534
        Me.kpFrame2_46.LastVisibleSet = True
        Me.kpFrame2_46.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_46.Name = "kpFrame2_46"
        Me.kpFrame2_46.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_46.Text = "Prel. Encours"
        Me.kpFrame2_46.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_46.UniqueName = "250A4E824D7E4C1C250A4E824D7E4C1C"
        '
        'kpFrame2_47
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_47, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_47.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_47.Flags = 65534
        Me.kpFrame2_47.LastVisibleSet = True
        Me.kpFrame2_47.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_47.Name = "kpFrame2_47"
        Me.kpFrame2_47.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_47.Text = "Prel. - Historique"
        Me.kpFrame2_47.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_47.UniqueName = "15AD051047A34A5015AD051047A34A50"
        '
        'kpFrame2_SCT1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT1.Flags = 65534
        Me.kpFrame2_SCT1.LastVisibleSet = True
        Me.kpFrame2_SCT1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT1.Name = "kpFrame2_SCT1"
        Me.kpFrame2_SCT1.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT1.Text = "Vir. SEPA - En attente"
        Me.kpFrame2_SCT1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT1.UniqueName = "A1633D20737645D4A1633D20737645D4"
        '
        'kpFrame2_SCT2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT2.Flags = 65534
        Me.kpFrame2_SCT2.LastVisibleSet = True
        Me.kpFrame2_SCT2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT2.Name = "kpFrame2_SCT2"
        Me.kpFrame2_SCT2.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT2.Text = "Vir. SEPA - Beneficiaires"
        Me.kpFrame2_SCT2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT2.UniqueName = "DD11EB2D37F0477DDD11EB2D37F0477D"
        '
        'kpFrame2_SCT3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT3.Flags = 65534
        Me.kpFrame2_SCT3.LastVisibleSet = True
        Me.kpFrame2_SCT3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT3.Name = "kpFrame2_SCT3"
        Me.kpFrame2_SCT3.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT3.Text = "Vir. SEPA - Banques"
        Me.kpFrame2_SCT3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT3.UniqueName = "97E55C41ACD945AA97E55C41ACD945AA"
        '
        'kpFrame2_SCT4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT4.Flags = 65534
        Me.kpFrame2_SCT4.LastVisibleSet = True
        Me.kpFrame2_SCT4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT4.Name = "kpFrame2_SCT4"
        Me.kpFrame2_SCT4.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT4.Text = "Vir. SEPA - Groupes de benef"
        Me.kpFrame2_SCT4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT4.UniqueName = "57A7D5ACCC1B4E1A57A7D5ACCC1B4E1A"
        '
        'kpFrame2_SCT5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT5.Flags = 65534
        Me.kpFrame2_SCT5.LastVisibleSet = True
        Me.kpFrame2_SCT5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT5.Name = "kpFrame2_SCT5"
        Me.kpFrame2_SCT5.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT5.Text = "Vir. SEPA - Vir. SEPA Groupés"
        Me.kpFrame2_SCT5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT5.UniqueName = "B94D563AA06B444BB94D563AA06B444B"
        '
        'kpFrame2_SCT6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT6.Flags = 65534
        Me.kpFrame2_SCT6.LastVisibleSet = True
        Me.kpFrame2_SCT6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT6.Name = "kpFrame2_SCT6"
        Me.kpFrame2_SCT6.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT6.Text = "Vir. SEPA - Encours"
        Me.kpFrame2_SCT6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT6.UniqueName = "C39DAEEFBB334557C39DAEEFBB334557"
        '
        'kpFrame2_SCT7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SCT7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SCT7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SCT7.Flags = 65534
        Me.kpFrame2_SCT7.LastVisibleSet = True
        Me.kpFrame2_SCT7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SCT7.Name = "kpFrame2_SCT7"
        Me.kpFrame2_SCT7.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SCT7.Text = "Vir. SEPA - Historique"
        Me.kpFrame2_SCT7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SCT7.UniqueName = "A360A8B23A884AEDA360A8B23A884AED"
        '
        'kpFrame2_SDD1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD1.Flags = 65534
        Me.kpFrame2_SDD1.LastVisibleSet = True
        Me.kpFrame2_SDD1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD1.Name = "kpFrame2_SDD1"
        Me.kpFrame2_SDD1.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD1.Text = "Prel. SEPA - En attente"
        Me.kpFrame2_SDD1.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD1.UniqueName = "6776EDC895B14F336776EDC895B14F33"
        '
        'kpFrame2_SDD2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD2.Flags = 65534
        Me.kpFrame2_SDD2.LastVisibleSet = True
        Me.kpFrame2_SDD2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD2.Name = "kpFrame2_SDD2"
        Me.kpFrame2_SDD2.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD2.Text = "Prel. SEPA - Destinataires"
        Me.kpFrame2_SDD2.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD2.UniqueName = "687B00E19CE24B76687B00E19CE24B76"
        '
        'kpFrame2_SDD3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD3.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD3.Flags = 65534
        Me.kpFrame2_SDD3.LastVisibleSet = True
        Me.kpFrame2_SDD3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD3.Name = "kpFrame2_SDD3"
        Me.kpFrame2_SDD3.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD3.Text = "Prel. SEPA - Banques"
        Me.kpFrame2_SDD3.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD3.UniqueName = "FFDEC5FA199B49F1FFDEC5FA199B49F1"
        '
        'kpFrame2_SDD4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD4.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD4.Flags = 65534
        Me.kpFrame2_SDD4.LastVisibleSet = True
        Me.kpFrame2_SDD4.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD4.Name = "kpFrame2_SDD4"
        Me.kpFrame2_SDD4.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD4.Text = "Prel. SEPA - Groupes de dest"
        Me.kpFrame2_SDD4.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD4.UniqueName = "ACA94C78E3ED4FCAACA94C78E3ED4FCA"
        '
        'kpFrame2_SDD5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD5.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD5.Flags = 65534
        Me.kpFrame2_SDD5.LastVisibleSet = True
        Me.kpFrame2_SDD5.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD5.Name = "kpFrame2_SDD5"
        Me.kpFrame2_SDD5.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD5.Text = "Prel. SEPA - Génération auto"
        Me.kpFrame2_SDD5.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD5.UniqueName = "26F9EDDCCF8A4A5726F9EDDCCF8A4A57"
        '
        'kpFrame2_SDD6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD6.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD6.Flags = 65534
        Me.kpFrame2_SDD6.LastVisibleSet = True
        Me.kpFrame2_SDD6.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD6.Name = "kpFrame2_SDD6"
        Me.kpFrame2_SDD6.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD6.Text = "Prel. SEPA - Prel. SEPA groupes"
        Me.kpFrame2_SDD6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD6.UniqueName = "D53D732F5CE04346D53D732F5CE04346"
        '
        'kpFrame2_SDD7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD7.Flags = 65534
        Me.kpFrame2_SDD7.LastVisibleSet = True
        Me.kpFrame2_SDD7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD7.Name = "kpFrame2_SDD7"
        Me.kpFrame2_SDD7.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD7.Text = "Prel. SEPA - Encours"
        Me.kpFrame2_SDD7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD7.UniqueName = "DE34286DFCEA4F40DE34286DFCEA4F40"
        '
        'kpFrame2_SDD8
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD8.Flags = 65534
        Me.kpFrame2_SDD8.LastVisibleSet = True
        Me.kpFrame2_SDD8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD8.Name = "kpFrame2_SDD8"
        Me.kpFrame2_SDD8.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_SDD8.Text = "Prel. SEPA - Historique"
        Me.kpFrame2_SDD8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD8.UniqueName = "781291BECE0440C4781291BECE0440C4"
        '
        'kpFrame2_SDD9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_SDD9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_SDD9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_SDD9.Flags = 65534
        Me.kpFrame2_SDD9.LastVisibleSet = True
        Me.kpFrame2_SDD9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_SDD9.Name = "kpFrame2_SDD9"
        Me.kpFrame2_SDD9.Size = New System.Drawing.Size(1043, 475)
        Me.kpFrame2_SDD9.Text = "Prel. SEPA - Gestion des mandats"
        Me.kpFrame2_SDD9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_SDD9.UniqueName = "F74A3A093F874626F9B2CBD8C2158E7A"
        '
        'kpFrame2_51
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_51, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_51.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_51.Flags = 65534
        Me.kpFrame2_51.LastVisibleSet = True
        Me.kpFrame2_51.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_51.Name = "kpFrame2_51"
        Me.kpFrame2_51.Size = New System.Drawing.Size(1041, 259)
        Me.kpFrame2_51.Text = "Relevé - Fichiers à intégrer"
        Me.kpFrame2_51.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_51.UniqueName = "04026D76D5E847E004026D76D5E847E0"

    End Sub

End Class
