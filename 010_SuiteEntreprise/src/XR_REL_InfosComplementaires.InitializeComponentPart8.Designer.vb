Partial Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_REL_InfosComplementaires))
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Location = New System.Drawing.Point(127, 86)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Size = New System.Drawing.Size(540, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTYPE_EXTRAIT
        '
        Me.lblTYPE_EXTRAIT.BackColor = System.Drawing.Color.Transparent
        Me.lblTYPE_EXTRAIT.BorderColor = System.Drawing.Color.Black
        Me.lblTYPE_EXTRAIT.CanGrow = False
        Me.lblTYPE_EXTRAIT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTYPE_EXTRAIT.ForeColor = System.Drawing.Color.Black
        Me.lblTYPE_EXTRAIT.Location = New System.Drawing.Point(0, 0)
        Me.lblTYPE_EXTRAIT.Name = "lblTYPE_EXTRAIT"
        Me.lblTYPE_EXTRAIT.Size = New System.Drawing.Size(667, 25)
        Me.lblTYPE_EXTRAIT.StylePriority.UseBackColor = False
        Me.lblTYPE_EXTRAIT.StylePriority.UseTextAlignment = False
        Me.lblTYPE_EXTRAIT.Text = "TYPE_EXTRAIT"
        Me.lblTYPE_EXTRAIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box42
        '
        Me.Box42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box42.BorderColor = System.Drawing.Color.Black
        Me.Box42.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box42.Location = New System.Drawing.Point(0, 0)
        Me.Box42.Name = "Box42"
        Me.Box42.Size = New System.Drawing.Size(667, 25)
        Me.Box42.StylePriority.UseBackColor = False
        Me.Box42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text92
        '
        Me.Text92.BackColor = System.Drawing.Color.Transparent
        Me.Text92.BorderColor = System.Drawing.Color.Black
        Me.Text92.CanGrow = False
        Me.Text92.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text92.ForeColor = System.Drawing.Color.Black
        Me.Text92.Location = New System.Drawing.Point(0, 33)
        Me.Text92.Name = "Text92"
        Me.Text92.Size = New System.Drawing.Size(150, 14)
        Me.Text92.StylePriority.UseBackColor = False
        Me.Text92.Text = "Fichier analysé :"
        Me.Text92.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER14
        '
        Me.lblNOM_FICHIER14.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER14.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER14.CanGrow = False
        Me.lblNOM_FICHIER14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER14.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER14.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER14.Name = "lblNOM_FICHIER14"
        Me.lblNOM_FICHIER14.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER14.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER14.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text93
        '
        Me.Text93.BackColor = System.Drawing.Color.Transparent
        Me.Text93.BorderColor = System.Drawing.Color.Black
        Me.Text93.CanGrow = False
        Me.Text93.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text93.ForeColor = System.Drawing.Color.Black
        Me.Text93.Location = New System.Drawing.Point(0, 47)
        Me.Text93.Name = "Text93"
        Me.Text93.Size = New System.Drawing.Size(150, 14)
        Me.Text93.StylePriority.UseBackColor = False
        Me.Text93.Text = "Reçu le :"
        Me.Text93.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION14
        '
        Me.lblDATE_RECEPTION14.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION14.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION14.CanGrow = False
        Me.lblDATE_RECEPTION14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION14.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION14.Location = New System.Drawing.Point(155, 47)
        Me.lblDATE_RECEPTION14.Name = "lblDATE_RECEPTION14"
        Me.lblDATE_RECEPTION14.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION14.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION14.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB
        '
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTYPE_EXTRAIT, Me.Text93, Me.lblNOM_FICHIER14, Me.Text92, Me.Box42, Me.lblDATE_RECEPTION14})
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ID_ECRITURE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Height = 61
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Level = 3
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Name = resources.GetString("GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Name")
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.RepeatEveryPage = True
        '
        'Text119
        '
        Me.Text119.BackColor = System.Drawing.Color.Transparent
        Me.Text119.BorderColor = System.Drawing.Color.Black
        Me.Text119.CanGrow = False
        Me.Text119.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text119.ForeColor = System.Drawing.Color.Black
        Me.Text119.Location = New System.Drawing.Point(0, 0)
        Me.Text119.Name = "Text119"
        Me.Text119.Size = New System.Drawing.Size(530, 14)
        Me.Text119.StylePriority.UseBackColor = False
        Me.Text119.Text = "Récapitulatif du relevé n° " & Global.Microsoft.VisualBasic.ChrW(10) & "{REL_INFOS_COMPLEMENTAIRES.NUMERO_" & _
            "RELEVE}"
        Me.Text119.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text120
        '
        Me.Text120.BackColor = System.Drawing.Color.Transparent
        Me.Text120.BorderColor = System.Drawing.Color.Black
        Me.Text120.CanGrow = False
        Me.Text120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text120.ForeColor = System.Drawing.Color.Black
        Me.Text120.Location = New System.Drawing.Point(64, 20)
        Me.Text120.Name = "Text120"
        Me.Text120.Size = New System.Drawing.Size(98, 14)
        Me.Text120.StylePriority.UseBackColor = False
        Me.Text120.Text = "Nombre de LCR : "
        Me.Text120.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field115
        '
        Me.Field115.BackColor = System.Drawing.Color.Transparent
        Me.Field115.BorderColor = System.Drawing.Color.Black
        Me.Field115.CanGrow = False
        Me.Field115.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "REL_INFOS_COMPLEMENTAIRES.NB_ECRITURES", "")})
        Me.Field115.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field115.ForeColor = System.Drawing.Color.Black
        Me.Field115.Location = New System.Drawing.Point(166, 20)
        Me.Field115.Name = "Field115"
        Me.Field115.Size = New System.Drawing.Size(183, 14)
        Me.Field115.StylePriority.UseBackColor = False
        Me.Field115.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text121
        '
        Me.Text121.BackColor = System.Drawing.Color.Transparent
        Me.Text121.BorderColor = System.Drawing.Color.Black
        Me.Text121.CanGrow = False
        Me.Text121.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text121.ForeColor = System.Drawing.Color.Black
        Me.Text121.Location = New System.Drawing.Point(64, 36)
        Me.Text121.Name = "Text121"
        Me.Text121.Size = New System.Drawing.Size(98, 14)
        Me.Text121.StylePriority.UseBackColor = False
        Me.Text121.Text = "Montant total : "
        Me.Text121.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field135
        '
        Me.Field135.BackColor = System.Drawing.Color.Transparent
        Me.Field135.BorderColor = System.Drawing.Color.Black
        Me.Field135.CanGrow = False
        Me.Field135.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field135.ForeColor = System.Drawing.Color.Black
        Me.Field135.Location = New System.Drawing.Point(166, 36)
        Me.Field135.Name = "Field135"
        Me.Field135.Size = New System.Drawing.Size(375, 14)
        Me.Field135.StylePriority.UseBackColor = False
        Me.Field135.Text = "Untranslated"
        Me.Field135.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text122
        '
        Me.Text122.BackColor = System.Drawing.Color.Transparent
        Me.Text122.BorderColor = System.Drawing.Color.Black
        Me.Text122.CanGrow = False
        Me.Text122.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text122.ForeColor = System.Drawing.Color.Black
        Me.Text122.Location = New System.Drawing.Point(64, 52)
        Me.Text122.Name = "Text122"
        Me.Text122.Size = New System.Drawing.Size(100, 14)
        Me.Text122.StylePriority.UseBackColor = False
        Me.Text122.Text = "Date de réglement :"
        Me.Text122.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field117
        '
        Me.Field117.BackColor = System.Drawing.Color.Transparent
        Me.Field117.BorderColor = System.Drawing.Color.Black
        Me.Field117.CanGrow = False
        Me.Field117.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field117.ForeColor = System.Drawing.Color.Black
        Me.Field117.Location = New System.Drawing.Point(166, 52)
        Me.Field117.Name = "Field117"
        Me.Field117.Size = New System.Drawing.Size(196, 14)
        Me.Field117.StylePriority.UseBackColor = False
        Me.Field117.Text = "Untranslated"
        Me.Field117.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text123
        '
        Me.Text123.BackColor = System.Drawing.Color.Transparent
        Me.Text123.BorderColor = System.Drawing.Color.Black
        Me.Text123.CanGrow = False
        Me.Text123.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text123.ForeColor = System.Drawing.Color.Black
        Me.Text123.Location = New System.Drawing.Point(64, 68)
        Me.Text123.Name = "Text123"
        Me.Text123.Size = New System.Drawing.Size(98, 14)
        Me.Text123.StylePriority.UseBackColor = False
        Me.Text123.Text = "Compte bancaire :"
        Me.Text123.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field18
        '
        Me.Field18.BackColor = System.Drawing.Color.Transparent
        Me.Field18.BorderColor = System.Drawing.Color.Black
        Me.Field18.CanGrow = False
        Me.Field18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field18.ForeColor = System.Drawing.Color.Black
        Me.Field18.Location = New System.Drawing.Point(166, 68)
        Me.Field18.Name = "Field18"
        Me.Field18.Size = New System.Drawing.Size(375, 14)
        Me.Field18.StylePriority.UseBackColor = False
        Me.Field18.Text = "Untranslated"
        Me.Field18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 16
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'Text124
        '
        Me.Text124.BackColor = System.Drawing.Color.Transparent
        Me.Text124.BorderColor = System.Drawing.Color.Black
        Me.Text124.CanGrow = False
        Me.Text124.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text124.ForeColor = System.Drawing.Color.Black
        Me.Text124.Location = New System.Drawing.Point(0, 8)
        Me.Text124.Name = "Text124"
        Me.Text124.Size = New System.Drawing.Size(125, 14)
        Me.Text124.StylePriority.UseBackColor = False
        Me.Text124.Text = "Récapitulatif "
        Me.Text124.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field118
        '
        Me.Field118.BackColor = System.Drawing.Color.Transparent
        Me.Field118.BorderColor = System.Drawing.Color.Black
        Me.Field118.CanGrow = False
        Me.Field118.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field118.ForeColor = System.Drawing.Color.Black
        Me.Field118.Location = New System.Drawing.Point(117, 8)
        Me.Field118.Name = "Field118"
        Me.Field118.Size = New System.Drawing.Size(216, 14)
        Me.Field118.StylePriority.UseBackColor = False
        Me.Field118.Text = "Untranslated"
        Me.Field118.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field119
        '
        Me.Field119.BackColor = System.Drawing.Color.Transparent
        Me.Field119.BorderColor = System.Drawing.Color.Black
        Me.Field119.CanGrow = False
        Me.Field119.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "REL_INFOS_COMPLEMENTAIRES.NB_ECRITURES", "")})
        Me.Field119.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field119.ForeColor = System.Drawing.Color.Black
        Me.Field119.Location = New System.Drawing.Point(333, 8)
        Me.Field119.Name = "Field119"
        Me.Field119.Size = New System.Drawing.Size(54, 14)
        Me.Field119.StylePriority.UseBackColor = False
        Me.Field119.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text125
        '
        Me.Text125.BackColor = System.Drawing.Color.Transparent
        Me.Text125.BorderColor = System.Drawing.Color.Black
        Me.Text125.CanGrow = False
        Me.Text125.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text125.ForeColor = System.Drawing.Color.Black
        Me.Text125.Location = New System.Drawing.Point(117, 25)
        Me.Text125.Name = "Text125"
        Me.Text125.Size = New System.Drawing.Size(158, 14)
        Me.Text125.StylePriority.UseBackColor = False
        Me.Text125.Text = "Montant total : "
        Me.Text125.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field120
        '
        Me.Field120.BackColor = System.Drawing.Color.Transparent
        Me.Field120.BorderColor = System.Drawing.Color.Black
        Me.Field120.CanGrow = False
        Me.Field120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field120.ForeColor = System.Drawing.Color.Black
        Me.Field120.Location = New System.Drawing.Point(333, 25)
        Me.Field120.Name = "Field120"
        Me.Field120.Size = New System.Drawing.Size(316, 14)
        Me.Field120.StylePriority.UseBackColor = False
        Me.Field120.Text = "Untranslated"
        Me.Field120.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box24
        '
        Me.Box24.BackColor = System.Drawing.Color.Transparent
        Me.Box24.BorderColor = System.Drawing.Color.Black
        Me.Box24.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box24.Location = New System.Drawing.Point(0, 0)
        Me.Box24.Name = "Box24"
        Me.Box24.Size = New System.Drawing.Size(667, 39)
        Me.Box24.StylePriority.UseBackColor = False
        Me.Box24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text126
        '
        Me.Text126.BackColor = System.Drawing.Color.Transparent
        Me.Text126.BorderColor = System.Drawing.Color.Black
        Me.Text126.CanGrow = False
        Me.Text126.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text126.ForeColor = System.Drawing.Color.Black
        Me.Text126.Location = New System.Drawing.Point(0, 8)
        Me.Text126.Name = "Text126"
        Me.Text126.Size = New System.Drawing.Size(125, 14)
        Me.Text126.StylePriority.UseBackColor = False
        Me.Text126.Text = "Récapitulatif "
        Me.Text126.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text127
        '
        Me.Text127.BackColor = System.Drawing.Color.Transparent
        Me.Text127.BorderColor = System.Drawing.Color.Black
        Me.Text127.CanGrow = False
        Me.Text127.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text127.ForeColor = System.Drawing.Color.Black
        Me.Text127.Location = New System.Drawing.Point(125, 8)
        Me.Text127.Name = "Text127"
        Me.Text127.Size = New System.Drawing.Size(183, 14)
        Me.Text127.StylePriority.UseBackColor = False
        Me.Text127.Text = "Nb de corrections de domiciliations :"
        Me.Text127.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field121
        '
        Me.Field121.BackColor = System.Drawing.Color.Transparent
        Me.Field121.BorderColor = System.Drawing.Color.Black
        Me.Field121.CanGrow = False
        Me.Field121.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "REL_INFOS_COMPLEMENTAIRES.NB_ECRITURES", "")})
        Me.Field121.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field121.ForeColor = System.Drawing.Color.Black
        Me.Field121.Location = New System.Drawing.Point(333, 8)
        Me.Field121.Name = "Field121"
        Me.Field121.Size = New System.Drawing.Size(54, 14)
        Me.Field121.StylePriority.UseBackColor = False
        Me.Field121.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box25
        '
        Me.Box25.BackColor = System.Drawing.Color.Transparent
        Me.Box25.BorderColor = System.Drawing.Color.Black
        Me.Box25.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box25.Location = New System.Drawing.Point(0, 0)
        Me.Box25.Name = "Box25"
        Me.Box25.Size = New System.Drawing.Size(667, 22)
        Me.Box25.StylePriority.UseBackColor = False
        Me.Box25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.Transparent
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 0)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 39)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text133
        '
        Me.Text133.BackColor = System.Drawing.Color.Transparent
        Me.Text133.BorderColor = System.Drawing.Color.Black
        Me.Text133.CanGrow = False
        Me.Text133.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text133.ForeColor = System.Drawing.Color.Black
        Me.Text133.Location = New System.Drawing.Point(0, 0)
        Me.Text133.Name = "Text133"
        Me.Text133.Size = New System.Drawing.Size(125, 14)
        Me.Text133.StylePriority.UseBackColor = False
        Me.Text133.Text = "Récapitulatif "
        Me.Text133.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text134
        '
        Me.Text134.BackColor = System.Drawing.Color.Transparent
        Me.Text134.BorderColor = System.Drawing.Color.Black
        Me.Text134.CanGrow = False
        Me.Text134.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text134.ForeColor = System.Drawing.Color.Black
        Me.Text134.Location = New System.Drawing.Point(125, 0)
        Me.Text134.Name = "Text134"
        Me.Text134.Size = New System.Drawing.Size(118, 14)
        Me.Text134.StylePriority.UseBackColor = False
        Me.Text134.Text = "Montant total : "
        Me.Text134.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field99
        '
        Me.Field99.BackColor = System.Drawing.Color.Transparent
        Me.Field99.BorderColor = System.Drawing.Color.Black
        Me.Field99.CanGrow = False
        Me.Field99.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field99.ForeColor = System.Drawing.Color.Black
        Me.Field99.Location = New System.Drawing.Point(242, 0)
        Me.Field99.Name = "Field99"
        Me.Field99.Size = New System.Drawing.Size(316, 14)
        Me.Field99.StylePriority.UseBackColor = False
        Me.Field99.Text = "Untranslated"
        Me.Field99.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text135
        '
        Me.Text135.BackColor = System.Drawing.Color.Transparent
        Me.Text135.BorderColor = System.Drawing.Color.Black
        Me.Text135.CanGrow = False
        Me.Text135.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text135.ForeColor = System.Drawing.Color.Black
        Me.Text135.Location = New System.Drawing.Point(125, 17)
        Me.Text135.Name = "Text135"
        Me.Text135.Size = New System.Drawing.Size(118, 14)
        Me.Text135.StylePriority.UseBackColor = False
        Me.Text135.Text = "Date de présentation :"
        Me.Text135.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field100
        '
        Me.Field100.BackColor = System.Drawing.Color.Transparent
        Me.Field100.BorderColor = System.Drawing.Color.Black
        Me.Field100.CanGrow = False
        Me.Field100.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field100.ForeColor = System.Drawing.Color.Black
        Me.Field100.Location = New System.Drawing.Point(242, 17)
        Me.Field100.Name = "Field100"
        Me.Field100.Size = New System.Drawing.Size(196, 14)
        Me.Field100.StylePriority.UseBackColor = False
        Me.Field100.Text = "Untranslated"
        Me.Field100.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box12
        '
        Me.Box12.BackColor = System.Drawing.Color.Transparent
        Me.Box12.BorderColor = System.Drawing.Color.Black
        Me.Box12.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box12.Location = New System.Drawing.Point(0, 0)
        Me.Box12.Name = "Box12"
        Me.Box12.Size = New System.Drawing.Size(667, 55)
        Me.Box12.StylePriority.UseBackColor = False
        Me.Box12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text160
        '
        Me.Text160.BackColor = System.Drawing.Color.Transparent
        Me.Text160.BorderColor = System.Drawing.Color.Black
        Me.Text160.CanGrow = False
        Me.Text160.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text160.ForeColor = System.Drawing.Color.Black
        Me.Text160.Location = New System.Drawing.Point(0, 0)
        Me.Text160.Name = "Text160"
        Me.Text160.Size = New System.Drawing.Size(125, 14)
        Me.Text160.StylePriority.UseBackColor = False
        Me.Text160.Text = "Récapitulatif "
        Me.Text160.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text161
        '
        Me.Text161.BackColor = System.Drawing.Color.Transparent
        Me.Text161.BorderColor = System.Drawing.Color.Black
        Me.Text161.CanGrow = False
        Me.Text161.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text161.ForeColor = System.Drawing.Color.Black
        Me.Text161.Location = New System.Drawing.Point(125, 0)
        Me.Text161.Name = "Text161"
        Me.Text161.Size = New System.Drawing.Size(118, 14)
        Me.Text161.StylePriority.UseBackColor = False
        Me.Text161.Text = "Montant total net : "
        Me.Text161.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text162
        '
        Me.Text162.BackColor = System.Drawing.Color.Transparent
        Me.Text162.BorderColor = System.Drawing.Color.Black
        Me.Text162.CanGrow = False
        Me.Text162.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text162.ForeColor = System.Drawing.Color.Black
        Me.Text162.Location = New System.Drawing.Point(125, 17)
        Me.Text162.Name = "Text162"
        Me.Text162.Size = New System.Drawing.Size(118, 14)
        Me.Text162.StylePriority.UseBackColor = False
        Me.Text162.Text = "Montant total débit : "
        Me.Text162.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text163
        '
        Me.Text163.BackColor = System.Drawing.Color.Transparent
        Me.Text163.BorderColor = System.Drawing.Color.Black
        Me.Text163.CanGrow = False
        Me.Text163.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text163.ForeColor = System.Drawing.Color.Black
        Me.Text163.Location = New System.Drawing.Point(125, 33)
        Me.Text163.Name = "Text163"
        Me.Text163.Size = New System.Drawing.Size(118, 14)
        Me.Text163.StylePriority.UseBackColor = False
        Me.Text163.Text = "Montant total crédit : "
        Me.Text163.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(242, 0)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(425, 14)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "MontantTotal"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field144
        '
        Me.Field144.BackColor = System.Drawing.Color.Transparent
        Me.Field144.BorderColor = System.Drawing.Color.Black
        Me.Field144.CanGrow = False
        Me.Field144.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field144.ForeColor = System.Drawing.Color.Black
        Me.Field144.Location = New System.Drawing.Point(242, 17)
        Me.Field144.Name = "Field144"
        Me.Field144.Size = New System.Drawing.Size(225, 14)
        Me.Field144.StylePriority.UseBackColor = False
        Me.Field144.Text = "Untranslated"
        Me.Field144.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field145
        '
        Me.Field145.BackColor = System.Drawing.Color.Transparent
        Me.Field145.BorderColor = System.Drawing.Color.Black
        Me.Field145.CanGrow = False
        Me.Field145.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field145.ForeColor = System.Drawing.Color.Black
        Me.Field145.Location = New System.Drawing.Point(242, 33)
        Me.Field145.Name = "Field145"
        Me.Field145.Size = New System.Drawing.Size(225, 14)
        Me.Field145.StylePriority.UseBackColor = False
        Me.Field145.Text = "Untranslated"
        Me.Field145.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text151
        '
        Me.Text151.BackColor = System.Drawing.Color.Transparent
        Me.Text151.BorderColor = System.Drawing.Color.Black
        Me.Text151.CanGrow = False
        Me.Text151.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text151.ForeColor = System.Drawing.Color.Black
        Me.Text151.Location = New System.Drawing.Point(467, 17)
        Me.Text151.Name = "Text151"
        Me.Text151.Size = New System.Drawing.Size(106, 14)
        Me.Text151.StylePriority.UseBackColor = False
        Me.Text151.Text = "Commissions débit : "
        Me.Text151.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text164
        '
        Me.Text164.BackColor = System.Drawing.Color.Transparent
        Me.Text164.BorderColor = System.Drawing.Color.Black
        Me.Text164.CanGrow = False
        Me.Text164.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text164.ForeColor = System.Drawing.Color.Black
        Me.Text164.Location = New System.Drawing.Point(467, 33)
        Me.Text164.Name = "Text164"
        Me.Text164.Size = New System.Drawing.Size(106, 14)
        Me.Text164.StylePriority.UseBackColor = False
        Me.Text164.Text = "Commissions crédit : "
        Me.Text164.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field146
        '
        Me.Field146.BackColor = System.Drawing.Color.Transparent
        Me.Field146.BorderColor = System.Drawing.Color.Black
        Me.Field146.CanGrow = False
        Me.Field146.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field146.ForeColor = System.Drawing.Color.Black
        Me.Field146.Location = New System.Drawing.Point(575, 17)
        Me.Field146.Name = "Field146"
        Me.Field146.Size = New System.Drawing.Size(92, 14)
        Me.Field146.StylePriority.UseBackColor = False
        Me.Field146.Text = "Untranslated"
        Me.Field146.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Field147
        '
        Me.Field147.BackColor = System.Drawing.Color.Transparent
        Me.Field147.BorderColor = System.Drawing.Color.Black
        Me.Field147.CanGrow = False
        Me.Field147.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field147.ForeColor = System.Drawing.Color.Black
        Me.Field147.Location = New System.Drawing.Point(575, 33)
        Me.Field147.Name = "Field147"
        Me.Field147.Size = New System.Drawing.Size(92, 14)
        Me.Field147.StylePriority.UseBackColor = False
        Me.Field147.Text = "Untranslated"
        Me.Field147.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39
        '
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text126, Me.Text127, Me.Field121, Me.Box25})
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.Height = 36
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.Level = 3
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.Name = "GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT" & _
            "39"
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.RepeatEveryPage = True
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39.Visible = False
        '
        'GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39
        '
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text133, Me.Text135, Me.Field99, Me.Text134, Me.Field100, Me.Box5})
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.Height = 50
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.Level = 4
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.Name = "GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39"
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.RepeatEveryPage = True
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39.Visible = False
    End Sub

End Class
