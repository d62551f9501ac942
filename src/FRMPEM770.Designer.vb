Partial Public Class FRMPEM770
    Inherits SytaVan.FRM__CHIL

#Region " Windows Form Designer generated code "


    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPEM770))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbApri = New SytaVan.NTSBarButtonItem()
        Me.tlbDuplica = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbCambioDitta = New SytaVan.NTSBarMenuItem()
        Me.tlbDatiDitta = New SytaVan.NTSBarMenuItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbUltimo = New SytaVan.NTSBarButtonItem()
        Me.fmSelditte = New SytaVan.NTSGroupBox()
        Me.cmdSelditte = New SytaVan.NTSButton()
        Me.optDittesel = New SytaVan.NTSRadioButton()
        Me.optDittacorrente = New SytaVan.NTSRadioButton()
        Me.edDatini = New SytaVan.NTSTextBoxData()
        Me.lbAl = New SytaVan.NTSLabel()
        Me.edDatfin = New SytaVan.NTSTextBoxData()
        Me.lbAnnopag = New SytaVan.NTSLabel()
        Me.edAnnopag = New SytaVan.NTSTextBoxNum()
        Me.fmElabora = New SytaVan.NTSGroupBox()
        Me.opEntrambi = New SytaVan.NTSRadioButton()
        Me.opAgenti = New SytaVan.NTSRadioButton()
        Me.opProfess = New SytaVan.NTSRadioButton()
        Me.lbCompensipagatidal = New SytaVan.NTSLabel()
        Me.lbIdelab = New SytaVan.NTSLabel()
        Me.edIdelab = New SytaVan.NTSTextBoxNum()
        Me.lbDesidelab = New SytaVan.NTSLabel()
        Me.lbInfo = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSelditte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSelditte.SuspendLayout()
        CType(Me.optDittesel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDittacorrente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnopag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmElabora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmElabora.SuspendLayout()
        CType(Me.opEntrambi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opAgenti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opProfess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIdelab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.Color.Red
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
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbUltimo, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbCambioDitta, Me.tlbDatiDitta, Me.tlbNuovo, Me.tlbApri, Me.tlbZoom, Me.tlbCancella, Me.tlbDuplica})
        Me.NtsBarManager1.MaxItemId = 38
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDuplica), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Estrazione Certificazione Unica"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.GlyphPath = ""
        Me.tlbNuovo.Id = 33
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbApri
        '
        Me.tlbApri.Caption = "Apri Certificazione Unica"
        Me.tlbApri.Glyph = CType(resources.GetObject("tlbApri.Glyph"), System.Drawing.Image)
        Me.tlbApri.GlyphPath = ""
        Me.tlbApri.Id = 34
        Me.tlbApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
        '
        'tlbDuplica
        '
        Me.tlbDuplica.Caption = "Duplica Certificazione Unica"
        Me.tlbDuplica.Glyph = CType(resources.GetObject("tlbDuplica.Glyph"), System.Drawing.Image)
        Me.tlbDuplica.GlyphPath = ""
        Me.tlbDuplica.Id = 37
        Me.tlbDuplica.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.tlbDuplica.Name = "tlbDuplica"
        Me.tlbDuplica.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Elimina Certificazioni Uniche relative all'anno"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.GlyphPath = ""
        Me.tlbCancella.Id = 36
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.GlyphPath = ""
        Me.tlbZoom.Id = 35
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.GlyphPath = ""
        Me.tlbStampa.Id = 16
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.GlyphPath = ""
        Me.tlbStampaVideo.Id = 17
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.GlyphPath = ""
        Me.tlbStrumenti.Id = 22
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCambioDitta, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiDitta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante, True)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbCambioDitta
        '
        Me.tlbCambioDitta.Caption = "Cambia ditta"
        Me.tlbCambioDitta.GlyphPath = ""
        Me.tlbCambioDitta.Id = 28
        Me.tlbCambioDitta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.tlbCambioDitta.Name = "tlbCambioDitta"
        Me.tlbCambioDitta.NTSIsCheckBox = False
        Me.tlbCambioDitta.Visible = True
        '
        'tlbDatiDitta
        '
        Me.tlbDatiDitta.Caption = "Visualizza dati sintetici ditta"
        Me.tlbDatiDitta.GlyphPath = ""
        Me.tlbDatiDitta.Id = 30
        Me.tlbDatiDitta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbDatiDitta.Name = "tlbDatiDitta"
        Me.tlbDatiDitta.NTSIsCheckBox = False
        Me.tlbDatiDitta.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.GlyphPath = ""
        Me.tlbImpostaStampante.Id = 25
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.GlyphPath = ""
        Me.tlbGuida.Id = 18
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.GlyphPath = ""
        Me.tlbEsci.Id = 19
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'tlbUltimo
        '
        Me.tlbUltimo.Caption = "Ultimo"
        Me.tlbUltimo.GlyphPath = ""
        Me.tlbUltimo.Id = 20
        Me.tlbUltimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.tlbUltimo.Name = "tlbUltimo"
        Me.tlbUltimo.Visible = True
        '
        'fmSelditte
        '
        Me.fmSelditte.AllowDrop = True
        Me.fmSelditte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSelditte.Appearance.Options.UseBackColor = True
        Me.fmSelditte.Controls.Add(Me.cmdSelditte)
        Me.fmSelditte.Controls.Add(Me.optDittesel)
        Me.fmSelditte.Controls.Add(Me.optDittacorrente)
        Me.fmSelditte.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmSelditte.Location = New System.Drawing.Point(162, 41)
        Me.fmSelditte.Name = "fmSelditte"
        Me.fmSelditte.Size = New System.Drawing.Size(288, 85)
        Me.fmSelditte.TabIndex = 6
        Me.fmSelditte.Text = "Selez. ditta"
        '
        'cmdSelditte
        '
        Me.cmdSelditte.Enabled = False
        Me.cmdSelditte.ImagePath = ""
        Me.cmdSelditte.ImageText = ""
        Me.cmdSelditte.Location = New System.Drawing.Point(132, 54)
        Me.cmdSelditte.Name = "cmdSelditte"
        Me.cmdSelditte.NTSContextMenu = Nothing
        Me.cmdSelditte.Size = New System.Drawing.Size(144, 23)
        Me.cmdSelditte.TabIndex = 0
        Me.cmdSelditte.Text = "&Seleziona"
        '
        'optDittesel
        '
        Me.optDittesel.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDittesel.Location = New System.Drawing.Point(12, 54)
        Me.optDittesel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.optDittesel.Name = "optDittesel"
        Me.optDittesel.NTSCheckValue = "S"
        Me.optDittesel.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optDittesel.Properties.Appearance.Options.UseBackColor = True
        Me.optDittesel.Properties.AutoHeight = False
        Me.optDittesel.Properties.Caption = "Selezione multipla"
        Me.optDittesel.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDittesel.Size = New System.Drawing.Size(114, 19)
        Me.optDittesel.TabIndex = 1
        '
        'optDittacorrente
        '
        Me.optDittacorrente.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDittacorrente.EditValue = True
        Me.optDittacorrente.Location = New System.Drawing.Point(12, 31)
        Me.optDittacorrente.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.optDittacorrente.Name = "optDittacorrente"
        Me.optDittacorrente.NTSCheckValue = "S"
        Me.optDittacorrente.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optDittacorrente.Properties.Appearance.Options.UseBackColor = True
        Me.optDittacorrente.Properties.AutoHeight = False
        Me.optDittacorrente.Properties.Caption = "Corrente"
        Me.optDittacorrente.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDittacorrente.Size = New System.Drawing.Size(77, 19)
        Me.optDittacorrente.TabIndex = 2
        '
        'edDatini
        '
        Me.edDatini.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatini.EditValue = "01/01/1900"
        Me.edDatini.Location = New System.Drawing.Point(162, 156)
        Me.edDatini.Name = "edDatini"
        Me.edDatini.NTSDbField = ""
        Me.edDatini.NTSForzaVisZoom = False
        Me.edDatini.NTSOldValue = "01/01/1900"
        Me.edDatini.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatini.Properties.Appearance.Options.UseBackColor = True
        Me.edDatini.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatini.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatini.Properties.AutoHeight = False
        Me.edDatini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatini.Properties.MaxLength = 65536
        Me.edDatini.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatini.Size = New System.Drawing.Size(89, 20)
        Me.edDatini.TabIndex = 15
        '
        'lbAl
        '
        Me.lbAl.AutoSize = True
        Me.lbAl.BackColor = System.Drawing.Color.Transparent
        Me.lbAl.Location = New System.Drawing.Point(108, 181)
        Me.lbAl.Name = "lbAl"
        Me.lbAl.NTSDbField = ""
        Me.lbAl.Size = New System.Drawing.Size(16, 13)
        Me.lbAl.TabIndex = 17
        Me.lbAl.Text = "Al"
        Me.lbAl.Tooltip = ""
        Me.lbAl.UseMnemonic = False
        '
        'edDatfin
        '
        Me.edDatfin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatfin.EditValue = "31/12/2099"
        Me.edDatfin.Location = New System.Drawing.Point(162, 178)
        Me.edDatfin.Name = "edDatfin"
        Me.edDatfin.NTSDbField = ""
        Me.edDatfin.NTSForzaVisZoom = False
        Me.edDatfin.NTSOldValue = "31/12/2099"
        Me.edDatfin.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatfin.Properties.Appearance.Options.UseBackColor = True
        Me.edDatfin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatfin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatfin.Properties.AutoHeight = False
        Me.edDatfin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatfin.Properties.MaxLength = 65536
        Me.edDatfin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatfin.Size = New System.Drawing.Size(89, 20)
        Me.edDatfin.TabIndex = 14
        '
        'lbAnnopag
        '
        Me.lbAnnopag.AutoSize = True
        Me.lbAnnopag.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnopag.Location = New System.Drawing.Point(20, 137)
        Me.lbAnnopag.Name = "lbAnnopag"
        Me.lbAnnopag.NTSDbField = ""
        Me.lbAnnopag.Size = New System.Drawing.Size(136, 13)
        Me.lbAnnopag.TabIndex = 18
        Me.lbAnnopag.Text = "Anno pagamento compensi"
        Me.lbAnnopag.Tooltip = ""
        Me.lbAnnopag.UseMnemonic = False
        '
        'edAnnopag
        '
        Me.edAnnopag.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnopag.EditValue = "2014"
        Me.edAnnopag.Location = New System.Drawing.Point(162, 134)
        Me.edAnnopag.Name = "edAnnopag"
        Me.edAnnopag.NTSDbField = ""
        Me.edAnnopag.NTSFormat = "0"
        Me.edAnnopag.NTSForzaVisZoom = False
        Me.edAnnopag.NTSOldValue = "2014"
        Me.edAnnopag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAnnopag.Properties.Appearance.Options.UseBackColor = True
        Me.edAnnopag.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnopag.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnopag.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnopag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnopag.Properties.AutoHeight = False
        Me.edAnnopag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnnopag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnopag.Size = New System.Drawing.Size(61, 20)
        Me.edAnnopag.TabIndex = 19
        '
        'fmElabora
        '
        Me.fmElabora.AllowDrop = True
        Me.fmElabora.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmElabora.Appearance.Options.UseBackColor = True
        Me.fmElabora.Controls.Add(Me.opEntrambi)
        Me.fmElabora.Controls.Add(Me.opAgenti)
        Me.fmElabora.Controls.Add(Me.opProfess)
        Me.fmElabora.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmElabora.Location = New System.Drawing.Point(11, 41)
        Me.fmElabora.Name = "fmElabora"
        Me.fmElabora.Size = New System.Drawing.Size(145, 85)
        Me.fmElabora.TabIndex = 55
        Me.fmElabora.Text = "Elabora"
        '
        'opEntrambi
        '
        Me.opEntrambi.Cursor = System.Windows.Forms.Cursors.Default
        Me.opEntrambi.EditValue = True
        Me.opEntrambi.Location = New System.Drawing.Point(12, 60)
        Me.opEntrambi.Name = "opEntrambi"
        Me.opEntrambi.NTSCheckValue = "S"
        Me.opEntrambi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opEntrambi.Properties.Appearance.Options.UseBackColor = True
        Me.opEntrambi.Properties.AutoHeight = False
        Me.opEntrambi.Properties.Caption = "Entrambi"
        Me.opEntrambi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opEntrambi.Size = New System.Drawing.Size(75, 19)
        Me.opEntrambi.TabIndex = 2
        '
        'opAgenti
        '
        Me.opAgenti.Cursor = System.Windows.Forms.Cursors.Default
        Me.opAgenti.Location = New System.Drawing.Point(12, 42)
        Me.opAgenti.Name = "opAgenti"
        Me.opAgenti.NTSCheckValue = "S"
        Me.opAgenti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opAgenti.Properties.Appearance.Options.UseBackColor = True
        Me.opAgenti.Properties.AutoHeight = False
        Me.opAgenti.Properties.Caption = "Agenti"
        Me.opAgenti.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opAgenti.Size = New System.Drawing.Size(61, 19)
        Me.opAgenti.TabIndex = 1
        '
        'opProfess
        '
        Me.opProfess.Cursor = System.Windows.Forms.Cursors.Default
        Me.opProfess.Location = New System.Drawing.Point(12, 23)
        Me.opProfess.Name = "opProfess"
        Me.opProfess.NTSCheckValue = "S"
        Me.opProfess.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opProfess.Properties.Appearance.Options.UseBackColor = True
        Me.opProfess.Properties.AutoHeight = False
        Me.opProfess.Properties.Caption = "Professionsti"
        Me.opProfess.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opProfess.Size = New System.Drawing.Size(89, 19)
        Me.opProfess.TabIndex = 0
        '
        'lbCompensipagatidal
        '
        Me.lbCompensipagatidal.AutoSize = True
        Me.lbCompensipagatidal.BackColor = System.Drawing.Color.Transparent
        Me.lbCompensipagatidal.Location = New System.Drawing.Point(20, 159)
        Me.lbCompensipagatidal.Name = "lbCompensipagatidal"
        Me.lbCompensipagatidal.NTSDbField = ""
        Me.lbCompensipagatidal.Size = New System.Drawing.Size(104, 13)
        Me.lbCompensipagatidal.TabIndex = 56
        Me.lbCompensipagatidal.Text = "Compensi pagati Dal"
        Me.lbCompensipagatidal.Tooltip = ""
        Me.lbCompensipagatidal.UseMnemonic = False
        '
        'lbIdelab
        '
        Me.lbIdelab.AutoSize = True
        Me.lbIdelab.BackColor = System.Drawing.Color.Transparent
        Me.lbIdelab.Location = New System.Drawing.Point(20, 203)
        Me.lbIdelab.Name = "lbIdelab"
        Me.lbIdelab.NTSDbField = ""
        Me.lbIdelab.Size = New System.Drawing.Size(115, 13)
        Me.lbIdelab.TabIndex = 57
        Me.lbIdelab.Text = "ID Certificazione Unica"
        Me.lbIdelab.Tooltip = ""
        Me.lbIdelab.UseMnemonic = False
        '
        'edIdelab
        '
        Me.edIdelab.Cursor = System.Windows.Forms.Cursors.Default
        Me.edIdelab.EditValue = "0"
        Me.edIdelab.Location = New System.Drawing.Point(162, 200)
        Me.edIdelab.Name = "edIdelab"
        Me.edIdelab.NTSDbField = ""
        Me.edIdelab.NTSFormat = "0"
        Me.edIdelab.NTSForzaVisZoom = False
        Me.edIdelab.NTSOldValue = "0"
        Me.edIdelab.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edIdelab.Properties.Appearance.Options.UseBackColor = True
        Me.edIdelab.Properties.Appearance.Options.UseTextOptions = True
        Me.edIdelab.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edIdelab.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIdelab.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIdelab.Properties.AutoHeight = False
        Me.edIdelab.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edIdelab.Properties.MaxLength = 65536
        Me.edIdelab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIdelab.Size = New System.Drawing.Size(89, 20)
        Me.edIdelab.TabIndex = 58
        '
        'lbDesidelab
        '
        Me.lbDesidelab.BackColor = System.Drawing.Color.Transparent
        Me.lbDesidelab.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesidelab.Location = New System.Drawing.Point(257, 200)
        Me.lbDesidelab.Name = "lbDesidelab"
        Me.lbDesidelab.NTSDbField = ""
        Me.lbDesidelab.Size = New System.Drawing.Size(343, 20)
        Me.lbDesidelab.TabIndex = 83
        Me.lbDesidelab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesidelab.Tooltip = ""
        Me.lbDesidelab.UseMnemonic = False
        '
        'lbInfo
        '
        Me.lbInfo.AutoSize = True
        Me.lbInfo.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbInfo.Location = New System.Drawing.Point(8, 228)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.NTSDbField = ""
        Me.lbInfo.Size = New System.Drawing.Size(0, 13)
        Me.lbInfo.TabIndex = 84
        Me.lbInfo.Tooltip = ""
        Me.lbInfo.UseMnemonic = False
        '
        'FRMPEM770
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(613, 249)
        Me.Controls.Add(Me.lbInfo)
        Me.Controls.Add(Me.lbDesidelab)
        Me.Controls.Add(Me.edIdelab)
        Me.Controls.Add(Me.lbIdelab)
        Me.Controls.Add(Me.edAnnopag)
        Me.Controls.Add(Me.edDatfin)
        Me.Controls.Add(Me.lbAnnopag)
        Me.Controls.Add(Me.lbAl)
        Me.Controls.Add(Me.lbCompensipagatidal)
        Me.Controls.Add(Me.fmElabora)
        Me.Controls.Add(Me.fmSelditte)
        Me.Controls.Add(Me.edDatini)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FRMPEM770"
        Me.Text = "CERTIFICAZIONE UNICA"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSelditte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSelditte.ResumeLayout(False)
        Me.fmSelditte.PerformLayout()
        CType(Me.optDittesel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optDittacorrente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnopag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmElabora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmElabora.ResumeLayout(False)
        Me.fmElabora.PerformLayout()
        CType(Me.opEntrambi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opAgenti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opProfess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIdelab.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
