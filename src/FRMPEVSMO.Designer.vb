<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMPEVSMO
    Inherits SytaVan.FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents grvVsmo As SytaVan.NTSGridView
    Public WithEvents rtp_progr As SytaVan.NTSGridColumn
    Public WithEvents grVsmo As SytaVan.NTSGrid
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents rtp_numrata As SytaVan.NTSGridColumn
    Public WithEvents rtp_imppag As SytaVan.NTSGridColumn
    Public WithEvents rtp_datpag As SytaVan.NTSGridColumn
    Public WithEvents rtp_7annoc As SytaVan.NTSGridColumn
    Public WithEvents rtp_compens As SytaVan.NTSGridColumn
    Public WithEvents rtp_nonsogg As SytaVan.NTSGridColumn
    Public WithEvents rtp_7noncon As SytaVan.NTSGridColumn
    Public WithEvents rtp_7quopro As SytaVan.NTSGridColumn
    Public WithEvents rtp_impritenut As SytaVan.NTSGridColumn
    Public WithEvents rtp_prritendit As SytaVan.NTSGridColumn
    Public WithEvents rtp_prritenper As SytaVan.NTSGridColumn
    Public WithEvents rtp_7ritsos As SytaVan.NTSGridColumn
    Public WithEvents rtp_7regtra As SytaVan.NTSGridColumn
    Public WithEvents rtp_7regsos As SytaVan.NTSGridColumn
    Public WithEvents rtp_7impopr As SytaVan.NTSGridColumn
    Public WithEvents rtp_7ritpre As SytaVan.NTSGridColumn
    Public WithEvents tlbApri As SytaVan.NTSBarButtonItem
    Public WithEvents rt_numdoc As SytaVan.NTSGridColumn
    Public WithEvents rt_alfdoc As SytaVan.NTSGridColumn
    Public WithEvents rt_datdoc As SytaVan.NTSGridColumn
    Public WithEvents rtp_lordocorr As SytaVan.NTSGridColumn

    '----------------------------------------------------------------------
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPEVSMO))
        Me.grvVsmo = New SytaVan.NTSGridView
        Me.rtp_progr = New SytaVan.NTSGridColumn
        Me.rtp_numrata = New SytaVan.NTSGridColumn
        Me.rt_numdoc = New SytaVan.NTSGridColumn
        Me.rt_alfdoc = New SytaVan.NTSGridColumn
        Me.rt_datdoc = New SytaVan.NTSGridColumn
        Me.rtp_imppag = New SytaVan.NTSGridColumn
        Me.rtp_datpag = New SytaVan.NTSGridColumn
        Me.rtp_7annoc = New SytaVan.NTSGridColumn
        Me.rtp_lordocorr = New SytaVan.NTSGridColumn
        Me.rtp_compens = New SytaVan.NTSGridColumn
        Me.rtp_nonsogg = New SytaVan.NTSGridColumn
        Me.rtp_7noncon = New SytaVan.NTSGridColumn
        Me.rtp_7quopro = New SytaVan.NTSGridColumn
        Me.rtp_impritenut = New SytaVan.NTSGridColumn
        Me.rtp_prritendit = New SytaVan.NTSGridColumn
        Me.rtp_prritenper = New SytaVan.NTSGridColumn
        Me.rtp_7ritsos = New SytaVan.NTSGridColumn
        Me.rtp_7regtra = New SytaVan.NTSGridColumn
        Me.rtp_7regsos = New SytaVan.NTSGridColumn
        Me.rtp_7impopr = New SytaVan.NTSGridColumn
        Me.rtp_7ritpre = New SytaVan.NTSGridColumn
        Me.grVsmo = New SytaVan.NTSGrid
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbApri = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvVsmo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grVsmo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'grvVsmo
        '
        Me.grvVsmo.ActiveFilterEnabled = False
        Me.grvVsmo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.rtp_progr, Me.rtp_numrata, Me.rt_numdoc, Me.rt_alfdoc, Me.rt_datdoc, Me.rtp_imppag, Me.rtp_datpag, Me.rtp_7annoc, Me.rtp_lordocorr, Me.rtp_compens, Me.rtp_nonsogg, Me.rtp_7noncon, Me.rtp_7quopro, Me.rtp_impritenut, Me.rtp_prritendit, Me.rtp_prritenper, Me.rtp_7ritsos, Me.rtp_7regtra, Me.rtp_7regsos, Me.rtp_7impopr, Me.rtp_7ritpre})
        Me.grvVsmo.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvVsmo.Enabled = True
        Me.grvVsmo.GridControl = Me.grVsmo
        Me.grvVsmo.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvVsmo.MinRowHeight = 14
        Me.grvVsmo.Name = "grvVsmo"
        Me.grvVsmo.NTSAllowDelete = True
        Me.grvVsmo.NTSAllowInsert = True
        Me.grvVsmo.NTSAllowUpdate = True
        Me.grvVsmo.NTSMenuContext = Nothing
        Me.grvVsmo.OptionsCustomization.AllowRowSizing = True
        Me.grvVsmo.OptionsFilter.AllowFilterEditor = False
        Me.grvVsmo.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvVsmo.OptionsNavigation.UseTabKey = False
        Me.grvVsmo.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvVsmo.OptionsView.ColumnAutoWidth = False
        Me.grvVsmo.OptionsView.EnableAppearanceEvenRow = True
        Me.grvVsmo.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvVsmo.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvVsmo.OptionsView.ShowGroupPanel = False
        Me.grvVsmo.RowHeight = 16
        '
        'rtp_progr
        '
        Me.rtp_progr.AppearanceCell.Options.UseBackColor = True
        Me.rtp_progr.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_progr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_progr.Caption = "Progr. Compenso"
        Me.rtp_progr.Enabled = True
        Me.rtp_progr.FieldName = "rtp_progr"
        Me.rtp_progr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_progr.Name = "rtp_progr"
        Me.rtp_progr.NTSRepositoryComboBox = Nothing
        Me.rtp_progr.NTSRepositoryItemCheck = Nothing
        Me.rtp_progr.NTSRepositoryItemMemo = Nothing
        Me.rtp_progr.NTSRepositoryItemText = Nothing
        Me.rtp_progr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_progr.OptionsFilter.AllowFilter = False
        Me.rtp_progr.Visible = True
        Me.rtp_progr.VisibleIndex = 0
        Me.rtp_progr.Width = 103
        '
        'rtp_numrata
        '
        Me.rtp_numrata.AppearanceCell.Options.UseBackColor = True
        Me.rtp_numrata.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_numrata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_numrata.Caption = "N° rata"
        Me.rtp_numrata.Enabled = True
        Me.rtp_numrata.FieldName = "rtp_numrata"
        Me.rtp_numrata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_numrata.Name = "rtp_numrata"
        Me.rtp_numrata.NTSRepositoryComboBox = Nothing
        Me.rtp_numrata.NTSRepositoryItemCheck = Nothing
        Me.rtp_numrata.NTSRepositoryItemMemo = Nothing
        Me.rtp_numrata.NTSRepositoryItemText = Nothing
        Me.rtp_numrata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_numrata.OptionsFilter.AllowFilter = False
        Me.rtp_numrata.Visible = True
        Me.rtp_numrata.VisibleIndex = 1
        '
        'rt_numdoc
        '
        Me.rt_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.rt_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.rt_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rt_numdoc.Caption = "N° doc. origine"
        Me.rt_numdoc.Enabled = True
        Me.rt_numdoc.FieldName = "rt_numdoc"
        Me.rt_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rt_numdoc.Name = "rt_numdoc"
        Me.rt_numdoc.NTSRepositoryComboBox = Nothing
        Me.rt_numdoc.NTSRepositoryItemCheck = Nothing
        Me.rt_numdoc.NTSRepositoryItemMemo = Nothing
        Me.rt_numdoc.NTSRepositoryItemText = Nothing
        Me.rt_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rt_numdoc.OptionsFilter.AllowFilter = False
        Me.rt_numdoc.Visible = True
        Me.rt_numdoc.VisibleIndex = 2
        '
        'rt_alfdoc
        '
        Me.rt_alfdoc.AppearanceCell.Options.UseBackColor = True
        Me.rt_alfdoc.AppearanceCell.Options.UseTextOptions = True
        Me.rt_alfdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rt_alfdoc.Caption = "Serie doc. or."
        Me.rt_alfdoc.Enabled = True
        Me.rt_alfdoc.FieldName = "rt_alfdoc"
        Me.rt_alfdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rt_alfdoc.Name = "rt_alfdoc"
        Me.rt_alfdoc.NTSRepositoryComboBox = Nothing
        Me.rt_alfdoc.NTSRepositoryItemCheck = Nothing
        Me.rt_alfdoc.NTSRepositoryItemMemo = Nothing
        Me.rt_alfdoc.NTSRepositoryItemText = Nothing
        Me.rt_alfdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rt_alfdoc.OptionsFilter.AllowFilter = False
        Me.rt_alfdoc.Visible = True
        Me.rt_alfdoc.VisibleIndex = 3
        '
        'rt_datdoc
        '
        Me.rt_datdoc.AppearanceCell.Options.UseBackColor = True
        Me.rt_datdoc.AppearanceCell.Options.UseTextOptions = True
        Me.rt_datdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rt_datdoc.Caption = "Data doc. orig."
        Me.rt_datdoc.Enabled = True
        Me.rt_datdoc.FieldName = "rt_datdoc"
        Me.rt_datdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rt_datdoc.Name = "rt_datdoc"
        Me.rt_datdoc.NTSRepositoryComboBox = Nothing
        Me.rt_datdoc.NTSRepositoryItemCheck = Nothing
        Me.rt_datdoc.NTSRepositoryItemMemo = Nothing
        Me.rt_datdoc.NTSRepositoryItemText = Nothing
        Me.rt_datdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rt_datdoc.OptionsFilter.AllowFilter = False
        Me.rt_datdoc.Visible = True
        Me.rt_datdoc.VisibleIndex = 4
        '
        'rtp_imppag
        '
        Me.rtp_imppag.AppearanceCell.Options.UseBackColor = True
        Me.rtp_imppag.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_imppag.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_imppag.Caption = "Importo pagato"
        Me.rtp_imppag.Enabled = True
        Me.rtp_imppag.FieldName = "rtp_imppag"
        Me.rtp_imppag.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_imppag.Name = "rtp_imppag"
        Me.rtp_imppag.NTSRepositoryComboBox = Nothing
        Me.rtp_imppag.NTSRepositoryItemCheck = Nothing
        Me.rtp_imppag.NTSRepositoryItemMemo = Nothing
        Me.rtp_imppag.NTSRepositoryItemText = Nothing
        Me.rtp_imppag.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_imppag.OptionsFilter.AllowFilter = False
        Me.rtp_imppag.Visible = True
        Me.rtp_imppag.VisibleIndex = 5
        '
        'rtp_datpag
        '
        Me.rtp_datpag.AppearanceCell.Options.UseBackColor = True
        Me.rtp_datpag.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_datpag.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_datpag.Caption = "Dt pagamento"
        Me.rtp_datpag.Enabled = True
        Me.rtp_datpag.FieldName = "rtp_datpag"
        Me.rtp_datpag.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_datpag.Name = "rtp_datpag"
        Me.rtp_datpag.NTSRepositoryComboBox = Nothing
        Me.rtp_datpag.NTSRepositoryItemCheck = Nothing
        Me.rtp_datpag.NTSRepositoryItemMemo = Nothing
        Me.rtp_datpag.NTSRepositoryItemText = Nothing
        Me.rtp_datpag.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_datpag.OptionsFilter.AllowFilter = False
        Me.rtp_datpag.Visible = True
        Me.rtp_datpag.VisibleIndex = 6
        '
        'rtp_7annoc
        '
        Me.rtp_7annoc.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7annoc.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7annoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7annoc.Caption = "Anno cert. comp."
        Me.rtp_7annoc.Enabled = True
        Me.rtp_7annoc.FieldName = "rtp_7annoc"
        Me.rtp_7annoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7annoc.Name = "rtp_7annoc"
        Me.rtp_7annoc.NTSRepositoryComboBox = Nothing
        Me.rtp_7annoc.NTSRepositoryItemCheck = Nothing
        Me.rtp_7annoc.NTSRepositoryItemMemo = Nothing
        Me.rtp_7annoc.NTSRepositoryItemText = Nothing
        Me.rtp_7annoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7annoc.OptionsFilter.AllowFilter = False
        Me.rtp_7annoc.Visible = True
        Me.rtp_7annoc.VisibleIndex = 7
        '
        'rtp_lordocorr
        '
        Me.rtp_lordocorr.AppearanceCell.Options.UseBackColor = True
        Me.rtp_lordocorr.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_lordocorr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_lordocorr.Caption = "Lordo corrisposto"
        Me.rtp_lordocorr.Enabled = True
        Me.rtp_lordocorr.FieldName = "rtp_lordocorr"
        Me.rtp_lordocorr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_lordocorr.Name = "rtp_lordocorr"
        Me.rtp_lordocorr.NTSRepositoryComboBox = Nothing
        Me.rtp_lordocorr.NTSRepositoryItemCheck = Nothing
        Me.rtp_lordocorr.NTSRepositoryItemMemo = Nothing
        Me.rtp_lordocorr.NTSRepositoryItemText = Nothing
        Me.rtp_lordocorr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_lordocorr.OptionsFilter.AllowFilter = False
        Me.rtp_lordocorr.Visible = True
        Me.rtp_lordocorr.VisibleIndex = 8
        '
        'rtp_compens
        '
        Me.rtp_compens.AppearanceCell.Options.UseBackColor = True
        Me.rtp_compens.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_compens.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_compens.Caption = "Imponibile"
        Me.rtp_compens.Enabled = True
        Me.rtp_compens.FieldName = "rtp_compens"
        Me.rtp_compens.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_compens.Name = "rtp_compens"
        Me.rtp_compens.NTSRepositoryComboBox = Nothing
        Me.rtp_compens.NTSRepositoryItemCheck = Nothing
        Me.rtp_compens.NTSRepositoryItemMemo = Nothing
        Me.rtp_compens.NTSRepositoryItemText = Nothing
        Me.rtp_compens.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_compens.OptionsFilter.AllowFilter = False
        Me.rtp_compens.Visible = True
        Me.rtp_compens.VisibleIndex = 9
        '
        'rtp_nonsogg
        '
        Me.rtp_nonsogg.AppearanceCell.Options.UseBackColor = True
        Me.rtp_nonsogg.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_nonsogg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_nonsogg.Caption = "Non sogg. (spese ant.)"
        Me.rtp_nonsogg.Enabled = True
        Me.rtp_nonsogg.FieldName = "rtp_nonsogg"
        Me.rtp_nonsogg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_nonsogg.Name = "rtp_nonsogg"
        Me.rtp_nonsogg.NTSRepositoryComboBox = Nothing
        Me.rtp_nonsogg.NTSRepositoryItemCheck = Nothing
        Me.rtp_nonsogg.NTSRepositoryItemMemo = Nothing
        Me.rtp_nonsogg.NTSRepositoryItemText = Nothing
        Me.rtp_nonsogg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_nonsogg.OptionsFilter.AllowFilter = False
        Me.rtp_nonsogg.Visible = True
        Me.rtp_nonsogg.VisibleIndex = 10
        '
        'rtp_7noncon
        '
        Me.rtp_7noncon.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7noncon.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7noncon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7noncon.Caption = "Non sogg. rit. reg. conv."
        Me.rtp_7noncon.Enabled = True
        Me.rtp_7noncon.FieldName = "rtp_7noncon"
        Me.rtp_7noncon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7noncon.Name = "rtp_7noncon"
        Me.rtp_7noncon.NTSRepositoryComboBox = Nothing
        Me.rtp_7noncon.NTSRepositoryItemCheck = Nothing
        Me.rtp_7noncon.NTSRepositoryItemMemo = Nothing
        Me.rtp_7noncon.NTSRepositoryItemText = Nothing
        Me.rtp_7noncon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7noncon.OptionsFilter.AllowFilter = False
        Me.rtp_7noncon.Visible = True
        Me.rtp_7noncon.VisibleIndex = 11
        '
        'rtp_7quopro
        '
        Me.rtp_7quopro.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7quopro.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7quopro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7quopro.Caption = "Quota provv. non sogg RA"
        Me.rtp_7quopro.Enabled = True
        Me.rtp_7quopro.FieldName = "rtp_7quopro"
        Me.rtp_7quopro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7quopro.Name = "rtp_7quopro"
        Me.rtp_7quopro.NTSRepositoryComboBox = Nothing
        Me.rtp_7quopro.NTSRepositoryItemCheck = Nothing
        Me.rtp_7quopro.NTSRepositoryItemMemo = Nothing
        Me.rtp_7quopro.NTSRepositoryItemText = Nothing
        Me.rtp_7quopro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7quopro.OptionsFilter.AllowFilter = False
        Me.rtp_7quopro.Visible = True
        Me.rtp_7quopro.VisibleIndex = 12
        '
        'rtp_impritenut
        '
        Me.rtp_impritenut.AppearanceCell.Options.UseBackColor = True
        Me.rtp_impritenut.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_impritenut.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_impritenut.Caption = "Ritenuta"
        Me.rtp_impritenut.Enabled = True
        Me.rtp_impritenut.FieldName = "rtp_impritenut"
        Me.rtp_impritenut.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_impritenut.Name = "rtp_impritenut"
        Me.rtp_impritenut.NTSRepositoryComboBox = Nothing
        Me.rtp_impritenut.NTSRepositoryItemCheck = Nothing
        Me.rtp_impritenut.NTSRepositoryItemMemo = Nothing
        Me.rtp_impritenut.NTSRepositoryItemText = Nothing
        Me.rtp_impritenut.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_impritenut.OptionsFilter.AllowFilter = False
        Me.rtp_impritenut.Visible = True
        Me.rtp_impritenut.VisibleIndex = 13
        '
        'rtp_prritendit
        '
        Me.rtp_prritendit.AppearanceCell.Options.UseBackColor = True
        Me.rtp_prritendit.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_prritendit.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_prritendit.Caption = "Rit. prev. car. ditta"
        Me.rtp_prritendit.Enabled = True
        Me.rtp_prritendit.FieldName = "rtp_prritendit"
        Me.rtp_prritendit.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_prritendit.Name = "rtp_prritendit"
        Me.rtp_prritendit.NTSRepositoryComboBox = Nothing
        Me.rtp_prritendit.NTSRepositoryItemCheck = Nothing
        Me.rtp_prritendit.NTSRepositoryItemMemo = Nothing
        Me.rtp_prritendit.NTSRepositoryItemText = Nothing
        Me.rtp_prritendit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_prritendit.OptionsFilter.AllowFilter = False
        Me.rtp_prritendit.Visible = True
        Me.rtp_prritendit.VisibleIndex = 14
        '
        'rtp_prritenper
        '
        Me.rtp_prritenper.AppearanceCell.Options.UseBackColor = True
        Me.rtp_prritenper.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_prritenper.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_prritenper.Caption = "Rit. prev. car. perc."
        Me.rtp_prritenper.Enabled = True
        Me.rtp_prritenper.FieldName = "rtp_prritenper"
        Me.rtp_prritenper.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_prritenper.Name = "rtp_prritenper"
        Me.rtp_prritenper.NTSRepositoryComboBox = Nothing
        Me.rtp_prritenper.NTSRepositoryItemCheck = Nothing
        Me.rtp_prritenper.NTSRepositoryItemMemo = Nothing
        Me.rtp_prritenper.NTSRepositoryItemText = Nothing
        Me.rtp_prritenper.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_prritenper.OptionsFilter.AllowFilter = False
        Me.rtp_prritenper.Visible = True
        Me.rtp_prritenper.VisibleIndex = 15
        '
        'rtp_7ritsos
        '
        Me.rtp_7ritsos.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7ritsos.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7ritsos.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7ritsos.Caption = "Rit. sosp. ev. ecc."
        Me.rtp_7ritsos.Enabled = True
        Me.rtp_7ritsos.FieldName = "rtp_7ritsos"
        Me.rtp_7ritsos.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7ritsos.Name = "rtp_7ritsos"
        Me.rtp_7ritsos.NTSRepositoryComboBox = Nothing
        Me.rtp_7ritsos.NTSRepositoryItemCheck = Nothing
        Me.rtp_7ritsos.NTSRepositoryItemMemo = Nothing
        Me.rtp_7ritsos.NTSRepositoryItemText = Nothing
        Me.rtp_7ritsos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7ritsos.OptionsFilter.AllowFilter = False
        Me.rtp_7ritsos.Visible = True
        Me.rtp_7ritsos.VisibleIndex = 16
        '
        'rtp_7regtra
        '
        Me.rtp_7regtra.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7regtra.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7regtra.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7regtra.Caption = "Add. reg. trattenuta"
        Me.rtp_7regtra.Enabled = True
        Me.rtp_7regtra.FieldName = "rtp_7regtra"
        Me.rtp_7regtra.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7regtra.Name = "rtp_7regtra"
        Me.rtp_7regtra.NTSRepositoryComboBox = Nothing
        Me.rtp_7regtra.NTSRepositoryItemCheck = Nothing
        Me.rtp_7regtra.NTSRepositoryItemMemo = Nothing
        Me.rtp_7regtra.NTSRepositoryItemText = Nothing
        Me.rtp_7regtra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7regtra.OptionsFilter.AllowFilter = False
        Me.rtp_7regtra.Visible = True
        Me.rtp_7regtra.VisibleIndex = 17
        '
        'rtp_7regsos
        '
        Me.rtp_7regsos.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7regsos.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7regsos.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7regsos.Caption = "Add. reg. sospesa"
        Me.rtp_7regsos.Enabled = True
        Me.rtp_7regsos.FieldName = "rtp_7regsos"
        Me.rtp_7regsos.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7regsos.Name = "rtp_7regsos"
        Me.rtp_7regsos.NTSRepositoryComboBox = Nothing
        Me.rtp_7regsos.NTSRepositoryItemCheck = Nothing
        Me.rtp_7regsos.NTSRepositoryItemMemo = Nothing
        Me.rtp_7regsos.NTSRepositoryItemText = Nothing
        Me.rtp_7regsos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7regsos.OptionsFilter.AllowFilter = False
        Me.rtp_7regsos.Visible = True
        Me.rtp_7regsos.VisibleIndex = 18
        '
        'rtp_7impopr
        '
        Me.rtp_7impopr.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7impopr.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7impopr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7impopr.Caption = "Impon. anni prec."
        Me.rtp_7impopr.Enabled = True
        Me.rtp_7impopr.FieldName = "rtp_7impopr"
        Me.rtp_7impopr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7impopr.Name = "rtp_7impopr"
        Me.rtp_7impopr.NTSRepositoryComboBox = Nothing
        Me.rtp_7impopr.NTSRepositoryItemCheck = Nothing
        Me.rtp_7impopr.NTSRepositoryItemMemo = Nothing
        Me.rtp_7impopr.NTSRepositoryItemText = Nothing
        Me.rtp_7impopr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7impopr.OptionsFilter.AllowFilter = False
        Me.rtp_7impopr.Visible = True
        Me.rtp_7impopr.VisibleIndex = 19
        '
        'rtp_7ritpre
        '
        Me.rtp_7ritpre.AppearanceCell.Options.UseBackColor = True
        Me.rtp_7ritpre.AppearanceCell.Options.UseTextOptions = True
        Me.rtp_7ritpre.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.rtp_7ritpre.Caption = "Rit. oper. anni prec."
        Me.rtp_7ritpre.Enabled = True
        Me.rtp_7ritpre.FieldName = "rtp_7ritpre"
        Me.rtp_7ritpre.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.rtp_7ritpre.Name = "rtp_7ritpre"
        Me.rtp_7ritpre.NTSRepositoryComboBox = Nothing
        Me.rtp_7ritpre.NTSRepositoryItemCheck = Nothing
        Me.rtp_7ritpre.NTSRepositoryItemMemo = Nothing
        Me.rtp_7ritpre.NTSRepositoryItemText = Nothing
        Me.rtp_7ritpre.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.rtp_7ritpre.OptionsFilter.AllowFilter = False
        Me.rtp_7ritpre.Visible = True
        Me.rtp_7ritpre.VisibleIndex = 20
        '
        'grVsmo
        '
        Me.grVsmo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grVsmo.EmbeddedNavigator.Name = ""
        Me.grVsmo.Location = New System.Drawing.Point(0, 30)
        Me.grVsmo.MainView = Me.grvVsmo
        Me.grVsmo.Name = "grVsmo"
        Me.grVsmo.Size = New System.Drawing.Size(629, 307)
        Me.grVsmo.TabIndex = 18
        Me.grVsmo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvVsmo})
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbApri})
        Me.NtsBarManager1.MaxItemId = 39
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbApri
        '
        Me.tlbApri.Caption = "Apri"
        Me.tlbApri.Glyph = CType(resources.GetObject("tlbApri.Glyph"), System.Drawing.Image)
        Me.tlbApri.Id = 38
        Me.tlbApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 18
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 19
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'FRMPEVSMO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(629, 337)
        Me.Controls.Add(Me.grVsmo)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimizeBox = False
        Me.Name = "FRMPEVSMO"
        Me.Text = "ZOOM CERTIFICAZIONE UNICA"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvVsmo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grVsmo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
