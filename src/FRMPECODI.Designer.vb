Partial Class FRMPECODI
    Inherits SytaVan.FRM__CHIL

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla
    'nell'editor del codice.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPECODI))
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.lb3 = New SytaVan.NTSLabel
        Me.lb2 = New SytaVan.NTSLabel
        Me.lb1 = New SytaVan.NTSLabel
        Me.op1 = New SytaVan.NTSRadioButton
        Me.op2 = New SytaVan.NTSRadioButton
        Me.op3 = New SytaVan.NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.op1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.op2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.op3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 167)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(704, 31)
        Me.pnPulsanti.TabIndex = 54
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(381, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(156, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(543, 3)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(156, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.lb3)
        Me.pnControlli.Controls.Add(Me.lb2)
        Me.pnControlli.Controls.Add(Me.lb1)
        Me.pnControlli.Controls.Add(Me.op1)
        Me.pnControlli.Controls.Add(Me.op2)
        Me.pnControlli.Controls.Add(Me.op3)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(704, 167)
        Me.pnControlli.TabIndex = 55
        Me.pnControlli.Text = "NtsPanel1"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.Location = New System.Drawing.Point(34, 138)
        Me.lb3.Name = "lb3"
        Me.lb3.NTSDbField = ""
        Me.lb3.Size = New System.Drawing.Size(377, 13)
        Me.lb3.TabIndex = 35
        Me.lb3.Text = "8 - Nel caso di erogazione di altri redditi non soggetti o ritenuta ovvero esenti"
        Me.lb3.Tooltip = ""
        Me.lb3.UseMnemonic = False
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.Location = New System.Drawing.Point(34, 46)
        Me.lb2.Name = "lb2"
        Me.lb2.NTSDbField = ""
        Me.lb2.Size = New System.Drawing.Size(591, 78)
        Me.lb2.TabIndex = 34
        Me.lb2.Text = resources.GetString("lb2.Text")
        Me.lb2.Tooltip = ""
        Me.lb2.UseMnemonic = False
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.Location = New System.Drawing.Point(34, 9)
        Me.lb1.Name = "lb1"
        Me.lb1.NTSDbField = ""
        Me.lb1.Size = New System.Drawing.Size(638, 26)
        Me.lb1.TabIndex = 33
        Me.lb1.Text = resources.GetString("lb1.Text")
        Me.lb1.Tooltip = ""
        Me.lb1.UseMnemonic = False
        '
        'op1
        '
        Me.op1.Cursor = System.Windows.Forms.Cursors.Default
        Me.op1.EditValue = True
        Me.op1.Location = New System.Drawing.Point(12, 12)
        Me.op1.Name = "op1"
        Me.op1.NTSCheckValue = "S"
        Me.op1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op1.Properties.Appearance.Options.UseBackColor = True
        Me.op1.Properties.Appearance.Options.UseFont = True
        Me.op1.Properties.AutoHeight = False
        Me.op1.Properties.Caption = ""
        Me.op1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.op1.Size = New System.Drawing.Size(19, 19)
        Me.op1.TabIndex = 32
        '
        'op2
        '
        Me.op2.Cursor = System.Windows.Forms.Cursors.Default
        Me.op2.Location = New System.Drawing.Point(12, 69)
        Me.op2.Name = "op2"
        Me.op2.NTSCheckValue = "S"
        Me.op2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op2.Properties.Appearance.Options.UseBackColor = True
        Me.op2.Properties.Appearance.Options.UseFont = True
        Me.op2.Properties.AutoHeight = False
        Me.op2.Properties.Caption = ""
        Me.op2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.op2.Size = New System.Drawing.Size(19, 19)
        Me.op2.TabIndex = 31
        '
        'op3
        '
        Me.op3.Cursor = System.Windows.Forms.Cursors.Default
        Me.op3.Location = New System.Drawing.Point(12, 136)
        Me.op3.Name = "op3"
        Me.op3.NTSCheckValue = "S"
        Me.op3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op3.Properties.Appearance.Options.UseBackColor = True
        Me.op3.Properties.Appearance.Options.UseFont = True
        Me.op3.Properties.AutoHeight = False
        Me.op3.Properties.Caption = ""
        Me.op3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.op3.Size = New System.Drawing.Size(19, 19)
        Me.op3.TabIndex = 30
        '
        'FRMPECODI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(704, 198)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPECODI"
        Me.Text = "EVENTI ECCEZIONALI DIPENDENTE/PERCETTORE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.op1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnPulsanti As SytaVan.NTSPanel
    Friend WithEvents cmdOk As SytaVan.NTSButton
    Friend WithEvents cmdAnnulla As SytaVan.NTSButton
    Friend WithEvents pnControlli As SytaVan.NTSPanel
    Friend WithEvents op1 As SytaVan.NTSRadioButton
    Friend WithEvents op2 As SytaVan.NTSRadioButton
    Friend WithEvents op3 As SytaVan.NTSRadioButton
    Friend WithEvents lb1 As SytaVan.NTSLabel
    Friend WithEvents lb2 As SytaVan.NTSLabel
    Friend WithEvents lb3 As SytaVan.NTSLabel
End Class
