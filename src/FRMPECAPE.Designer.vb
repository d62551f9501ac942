<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMPECAPE
    Inherits SytaVan.FRM__CHIL

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.opU = New SytaVan.NTSRadioButton
        Me.opR = New SytaVan.NTSRadioButton
        Me.opS = New SytaVan.NTSRadioButton
        Me.opT = New SytaVan.NTSRadioButton
        Me.opO = New SytaVan.NTSRadioButton
        Me.opP = New SytaVan.NTSRadioButton
        Me.opQ = New SytaVan.NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 160)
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
        Me.pnControlli.Controls.Add(Me.opU)
        Me.pnControlli.Controls.Add(Me.opR)
        Me.pnControlli.Controls.Add(Me.opS)
        Me.pnControlli.Controls.Add(Me.opT)
        Me.pnControlli.Controls.Add(Me.opO)
        Me.pnControlli.Controls.Add(Me.opP)
        Me.pnControlli.Controls.Add(Me.opQ)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(473, 160)
        Me.pnControlli.TabIndex = 56
        Me.pnControlli.Text = "NtsPanel1"
        '
        'opU
        '
        Me.opU.Cursor = System.Windows.Forms.Cursors.Default
        Me.opU.Location = New System.Drawing.Point(12, 130)
        Me.opU.Name = "opU"
        Me.opU.NTSCheckValue = "S"
        Me.opU.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opU.Properties.Appearance.Options.UseBackColor = True
        Me.opU.Properties.Appearance.Options.UseFont = True
        Me.opU.Properties.AutoHeight = False
        Me.opU.Properties.Caption = "U - ENPAPI - Infermieri prestatori d’opera occasionali"
        Me.opU.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opU.Size = New System.Drawing.Size(279, 19)
        Me.opU.TabIndex = 36
        '
        'opR
        '
        Me.opR.Cursor = System.Windows.Forms.Cursors.Default
        Me.opR.Location = New System.Drawing.Point(12, 70)
        Me.opR.Name = "opR"
        Me.opR.NTSCheckValue = "S"
        Me.opR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opR.Properties.Appearance.Options.UseBackColor = True
        Me.opR.Properties.Appearance.Options.UseFont = True
        Me.opR.Properties.AutoHeight = False
        Me.opR.Properties.Caption = "R - ENPAM – Medico della Medicina dei Servizi a tempo determinato"
        Me.opR.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opR.Size = New System.Drawing.Size(343, 19)
        Me.opR.TabIndex = 35
        '
        'opS
        '
        Me.opS.Cursor = System.Windows.Forms.Cursors.Default
        Me.opS.Location = New System.Drawing.Point(12, 90)
        Me.opS.Name = "opS"
        Me.opS.NTSCheckValue = "S"
        Me.opS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opS.Properties.Appearance.Options.UseBackColor = True
        Me.opS.Properties.Appearance.Options.UseFont = True
        Me.opS.Properties.AutoHeight = False
        Me.opS.Properties.Caption = "S - ENPAM – Medico dell’Emergenza territoriale a tempo determinato"
        Me.opS.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opS.Size = New System.Drawing.Size(353, 19)
        Me.opS.TabIndex = 34
        '
        'opT
        '
        Me.opT.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT.Location = New System.Drawing.Point(12, 110)
        Me.opT.Name = "opT"
        Me.opT.NTSCheckValue = "S"
        Me.opT.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT.Properties.Appearance.Options.UseBackColor = True
        Me.opT.Properties.Appearance.Options.UseFont = True
        Me.opT.Properties.AutoHeight = False
        Me.opT.Properties.Caption = "T - ENPAM - Medico della Continuità assistenziale a tempo determinato"
        Me.opT.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opT.Size = New System.Drawing.Size(353, 19)
        Me.opT.TabIndex = 33
        '
        'opO
        '
        Me.opO.Cursor = System.Windows.Forms.Cursors.Default
        Me.opO.EditValue = True
        Me.opO.Location = New System.Drawing.Point(12, 10)
        Me.opO.Name = "opO"
        Me.opO.NTSCheckValue = "S"
        Me.opO.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opO.Properties.Appearance.Options.UseBackColor = True
        Me.opO.Properties.Appearance.Options.UseFont = True
        Me.opO.Properties.AutoHeight = False
        Me.opO.Properties.Caption = "O - ENPAM – Medico di assistenza primaria"
        Me.opO.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opO.Size = New System.Drawing.Size(233, 19)
        Me.opO.TabIndex = 32
        '
        'opP
        '
        Me.opP.Cursor = System.Windows.Forms.Cursors.Default
        Me.opP.Location = New System.Drawing.Point(12, 30)
        Me.opP.Name = "opP"
        Me.opP.NTSCheckValue = "S"
        Me.opP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opP.Properties.Appearance.Options.UseBackColor = True
        Me.opP.Properties.Appearance.Options.UseFont = True
        Me.opP.Properties.AutoHeight = False
        Me.opP.Properties.Caption = "P - ENPAM – Pediatra di libera scelta"
        Me.opP.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opP.Size = New System.Drawing.Size(199, 19)
        Me.opP.TabIndex = 31
        '
        'opQ
        '
        Me.opQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opQ.Location = New System.Drawing.Point(12, 50)
        Me.opQ.Name = "opQ"
        Me.opQ.NTSCheckValue = "S"
        Me.opQ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opQ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opQ.Properties.Appearance.Options.UseBackColor = True
        Me.opQ.Properties.Appearance.Options.UseFont = True
        Me.opQ.Properties.AutoHeight = False
        Me.opQ.Properties.Caption = "Q - ENPAM - Medico specialista esterno"
        Me.opQ.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opQ.Size = New System.Drawing.Size(214, 19)
        Me.opQ.TabIndex = 30
        '
        'FRMPECAPE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(473, 191)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPECAPE"
        Me.Text = "CATEGORIE (DATI PREVIDENZIALI)"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents opO As SytaVan.NTSRadioButton
    Public WithEvents opP As SytaVan.NTSRadioButton
    Public WithEvents opQ As SytaVan.NTSRadioButton
    Public WithEvents opU As SytaVan.NTSRadioButton
    Public WithEvents opR As SytaVan.NTSRadioButton
    Public WithEvents opS As SytaVan.NTSRadioButton
    Public WithEvents opT As SytaVan.NTSRadioButton
End Class
