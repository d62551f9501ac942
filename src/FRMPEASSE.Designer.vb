Partial Class FRMPEASSE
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
    
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.cbTiposost = New SytaVan.NTSComboBox
        Me.lbTiposost = New SytaVan.NTSLabel
        Me.edIdinviosost = New SytaVan.NTSTextBoxStr
        Me.lbIdinviosost = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.cbTiposost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIdinviosost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(321, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(135, 74)
        Me.pnPulsanti.TabIndex = 53
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(6, 8)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(123, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Conferma"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(6, 37)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(123, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.cbTiposost)
        Me.pnControlli.Controls.Add(Me.lbTiposost)
        Me.pnControlli.Controls.Add(Me.edIdinviosost)
        Me.pnControlli.Controls.Add(Me.lbIdinviosost)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(321, 74)
        Me.pnControlli.TabIndex = 54
        Me.pnControlli.Text = "NtsPanel1"
        '
        'cbTiposost
        '
        Me.cbTiposost.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTiposost.DataSource = Nothing
        Me.cbTiposost.DisplayMember = ""
        Me.cbTiposost.Location = New System.Drawing.Point(156, 41)
        Me.cbTiposost.Name = "cbTiposost"
        Me.cbTiposost.NTSDbField = ""
        Me.cbTiposost.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbTiposost.Properties.Appearance.Options.UseBackColor = True
        Me.cbTiposost.Properties.AutoHeight = False
        Me.cbTiposost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTiposost.Properties.DropDownRows = 30
        Me.cbTiposost.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTiposost.SelectedValue = ""
        Me.cbTiposost.Size = New System.Drawing.Size(148, 20)
        Me.cbTiposost.TabIndex = 86
        Me.cbTiposost.ValueMember = ""
        '
        'lbTiposost
        '
        Me.lbTiposost.AutoSize = True
        Me.lbTiposost.BackColor = System.Drawing.Color.Transparent
        Me.lbTiposost.Location = New System.Drawing.Point(12, 44)
        Me.lbTiposost.Name = "lbTiposost"
        Me.lbTiposost.NTSDbField = ""
        Me.lbTiposost.Size = New System.Drawing.Size(83, 13)
        Me.lbTiposost.TabIndex = 85
        Me.lbTiposost.Text = "Tipo operazione"
        Me.lbTiposost.Tooltip = ""
        Me.lbTiposost.UseMnemonic = False
        '
        'edIdinviosost
        '
        Me.edIdinviosost.Cursor = System.Windows.Forms.Cursors.Default
        Me.edIdinviosost.EditValue = "0"
        Me.edIdinviosost.Location = New System.Drawing.Point(156, 19)
        Me.edIdinviosost.Name = "edIdinviosost"
        Me.edIdinviosost.NTSDbField = ""
        Me.edIdinviosost.NTSForzaVisZoom = False
        Me.edIdinviosost.NTSOldValue = "0"
        Me.edIdinviosost.Properties.Appearance.Options.UseTextOptions = True
        Me.edIdinviosost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edIdinviosost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIdinviosost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIdinviosost.Properties.AutoHeight = False
        Me.edIdinviosost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edIdinviosost.Properties.MaxLength = 65536
        Me.edIdinviosost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIdinviosost.Size = New System.Drawing.Size(148, 20)
        Me.edIdinviosost.TabIndex = 82
        Me.edIdinviosost.TextStr = "0"
        '
        'lbIdinviosost
        '
        Me.lbIdinviosost.AutoSize = True
        Me.lbIdinviosost.BackColor = System.Drawing.Color.Transparent
        Me.lbIdinviosost.Location = New System.Drawing.Point(12, 22)
        Me.lbIdinviosost.Name = "lbIdinviosost"
        Me.lbIdinviosost.NTSDbField = ""
        Me.lbIdinviosost.Size = New System.Drawing.Size(95, 13)
        Me.lbIdinviosost.TabIndex = 10
        Me.lbIdinviosost.Text = "Protocollo ID Invio"
        Me.lbIdinviosost.Tooltip = ""
        Me.lbIdinviosost.UseMnemonic = False
        '
        'FRMPEASSE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(456, 74)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPEASSE"
        Me.Text = "ASSEGNAZIONE DATI PROTOCOLLO/PROGRESSIVO/TIPO OPERAZIONE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.cbTiposost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIdinviosost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents lbIdinviosost As SytaVan.NTSLabel
    Public WithEvents edIdinviosost As SytaVan.NTSTextBoxStr
    Public WithEvents lbTiposost As SytaVan.NTSLabel
    Public WithEvents cbTiposost As SytaVan.NTSComboBox
End Class
