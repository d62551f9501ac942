Partial Class FRMPEIMPO
    Inherits FRM__CHIL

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

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbImportaFile As SytaVan.NTSBarButtonItem
    Public WithEvents pnImpo As SytaVan.NTSPanel
    Public WithEvents lbFile As SytaVan.NTSLabel
    Public WithEvents edFile As SytaVan.NTSTextBoxStr
    Public WithEvents lbCampoAnagraCodRif As SytaVan.NTSLabel
    Public WithEvents edCampoAnagraCodRif As SytaVan.NTSTextBoxStr
    Public WithEvents tlbControllaFile As SytaVan.NTSBarButtonItem

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPEIMPO))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbImportaFile = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.pnImpo = New SytaVan.NTSPanel
        Me.lbCampoAnagraCodRif = New SytaVan.NTSLabel
        Me.lbFile = New SytaVan.NTSLabel
        Me.edCampoAnagraCodRif = New SytaVan.NTSTextBoxStr
        Me.edFile = New SytaVan.NTSTextBoxStr
        Me.tlbControllaFile = New SytaVan.NTSBarButtonItem
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnImpo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpo.SuspendLayout()
        CType(Me.edCampoAnagraCodRif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbImportaFile, Me.tlbControllaFile})
        Me.NtsBarManager1.MaxItemId = 40
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImportaFile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbControllaFile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbImportaFile
        '
        Me.tlbImportaFile.Caption = "Importa file"
        Me.tlbImportaFile.Glyph = CType(resources.GetObject("tlbImportaFile.Glyph"), System.Drawing.Image)
        Me.tlbImportaFile.GlyphPath = ""
        Me.tlbImportaFile.Id = 38
        Me.tlbImportaFile.Name = "tlbImportaFile"
        Me.tlbImportaFile.Visible = True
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
        'pnImpo
        '
        Me.pnImpo.AllowDrop = True
        Me.pnImpo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnImpo.Appearance.Options.UseBackColor = True
        Me.pnImpo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnImpo.Controls.Add(Me.lbCampoAnagraCodRif)
        Me.pnImpo.Controls.Add(Me.lbFile)
        Me.pnImpo.Controls.Add(Me.edCampoAnagraCodRif)
        Me.pnImpo.Controls.Add(Me.edFile)
        Me.pnImpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImpo.Location = New System.Drawing.Point(0, 30)
        Me.pnImpo.Name = "pnImpo"
        Me.pnImpo.NTSActiveTrasparency = True
        Me.pnImpo.Size = New System.Drawing.Size(504, 106)
        Me.pnImpo.TabIndex = 4
        Me.pnImpo.Text = "NtsPanel1"
        '
        'lbCampoAnagraCodRif
        '
        Me.lbCampoAnagraCodRif.AutoSize = True
        Me.lbCampoAnagraCodRif.BackColor = System.Drawing.Color.Transparent
        Me.lbCampoAnagraCodRif.Location = New System.Drawing.Point(21, 59)
        Me.lbCampoAnagraCodRif.Name = "lbCampoAnagraCodRif"
        Me.lbCampoAnagraCodRif.NTSDbField = ""
        Me.lbCampoAnagraCodRif.Size = New System.Drawing.Size(272, 13)
        Me.lbCampoAnagraCodRif.TabIndex = 136
        Me.lbCampoAnagraCodRif.Text = "Campo in anagrafica dove ricercare il codice riferimento"
        Me.lbCampoAnagraCodRif.Tooltip = ""
        Me.lbCampoAnagraCodRif.UseMnemonic = False
        '
        'lbFile
        '
        Me.lbFile.AutoSize = True
        Me.lbFile.BackColor = System.Drawing.Color.Transparent
        Me.lbFile.Location = New System.Drawing.Point(21, 25)
        Me.lbFile.Name = "lbFile"
        Me.lbFile.NTSDbField = ""
        Me.lbFile.Size = New System.Drawing.Size(91, 13)
        Me.lbFile.TabIndex = 136
        Me.lbFile.Text = "File da importare:"
        Me.lbFile.Tooltip = ""
        Me.lbFile.UseMnemonic = False
        '
        'edCampoAnagraCodRif
        '
        Me.edCampoAnagraCodRif.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCampoAnagraCodRif.EditValue = "an_contatt"
        Me.edCampoAnagraCodRif.Location = New System.Drawing.Point(299, 56)
        Me.edCampoAnagraCodRif.Name = "edCampoAnagraCodRif"
        Me.edCampoAnagraCodRif.NTSDbField = ""
        Me.edCampoAnagraCodRif.NTSForzaVisZoom = False
        Me.edCampoAnagraCodRif.NTSOldValue = "an_contatt"
        Me.edCampoAnagraCodRif.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCampoAnagraCodRif.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCampoAnagraCodRif.Properties.AutoHeight = False
        Me.edCampoAnagraCodRif.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCampoAnagraCodRif.Properties.MaxLength = 65536
        Me.edCampoAnagraCodRif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCampoAnagraCodRif.Size = New System.Drawing.Size(169, 20)
        Me.edCampoAnagraCodRif.TabIndex = 135
        '
        'edFile
        '
        Me.edFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFile.Location = New System.Drawing.Point(118, 22)
        Me.edFile.Name = "edFile"
        Me.edFile.NTSDbField = ""
        Me.edFile.NTSForzaVisZoom = False
        Me.edFile.NTSOldValue = ""
        Me.edFile.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFile.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFile.Properties.AutoHeight = False
        Me.edFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edFile.Properties.MaxLength = 65536
        Me.edFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFile.Size = New System.Drawing.Size(350, 20)
        Me.edFile.TabIndex = 135
        '
        'tlbControllaFile
        '
        Me.tlbControllaFile.Caption = "Controlla file"
        Me.tlbControllaFile.Glyph = CType(resources.GetObject("tlbControllaFile.Glyph"), System.Drawing.Image)
        Me.tlbControllaFile.GlyphPath = ""
        Me.tlbControllaFile.Id = 39
        Me.tlbControllaFile.Name = "tlbControllaFile"
        Me.tlbControllaFile.Visible = True
        '
        'FRMPEIMPO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(504, 136)
        Me.Controls.Add(Me.pnImpo)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.MinimizeBox = False
        Me.Name = "FRMPEIMPO"
        Me.Text = "INTEGRA DATI DA IMPORT FILE ASCII"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnImpo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpo.ResumeLayout(False)
        Me.pnImpo.PerformLayout()
        CType(Me.edCampoAnagraCodRif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
