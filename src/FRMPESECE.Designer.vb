Partial Public Class FRMPESECE
  Inherits FRM__CHIL

  Private components As System.ComponentModel.IContainer

  Public WithEvents pnTop As NTSPanel
  Public WithEvents fmAnno As NTSGroupBox
  Public WithEvents lbAnnobis As NTSLabel
  Public WithEvents edAnno As NTSTextBoxNum
  Public WithEvents lbAnno As NTSLabel
  Public WithEvents ckAnno As NTSCheckBox
  Public WithEvents pnPulsanti As NTSPanel
  Public WithEvents cmdRicerca As NTSButton
  Public WithEvents cmdAnnulla As NTSButton
  Public WithEvents cmdSeleziona As NTSButton
  Public WithEvents lbDescriz As NTSLabel
  Public WithEvents edDescriz As NTSTextBoxStr
  Public WithEvents ckOttimistico As NTSCheckBox
  Public WithEvents grSece As NTSGrid
  Public WithEvents grvSece As NTSGridView
  Public WithEvents cu_idelab As NTSGridColumn
  Public WithEvents cu_descriz As NTSGridColumn
  Public WithEvents cu_dataelab As NTSGridColumn

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private Overloads Sub InitializeComponent()
    Me.pnTop = New NTSPanel
    Me.lbDescriz = New NTSLabel
    Me.edDescriz = New NTSTextBoxStr
    Me.pnPulsanti = New NTSPanel
    Me.ckOttimistico = New NTSCheckBox
    Me.cmdRicerca = New NTSButton
    Me.cmdAnnulla = New NTSButton
    Me.cmdSeleziona = New NTSButton
    Me.fmAnno = New NTSGroupBox
    Me.lbAnnobis = New NTSLabel
    Me.edAnno = New NTSTextBoxNum
    Me.lbAnno = New NTSLabel
    Me.ckAnno = New NTSCheckBox
    Me.grSece = New NTSGrid
    Me.grvSece = New NTSGridView
    Me.cu_idelab = New NTSGridColumn
    Me.cu_descriz = New NTSGridColumn
    Me.cu_dataelab = New NTSGridColumn
    CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnTop.SuspendLayout()
    CType(Me.edDescriz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnPulsanti.SuspendLayout()
    CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.fmAnno, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmAnno.SuspendLayout()
    CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grSece, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grvSece, System.ComponentModel.ISupportInitialize).BeginInit()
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
    'pnTop
    '
    Me.pnTop.AllowDrop = True
    Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnTop.Appearance.Options.UseBackColor = True
    Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnTop.Controls.Add(Me.lbDescriz)
    Me.pnTop.Controls.Add(Me.edDescriz)
    Me.pnTop.Controls.Add(Me.pnPulsanti)
    Me.pnTop.Controls.Add(Me.fmAnno)
    Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
    Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnTop.Location = New System.Drawing.Point(0, 0)
    Me.pnTop.Margin = New System.Windows.Forms.Padding(0)
    Me.pnTop.Name = "pnTop"
    Me.pnTop.NTSActiveTrasparency = True
    Me.pnTop.Size = New System.Drawing.Size(629, 115)
    Me.pnTop.TabIndex = 17
    '
    'lbDescriz
    '
    Me.lbDescriz.AutoSize = True
    Me.lbDescriz.BackColor = System.Drawing.Color.Transparent
    Me.lbDescriz.Location = New System.Drawing.Point(13, 12)
    Me.lbDescriz.Name = "lbDescriz"
    Me.lbDescriz.NTSDbField = ""
    Me.lbDescriz.Size = New System.Drawing.Size(61, 13)
    Me.lbDescriz.TabIndex = 82
    Me.lbDescriz.Text = "Descrizione"
    Me.lbDescriz.Tooltip = ""
    Me.lbDescriz.UseMnemonic = False
    '
    'edDescriz
    '
    Me.edDescriz.Cursor = System.Windows.Forms.Cursors.Default
    Me.edDescriz.EditValue = ""
    Me.edDescriz.Location = New System.Drawing.Point(80, 9)
    Me.edDescriz.Name = "edDescriz"
    Me.edDescriz.NTSDbField = ""
    Me.edDescriz.NTSForzaVisZoom = False
    Me.edDescriz.NTSOldValue = ""
    Me.edDescriz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDescriz.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDescriz.Properties.AutoHeight = False
    Me.edDescriz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDescriz.Properties.MaxLength = 65536
    Me.edDescriz.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDescriz.Size = New System.Drawing.Size(400, 20)
    Me.edDescriz.TabIndex = 81
    Me.edDescriz.TextStr = ""
    '
    'pnPulsanti
    '
    Me.pnPulsanti.AllowDrop = True
    Me.pnPulsanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnPulsanti.Appearance.Options.UseBackColor = True
    Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnPulsanti.Controls.Add(Me.ckOttimistico)
    Me.pnPulsanti.Controls.Add(Me.cmdRicerca)
    Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
    Me.pnPulsanti.Controls.Add(Me.cmdSeleziona)
    Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
    Me.pnPulsanti.Location = New System.Drawing.Point(483, 9)
    Me.pnPulsanti.Margin = New System.Windows.Forms.Padding(0)
    Me.pnPulsanti.Name = "pnPulsanti"
    Me.pnPulsanti.NTSActiveTrasparency = True
    Me.pnPulsanti.Size = New System.Drawing.Size(137, 104)
    Me.pnPulsanti.TabIndex = 17
    '
    'ckOttimistico
    '
    Me.ckOttimistico.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckOttimistico.Location = New System.Drawing.Point(4, 83)
    Me.ckOttimistico.Name = "ckOttimistico"
    Me.ckOttimistico.NTSCheckValue = "S"
    Me.ckOttimistico.NTSUnCheckValue = "N"
    Me.ckOttimistico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckOttimistico.Properties.Appearance.Options.UseBackColor = True
    Me.ckOttimistico.Properties.AutoHeight = False
    Me.ckOttimistico.Properties.Caption = "&Ottimistico"
    Me.ckOttimistico.Size = New System.Drawing.Size(74, 19)
    Me.ckOttimistico.TabIndex = 7
    '
    'cmdRicerca
    '
    Me.cmdRicerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdRicerca.ImageText = ""
    Me.cmdRicerca.Location = New System.Drawing.Point(4, 1)
    Me.cmdRicerca.Margin = New System.Windows.Forms.Padding(3, 3, 3, 2)
    Me.cmdRicerca.Name = "cmdRicerca"
    Me.cmdRicerca.NTSContextMenu = Nothing
    Me.cmdRicerca.Size = New System.Drawing.Size(130, 23)
    Me.cmdRicerca.TabIndex = 6
    Me.cmdRicerca.Text = "&Ricerca"
    '
    'cmdAnnulla
    '
    Me.cmdAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdAnnulla.ImageText = ""
    Me.cmdAnnulla.Location = New System.Drawing.Point(3, 49)
    Me.cmdAnnulla.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
    Me.cmdAnnulla.Name = "cmdAnnulla"
    Me.cmdAnnulla.NTSContextMenu = Nothing
    Me.cmdAnnulla.Size = New System.Drawing.Size(131, 23)
    Me.cmdAnnulla.TabIndex = 5
    Me.cmdAnnulla.Text = "Ann&ulla"
    '
    'cmdSeleziona
    '
    Me.cmdSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.cmdSeleziona.ImageText = ""
    Me.cmdSeleziona.Location = New System.Drawing.Point(4, 25)
    Me.cmdSeleziona.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
    Me.cmdSeleziona.Name = "cmdSeleziona"
    Me.cmdSeleziona.NTSContextMenu = Nothing
    Me.cmdSeleziona.Size = New System.Drawing.Size(131, 23)
    Me.cmdSeleziona.TabIndex = 4
    Me.cmdSeleziona.Text = "&Seleziona"
    '
    'fmAnno
    '
    Me.fmAnno.AllowDrop = True
    Me.fmAnno.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmAnno.Appearance.Options.UseBackColor = True
    Me.fmAnno.Controls.Add(Me.lbAnnobis)
    Me.fmAnno.Controls.Add(Me.edAnno)
    Me.fmAnno.Controls.Add(Me.lbAnno)
    Me.fmAnno.Controls.Add(Me.ckAnno)
    Me.fmAnno.Cursor = System.Windows.Forms.Cursors.Default
    Me.fmAnno.Location = New System.Drawing.Point(16, 36)
    Me.fmAnno.Name = "fmAnno"
    Me.fmAnno.Size = New System.Drawing.Size(226, 47)
    Me.fmAnno.TabIndex = 16
    '
    'lbAnnobis
    '
    Me.lbAnnobis.AutoSize = True
    Me.lbAnnobis.BackColor = System.Drawing.Color.Transparent
    Me.lbAnnobis.Enabled = False
    Me.lbAnnobis.Location = New System.Drawing.Point(141, 25)
    Me.lbAnnobis.Name = "lbAnnobis"
    Me.lbAnnobis.NTSDbField = ""
    Me.lbAnnobis.Size = New System.Drawing.Size(75, 13)
    Me.lbAnnobis.TabIndex = 65
    Me.lbAnnobis.Text = "(0 = qualsiasi)"
    Me.lbAnnobis.Tooltip = ""
    Me.lbAnnobis.UseMnemonic = False
    '
    'edAnno
    '
    Me.edAnno.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAnno.EditValue = "0"
    Me.edAnno.Enabled = False
    Me.edAnno.Location = New System.Drawing.Point(63, 22)
    Me.edAnno.Name = "edAnno"
    Me.edAnno.NTSDbField = ""
    Me.edAnno.NTSFormat = "0"
    Me.edAnno.NTSForzaVisZoom = False
    Me.edAnno.NTSOldValue = ""
    Me.edAnno.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edAnno.Properties.Appearance.Options.UseBackColor = True
    Me.edAnno.Properties.Appearance.Options.UseTextOptions = True
    Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edAnno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAnno.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAnno.Properties.AutoHeight = False
    Me.edAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAnno.Properties.MaxLength = 65536
    Me.edAnno.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAnno.Size = New System.Drawing.Size(59, 20)
    Me.edAnno.TabIndex = 24
    Me.edAnno.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
    Me.edAnno.TextInt = 0
    '
    'lbAnno
    '
    Me.lbAnno.AutoSize = True
    Me.lbAnno.BackColor = System.Drawing.Color.Transparent
    Me.lbAnno.Enabled = False
    Me.lbAnno.Location = New System.Drawing.Point(14, 25)
    Me.lbAnno.Name = "lbAnno"
    Me.lbAnno.NTSDbField = ""
    Me.lbAnno.Size = New System.Drawing.Size(32, 13)
    Me.lbAnno.TabIndex = 25
    Me.lbAnno.Text = "Anno"
    Me.lbAnno.Tooltip = ""
    Me.lbAnno.UseMnemonic = False
    '
    'ckAnno
    '
    Me.ckAnno.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckAnno.Location = New System.Drawing.Point(5, 1)
    Me.ckAnno.Name = "ckAnno"
    Me.ckAnno.NTSCheckValue = "S"
    Me.ckAnno.NTSUnCheckValue = "N"
    Me.ckAnno.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckAnno.Properties.Appearance.Options.UseBackColor = True
    Me.ckAnno.Properties.AutoHeight = False
    Me.ckAnno.Properties.Caption = "Seleziona periodo"
    Me.ckAnno.Size = New System.Drawing.Size(114, 19)
    Me.ckAnno.TabIndex = 15
    '
    'grSece
    '
    Me.grSece.Dock = System.Windows.Forms.DockStyle.Fill
    Me.grSece.EmbeddedNavigator.Name = ""
    Me.grSece.Location = New System.Drawing.Point(0, 115)
    Me.grSece.MainView = Me.grvSece
    Me.grSece.Name = "grSece"
    Me.grSece.Size = New System.Drawing.Size(629, 222)
    Me.grSece.TabIndex = 18
    Me.grSece.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSece})
    '
    'grvSece
    '
    Me.grvSece.ActiveFilterEnabled = False
    Me.grvSece.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cu_idelab, Me.cu_descriz, Me.cu_dataelab})
    Me.grvSece.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
    Me.grvSece.Enabled = True
    Me.grvSece.GridControl = Me.grSece
    Me.grvSece.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
    Me.grvSece.MinRowHeight = 14
    Me.grvSece.Name = "grvSece"
    Me.grvSece.NTSAllowDelete = True
    Me.grvSece.NTSAllowInsert = True
    Me.grvSece.NTSAllowUpdate = True
    Me.grvSece.NTSMenuContext = Nothing
    Me.grvSece.OptionsCustomization.AllowRowSizing = True
    Me.grvSece.OptionsFilter.AllowFilterEditor = False
    Me.grvSece.OptionsNavigation.EnterMoveNextColumn = True
    Me.grvSece.OptionsNavigation.UseTabKey = False
    Me.grvSece.OptionsSelection.EnableAppearanceFocusedRow = False
    Me.grvSece.OptionsView.ColumnAutoWidth = False
    Me.grvSece.OptionsView.EnableAppearanceEvenRow = True
    Me.grvSece.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
    Me.grvSece.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
    Me.grvSece.OptionsView.ShowGroupPanel = False
    Me.grvSece.RowHeight = 16
    '
    'cu_idelab
    '
    Me.cu_idelab.AppearanceCell.Options.UseBackColor = True
    Me.cu_idelab.AppearanceCell.Options.UseTextOptions = True
    Me.cu_idelab.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.cu_idelab.Caption = "ID Elaborazione"
    Me.cu_idelab.Enabled = True
    Me.cu_idelab.FieldName = "cu_idelab"
    Me.cu_idelab.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.cu_idelab.Name = "cu_idelab"
    Me.cu_idelab.NTSRepositoryComboBox = Nothing
    Me.cu_idelab.NTSRepositoryItemCheck = Nothing
    Me.cu_idelab.NTSRepositoryItemMemo = Nothing
    Me.cu_idelab.NTSRepositoryItemText = Nothing
    Me.cu_idelab.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.cu_idelab.OptionsFilter.AllowFilter = False
    Me.cu_idelab.Visible = True
    Me.cu_idelab.VisibleIndex = 0
    Me.cu_idelab.Width = 89
    '
    'cu_descriz
    '
    Me.cu_descriz.AppearanceCell.Options.UseBackColor = True
    Me.cu_descriz.AppearanceCell.Options.UseTextOptions = True
    Me.cu_descriz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.cu_descriz.Caption = "Descrizione"
    Me.cu_descriz.Enabled = True
    Me.cu_descriz.FieldName = "cu_descriz"
    Me.cu_descriz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.cu_descriz.Name = "cu_descriz"
    Me.cu_descriz.NTSRepositoryComboBox = Nothing
    Me.cu_descriz.NTSRepositoryItemCheck = Nothing
    Me.cu_descriz.NTSRepositoryItemMemo = Nothing
    Me.cu_descriz.NTSRepositoryItemText = Nothing
    Me.cu_descriz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.cu_descriz.OptionsFilter.AllowFilter = False
    Me.cu_descriz.Visible = True
    Me.cu_descriz.VisibleIndex = 1
    Me.cu_descriz.Width = 406
    '
    'cu_dataelab
    '
    Me.cu_dataelab.AppearanceCell.Options.UseBackColor = True
    Me.cu_dataelab.AppearanceCell.Options.UseTextOptions = True
    Me.cu_dataelab.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.cu_dataelab.Caption = "Data elaborazione"
    Me.cu_dataelab.Enabled = True
    Me.cu_dataelab.FieldName = "cu_dataelab"
    Me.cu_dataelab.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.cu_dataelab.Name = "cu_dataelab"
    Me.cu_dataelab.NTSRepositoryComboBox = Nothing
    Me.cu_dataelab.NTSRepositoryItemCheck = Nothing
    Me.cu_dataelab.NTSRepositoryItemMemo = Nothing
    Me.cu_dataelab.NTSRepositoryItemText = Nothing
    Me.cu_dataelab.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.cu_dataelab.OptionsFilter.AllowFilter = False
    Me.cu_dataelab.Visible = True
    Me.cu_dataelab.VisibleIndex = 2
    Me.cu_dataelab.Width = 103
    '
    'FRMPESECE
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(629, 337)
    Me.Controls.Add(Me.grSece)
    Me.Controls.Add(Me.pnTop)
    Me.MinimizeBox = False
    Me.Name = "FRMPESECE"
    Me.Text = "ZOOM CERTIFICAZIONE UNICA"
    CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnTop.ResumeLayout(False)
    Me.pnTop.PerformLayout()
    CType(Me.edDescriz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnPulsanti.ResumeLayout(False)
    Me.pnPulsanti.PerformLayout()
    CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmAnno, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmAnno.ResumeLayout(False)
    Me.fmAnno.PerformLayout()
    CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grSece, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grvSece, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
