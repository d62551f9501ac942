Partial Class FRMPECOEP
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.op2 = New SytaVan.NTSRadioButton
        Me.op4 = New SytaVan.NTSRadioButton
        Me.opA = New SytaVan.NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.op2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.op4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 94)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(473, 31)
        Me.pnPulsanti.TabIndex = 55
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImagePath = ""
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(150, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(156, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(312, 3)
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
        Me.pnControlli.Controls.Add(Me.op2)
        Me.pnControlli.Controls.Add(Me.op4)
        Me.pnControlli.Controls.Add(Me.opA)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(473, 94)
        Me.pnControlli.TabIndex = 56
        Me.pnControlli.Text = "NtsPanel1"
        '
        'op2
        '
        Me.op2.Cursor = System.Windows.Forms.Cursors.Default
        Me.op2.Location = New System.Drawing.Point(12, 12)
        Me.op2.Name = "op2"
        Me.op2.NTSCheckValue = "S"
        Me.op2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op2.Properties.Appearance.Options.UseBackColor = True
        Me.op2.Properties.Appearance.Options.UseFont = True
        Me.op2.Properties.AutoHeight = False
        Me.op2.Properties.Caption = "2 - ENPAM – Ente Nazionale di Previdenza ed Assistenza dei Medici e degli Odontoiatri"
        Me.op2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.op2.Size = New System.Drawing.Size(449, 19)
        Me.op2.TabIndex = 32
        '
        'op4
        '
        Me.op4.Cursor = System.Windows.Forms.Cursors.Default
        Me.op4.Location = New System.Drawing.Point(12, 37)
        Me.op4.Name = "op4"
        Me.op4.NTSCheckValue = "S"
        Me.op4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op4.Properties.Appearance.Options.UseBackColor = True
        Me.op4.Properties.Appearance.Options.UseFont = True
        Me.op4.Properties.AutoHeight = False
        Me.op4.Properties.Caption = "4 - ENPAPI – Ente Nazionale di Previdenza e Assistenza della Professione Infermieristica"
        Me.op4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.op4.Size = New System.Drawing.Size(449, 19)
        Me.op4.TabIndex = 31
        '
        'opA
        '
        Me.opA.Cursor = System.Windows.Forms.Cursors.Default
        Me.opA.EditValue = True
        Me.opA.Location = New System.Drawing.Point(12, 62)
        Me.opA.Name = "opA"
        Me.opA.NTSCheckValue = "S"
        Me.opA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opA.Properties.Appearance.Options.UseBackColor = True
        Me.opA.Properties.Appearance.Options.UseFont = True
        Me.opA.Properties.AutoHeight = False
        Me.opA.Properties.Caption = "A - Altro"
        Me.opA.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opA.Size = New System.Drawing.Size(70, 19)
        Me.opA.TabIndex = 30
        '
        'FRMPECOEP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(473, 125)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPECOEP"
        Me.Text = "CODICI ENTI PREVIDENZIALI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.op2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents op2 As SytaVan.NTSRadioButton
    Public WithEvents op4 As SytaVan.NTSRadioButton
    Public WithEvents opA As SytaVan.NTSRadioButton

End Class
