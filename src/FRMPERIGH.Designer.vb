Imports SytaVan.CL__CFBase
Imports SytaVan.CLDB__CONN
Imports SytaVan.CLDB__GENE
Imports SytaVan.CLDB__DOCU
Imports SytaVan.CLDB__OFFE
Imports SytaVan.CLDB__MAGA
Imports SytaVan.CLDB__SCAD
Imports SytaVan.CLDB__STAT
Imports SytaVan.CLDB__ANAG
Imports SytaVan.CLDB__PAGA
Imports SytaVan.CLDB__CESP
Imports SytaVan.CLDB__PERI
Imports SytaVan.CLDB__CEES
Imports SytaVan.CLDB__CNTR
Imports SytaVan.CL__CFNAZ
Imports SytaVan.CL__CLPF
Imports SytaVan.CL__INSTALL

Partial Public Class FRMPERIGH
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPERIGH))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbFrontespizio = New SytaVan.NTSBarButtonItem
        Me.tlbSelAll = New SytaVan.NTSBarButtonItem
        Me.tlbDesAll = New SytaVan.NTSBarButtonItem
        Me.tlbAssegna = New SytaVan.NTSBarButtonItem
        Me.tlbAggAnagrafiche = New SytaVan.NTSBarButtonItem
        Me.tlbAggCodici = New SytaVan.NTSBarButtonItem
        Me.tlbApriAnagra = New SytaVan.NTSBarButtonItem
        Me.tlbApriMovimenti = New SytaVan.NTSBarButtonItem
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem
        Me.tlbImportaDati = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.pnTop = New SytaVan.NTSPanel
        Me.edDescriz = New SytaVan.NTSTextBoxStr
        Me.edIdelab = New SytaVan.NTSTextBoxNum
        Me.lbIdelab = New SytaVan.NTSLabel
        Me.grRigh = New SytaVan.NTSGrid
        Me.grvRigh = New SytaVan.NTSGridView
        Me.cu_riga = New SytaVan.NTSGridColumn
        Me.cu_hcausale = New SytaVan.NTSGridColumn
        Me.cu_hanno = New SytaVan.NTSGridColumn
        Me.cu_hanticip = New SytaVan.NTSGridColumn
        Me.cu_htotlordo = New SytaVan.NTSGridColumn
        Me.cu_hnonsogg = New SytaVan.NTSGridColumn
        Me.cu_hcodice = New SytaVan.NTSGridColumn
        Me.cu_haltrinonsogg = New SytaVan.NTSGridColumn
        Me.cu_himpon = New SytaVan.NTSGridColumn
        Me.cu_hritacc = New SytaVan.NTSGridColumn
        Me.cu_hritimp = New SytaVan.NTSGridColumn
        Me.cu_hritsosp = New SytaVan.NTSGridColumn
        Me.cu_haddregacc = New SytaVan.NTSGridColumn
        Me.cu_haddregimp = New SytaVan.NTSGridColumn
        Me.cu_haddregsosp = New SytaVan.NTSGridColumn
        Me.cu_haddcomacc = New SytaVan.NTSGridColumn
        Me.cu_haddcomimp = New SytaVan.NTSGridColumn
        Me.cu_haddcomsosp = New SytaVan.NTSGridColumn
        Me.cu_himponprec = New SytaVan.NTSGridColumn
        Me.cu_hritprec = New SytaVan.NTSGridColumn
        Me.cu_hprritenutdit = New SytaVan.NTSGridColumn
        Me.cu_hprritenutper = New SytaVan.NTSGridColumn
        Me.cu_hsperimb = New SytaVan.NTSGridColumn
        Me.cu_hritrimb = New SytaVan.NTSGridColumn
        Me.cu_hcfentreprev = New SytaVan.NTSGridColumn
        Me.cu_hentreprev = New SytaVan.NTSGridColumn
        Me.cu_hcodenteprev = New SytaVan.NTSGridColumn
        Me.cu_hcodiceazienda = New SytaVan.NTSGridColumn
        Me.cu_hcategoria = New SytaVan.NTSGridColumn
        Me.cu_haltricontrib = New SytaVan.NTSGridColumn
        Me.cu_himpaltricontrib = New SytaVan.NTSGridColumn
        Me.cu_hcontribdovuti = New SytaVan.NTSGridColumn
        Me.cu_hcontribversati = New SytaVan.NTSGridColumn
        Me.cu_hcfdebitoreprinc1 = New SytaVan.NTSGridColumn
        Me.cu_hsommeerogate1 = New SytaVan.NTSGridColumn
        Me.cu_hritenuteoperate1 = New SytaVan.NTSGridColumn
        Me.cu_hritnonoperate1 = New SytaVan.NTSGridColumn
        Me.cu_hcfdebitoreprinc2 = New SytaVan.NTSGridColumn
        Me.cu_hsommeerogate2 = New SytaVan.NTSGridColumn
        Me.cu_hritenuteoperate2 = New SytaVan.NTSGridColumn
        Me.cu_hritnonoperate2 = New SytaVan.NTSGridColumn
        Me.cu_hsommecorrespr = New SytaVan.NTSGridColumn
        Me.cu_hritenoperespr = New SytaVan.NTSGridColumn
        Me.cu_hindensommecorr = New SytaVan.NTSGridColumn
        Me.cu_hindenritenutop = New SytaVan.NTSGridColumn
        Me.cu_hindenessomme = New SytaVan.NTSGridColumn
        Me.cu_hindenesritenute = New SytaVan.NTSGridColumn
        Me.cu_haltreindennsomme = New SytaVan.NTSGridColumn
        Me.cu_haltreindennritenute = New SytaVan.NTSGridColumn
        Me.pnPerc = New SytaVan.NTSPanel
        Me.grPerc = New SytaVan.NTSGrid
        Me.grvPerc = New SytaVan.NTSGridView
        Me.xx_seleziona = New SytaVan.NTSGridColumn
        Me.cu_dprogr = New SytaVan.NTSGridColumn
        Me.cu_didinviosost = New SytaVan.NTSGridColumn
        Me.cu_dprotsost = New SytaVan.NTSGridColumn
        Me.cu_dtiposost = New SytaVan.NTSGridColumn
        Me.cu_dconto = New SytaVan.NTSGridColumn
        Me.xx_dconto = New SytaVan.NTSGridColumn
        Me.cu_dcodfisdip = New SytaVan.NTSGridColumn
        Me.cu_dcognomedip = New SytaVan.NTSGridColumn
        Me.cu_dnomedip = New SytaVan.NTSGridColumn
        Me.cu_dsesso = New SytaVan.NTSGridColumn
        Me.cu_ddatnasc = New SytaVan.NTSGridColumn
        Me.cu_dcitnasc = New SytaVan.NTSGridColumn
        Me.cu_dpronasc = New SytaVan.NTSGridColumn
        Me.cu_dcateg = New SytaVan.NTSGridColumn
        Me.cu_deventi = New SytaVan.NTSGridColumn
        Me.cu_dcomune14 = New SytaVan.NTSGridColumn
        Me.cu_dprov14 = New SytaVan.NTSGridColumn
        Me.cu_dcodcomu14 = New SytaVan.NTSGridColumn
        Me.cu_dcomune15 = New SytaVan.NTSGridColumn
        Me.cu_dprov15 = New SytaVan.NTSGridColumn
        Me.cu_dcodcomu15 = New SytaVan.NTSGridColumn
        Me.cu_dcodfisrapp = New SytaVan.NTSGridColumn
        Me.cu_dcodfisest = New SytaVan.NTSGridColumn
        Me.cu_dcitest = New SytaVan.NTSGridColumn
        Me.cu_dindirest = New SytaVan.NTSGridColumn
        Me.cu_dcodstatest = New SytaVan.NTSGridColumn
        Me.cu_dflag = New SytaVan.NTSGridColumn
        Me.cu_dschumacker = New SytaVan.NTSGridColumn
        Me.pnRigh = New SytaVan.NTSPanel
        Me.pnInfo = New SytaVan.NTSPanel
        Me.lbInfo = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edDescriz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIdelab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grRigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvRigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPerc.SuspendLayout()
        CType(Me.grPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnRigh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRigh.SuspendLayout()
        CType(Me.pnInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnInfo.SuspendLayout()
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
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbCancella, Me.tlbNuovo, Me.tlbSalva, Me.tlbRipristina, Me.tlbFrontespizio, Me.tlbZoom, Me.tlbSelAll, Me.tlbDesAll, Me.tlbAssegna, Me.tlbAggAnagrafiche, Me.tlbAggCodici, Me.tlbApriAnagra, Me.tlbApriMovimenti, Me.tlbStrumenti, Me.tlbImportaDati})
        Me.NtsBarManager1.MaxItemId = 52
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbFrontespizio, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSelAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDesAll), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAssegna), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAggAnagrafiche), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAggCodici), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriAnagra, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriMovimenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.GlyphPath = ""
        Me.tlbNuovo.Id = 37
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.GlyphPath = ""
        Me.tlbSalva.Id = 38
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.GlyphPath = ""
        Me.tlbRipristina.Id = 39
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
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
        Me.tlbZoom.Id = 42
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbFrontespizio
        '
        Me.tlbFrontespizio.Caption = "Dati Frontespizio/Genera File Telematico"
        Me.tlbFrontespizio.Glyph = CType(resources.GetObject("tlbFrontespizio.Glyph"), System.Drawing.Image)
        Me.tlbFrontespizio.GlyphPath = ""
        Me.tlbFrontespizio.Id = 41
        Me.tlbFrontespizio.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.tlbFrontespizio.Name = "tlbFrontespizio"
        Me.tlbFrontespizio.Visible = True
        '
        'tlbSelAll
        '
        Me.tlbSelAll.Caption = "Seleziona tutte le righe"
        Me.tlbSelAll.Glyph = CType(resources.GetObject("tlbSelAll.Glyph"), System.Drawing.Image)
        Me.tlbSelAll.GlyphPath = ""
        Me.tlbSelAll.Id = 43
        Me.tlbSelAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.tlbSelAll.Name = "tlbSelAll"
        Me.tlbSelAll.Visible = True
        '
        'tlbDesAll
        '
        Me.tlbDesAll.Caption = "Deseleziona tutte le righe"
        Me.tlbDesAll.Glyph = CType(resources.GetObject("tlbDesAll.Glyph"), System.Drawing.Image)
        Me.tlbDesAll.GlyphPath = ""
        Me.tlbDesAll.Id = 44
        Me.tlbDesAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.tlbDesAll.Name = "tlbDesAll"
        Me.tlbDesAll.Visible = True
        '
        'tlbAssegna
        '
        Me.tlbAssegna.Caption = "Assegna Protocollo/Progressivo/Tipo"
        Me.tlbAssegna.Glyph = CType(resources.GetObject("tlbAssegna.Glyph"), System.Drawing.Image)
        Me.tlbAssegna.GlyphPath = ""
        Me.tlbAssegna.Id = 45
        Me.tlbAssegna.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.tlbAssegna.Name = "tlbAssegna"
        Me.tlbAssegna.Visible = True
        '
        'tlbAggAnagrafiche
        '
        Me.tlbAggAnagrafiche.Caption = "Aggiorna in dati anagrafici delle righe selezionate"
        Me.tlbAggAnagrafiche.Glyph = CType(resources.GetObject("tlbAggAnagrafiche.Glyph"), System.Drawing.Image)
        Me.tlbAggAnagrafiche.GlyphPath = ""
        Me.tlbAggAnagrafiche.Id = 46
        Me.tlbAggAnagrafiche.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys))
        Me.tlbAggAnagrafiche.Name = "tlbAggAnagrafiche"
        Me.tlbAggAnagrafiche.Visible = True
        '
        'tlbAggCodici
        '
        Me.tlbAggCodici.Caption = "Aggiorna 'Codice' per 'Altri non soggetti'"
        Me.tlbAggCodici.Glyph = CType(resources.GetObject("tlbAggCodici.Glyph"), System.Drawing.Image)
        Me.tlbAggCodici.GlyphPath = ""
        Me.tlbAggCodici.Id = 47
        Me.tlbAggCodici.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys))
        Me.tlbAggCodici.Name = "tlbAggCodici"
        Me.tlbAggCodici.Visible = True
        '
        'tlbApriAnagra
        '
        Me.tlbApriAnagra.Caption = "Apri Anagrafica Fornitore"
        Me.tlbApriAnagra.Glyph = CType(resources.GetObject("tlbApriAnagra.Glyph"), System.Drawing.Image)
        Me.tlbApriAnagra.GlyphPath = ""
        Me.tlbApriAnagra.Id = 48
        Me.tlbApriAnagra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApriAnagra.Name = "tlbApriAnagra"
        Me.tlbApriAnagra.Visible = True
        '
        'tlbApriMovimenti
        '
        Me.tlbApriMovimenti.Caption = "Apri Movimenti"
        Me.tlbApriMovimenti.Glyph = CType(resources.GetObject("tlbApriMovimenti.Glyph"), System.Drawing.Image)
        Me.tlbApriMovimenti.GlyphPath = ""
        Me.tlbApriMovimenti.Id = 49
        Me.tlbApriMovimenti.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.tlbApriMovimenti.Name = "tlbApriMovimenti"
        Me.tlbApriMovimenti.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.GlyphPath = ""
        Me.tlbStrumenti.Id = 50
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImportaDati)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbImportaDati
        '
        Me.tlbImportaDati.Caption = "Integra dati da import file ascii"
        Me.tlbImportaDati.GlyphPath = ""
        Me.tlbImportaDati.Id = 51
        Me.tlbImportaDati.Name = "tlbImportaDati"
        Me.tlbImportaDati.Visible = True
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
        'pnTop
        '
        Me.pnTop.AllowDrop = True
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.edDescriz)
        Me.pnTop.Controls.Add(Me.edIdelab)
        Me.pnTop.Controls.Add(Me.lbIdelab)
        Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 30)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(747, 35)
        Me.pnTop.TabIndex = 657
        Me.pnTop.Text = "NtsPanel1"
        '
        'edDescriz
        '
        Me.edDescriz.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDescriz.EditValue = ""
        Me.edDescriz.Location = New System.Drawing.Point(215, 7)
        Me.edDescriz.Name = "edDescriz"
        Me.edDescriz.NTSDbField = ""
        Me.edDescriz.NTSForzaVisZoom = False
        Me.edDescriz.NTSOldValue = ""
        Me.edDescriz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDescriz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDescriz.Properties.AutoHeight = False
        Me.edDescriz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescriz.Properties.MaxLength = 65536
        Me.edDescriz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDescriz.Size = New System.Drawing.Size(520, 20)
        Me.edDescriz.TabIndex = 87
        '
        'edIdelab
        '
        Me.edIdelab.Cursor = System.Windows.Forms.Cursors.Default
        Me.edIdelab.EditValue = "0"
        Me.edIdelab.Enabled = False
        Me.edIdelab.Location = New System.Drawing.Point(133, 7)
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
        Me.edIdelab.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edIdelab.Properties.MaxLength = 65536
        Me.edIdelab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIdelab.Size = New System.Drawing.Size(76, 20)
        Me.edIdelab.TabIndex = 85
        '
        'lbIdelab
        '
        Me.lbIdelab.AutoSize = True
        Me.lbIdelab.BackColor = System.Drawing.Color.Transparent
        Me.lbIdelab.Location = New System.Drawing.Point(12, 9)
        Me.lbIdelab.Name = "lbIdelab"
        Me.lbIdelab.NTSDbField = ""
        Me.lbIdelab.Size = New System.Drawing.Size(115, 13)
        Me.lbIdelab.TabIndex = 84
        Me.lbIdelab.Text = "ID Certificazione Unica"
        Me.lbIdelab.Tooltip = ""
        Me.lbIdelab.UseMnemonic = False
        '
        'grRigh
        '
        Me.grRigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grRigh.EmbeddedNavigator.Name = ""
        Me.grRigh.Location = New System.Drawing.Point(0, 0)
        Me.grRigh.MainView = Me.grvRigh
        Me.grRigh.Name = "grRigh"
        Me.grRigh.Size = New System.Drawing.Size(747, 150)
        Me.grRigh.TabIndex = 658
        Me.grRigh.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvRigh})
        '
        'grvRigh
        '
        Me.grvRigh.ActiveFilterEnabled = False
        Me.grvRigh.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cu_riga, Me.cu_hcausale, Me.cu_hanno, Me.cu_hanticip, Me.cu_htotlordo, Me.cu_hnonsogg, Me.cu_hcodice, Me.cu_haltrinonsogg, Me.cu_himpon, Me.cu_hritacc, Me.cu_hritimp, Me.cu_hritsosp, Me.cu_haddregacc, Me.cu_haddregimp, Me.cu_haddregsosp, Me.cu_haddcomacc, Me.cu_haddcomimp, Me.cu_haddcomsosp, Me.cu_himponprec, Me.cu_hritprec, Me.cu_hprritenutdit, Me.cu_hprritenutper, Me.cu_hsperimb, Me.cu_hritrimb, Me.cu_hcfentreprev, Me.cu_hentreprev, Me.cu_hcodenteprev, Me.cu_hcodiceazienda, Me.cu_hcategoria, Me.cu_haltricontrib, Me.cu_himpaltricontrib, Me.cu_hcontribdovuti, Me.cu_hcontribversati, Me.cu_hcfdebitoreprinc1, Me.cu_hsommeerogate1, Me.cu_hritenuteoperate1, Me.cu_hritnonoperate1, Me.cu_hcfdebitoreprinc2, Me.cu_hsommeerogate2, Me.cu_hritenuteoperate2, Me.cu_hritnonoperate2, Me.cu_hsommecorrespr, Me.cu_hritenoperespr, Me.cu_hindensommecorr, Me.cu_hindenritenutop, Me.cu_hindenessomme, Me.cu_hindenesritenute, Me.cu_haltreindennsomme, Me.cu_haltreindennritenute})
        Me.grvRigh.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvRigh.Enabled = True
        Me.grvRigh.GridControl = Me.grRigh
        Me.grvRigh.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.grvRigh.MinRowHeight = 14
        Me.grvRigh.Name = "grvRigh"
        Me.grvRigh.NTSAllowDelete = True
        Me.grvRigh.NTSAllowInsert = True
        Me.grvRigh.NTSAllowUpdate = True
        Me.grvRigh.NTSMenuContext = Nothing
        Me.grvRigh.OptionsCustomization.AllowRowSizing = True
        Me.grvRigh.OptionsFilter.AllowFilterEditor = False
        Me.grvRigh.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvRigh.OptionsNavigation.UseTabKey = False
        Me.grvRigh.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvRigh.OptionsView.ColumnAutoWidth = False
        Me.grvRigh.OptionsView.EnableAppearanceEvenRow = True
        Me.grvRigh.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvRigh.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvRigh.OptionsView.ShowGroupPanel = False
        Me.grvRigh.RowHeight = 16
        '
        'cu_riga
        '
        Me.cu_riga.AppearanceCell.Options.UseBackColor = True
        Me.cu_riga.AppearanceCell.Options.UseTextOptions = True
        Me.cu_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_riga.Caption = "Riga"
        Me.cu_riga.Enabled = False
        Me.cu_riga.FieldName = "cu_riga"
        Me.cu_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_riga.Name = "cu_riga"
        Me.cu_riga.NTSRepositoryComboBox = Nothing
        Me.cu_riga.NTSRepositoryItemCheck = Nothing
        Me.cu_riga.NTSRepositoryItemMemo = Nothing
        Me.cu_riga.NTSRepositoryItemText = Nothing
        Me.cu_riga.OptionsColumn.AllowEdit = False
        Me.cu_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_riga.OptionsColumn.ReadOnly = True
        Me.cu_riga.OptionsFilter.AllowFilter = False
        Me.cu_riga.Tag = "Riga"
        '
        'cu_hcausale
        '
        Me.cu_hcausale.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcausale.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcausale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcausale.Caption = "Causale"
        Me.cu_hcausale.Enabled = True
        Me.cu_hcausale.FieldName = "cu_hcausale"
        Me.cu_hcausale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcausale.Name = "cu_hcausale"
        Me.cu_hcausale.NTSRepositoryComboBox = Nothing
        Me.cu_hcausale.NTSRepositoryItemCheck = Nothing
        Me.cu_hcausale.NTSRepositoryItemMemo = Nothing
        Me.cu_hcausale.NTSRepositoryItemText = Nothing
        Me.cu_hcausale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcausale.OptionsFilter.AllowFilter = False
        Me.cu_hcausale.Tag = "X: Causale"
        Me.cu_hcausale.Visible = True
        Me.cu_hcausale.VisibleIndex = 0
        '
        'cu_hanno
        '
        Me.cu_hanno.AppearanceCell.Options.UseBackColor = True
        Me.cu_hanno.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hanno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hanno.Caption = "Anno"
        Me.cu_hanno.Enabled = True
        Me.cu_hanno.FieldName = "cu_hanno"
        Me.cu_hanno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hanno.Name = "cu_hanno"
        Me.cu_hanno.NTSRepositoryComboBox = Nothing
        Me.cu_hanno.NTSRepositoryItemCheck = Nothing
        Me.cu_hanno.NTSRepositoryItemMemo = Nothing
        Me.cu_hanno.NTSRepositoryItemText = Nothing
        Me.cu_hanno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hanno.OptionsFilter.AllowFilter = False
        Me.cu_hanno.Tag = "X: Anno"
        Me.cu_hanno.Visible = True
        Me.cu_hanno.VisibleIndex = 1
        '
        'cu_hanticip
        '
        Me.cu_hanticip.AppearanceCell.Options.UseBackColor = True
        Me.cu_hanticip.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hanticip.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hanticip.Caption = "Anticipazione"
        Me.cu_hanticip.Enabled = True
        Me.cu_hanticip.FieldName = "cu_hanticip"
        Me.cu_hanticip.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hanticip.Name = "cu_hanticip"
        Me.cu_hanticip.NTSRepositoryComboBox = Nothing
        Me.cu_hanticip.NTSRepositoryItemCheck = Nothing
        Me.cu_hanticip.NTSRepositoryItemMemo = Nothing
        Me.cu_hanticip.NTSRepositoryItemText = Nothing
        Me.cu_hanticip.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hanticip.OptionsFilter.AllowFilter = False
        Me.cu_hanticip.Tag = "X: Anticipazione"
        Me.cu_hanticip.Visible = True
        Me.cu_hanticip.VisibleIndex = 2
        '
        'cu_htotlordo
        '
        Me.cu_htotlordo.AppearanceCell.Options.UseBackColor = True
        Me.cu_htotlordo.AppearanceCell.Options.UseTextOptions = True
        Me.cu_htotlordo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_htotlordo.Caption = "Lordo corrisposto"
        Me.cu_htotlordo.Enabled = True
        Me.cu_htotlordo.FieldName = "cu_htotlordo"
        Me.cu_htotlordo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_htotlordo.Name = "cu_htotlordo"
        Me.cu_htotlordo.NTSRepositoryComboBox = Nothing
        Me.cu_htotlordo.NTSRepositoryItemCheck = Nothing
        Me.cu_htotlordo.NTSRepositoryItemMemo = Nothing
        Me.cu_htotlordo.NTSRepositoryItemText = Nothing
        Me.cu_htotlordo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_htotlordo.OptionsFilter.AllowFilter = False
        Me.cu_htotlordo.Tag = "X: Ammontare lordo corrisposto"
        Me.cu_htotlordo.Visible = True
        Me.cu_htotlordo.VisibleIndex = 3
        '
        'cu_hnonsogg
        '
        Me.cu_hnonsogg.AppearanceCell.Options.UseBackColor = True
        Me.cu_hnonsogg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hnonsogg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hnonsogg.Caption = "Non sogg. reg. conv."
        Me.cu_hnonsogg.Enabled = True
        Me.cu_hnonsogg.FieldName = "cu_hnonsogg"
        Me.cu_hnonsogg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hnonsogg.Name = "cu_hnonsogg"
        Me.cu_hnonsogg.NTSRepositoryComboBox = Nothing
        Me.cu_hnonsogg.NTSRepositoryItemCheck = Nothing
        Me.cu_hnonsogg.NTSRepositoryItemMemo = Nothing
        Me.cu_hnonsogg.NTSRepositoryItemText = Nothing
        Me.cu_hnonsogg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hnonsogg.OptionsFilter.AllowFilter = False
        Me.cu_hnonsogg.Tag = "X: Somme non soggette a ritenuta per regime convenzionale"
        Me.cu_hnonsogg.Visible = True
        Me.cu_hnonsogg.VisibleIndex = 4
        '
        'cu_hcodice
        '
        Me.cu_hcodice.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcodice.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcodice.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcodice.Caption = "Codice"
        Me.cu_hcodice.Enabled = True
        Me.cu_hcodice.FieldName = "cu_hcodice"
        Me.cu_hcodice.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcodice.Name = "cu_hcodice"
        Me.cu_hcodice.NTSRepositoryComboBox = Nothing
        Me.cu_hcodice.NTSRepositoryItemCheck = Nothing
        Me.cu_hcodice.NTSRepositoryItemMemo = Nothing
        Me.cu_hcodice.NTSRepositoryItemText = Nothing
        Me.cu_hcodice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcodice.OptionsFilter.AllowFilter = False
        Me.cu_hcodice.Tag = "X: Codice"
        Me.cu_hcodice.Visible = True
        Me.cu_hcodice.VisibleIndex = 5
        '
        'cu_haltrinonsogg
        '
        Me.cu_haltrinonsogg.AppearanceCell.Options.UseBackColor = True
        Me.cu_haltrinonsogg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haltrinonsogg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haltrinonsogg.Caption = "Altri non soggetti"
        Me.cu_haltrinonsogg.Enabled = True
        Me.cu_haltrinonsogg.FieldName = "cu_haltrinonsogg"
        Me.cu_haltrinonsogg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haltrinonsogg.Name = "cu_haltrinonsogg"
        Me.cu_haltrinonsogg.NTSRepositoryComboBox = Nothing
        Me.cu_haltrinonsogg.NTSRepositoryItemCheck = Nothing
        Me.cu_haltrinonsogg.NTSRepositoryItemMemo = Nothing
        Me.cu_haltrinonsogg.NTSRepositoryItemText = Nothing
        Me.cu_haltrinonsogg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haltrinonsogg.OptionsFilter.AllowFilter = False
        Me.cu_haltrinonsogg.Tag = "X: Altre somme non soggette a ritenuta"
        Me.cu_haltrinonsogg.Visible = True
        Me.cu_haltrinonsogg.VisibleIndex = 6
        '
        'cu_himpon
        '
        Me.cu_himpon.AppearanceCell.Options.UseBackColor = True
        Me.cu_himpon.AppearanceCell.Options.UseTextOptions = True
        Me.cu_himpon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_himpon.Caption = "Imponibile"
        Me.cu_himpon.Enabled = True
        Me.cu_himpon.FieldName = "cu_himpon"
        Me.cu_himpon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_himpon.Name = "cu_himpon"
        Me.cu_himpon.NTSRepositoryComboBox = Nothing
        Me.cu_himpon.NTSRepositoryItemCheck = Nothing
        Me.cu_himpon.NTSRepositoryItemMemo = Nothing
        Me.cu_himpon.NTSRepositoryItemText = Nothing
        Me.cu_himpon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_himpon.OptionsFilter.AllowFilter = False
        Me.cu_himpon.Tag = "X: Imponibile"
        Me.cu_himpon.Visible = True
        Me.cu_himpon.VisibleIndex = 7
        '
        'cu_hritacc
        '
        Me.cu_hritacc.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritacc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritacc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritacc.Caption = "Riten. a titolo di acconto"
        Me.cu_hritacc.Enabled = True
        Me.cu_hritacc.FieldName = "cu_hritacc"
        Me.cu_hritacc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritacc.Name = "cu_hritacc"
        Me.cu_hritacc.NTSRepositoryComboBox = Nothing
        Me.cu_hritacc.NTSRepositoryItemCheck = Nothing
        Me.cu_hritacc.NTSRepositoryItemMemo = Nothing
        Me.cu_hritacc.NTSRepositoryItemText = Nothing
        Me.cu_hritacc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritacc.OptionsFilter.AllowFilter = False
        Me.cu_hritacc.Tag = "X: Ritenute a titolo d'acconto"
        Me.cu_hritacc.Visible = True
        Me.cu_hritacc.VisibleIndex = 8
        '
        'cu_hritimp
        '
        Me.cu_hritimp.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritimp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritimp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritimp.Caption = "Riten. a titolo di imposta"
        Me.cu_hritimp.Enabled = True
        Me.cu_hritimp.FieldName = "cu_hritimp"
        Me.cu_hritimp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritimp.Name = "cu_hritimp"
        Me.cu_hritimp.NTSRepositoryComboBox = Nothing
        Me.cu_hritimp.NTSRepositoryItemCheck = Nothing
        Me.cu_hritimp.NTSRepositoryItemMemo = Nothing
        Me.cu_hritimp.NTSRepositoryItemText = Nothing
        Me.cu_hritimp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritimp.OptionsFilter.AllowFilter = False
        Me.cu_hritimp.Tag = "X: Ritenute a titolo d'imposta"
        Me.cu_hritimp.Visible = True
        Me.cu_hritimp.VisibleIndex = 9
        '
        'cu_hritsosp
        '
        Me.cu_hritsosp.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritsosp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritsosp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritsosp.Caption = "Ritenute sospese"
        Me.cu_hritsosp.Enabled = True
        Me.cu_hritsosp.FieldName = "cu_hritsosp"
        Me.cu_hritsosp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritsosp.Name = "cu_hritsosp"
        Me.cu_hritsosp.NTSRepositoryComboBox = Nothing
        Me.cu_hritsosp.NTSRepositoryItemCheck = Nothing
        Me.cu_hritsosp.NTSRepositoryItemMemo = Nothing
        Me.cu_hritsosp.NTSRepositoryItemText = Nothing
        Me.cu_hritsosp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritsosp.OptionsFilter.AllowFilter = False
        Me.cu_hritsosp.Tag = "X: Ritenute sospese"
        Me.cu_hritsosp.Visible = True
        Me.cu_hritsosp.VisibleIndex = 10
        '
        'cu_haddregacc
        '
        Me.cu_haddregacc.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddregacc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddregacc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddregacc.Caption = "Addiz. reg. titolo acconto"
        Me.cu_haddregacc.Enabled = True
        Me.cu_haddregacc.FieldName = "cu_haddregacc"
        Me.cu_haddregacc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddregacc.Name = "cu_haddregacc"
        Me.cu_haddregacc.NTSRepositoryComboBox = Nothing
        Me.cu_haddregacc.NTSRepositoryItemCheck = Nothing
        Me.cu_haddregacc.NTSRepositoryItemMemo = Nothing
        Me.cu_haddregacc.NTSRepositoryItemText = Nothing
        Me.cu_haddregacc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddregacc.OptionsFilter.AllowFilter = False
        Me.cu_haddregacc.Tag = "X: Addizionale regionale a titolo d'acconto"
        Me.cu_haddregacc.Visible = True
        Me.cu_haddregacc.VisibleIndex = 11
        '
        'cu_haddregimp
        '
        Me.cu_haddregimp.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddregimp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddregimp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddregimp.Caption = "Addiz. reg. titolo imposta"
        Me.cu_haddregimp.Enabled = True
        Me.cu_haddregimp.FieldName = "cu_haddregimp"
        Me.cu_haddregimp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddregimp.Name = "cu_haddregimp"
        Me.cu_haddregimp.NTSRepositoryComboBox = Nothing
        Me.cu_haddregimp.NTSRepositoryItemCheck = Nothing
        Me.cu_haddregimp.NTSRepositoryItemMemo = Nothing
        Me.cu_haddregimp.NTSRepositoryItemText = Nothing
        Me.cu_haddregimp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddregimp.OptionsFilter.AllowFilter = False
        Me.cu_haddregimp.Tag = "X: Addizionale regionale a titolo d'imposta"
        Me.cu_haddregimp.Visible = True
        Me.cu_haddregimp.VisibleIndex = 12
        '
        'cu_haddregsosp
        '
        Me.cu_haddregsosp.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddregsosp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddregsosp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddregsosp.Caption = "Addiz. reg. sospesa"
        Me.cu_haddregsosp.Enabled = True
        Me.cu_haddregsosp.FieldName = "cu_haddregsosp"
        Me.cu_haddregsosp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddregsosp.Name = "cu_haddregsosp"
        Me.cu_haddregsosp.NTSRepositoryComboBox = Nothing
        Me.cu_haddregsosp.NTSRepositoryItemCheck = Nothing
        Me.cu_haddregsosp.NTSRepositoryItemMemo = Nothing
        Me.cu_haddregsosp.NTSRepositoryItemText = Nothing
        Me.cu_haddregsosp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddregsosp.OptionsFilter.AllowFilter = False
        Me.cu_haddregsosp.Tag = "X: Addizionale regionale sospesa"
        Me.cu_haddregsosp.Visible = True
        Me.cu_haddregsosp.VisibleIndex = 13
        '
        'cu_haddcomacc
        '
        Me.cu_haddcomacc.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddcomacc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddcomacc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddcomacc.Caption = "Addiz. comun. titolo acconto"
        Me.cu_haddcomacc.Enabled = True
        Me.cu_haddcomacc.FieldName = "cu_haddcomacc"
        Me.cu_haddcomacc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddcomacc.Name = "cu_haddcomacc"
        Me.cu_haddcomacc.NTSRepositoryComboBox = Nothing
        Me.cu_haddcomacc.NTSRepositoryItemCheck = Nothing
        Me.cu_haddcomacc.NTSRepositoryItemMemo = Nothing
        Me.cu_haddcomacc.NTSRepositoryItemText = Nothing
        Me.cu_haddcomacc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddcomacc.OptionsFilter.AllowFilter = False
        Me.cu_haddcomacc.Tag = "X: Addizionale comunale a titolo d'acconto"
        Me.cu_haddcomacc.Visible = True
        Me.cu_haddcomacc.VisibleIndex = 14
        '
        'cu_haddcomimp
        '
        Me.cu_haddcomimp.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddcomimp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddcomimp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddcomimp.Caption = "Addiz. comun. titolo imposta"
        Me.cu_haddcomimp.Enabled = True
        Me.cu_haddcomimp.FieldName = "cu_haddcomimp"
        Me.cu_haddcomimp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddcomimp.Name = "cu_haddcomimp"
        Me.cu_haddcomimp.NTSRepositoryComboBox = Nothing
        Me.cu_haddcomimp.NTSRepositoryItemCheck = Nothing
        Me.cu_haddcomimp.NTSRepositoryItemMemo = Nothing
        Me.cu_haddcomimp.NTSRepositoryItemText = Nothing
        Me.cu_haddcomimp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddcomimp.OptionsFilter.AllowFilter = False
        Me.cu_haddcomimp.Tag = "X: Addizionale comunale a titolo d'imposta"
        Me.cu_haddcomimp.Visible = True
        Me.cu_haddcomimp.VisibleIndex = 15
        '
        'cu_haddcomsosp
        '
        Me.cu_haddcomsosp.AppearanceCell.Options.UseBackColor = True
        Me.cu_haddcomsosp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haddcomsosp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haddcomsosp.Caption = "Addiz. comun. sospesa"
        Me.cu_haddcomsosp.Enabled = True
        Me.cu_haddcomsosp.FieldName = "cu_haddcomsosp"
        Me.cu_haddcomsosp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haddcomsosp.Name = "cu_haddcomsosp"
        Me.cu_haddcomsosp.NTSRepositoryComboBox = Nothing
        Me.cu_haddcomsosp.NTSRepositoryItemCheck = Nothing
        Me.cu_haddcomsosp.NTSRepositoryItemMemo = Nothing
        Me.cu_haddcomsosp.NTSRepositoryItemText = Nothing
        Me.cu_haddcomsosp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haddcomsosp.OptionsFilter.AllowFilter = False
        Me.cu_haddcomsosp.Tag = "X: Addizionale comunale sospesa"
        Me.cu_haddcomsosp.Visible = True
        Me.cu_haddcomsosp.VisibleIndex = 16
        '
        'cu_himponprec
        '
        Me.cu_himponprec.AppearanceCell.Options.UseBackColor = True
        Me.cu_himponprec.AppearanceCell.Options.UseTextOptions = True
        Me.cu_himponprec.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_himponprec.Caption = "Imponibile anni prec."
        Me.cu_himponprec.Enabled = True
        Me.cu_himponprec.FieldName = "cu_himponprec"
        Me.cu_himponprec.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_himponprec.Name = "cu_himponprec"
        Me.cu_himponprec.NTSRepositoryComboBox = Nothing
        Me.cu_himponprec.NTSRepositoryItemCheck = Nothing
        Me.cu_himponprec.NTSRepositoryItemMemo = Nothing
        Me.cu_himponprec.NTSRepositoryItemText = Nothing
        Me.cu_himponprec.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_himponprec.OptionsFilter.AllowFilter = False
        Me.cu_himponprec.Tag = "X: Imponibile anni precedenti"
        Me.cu_himponprec.Visible = True
        Me.cu_himponprec.VisibleIndex = 17
        '
        'cu_hritprec
        '
        Me.cu_hritprec.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritprec.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritprec.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritprec.Caption = "Ritenute anni prec."
        Me.cu_hritprec.Enabled = True
        Me.cu_hritprec.FieldName = "cu_hritprec"
        Me.cu_hritprec.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritprec.Name = "cu_hritprec"
        Me.cu_hritprec.NTSRepositoryComboBox = Nothing
        Me.cu_hritprec.NTSRepositoryItemCheck = Nothing
        Me.cu_hritprec.NTSRepositoryItemMemo = Nothing
        Me.cu_hritprec.NTSRepositoryItemText = Nothing
        Me.cu_hritprec.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritprec.OptionsFilter.AllowFilter = False
        Me.cu_hritprec.Tag = "X: Ritenute operate anni precedenti"
        Me.cu_hritprec.Visible = True
        Me.cu_hritprec.VisibleIndex = 18
        '
        'cu_hprritenutdit
        '
        Me.cu_hprritenutdit.AppearanceCell.Options.UseBackColor = True
        Me.cu_hprritenutdit.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hprritenutdit.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hprritenutdit.Caption = "Riten. previdenz. carico ditta"
        Me.cu_hprritenutdit.Enabled = True
        Me.cu_hprritenutdit.FieldName = "cu_hprritenutdit"
        Me.cu_hprritenutdit.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hprritenutdit.Name = "cu_hprritenutdit"
        Me.cu_hprritenutdit.NTSRepositoryComboBox = Nothing
        Me.cu_hprritenutdit.NTSRepositoryItemCheck = Nothing
        Me.cu_hprritenutdit.NTSRepositoryItemMemo = Nothing
        Me.cu_hprritenutdit.NTSRepositoryItemText = Nothing
        Me.cu_hprritenutdit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hprritenutdit.OptionsFilter.AllowFilter = False
        Me.cu_hprritenutdit.Tag = "X: Contributi previdenziali a carico del soggetto erogante"
        Me.cu_hprritenutdit.Visible = True
        Me.cu_hprritenutdit.VisibleIndex = 19
        '
        'cu_hprritenutper
        '
        Me.cu_hprritenutper.AppearanceCell.Options.UseBackColor = True
        Me.cu_hprritenutper.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hprritenutper.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hprritenutper.Caption = "Riten. prev. carico percip."
        Me.cu_hprritenutper.Enabled = True
        Me.cu_hprritenutper.FieldName = "cu_hprritenutper"
        Me.cu_hprritenutper.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hprritenutper.Name = "cu_hprritenutper"
        Me.cu_hprritenutper.NTSRepositoryComboBox = Nothing
        Me.cu_hprritenutper.NTSRepositoryItemCheck = Nothing
        Me.cu_hprritenutper.NTSRepositoryItemMemo = Nothing
        Me.cu_hprritenutper.NTSRepositoryItemText = Nothing
        Me.cu_hprritenutper.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hprritenutper.OptionsFilter.AllowFilter = False
        Me.cu_hprritenutper.Tag = "X: Contributi previdenziali a carico del percipiente"
        Me.cu_hprritenutper.Visible = True
        Me.cu_hprritenutper.VisibleIndex = 20
        '
        'cu_hsperimb
        '
        Me.cu_hsperimb.AppearanceCell.Options.UseBackColor = True
        Me.cu_hsperimb.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hsperimb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hsperimb.Caption = "Spese rimborsate"
        Me.cu_hsperimb.Enabled = True
        Me.cu_hsperimb.FieldName = "cu_hsperimb"
        Me.cu_hsperimb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hsperimb.Name = "cu_hsperimb"
        Me.cu_hsperimb.NTSRepositoryComboBox = Nothing
        Me.cu_hsperimb.NTSRepositoryItemCheck = Nothing
        Me.cu_hsperimb.NTSRepositoryItemMemo = Nothing
        Me.cu_hsperimb.NTSRepositoryItemText = Nothing
        Me.cu_hsperimb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hsperimb.OptionsFilter.AllowFilter = False
        Me.cu_hsperimb.Tag = "X: Spese rimborsate"
        Me.cu_hsperimb.Visible = True
        Me.cu_hsperimb.VisibleIndex = 21
        '
        'cu_hritrimb
        '
        Me.cu_hritrimb.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritrimb.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritrimb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritrimb.Caption = "Ritenute rimborsate"
        Me.cu_hritrimb.Enabled = True
        Me.cu_hritrimb.FieldName = "cu_hritrimb"
        Me.cu_hritrimb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritrimb.Name = "cu_hritrimb"
        Me.cu_hritrimb.NTSRepositoryComboBox = Nothing
        Me.cu_hritrimb.NTSRepositoryItemCheck = Nothing
        Me.cu_hritrimb.NTSRepositoryItemMemo = Nothing
        Me.cu_hritrimb.NTSRepositoryItemText = Nothing
        Me.cu_hritrimb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritrimb.OptionsFilter.AllowFilter = False
        Me.cu_hritrimb.Tag = "X: Ritenute rimborsate"
        Me.cu_hritrimb.Visible = True
        Me.cu_hritrimb.VisibleIndex = 22
        '
        'cu_hcfentreprev
        '
        Me.cu_hcfentreprev.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcfentreprev.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcfentreprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcfentreprev.Caption = "C.F. Ente Previdenziale"
        Me.cu_hcfentreprev.Enabled = True
        Me.cu_hcfentreprev.FieldName = "cu_hcfentreprev"
        Me.cu_hcfentreprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcfentreprev.Name = "cu_hcfentreprev"
        Me.cu_hcfentreprev.NTSRepositoryComboBox = Nothing
        Me.cu_hcfentreprev.NTSRepositoryItemCheck = Nothing
        Me.cu_hcfentreprev.NTSRepositoryItemMemo = Nothing
        Me.cu_hcfentreprev.NTSRepositoryItemText = Nothing
        Me.cu_hcfentreprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcfentreprev.OptionsFilter.AllowFilter = False
        Me.cu_hcfentreprev.Tag = "DATI PREVIDENZIALI: Codice Fiscale Ente Previdenziale"
        Me.cu_hcfentreprev.Visible = True
        Me.cu_hcfentreprev.VisibleIndex = 23
        '
        'cu_hentreprev
        '
        Me.cu_hentreprev.AppearanceCell.Options.UseBackColor = True
        Me.cu_hentreprev.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hentreprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hentreprev.Caption = "Den. Ente Previdenziale"
        Me.cu_hentreprev.Enabled = True
        Me.cu_hentreprev.FieldName = "cu_hentreprev"
        Me.cu_hentreprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hentreprev.Name = "cu_hentreprev"
        Me.cu_hentreprev.NTSRepositoryComboBox = Nothing
        Me.cu_hentreprev.NTSRepositoryItemCheck = Nothing
        Me.cu_hentreprev.NTSRepositoryItemMemo = Nothing
        Me.cu_hentreprev.NTSRepositoryItemText = Nothing
        Me.cu_hentreprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hentreprev.OptionsFilter.AllowFilter = False
        Me.cu_hentreprev.Tag = "DATI PREVIDENZIALI: Denominazione Ente Previdenziale"
        Me.cu_hentreprev.Visible = True
        Me.cu_hentreprev.VisibleIndex = 24
        '
        'cu_hcodenteprev
        '
        Me.cu_hcodenteprev.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcodenteprev.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcodenteprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcodenteprev.Caption = "C. Ente Prev."
        Me.cu_hcodenteprev.Enabled = True
        Me.cu_hcodenteprev.FieldName = "cu_hcodenteprev"
        Me.cu_hcodenteprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcodenteprev.Name = "cu_hcodenteprev"
        Me.cu_hcodenteprev.NTSRepositoryComboBox = Nothing
        Me.cu_hcodenteprev.NTSRepositoryItemCheck = Nothing
        Me.cu_hcodenteprev.NTSRepositoryItemMemo = Nothing
        Me.cu_hcodenteprev.NTSRepositoryItemText = Nothing
        Me.cu_hcodenteprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcodenteprev.OptionsFilter.AllowFilter = False
        Me.cu_hcodenteprev.Tag = "DATI PREVIDENZIALI: Codice Ente Previdenziale"
        Me.cu_hcodenteprev.Visible = True
        Me.cu_hcodenteprev.VisibleIndex = 25
        '
        'cu_hcodiceazienda
        '
        Me.cu_hcodiceazienda.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcodiceazienda.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcodiceazienda.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcodiceazienda.Caption = "Codice Azienda"
        Me.cu_hcodiceazienda.Enabled = True
        Me.cu_hcodiceazienda.FieldName = "cu_hcodiceazienda"
        Me.cu_hcodiceazienda.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcodiceazienda.Name = "cu_hcodiceazienda"
        Me.cu_hcodiceazienda.NTSRepositoryComboBox = Nothing
        Me.cu_hcodiceazienda.NTSRepositoryItemCheck = Nothing
        Me.cu_hcodiceazienda.NTSRepositoryItemMemo = Nothing
        Me.cu_hcodiceazienda.NTSRepositoryItemText = Nothing
        Me.cu_hcodiceazienda.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcodiceazienda.OptionsFilter.AllowFilter = False
        Me.cu_hcodiceazienda.Tag = "DATI PREVIDENZIALI: Codice Azienda"
        Me.cu_hcodiceazienda.Visible = True
        Me.cu_hcodiceazienda.VisibleIndex = 26
        '
        'cu_hcategoria
        '
        Me.cu_hcategoria.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcategoria.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcategoria.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcategoria.Caption = "Categoria"
        Me.cu_hcategoria.Enabled = True
        Me.cu_hcategoria.FieldName = "cu_hcategoria"
        Me.cu_hcategoria.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcategoria.Name = "cu_hcategoria"
        Me.cu_hcategoria.NTSRepositoryComboBox = Nothing
        Me.cu_hcategoria.NTSRepositoryItemCheck = Nothing
        Me.cu_hcategoria.NTSRepositoryItemMemo = Nothing
        Me.cu_hcategoria.NTSRepositoryItemText = Nothing
        Me.cu_hcategoria.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcategoria.OptionsFilter.AllowFilter = False
        Me.cu_hcategoria.Tag = "DATI PREVIDENZIALI: Categoria"
        Me.cu_hcategoria.Visible = True
        Me.cu_hcategoria.VisibleIndex = 27
        '
        'cu_haltricontrib
        '
        Me.cu_haltricontrib.AppearanceCell.Options.UseBackColor = True
        Me.cu_haltricontrib.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haltricontrib.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haltricontrib.Caption = "Altri Contributi"
        Me.cu_haltricontrib.Enabled = True
        Me.cu_haltricontrib.FieldName = "cu_haltricontrib"
        Me.cu_haltricontrib.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haltricontrib.Name = "cu_haltricontrib"
        Me.cu_haltricontrib.NTSRepositoryComboBox = Nothing
        Me.cu_haltricontrib.NTSRepositoryItemCheck = Nothing
        Me.cu_haltricontrib.NTSRepositoryItemMemo = Nothing
        Me.cu_haltricontrib.NTSRepositoryItemText = Nothing
        Me.cu_haltricontrib.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haltricontrib.OptionsFilter.AllowFilter = False
        Me.cu_haltricontrib.Tag = "DATI PREVIDENZIALI: Altri Contributi"
        Me.cu_haltricontrib.Visible = True
        Me.cu_haltricontrib.VisibleIndex = 28
        '
        'cu_himpaltricontrib
        '
        Me.cu_himpaltricontrib.AppearanceCell.Options.UseBackColor = True
        Me.cu_himpaltricontrib.AppearanceCell.Options.UseTextOptions = True
        Me.cu_himpaltricontrib.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_himpaltricontrib.Caption = "Imp. altri contributi"
        Me.cu_himpaltricontrib.Enabled = True
        Me.cu_himpaltricontrib.FieldName = "cu_himpaltricontrib"
        Me.cu_himpaltricontrib.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_himpaltricontrib.Name = "cu_himpaltricontrib"
        Me.cu_himpaltricontrib.NTSRepositoryComboBox = Nothing
        Me.cu_himpaltricontrib.NTSRepositoryItemCheck = Nothing
        Me.cu_himpaltricontrib.NTSRepositoryItemMemo = Nothing
        Me.cu_himpaltricontrib.NTSRepositoryItemText = Nothing
        Me.cu_himpaltricontrib.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_himpaltricontrib.OptionsFilter.AllowFilter = False
        Me.cu_himpaltricontrib.Tag = "DATI PREVIDENZIALI: Importo altri contributi"
        Me.cu_himpaltricontrib.Visible = True
        Me.cu_himpaltricontrib.VisibleIndex = 29
        '
        'cu_hcontribdovuti
        '
        Me.cu_hcontribdovuti.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcontribdovuti.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcontribdovuti.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcontribdovuti.Caption = "Contributi dovuti"
        Me.cu_hcontribdovuti.Enabled = True
        Me.cu_hcontribdovuti.FieldName = "cu_hcontribdovuti"
        Me.cu_hcontribdovuti.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcontribdovuti.Name = "cu_hcontribdovuti"
        Me.cu_hcontribdovuti.NTSRepositoryComboBox = Nothing
        Me.cu_hcontribdovuti.NTSRepositoryItemCheck = Nothing
        Me.cu_hcontribdovuti.NTSRepositoryItemMemo = Nothing
        Me.cu_hcontribdovuti.NTSRepositoryItemText = Nothing
        Me.cu_hcontribdovuti.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcontribdovuti.OptionsFilter.AllowFilter = False
        Me.cu_hcontribdovuti.Tag = "DATI PREVIDENZIALI: Contributi dovuti"
        Me.cu_hcontribdovuti.Visible = True
        Me.cu_hcontribdovuti.VisibleIndex = 30
        '
        'cu_hcontribversati
        '
        Me.cu_hcontribversati.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcontribversati.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcontribversati.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcontribversati.Caption = "Contributi versati"
        Me.cu_hcontribversati.Enabled = True
        Me.cu_hcontribversati.FieldName = "cu_hcontribversati"
        Me.cu_hcontribversati.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcontribversati.Name = "cu_hcontribversati"
        Me.cu_hcontribversati.NTSRepositoryComboBox = Nothing
        Me.cu_hcontribversati.NTSRepositoryItemCheck = Nothing
        Me.cu_hcontribversati.NTSRepositoryItemMemo = Nothing
        Me.cu_hcontribversati.NTSRepositoryItemText = Nothing
        Me.cu_hcontribversati.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcontribversati.OptionsFilter.AllowFilter = False
        Me.cu_hcontribversati.Tag = "DATI PREVIDENZIALI: Contributi versati"
        Me.cu_hcontribversati.Visible = True
        Me.cu_hcontribversati.VisibleIndex = 31
        '
        'cu_hcfdebitoreprinc1
        '
        Me.cu_hcfdebitoreprinc1.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcfdebitoreprinc1.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcfdebitoreprinc1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcfdebitoreprinc1.Caption = "C.F. debitore principale"
        Me.cu_hcfdebitoreprinc1.Enabled = True
        Me.cu_hcfdebitoreprinc1.FieldName = "cu_hcfdebitoreprinc1"
        Me.cu_hcfdebitoreprinc1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcfdebitoreprinc1.Name = "cu_hcfdebitoreprinc1"
        Me.cu_hcfdebitoreprinc1.NTSRepositoryComboBox = Nothing
        Me.cu_hcfdebitoreprinc1.NTSRepositoryItemCheck = Nothing
        Me.cu_hcfdebitoreprinc1.NTSRepositoryItemMemo = Nothing
        Me.cu_hcfdebitoreprinc1.NTSRepositoryItemText = Nothing
        Me.cu_hcfdebitoreprinc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcfdebitoreprinc1.OptionsFilter.AllowFilter = False
        Me.cu_hcfdebitoreprinc1.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Codice Fiscale debitore pr" & _
            "incipale (prima parte)"
        Me.cu_hcfdebitoreprinc1.Visible = True
        Me.cu_hcfdebitoreprinc1.VisibleIndex = 32
        '
        'cu_hsommeerogate1
        '
        Me.cu_hsommeerogate1.AppearanceCell.Options.UseBackColor = True
        Me.cu_hsommeerogate1.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hsommeerogate1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hsommeerogate1.Caption = "Somme erogate"
        Me.cu_hsommeerogate1.Enabled = True
        Me.cu_hsommeerogate1.FieldName = "cu_hsommeerogate1"
        Me.cu_hsommeerogate1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hsommeerogate1.Name = "cu_hsommeerogate1"
        Me.cu_hsommeerogate1.NTSRepositoryComboBox = Nothing
        Me.cu_hsommeerogate1.NTSRepositoryItemCheck = Nothing
        Me.cu_hsommeerogate1.NTSRepositoryItemMemo = Nothing
        Me.cu_hsommeerogate1.NTSRepositoryItemText = Nothing
        Me.cu_hsommeerogate1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hsommeerogate1.OptionsFilter.AllowFilter = False
        Me.cu_hsommeerogate1.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Somme erogate (prima parte)"
        Me.cu_hsommeerogate1.Visible = True
        Me.cu_hsommeerogate1.VisibleIndex = 33
        '
        'cu_hritenuteoperate1
        '
        Me.cu_hritenuteoperate1.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritenuteoperate1.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritenuteoperate1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritenuteoperate1.Caption = "Ritenute operate"
        Me.cu_hritenuteoperate1.Enabled = True
        Me.cu_hritenuteoperate1.FieldName = "cu_hritenuteoperate1"
        Me.cu_hritenuteoperate1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritenuteoperate1.Name = "cu_hritenuteoperate1"
        Me.cu_hritenuteoperate1.NTSRepositoryComboBox = Nothing
        Me.cu_hritenuteoperate1.NTSRepositoryItemCheck = Nothing
        Me.cu_hritenuteoperate1.NTSRepositoryItemMemo = Nothing
        Me.cu_hritenuteoperate1.NTSRepositoryItemText = Nothing
        Me.cu_hritenuteoperate1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritenuteoperate1.OptionsFilter.AllowFilter = False
        Me.cu_hritenuteoperate1.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Ritenute operate (prima pa" & _
            "rte)"
        Me.cu_hritenuteoperate1.Visible = True
        Me.cu_hritenuteoperate1.VisibleIndex = 34
        '
        'cu_hritnonoperate1
        '
        Me.cu_hritnonoperate1.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritnonoperate1.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritnonoperate1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritnonoperate1.Caption = "Ritenute non operate"
        Me.cu_hritnonoperate1.Enabled = True
        Me.cu_hritnonoperate1.FieldName = "cu_hritnonoperate1"
        Me.cu_hritnonoperate1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritnonoperate1.Name = "cu_hritnonoperate1"
        Me.cu_hritnonoperate1.NTSRepositoryComboBox = Nothing
        Me.cu_hritnonoperate1.NTSRepositoryItemCheck = Nothing
        Me.cu_hritnonoperate1.NTSRepositoryItemMemo = Nothing
        Me.cu_hritnonoperate1.NTSRepositoryItemText = Nothing
        Me.cu_hritnonoperate1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritnonoperate1.OptionsFilter.AllowFilter = False
        Me.cu_hritnonoperate1.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Ritenute non operate (prim" & _
            "a parte)"
        Me.cu_hritnonoperate1.Visible = True
        Me.cu_hritnonoperate1.VisibleIndex = 35
        '
        'cu_hcfdebitoreprinc2
        '
        Me.cu_hcfdebitoreprinc2.AppearanceCell.Options.UseBackColor = True
        Me.cu_hcfdebitoreprinc2.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hcfdebitoreprinc2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hcfdebitoreprinc2.Caption = "C.F. debitore principale"
        Me.cu_hcfdebitoreprinc2.Enabled = True
        Me.cu_hcfdebitoreprinc2.FieldName = "cu_hcfdebitoreprinc2"
        Me.cu_hcfdebitoreprinc2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hcfdebitoreprinc2.Name = "cu_hcfdebitoreprinc2"
        Me.cu_hcfdebitoreprinc2.NTSRepositoryComboBox = Nothing
        Me.cu_hcfdebitoreprinc2.NTSRepositoryItemCheck = Nothing
        Me.cu_hcfdebitoreprinc2.NTSRepositoryItemMemo = Nothing
        Me.cu_hcfdebitoreprinc2.NTSRepositoryItemText = Nothing
        Me.cu_hcfdebitoreprinc2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hcfdebitoreprinc2.OptionsFilter.AllowFilter = False
        Me.cu_hcfdebitoreprinc2.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Codice Fiscale debitore p" & _
            "rincipale (seconda parte)"
        Me.cu_hcfdebitoreprinc2.Visible = True
        Me.cu_hcfdebitoreprinc2.VisibleIndex = 36
        '
        'cu_hsommeerogate2
        '
        Me.cu_hsommeerogate2.AppearanceCell.Options.UseBackColor = True
        Me.cu_hsommeerogate2.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hsommeerogate2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hsommeerogate2.Caption = "Somme erogate"
        Me.cu_hsommeerogate2.Enabled = True
        Me.cu_hsommeerogate2.FieldName = "cu_hsommeerogate2"
        Me.cu_hsommeerogate2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hsommeerogate2.Name = "cu_hsommeerogate2"
        Me.cu_hsommeerogate2.NTSRepositoryComboBox = Nothing
        Me.cu_hsommeerogate2.NTSRepositoryItemCheck = Nothing
        Me.cu_hsommeerogate2.NTSRepositoryItemMemo = Nothing
        Me.cu_hsommeerogate2.NTSRepositoryItemText = Nothing
        Me.cu_hsommeerogate2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hsommeerogate2.OptionsFilter.AllowFilter = False
        Me.cu_hsommeerogate2.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Somme erogate (seconda part" & _
            "e)"
        Me.cu_hsommeerogate2.Visible = True
        Me.cu_hsommeerogate2.VisibleIndex = 37
        '
        'cu_hritenuteoperate2
        '
        Me.cu_hritenuteoperate2.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritenuteoperate2.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritenuteoperate2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritenuteoperate2.Caption = "Ritenute operate"
        Me.cu_hritenuteoperate2.Enabled = True
        Me.cu_hritenuteoperate2.FieldName = "cu_hritenuteoperate2"
        Me.cu_hritenuteoperate2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritenuteoperate2.Name = "cu_hritenuteoperate2"
        Me.cu_hritenuteoperate2.NTSRepositoryComboBox = Nothing
        Me.cu_hritenuteoperate2.NTSRepositoryItemCheck = Nothing
        Me.cu_hritenuteoperate2.NTSRepositoryItemMemo = Nothing
        Me.cu_hritenuteoperate2.NTSRepositoryItemText = Nothing
        Me.cu_hritenuteoperate2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritenuteoperate2.OptionsFilter.AllowFilter = False
        Me.cu_hritenuteoperate2.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Ritenute operate (seconda " & _
            "parte)"
        Me.cu_hritenuteoperate2.Visible = True
        Me.cu_hritenuteoperate2.VisibleIndex = 38
        '
        'cu_hritnonoperate2
        '
        Me.cu_hritnonoperate2.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritnonoperate2.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritnonoperate2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritnonoperate2.Caption = "Ritenute non operate"
        Me.cu_hritnonoperate2.Enabled = True
        Me.cu_hritnonoperate2.FieldName = "cu_hritnonoperate2"
        Me.cu_hritnonoperate2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritnonoperate2.Name = "cu_hritnonoperate2"
        Me.cu_hritnonoperate2.NTSRepositoryComboBox = Nothing
        Me.cu_hritnonoperate2.NTSRepositoryItemCheck = Nothing
        Me.cu_hritnonoperate2.NTSRepositoryItemMemo = Nothing
        Me.cu_hritnonoperate2.NTSRepositoryItemText = Nothing
        Me.cu_hritnonoperate2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritnonoperate2.OptionsFilter.AllowFilter = False
        Me.cu_hritnonoperate2.Tag = "SOMME LIQUIDATE A SEGUITO DI PIGNORAMENTO VERSO TERZI: Ritenute non operate (secon" & _
            "da parte)"
        Me.cu_hritnonoperate2.Visible = True
        Me.cu_hritnonoperate2.VisibleIndex = 39
        '
        'cu_hsommecorrespr
        '
        Me.cu_hsommecorrespr.AppearanceCell.Options.UseBackColor = True
        Me.cu_hsommecorrespr.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hsommecorrespr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hsommecorrespr.Caption = "Somme corrisposte"
        Me.cu_hsommecorrespr.Enabled = True
        Me.cu_hsommecorrespr.FieldName = "cu_hsommecorrespr"
        Me.cu_hsommecorrespr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hsommecorrespr.Name = "cu_hsommecorrespr"
        Me.cu_hsommecorrespr.NTSRepositoryComboBox = Nothing
        Me.cu_hsommecorrespr.NTSRepositoryItemCheck = Nothing
        Me.cu_hsommecorrespr.NTSRepositoryItemMemo = Nothing
        Me.cu_hsommecorrespr.NTSRepositoryItemText = Nothing
        Me.cu_hsommecorrespr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hsommecorrespr.OptionsFilter.AllowFilter = False
        Me.cu_hsommecorrespr.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO:  Somme corrisposte (Indennità di espropr" & _
            "io e risarcimento del danno - prima parte)"
        Me.cu_hsommecorrespr.Visible = True
        Me.cu_hsommecorrespr.VisibleIndex = 40
        '
        'cu_hritenoperespr
        '
        Me.cu_hritenoperespr.AppearanceCell.Options.UseBackColor = True
        Me.cu_hritenoperespr.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hritenoperespr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hritenoperespr.Caption = "Ritenute operate"
        Me.cu_hritenoperespr.Enabled = True
        Me.cu_hritenoperespr.FieldName = "cu_hritenoperespr"
        Me.cu_hritenoperespr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hritenoperespr.Name = "cu_hritenoperespr"
        Me.cu_hritenoperespr.NTSRepositoryComboBox = Nothing
        Me.cu_hritenoperespr.NTSRepositoryItemCheck = Nothing
        Me.cu_hritenoperespr.NTSRepositoryItemMemo = Nothing
        Me.cu_hritenoperespr.NTSRepositoryItemText = Nothing
        Me.cu_hritenoperespr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hritenoperespr.OptionsFilter.AllowFilter = False
        Me.cu_hritenoperespr.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Ritenute operate (Indennità" & _
            " di esproprio e risarcimento del danno - prima parte)"
        Me.cu_hritenoperespr.Visible = True
        Me.cu_hritenoperespr.VisibleIndex = 41
        '
        'cu_hindensommecorr
        '
        Me.cu_hindensommecorr.AppearanceCell.Options.UseBackColor = True
        Me.cu_hindensommecorr.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hindensommecorr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hindensommecorr.Caption = "Somme corrisposte"
        Me.cu_hindensommecorr.Enabled = True
        Me.cu_hindensommecorr.FieldName = "cu_hindensommecorr"
        Me.cu_hindensommecorr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hindensommecorr.Name = "cu_hindensommecorr"
        Me.cu_hindensommecorr.NTSRepositoryComboBox = Nothing
        Me.cu_hindensommecorr.NTSRepositoryItemCheck = Nothing
        Me.cu_hindensommecorr.NTSRepositoryItemMemo = Nothing
        Me.cu_hindensommecorr.NTSRepositoryItemText = Nothing
        Me.cu_hindensommecorr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hindensommecorr.OptionsFilter.AllowFilter = False
        Me.cu_hindensommecorr.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Somme corrisposte (Altre i" & _
            "ndennità ed interessi - prima parte)"
        Me.cu_hindensommecorr.Visible = True
        Me.cu_hindensommecorr.VisibleIndex = 42
        '
        'cu_hindenritenutop
        '
        Me.cu_hindenritenutop.AppearanceCell.Options.UseBackColor = True
        Me.cu_hindenritenutop.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hindenritenutop.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hindenritenutop.Caption = "Ritenute operate"
        Me.cu_hindenritenutop.Enabled = True
        Me.cu_hindenritenutop.FieldName = "cu_hindenritenutop"
        Me.cu_hindenritenutop.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hindenritenutop.Name = "cu_hindenritenutop"
        Me.cu_hindenritenutop.NTSRepositoryComboBox = Nothing
        Me.cu_hindenritenutop.NTSRepositoryItemCheck = Nothing
        Me.cu_hindenritenutop.NTSRepositoryItemMemo = Nothing
        Me.cu_hindenritenutop.NTSRepositoryItemText = Nothing
        Me.cu_hindenritenutop.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hindenritenutop.OptionsFilter.AllowFilter = False
        Me.cu_hindenritenutop.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Ritenute operate (Altre in" & _
            "dennità ed interessi - prima parte)"
        Me.cu_hindenritenutop.Visible = True
        Me.cu_hindenritenutop.VisibleIndex = 43
        '
        'cu_hindenessomme
        '
        Me.cu_hindenessomme.AppearanceCell.Options.UseBackColor = True
        Me.cu_hindenessomme.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hindenessomme.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hindenessomme.Caption = "Somme corrisposte"
        Me.cu_hindenessomme.Enabled = True
        Me.cu_hindenessomme.FieldName = "cu_hindenessomme"
        Me.cu_hindenessomme.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hindenessomme.Name = "cu_hindenessomme"
        Me.cu_hindenessomme.NTSRepositoryComboBox = Nothing
        Me.cu_hindenessomme.NTSRepositoryItemCheck = Nothing
        Me.cu_hindenessomme.NTSRepositoryItemMemo = Nothing
        Me.cu_hindenessomme.NTSRepositoryItemText = Nothing
        Me.cu_hindenessomme.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hindenessomme.OptionsFilter.AllowFilter = False
        Me.cu_hindenessomme.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Somme corrisposte (Indennit" & _
            "à di esproprio e risarcimento e risarcimento del danno - seconda parte)"
        Me.cu_hindenessomme.Visible = True
        Me.cu_hindenessomme.VisibleIndex = 44
        '
        'cu_hindenesritenute
        '
        Me.cu_hindenesritenute.AppearanceCell.Options.UseBackColor = True
        Me.cu_hindenesritenute.AppearanceCell.Options.UseTextOptions = True
        Me.cu_hindenesritenute.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_hindenesritenute.Caption = "Ritenute operate"
        Me.cu_hindenesritenute.Enabled = True
        Me.cu_hindenesritenute.FieldName = "cu_hindenesritenute"
        Me.cu_hindenesritenute.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_hindenesritenute.Name = "cu_hindenesritenute"
        Me.cu_hindenesritenute.NTSRepositoryComboBox = Nothing
        Me.cu_hindenesritenute.NTSRepositoryItemCheck = Nothing
        Me.cu_hindenesritenute.NTSRepositoryItemMemo = Nothing
        Me.cu_hindenesritenute.NTSRepositoryItemText = Nothing
        Me.cu_hindenesritenute.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_hindenesritenute.OptionsFilter.AllowFilter = False
        Me.cu_hindenesritenute.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Ritenute operate (Indennit" & _
            "à di esproprio e risarcimento e risarcimento del danno - seconda parte)"
        Me.cu_hindenesritenute.Visible = True
        Me.cu_hindenesritenute.VisibleIndex = 45
        '
        'cu_haltreindennsomme
        '
        Me.cu_haltreindennsomme.AppearanceCell.Options.UseBackColor = True
        Me.cu_haltreindennsomme.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haltreindennsomme.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haltreindennsomme.Caption = "Somme corrisposte"
        Me.cu_haltreindennsomme.Enabled = True
        Me.cu_haltreindennsomme.FieldName = "cu_haltreindennsomme"
        Me.cu_haltreindennsomme.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haltreindennsomme.Name = "cu_haltreindennsomme"
        Me.cu_haltreindennsomme.NTSRepositoryComboBox = Nothing
        Me.cu_haltreindennsomme.NTSRepositoryItemCheck = Nothing
        Me.cu_haltreindennsomme.NTSRepositoryItemMemo = Nothing
        Me.cu_haltreindennsomme.NTSRepositoryItemText = Nothing
        Me.cu_haltreindennsomme.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haltreindennsomme.OptionsFilter.AllowFilter = False
        Me.cu_haltreindennsomme.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Somme corrisposte (Altre i" & _
            "ndennità ed interessi - seconda parte)"
        Me.cu_haltreindennsomme.Visible = True
        Me.cu_haltreindennsomme.VisibleIndex = 46
        '
        'cu_haltreindennritenute
        '
        Me.cu_haltreindennritenute.AppearanceCell.Options.UseBackColor = True
        Me.cu_haltreindennritenute.AppearanceCell.Options.UseTextOptions = True
        Me.cu_haltreindennritenute.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_haltreindennritenute.Caption = "Ritenute operate"
        Me.cu_haltreindennritenute.Enabled = True
        Me.cu_haltreindennritenute.FieldName = "cu_haltreindennritenute"
        Me.cu_haltreindennritenute.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_haltreindennritenute.Name = "cu_haltreindennritenute"
        Me.cu_haltreindennritenute.NTSRepositoryComboBox = Nothing
        Me.cu_haltreindennritenute.NTSRepositoryItemCheck = Nothing
        Me.cu_haltreindennritenute.NTSRepositoryItemMemo = Nothing
        Me.cu_haltreindennritenute.NTSRepositoryItemText = Nothing
        Me.cu_haltreindennritenute.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_haltreindennritenute.OptionsFilter.AllowFilter = False
        Me.cu_haltreindennritenute.Tag = "SOMME CORRISPOSTE A TITOLO DI INDENNITA' DI ESPROPRIO: Ritenute operate (Altre " & _
            "indennità ed interessi - seconda parte)"
        Me.cu_haltreindennritenute.Visible = True
        Me.cu_haltreindennritenute.VisibleIndex = 47
        '
        'pnPerc
        '
        Me.pnPerc.AllowDrop = True
        Me.pnPerc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPerc.Appearance.Options.UseBackColor = True
        Me.pnPerc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPerc.Controls.Add(Me.grPerc)
        Me.pnPerc.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPerc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPerc.Location = New System.Drawing.Point(0, 65)
        Me.pnPerc.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnPerc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnPerc.Name = "pnPerc"
        Me.pnPerc.NTSActiveTrasparency = True
        Me.pnPerc.Size = New System.Drawing.Size(747, 282)
        Me.pnPerc.TabIndex = 659
        Me.pnPerc.Text = "NtsPanel1"
        '
        'grPerc
        '
        Me.grPerc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grPerc.EmbeddedNavigator.Name = ""
        Me.grPerc.Location = New System.Drawing.Point(0, 0)
        Me.grPerc.MainView = Me.grvPerc
        Me.grPerc.Name = "grPerc"
        Me.grPerc.Size = New System.Drawing.Size(747, 282)
        Me.grPerc.TabIndex = 659
        Me.grPerc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvPerc})
        '
        'grvPerc
        '
        Me.grvPerc.ActiveFilterEnabled = False
        Me.grvPerc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_seleziona, Me.cu_dprogr, Me.cu_didinviosost, Me.cu_dprotsost, Me.cu_dtiposost, Me.cu_dconto, Me.xx_dconto, Me.cu_dcodfisdip, Me.cu_dcognomedip, Me.cu_dnomedip, Me.cu_dsesso, Me.cu_ddatnasc, Me.cu_dcitnasc, Me.cu_dpronasc, Me.cu_dcateg, Me.cu_deventi, Me.cu_dcomune14, Me.cu_dprov14, Me.cu_dcodcomu14, Me.cu_dcomune15, Me.cu_dprov15, Me.cu_dcodcomu15, Me.cu_dcodfisrapp, Me.cu_dcodfisest, Me.cu_dcitest, Me.cu_dindirest, Me.cu_dcodstatest, Me.cu_dflag, Me.cu_dschumacker})
        Me.grvPerc.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvPerc.Enabled = True
        Me.grvPerc.GridControl = Me.grPerc
        Me.grvPerc.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.grvPerc.MinRowHeight = 14
        Me.grvPerc.Name = "grvPerc"
        Me.grvPerc.NTSAllowDelete = True
        Me.grvPerc.NTSAllowInsert = True
        Me.grvPerc.NTSAllowUpdate = True
        Me.grvPerc.NTSMenuContext = Nothing
        Me.grvPerc.OptionsCustomization.AllowRowSizing = True
        Me.grvPerc.OptionsFilter.AllowFilterEditor = False
        Me.grvPerc.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvPerc.OptionsNavigation.UseTabKey = False
        Me.grvPerc.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvPerc.OptionsView.ColumnAutoWidth = False
        Me.grvPerc.OptionsView.EnableAppearanceEvenRow = True
        Me.grvPerc.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvPerc.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvPerc.OptionsView.ShowGroupPanel = False
        Me.grvPerc.RowHeight = 16
        '
        'xx_seleziona
        '
        Me.xx_seleziona.AppearanceCell.Options.UseBackColor = True
        Me.xx_seleziona.AppearanceCell.Options.UseTextOptions = True
        Me.xx_seleziona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_seleziona.Caption = "Seleziona"
        Me.xx_seleziona.Enabled = True
        Me.xx_seleziona.FieldName = "xx_seleziona"
        Me.xx_seleziona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_seleziona.Name = "xx_seleziona"
        Me.xx_seleziona.NTSRepositoryComboBox = Nothing
        Me.xx_seleziona.NTSRepositoryItemCheck = Nothing
        Me.xx_seleziona.NTSRepositoryItemMemo = Nothing
        Me.xx_seleziona.NTSRepositoryItemText = Nothing
        Me.xx_seleziona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_seleziona.OptionsFilter.AllowFilter = False
        Me.xx_seleziona.Visible = True
        Me.xx_seleziona.VisibleIndex = 0
        '
        'cu_dprogr
        '
        Me.cu_dprogr.AppearanceCell.Options.UseBackColor = True
        Me.cu_dprogr.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dprogr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dprogr.Caption = "Progressivo"
        Me.cu_dprogr.Enabled = False
        Me.cu_dprogr.FieldName = "cu_dprogr"
        Me.cu_dprogr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dprogr.Name = "cu_dprogr"
        Me.cu_dprogr.NTSRepositoryComboBox = Nothing
        Me.cu_dprogr.NTSRepositoryItemCheck = Nothing
        Me.cu_dprogr.NTSRepositoryItemMemo = Nothing
        Me.cu_dprogr.NTSRepositoryItemText = Nothing
        Me.cu_dprogr.OptionsColumn.AllowEdit = False
        Me.cu_dprogr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dprogr.OptionsColumn.ReadOnly = True
        Me.cu_dprogr.OptionsFilter.AllowFilter = False
        Me.cu_dprogr.Visible = True
        Me.cu_dprogr.VisibleIndex = 1
        '
        'cu_didinviosost
        '
        Me.cu_didinviosost.AppearanceCell.Options.UseBackColor = True
        Me.cu_didinviosost.AppearanceCell.Options.UseTextOptions = True
        Me.cu_didinviosost.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_didinviosost.Caption = "Prot. id invio"
        Me.cu_didinviosost.Enabled = True
        Me.cu_didinviosost.FieldName = "cu_didinviosost"
        Me.cu_didinviosost.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_didinviosost.Name = "cu_didinviosost"
        Me.cu_didinviosost.NTSRepositoryComboBox = Nothing
        Me.cu_didinviosost.NTSRepositoryItemCheck = Nothing
        Me.cu_didinviosost.NTSRepositoryItemMemo = Nothing
        Me.cu_didinviosost.NTSRepositoryItemText = Nothing
        Me.cu_didinviosost.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_didinviosost.OptionsFilter.AllowFilter = False
        Me.cu_didinviosost.Visible = True
        Me.cu_didinviosost.VisibleIndex = 2
        '
        'cu_dprotsost
        '
        Me.cu_dprotsost.AppearanceCell.Options.UseBackColor = True
        Me.cu_dprotsost.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dprotsost.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dprotsost.Caption = "Prot. progr. invio"
        Me.cu_dprotsost.Enabled = True
        Me.cu_dprotsost.FieldName = "cu_dprotsost"
        Me.cu_dprotsost.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dprotsost.Name = "cu_dprotsost"
        Me.cu_dprotsost.NTSRepositoryComboBox = Nothing
        Me.cu_dprotsost.NTSRepositoryItemCheck = Nothing
        Me.cu_dprotsost.NTSRepositoryItemMemo = Nothing
        Me.cu_dprotsost.NTSRepositoryItemText = Nothing
        Me.cu_dprotsost.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dprotsost.OptionsFilter.AllowFilter = False
        Me.cu_dprotsost.Visible = True
        Me.cu_dprotsost.VisibleIndex = 3
        '
        'cu_dtiposost
        '
        Me.cu_dtiposost.AppearanceCell.Options.UseBackColor = True
        Me.cu_dtiposost.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dtiposost.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dtiposost.Caption = "Tipo"
        Me.cu_dtiposost.Enabled = True
        Me.cu_dtiposost.FieldName = "cu_dtiposost"
        Me.cu_dtiposost.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dtiposost.Name = "cu_dtiposost"
        Me.cu_dtiposost.NTSRepositoryComboBox = Nothing
        Me.cu_dtiposost.NTSRepositoryItemCheck = Nothing
        Me.cu_dtiposost.NTSRepositoryItemMemo = Nothing
        Me.cu_dtiposost.NTSRepositoryItemText = Nothing
        Me.cu_dtiposost.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dtiposost.OptionsFilter.AllowFilter = False
        Me.cu_dtiposost.Visible = True
        Me.cu_dtiposost.VisibleIndex = 4
        '
        'cu_dconto
        '
        Me.cu_dconto.AppearanceCell.Options.UseBackColor = True
        Me.cu_dconto.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dconto.Caption = "Conto"
        Me.cu_dconto.Enabled = True
        Me.cu_dconto.FieldName = "cu_dconto"
        Me.cu_dconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dconto.Name = "cu_dconto"
        Me.cu_dconto.NTSRepositoryComboBox = Nothing
        Me.cu_dconto.NTSRepositoryItemCheck = Nothing
        Me.cu_dconto.NTSRepositoryItemMemo = Nothing
        Me.cu_dconto.NTSRepositoryItemText = Nothing
        Me.cu_dconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dconto.OptionsFilter.AllowFilter = False
        Me.cu_dconto.Visible = True
        Me.cu_dconto.VisibleIndex = 5
        '
        'xx_dconto
        '
        Me.xx_dconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_dconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_dconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_dconto.Caption = "Descr. conto"
        Me.xx_dconto.Enabled = False
        Me.xx_dconto.FieldName = "xx_dconto"
        Me.xx_dconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_dconto.Name = "xx_dconto"
        Me.xx_dconto.NTSRepositoryComboBox = Nothing
        Me.xx_dconto.NTSRepositoryItemCheck = Nothing
        Me.xx_dconto.NTSRepositoryItemMemo = Nothing
        Me.xx_dconto.NTSRepositoryItemText = Nothing
        Me.xx_dconto.OptionsColumn.AllowEdit = False
        Me.xx_dconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_dconto.OptionsColumn.ReadOnly = True
        Me.xx_dconto.OptionsFilter.AllowFilter = False
        Me.xx_dconto.Visible = True
        Me.xx_dconto.VisibleIndex = 6
        '
        'cu_dcodfisdip
        '
        Me.cu_dcodfisdip.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodfisdip.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodfisdip.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodfisdip.Caption = "Codice Fiscale"
        Me.cu_dcodfisdip.Enabled = True
        Me.cu_dcodfisdip.FieldName = "cu_dcodfisdip"
        Me.cu_dcodfisdip.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodfisdip.Name = "cu_dcodfisdip"
        Me.cu_dcodfisdip.NTSRepositoryComboBox = Nothing
        Me.cu_dcodfisdip.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodfisdip.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodfisdip.NTSRepositoryItemText = Nothing
        Me.cu_dcodfisdip.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodfisdip.OptionsFilter.AllowFilter = False
        Me.cu_dcodfisdip.Visible = True
        Me.cu_dcodfisdip.VisibleIndex = 7
        '
        'cu_dcognomedip
        '
        Me.cu_dcognomedip.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcognomedip.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcognomedip.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcognomedip.Caption = "Cognome/Denom."
        Me.cu_dcognomedip.Enabled = True
        Me.cu_dcognomedip.FieldName = "cu_dcognomedip"
        Me.cu_dcognomedip.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcognomedip.Name = "cu_dcognomedip"
        Me.cu_dcognomedip.NTSRepositoryComboBox = Nothing
        Me.cu_dcognomedip.NTSRepositoryItemCheck = Nothing
        Me.cu_dcognomedip.NTSRepositoryItemMemo = Nothing
        Me.cu_dcognomedip.NTSRepositoryItemText = Nothing
        Me.cu_dcognomedip.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcognomedip.OptionsFilter.AllowFilter = False
        Me.cu_dcognomedip.Visible = True
        Me.cu_dcognomedip.VisibleIndex = 8
        '
        'cu_dnomedip
        '
        Me.cu_dnomedip.AppearanceCell.Options.UseBackColor = True
        Me.cu_dnomedip.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dnomedip.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dnomedip.Caption = "Nome"
        Me.cu_dnomedip.Enabled = True
        Me.cu_dnomedip.FieldName = "cu_dnomedip"
        Me.cu_dnomedip.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dnomedip.Name = "cu_dnomedip"
        Me.cu_dnomedip.NTSRepositoryComboBox = Nothing
        Me.cu_dnomedip.NTSRepositoryItemCheck = Nothing
        Me.cu_dnomedip.NTSRepositoryItemMemo = Nothing
        Me.cu_dnomedip.NTSRepositoryItemText = Nothing
        Me.cu_dnomedip.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dnomedip.OptionsFilter.AllowFilter = False
        Me.cu_dnomedip.Visible = True
        Me.cu_dnomedip.VisibleIndex = 9
        '
        'cu_dsesso
        '
        Me.cu_dsesso.AppearanceCell.Options.UseBackColor = True
        Me.cu_dsesso.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dsesso.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dsesso.Caption = "Sesso"
        Me.cu_dsesso.Enabled = True
        Me.cu_dsesso.FieldName = "cu_dsesso"
        Me.cu_dsesso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dsesso.Name = "cu_dsesso"
        Me.cu_dsesso.NTSRepositoryComboBox = Nothing
        Me.cu_dsesso.NTSRepositoryItemCheck = Nothing
        Me.cu_dsesso.NTSRepositoryItemMemo = Nothing
        Me.cu_dsesso.NTSRepositoryItemText = Nothing
        Me.cu_dsesso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dsesso.OptionsFilter.AllowFilter = False
        Me.cu_dsesso.Visible = True
        Me.cu_dsesso.VisibleIndex = 10
        '
        'cu_ddatnasc
        '
        Me.cu_ddatnasc.AppearanceCell.Options.UseBackColor = True
        Me.cu_ddatnasc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_ddatnasc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_ddatnasc.Caption = "Data di nascita"
        Me.cu_ddatnasc.Enabled = True
        Me.cu_ddatnasc.FieldName = "cu_ddatnasc"
        Me.cu_ddatnasc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_ddatnasc.Name = "cu_ddatnasc"
        Me.cu_ddatnasc.NTSRepositoryComboBox = Nothing
        Me.cu_ddatnasc.NTSRepositoryItemCheck = Nothing
        Me.cu_ddatnasc.NTSRepositoryItemMemo = Nothing
        Me.cu_ddatnasc.NTSRepositoryItemText = Nothing
        Me.cu_ddatnasc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_ddatnasc.OptionsFilter.AllowFilter = False
        Me.cu_ddatnasc.Visible = True
        Me.cu_ddatnasc.VisibleIndex = 11
        '
        'cu_dcitnasc
        '
        Me.cu_dcitnasc.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcitnasc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcitnasc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcitnasc.Caption = "Città di nascita"
        Me.cu_dcitnasc.Enabled = True
        Me.cu_dcitnasc.FieldName = "cu_dcitnasc"
        Me.cu_dcitnasc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcitnasc.Name = "cu_dcitnasc"
        Me.cu_dcitnasc.NTSRepositoryComboBox = Nothing
        Me.cu_dcitnasc.NTSRepositoryItemCheck = Nothing
        Me.cu_dcitnasc.NTSRepositoryItemMemo = Nothing
        Me.cu_dcitnasc.NTSRepositoryItemText = Nothing
        Me.cu_dcitnasc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcitnasc.OptionsFilter.AllowFilter = False
        Me.cu_dcitnasc.Visible = True
        Me.cu_dcitnasc.VisibleIndex = 12
        '
        'cu_dpronasc
        '
        Me.cu_dpronasc.AppearanceCell.Options.UseBackColor = True
        Me.cu_dpronasc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dpronasc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dpronasc.Caption = "Prov. di nascita"
        Me.cu_dpronasc.Enabled = True
        Me.cu_dpronasc.FieldName = "cu_dpronasc"
        Me.cu_dpronasc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dpronasc.Name = "cu_dpronasc"
        Me.cu_dpronasc.NTSRepositoryComboBox = Nothing
        Me.cu_dpronasc.NTSRepositoryItemCheck = Nothing
        Me.cu_dpronasc.NTSRepositoryItemMemo = Nothing
        Me.cu_dpronasc.NTSRepositoryItemText = Nothing
        Me.cu_dpronasc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dpronasc.OptionsFilter.AllowFilter = False
        Me.cu_dpronasc.Visible = True
        Me.cu_dpronasc.VisibleIndex = 13
        '
        'cu_dcateg
        '
        Me.cu_dcateg.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcateg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcateg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcateg.Caption = "Categoria"
        Me.cu_dcateg.Enabled = True
        Me.cu_dcateg.FieldName = "cu_dcateg"
        Me.cu_dcateg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcateg.Name = "cu_dcateg"
        Me.cu_dcateg.NTSRepositoryComboBox = Nothing
        Me.cu_dcateg.NTSRepositoryItemCheck = Nothing
        Me.cu_dcateg.NTSRepositoryItemMemo = Nothing
        Me.cu_dcateg.NTSRepositoryItemText = Nothing
        Me.cu_dcateg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcateg.OptionsFilter.AllowFilter = False
        Me.cu_dcateg.Visible = True
        Me.cu_dcateg.VisibleIndex = 14
        '
        'cu_deventi
        '
        Me.cu_deventi.AppearanceCell.Options.UseBackColor = True
        Me.cu_deventi.AppearanceCell.Options.UseTextOptions = True
        Me.cu_deventi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_deventi.Caption = "Eventi eccez."
        Me.cu_deventi.Enabled = True
        Me.cu_deventi.FieldName = "cu_deventi"
        Me.cu_deventi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_deventi.Name = "cu_deventi"
        Me.cu_deventi.NTSRepositoryComboBox = Nothing
        Me.cu_deventi.NTSRepositoryItemCheck = Nothing
        Me.cu_deventi.NTSRepositoryItemMemo = Nothing
        Me.cu_deventi.NTSRepositoryItemText = Nothing
        Me.cu_deventi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_deventi.OptionsFilter.AllowFilter = False
        Me.cu_deventi.Visible = True
        Me.cu_deventi.VisibleIndex = 15
        '
        'cu_dcomune14
        '
        Me.cu_dcomune14.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcomune14.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcomune14.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcomune14.Caption = "Com. dom. fisc. al 01/01/14"
        Me.cu_dcomune14.Enabled = True
        Me.cu_dcomune14.FieldName = "cu_dcomune14"
        Me.cu_dcomune14.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcomune14.Name = "cu_dcomune14"
        Me.cu_dcomune14.NTSRepositoryComboBox = Nothing
        Me.cu_dcomune14.NTSRepositoryItemCheck = Nothing
        Me.cu_dcomune14.NTSRepositoryItemMemo = Nothing
        Me.cu_dcomune14.NTSRepositoryItemText = Nothing
        Me.cu_dcomune14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcomune14.OptionsFilter.AllowFilter = False
        Me.cu_dcomune14.Visible = True
        Me.cu_dcomune14.VisibleIndex = 16
        '
        'cu_dprov14
        '
        Me.cu_dprov14.AppearanceCell.Options.UseBackColor = True
        Me.cu_dprov14.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dprov14.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dprov14.Caption = "Prov. dom. fisc. al 01/01/14"
        Me.cu_dprov14.Enabled = True
        Me.cu_dprov14.FieldName = "cu_dprov14"
        Me.cu_dprov14.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dprov14.Name = "cu_dprov14"
        Me.cu_dprov14.NTSRepositoryComboBox = Nothing
        Me.cu_dprov14.NTSRepositoryItemCheck = Nothing
        Me.cu_dprov14.NTSRepositoryItemMemo = Nothing
        Me.cu_dprov14.NTSRepositoryItemText = Nothing
        Me.cu_dprov14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dprov14.OptionsFilter.AllowFilter = False
        Me.cu_dprov14.Visible = True
        Me.cu_dprov14.VisibleIndex = 17
        '
        'cu_dcodcomu14
        '
        Me.cu_dcodcomu14.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodcomu14.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodcomu14.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodcomu14.Caption = "Cod. com. dom. fisc. al 01/01/14"
        Me.cu_dcodcomu14.Enabled = True
        Me.cu_dcodcomu14.FieldName = "cu_dcodcomu14"
        Me.cu_dcodcomu14.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodcomu14.Name = "cu_dcodcomu14"
        Me.cu_dcodcomu14.NTSRepositoryComboBox = Nothing
        Me.cu_dcodcomu14.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodcomu14.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodcomu14.NTSRepositoryItemText = Nothing
        Me.cu_dcodcomu14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodcomu14.OptionsFilter.AllowFilter = False
        Me.cu_dcodcomu14.Visible = True
        Me.cu_dcodcomu14.VisibleIndex = 18
        '
        'cu_dcomune15
        '
        Me.cu_dcomune15.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcomune15.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcomune15.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcomune15.Caption = "Com. dom. fisc. al 01/01/15"
        Me.cu_dcomune15.Enabled = True
        Me.cu_dcomune15.FieldName = "cu_dcomune15"
        Me.cu_dcomune15.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcomune15.Name = "cu_dcomune15"
        Me.cu_dcomune15.NTSRepositoryComboBox = Nothing
        Me.cu_dcomune15.NTSRepositoryItemCheck = Nothing
        Me.cu_dcomune15.NTSRepositoryItemMemo = Nothing
        Me.cu_dcomune15.NTSRepositoryItemText = Nothing
        Me.cu_dcomune15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcomune15.OptionsFilter.AllowFilter = False
        Me.cu_dcomune15.Visible = True
        Me.cu_dcomune15.VisibleIndex = 19
        '
        'cu_dprov15
        '
        Me.cu_dprov15.AppearanceCell.Options.UseBackColor = True
        Me.cu_dprov15.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dprov15.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dprov15.Caption = "Prov. dom. fisc. al 01/01/15"
        Me.cu_dprov15.Enabled = True
        Me.cu_dprov15.FieldName = "cu_dprov15"
        Me.cu_dprov15.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dprov15.Name = "cu_dprov15"
        Me.cu_dprov15.NTSRepositoryComboBox = Nothing
        Me.cu_dprov15.NTSRepositoryItemCheck = Nothing
        Me.cu_dprov15.NTSRepositoryItemMemo = Nothing
        Me.cu_dprov15.NTSRepositoryItemText = Nothing
        Me.cu_dprov15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dprov15.OptionsFilter.AllowFilter = False
        Me.cu_dprov15.Visible = True
        Me.cu_dprov15.VisibleIndex = 20
        '
        'cu_dcodcomu15
        '
        Me.cu_dcodcomu15.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodcomu15.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodcomu15.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodcomu15.Caption = "Cod. com. dom. fisc. al 01/01/15"
        Me.cu_dcodcomu15.Enabled = True
        Me.cu_dcodcomu15.FieldName = "cu_dcodcomu15"
        Me.cu_dcodcomu15.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodcomu15.Name = "cu_dcodcomu15"
        Me.cu_dcodcomu15.NTSRepositoryComboBox = Nothing
        Me.cu_dcodcomu15.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodcomu15.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodcomu15.NTSRepositoryItemText = Nothing
        Me.cu_dcodcomu15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodcomu15.OptionsFilter.AllowFilter = False
        Me.cu_dcodcomu15.Visible = True
        Me.cu_dcodcomu15.VisibleIndex = 21
        '
        'cu_dcodfisrapp
        '
        Me.cu_dcodfisrapp.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodfisrapp.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodfisrapp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodfisrapp.Caption = "CF legale rappr."
        Me.cu_dcodfisrapp.Enabled = True
        Me.cu_dcodfisrapp.FieldName = "cu_dcodfisrapp"
        Me.cu_dcodfisrapp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodfisrapp.Name = "cu_dcodfisrapp"
        Me.cu_dcodfisrapp.NTSRepositoryComboBox = Nothing
        Me.cu_dcodfisrapp.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodfisrapp.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodfisrapp.NTSRepositoryItemText = Nothing
        Me.cu_dcodfisrapp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodfisrapp.OptionsFilter.AllowFilter = False
        Me.cu_dcodfisrapp.Visible = True
        Me.cu_dcodfisrapp.VisibleIndex = 22
        '
        'cu_dcodfisest
        '
        Me.cu_dcodfisest.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodfisest.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodfisest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodfisest.Caption = "CF estero"
        Me.cu_dcodfisest.Enabled = True
        Me.cu_dcodfisest.FieldName = "cu_dcodfisest"
        Me.cu_dcodfisest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodfisest.Name = "cu_dcodfisest"
        Me.cu_dcodfisest.NTSRepositoryComboBox = Nothing
        Me.cu_dcodfisest.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodfisest.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodfisest.NTSRepositoryItemText = Nothing
        Me.cu_dcodfisest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodfisest.OptionsFilter.AllowFilter = False
        Me.cu_dcodfisest.Visible = True
        Me.cu_dcodfisest.VisibleIndex = 23
        '
        'cu_dcitest
        '
        Me.cu_dcitest.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcitest.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcitest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcitest.Caption = "Località residenza estera"
        Me.cu_dcitest.Enabled = True
        Me.cu_dcitest.FieldName = "cu_dcitest"
        Me.cu_dcitest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcitest.Name = "cu_dcitest"
        Me.cu_dcitest.NTSRepositoryComboBox = Nothing
        Me.cu_dcitest.NTSRepositoryItemCheck = Nothing
        Me.cu_dcitest.NTSRepositoryItemMemo = Nothing
        Me.cu_dcitest.NTSRepositoryItemText = Nothing
        Me.cu_dcitest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcitest.OptionsFilter.AllowFilter = False
        Me.cu_dcitest.Visible = True
        Me.cu_dcitest.VisibleIndex = 24
        '
        'cu_dindirest
        '
        Me.cu_dindirest.AppearanceCell.Options.UseBackColor = True
        Me.cu_dindirest.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dindirest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dindirest.Caption = "Indirizzo residenza estera"
        Me.cu_dindirest.Enabled = True
        Me.cu_dindirest.FieldName = "cu_dindirest"
        Me.cu_dindirest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dindirest.Name = "cu_dindirest"
        Me.cu_dindirest.NTSRepositoryComboBox = Nothing
        Me.cu_dindirest.NTSRepositoryItemCheck = Nothing
        Me.cu_dindirest.NTSRepositoryItemMemo = Nothing
        Me.cu_dindirest.NTSRepositoryItemText = Nothing
        Me.cu_dindirest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dindirest.OptionsFilter.AllowFilter = False
        Me.cu_dindirest.Visible = True
        Me.cu_dindirest.VisibleIndex = 25
        '
        'cu_dcodstatest
        '
        Me.cu_dcodstatest.AppearanceCell.Options.UseBackColor = True
        Me.cu_dcodstatest.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dcodstatest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dcodstatest.Caption = "Cod. stato estero"
        Me.cu_dcodstatest.Enabled = True
        Me.cu_dcodstatest.FieldName = "cu_dcodstatest"
        Me.cu_dcodstatest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dcodstatest.Name = "cu_dcodstatest"
        Me.cu_dcodstatest.NTSRepositoryComboBox = Nothing
        Me.cu_dcodstatest.NTSRepositoryItemCheck = Nothing
        Me.cu_dcodstatest.NTSRepositoryItemMemo = Nothing
        Me.cu_dcodstatest.NTSRepositoryItemText = Nothing
        Me.cu_dcodstatest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dcodstatest.OptionsFilter.AllowFilter = False
        Me.cu_dcodstatest.Visible = True
        Me.cu_dcodstatest.VisibleIndex = 26
        '
        'cu_dflag
        '
        Me.cu_dflag.AppearanceCell.Options.UseBackColor = True
        Me.cu_dflag.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dflag.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dflag.Caption = "Flag conferma"
        Me.cu_dflag.Enabled = True
        Me.cu_dflag.FieldName = "cu_dflag"
        Me.cu_dflag.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dflag.Name = "cu_dflag"
        Me.cu_dflag.NTSRepositoryComboBox = Nothing
        Me.cu_dflag.NTSRepositoryItemCheck = Nothing
        Me.cu_dflag.NTSRepositoryItemMemo = Nothing
        Me.cu_dflag.NTSRepositoryItemText = Nothing
        Me.cu_dflag.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dflag.OptionsFilter.AllowFilter = False
        Me.cu_dflag.Visible = True
        Me.cu_dflag.VisibleIndex = 27
        '
        'cu_dschumacker
        '
        Me.cu_dschumacker.AppearanceCell.Options.UseBackColor = True
        Me.cu_dschumacker.AppearanceCell.Options.UseTextOptions = True
        Me.cu_dschumacker.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_dschumacker.Caption = "Non residenti Schumacker"
        Me.cu_dschumacker.Enabled = True
        Me.cu_dschumacker.FieldName = "cu_dschumacker"
        Me.cu_dschumacker.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_dschumacker.Name = "cu_dschumacker"
        Me.cu_dschumacker.NTSRepositoryComboBox = Nothing
        Me.cu_dschumacker.NTSRepositoryItemCheck = Nothing
        Me.cu_dschumacker.NTSRepositoryItemMemo = Nothing
        Me.cu_dschumacker.NTSRepositoryItemText = Nothing
        Me.cu_dschumacker.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cu_dschumacker.OptionsFilter.AllowFilter = False
        Me.cu_dschumacker.Visible = True
        Me.cu_dschumacker.VisibleIndex = 28
        '
        'pnRigh
        '
        Me.pnRigh.AllowDrop = True
        Me.pnRigh.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnRigh.Appearance.Options.UseBackColor = True
        Me.pnRigh.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnRigh.Controls.Add(Me.grRigh)
        Me.pnRigh.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnRigh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnRigh.Location = New System.Drawing.Point(0, 347)
        Me.pnRigh.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnRigh.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnRigh.Name = "pnRigh"
        Me.pnRigh.NTSActiveTrasparency = True
        Me.pnRigh.Size = New System.Drawing.Size(747, 150)
        Me.pnRigh.TabIndex = 660
        Me.pnRigh.Text = "NtsPanel1"
        '
        'pnInfo
        '
        Me.pnInfo.AllowDrop = True
        Me.pnInfo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnInfo.Appearance.Options.UseBackColor = True
        Me.pnInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnInfo.Controls.Add(Me.lbInfo)
        Me.pnInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnInfo.Location = New System.Drawing.Point(0, 497)
        Me.pnInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.pnInfo.Name = "pnInfo"
        Me.pnInfo.NTSActiveTrasparency = True
        Me.pnInfo.Size = New System.Drawing.Size(747, 20)
        Me.pnInfo.TabIndex = 661
        '
        'lbInfo
        '
        Me.lbInfo.AutoSize = True
        Me.lbInfo.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInfo.Location = New System.Drawing.Point(3, 3)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.NTSDbField = ""
        Me.lbInfo.Size = New System.Drawing.Size(134, 13)
        Me.lbInfo.TabIndex = 85
        Me.lbInfo.Text = "ID Certificazione Unica"
        Me.lbInfo.Tooltip = ""
        Me.lbInfo.UseMnemonic = False
        '
        'FRMPERIGH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(747, 517)
        Me.Controls.Add(Me.pnPerc)
        Me.Controls.Add(Me.pnRigh)
        Me.Controls.Add(Me.pnInfo)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.MinimizeBox = False
        Me.Name = "FRMPERIGH"
        Me.NTSLastControlFocussed = Me.grRigh
        Me.Text = "VISUALIZZAZIONE/MODIFICA DATI CERTIFICAZIONE UNICA"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edDescriz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIdelab.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grRigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvRigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPerc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPerc.ResumeLayout(False)
        CType(Me.grPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnRigh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRigh.ResumeLayout(False)
        CType(Me.pnInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnInfo.ResumeLayout(False)
        Me.pnInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
