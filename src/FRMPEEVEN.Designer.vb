Partial Class FRMPEEVEN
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

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents op1 As SytaVan.NTSRadioButton
    Public WithEvents op3 As SytaVan.NTSRadioButton
    Public WithEvents op8 As SytaVan.NTSRadioButton
    Public WithEvents lb1 As SytaVan.NTSLabel
    Public WithEvents lb3 As SytaVan.NTSLabel
    Public WithEvents lb8 As SytaVan.NTSLabel
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l`editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPEEVEN))
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.op1 = New SytaVan.NTSRadioButton
        Me.op3 = New SytaVan.NTSRadioButton
        Me.op8 = New SytaVan.NTSRadioButton
        Me.lb1 = New SytaVan.NTSLabel
        Me.lb3 = New SytaVan.NTSLabel
        Me.lb8 = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.op1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.op3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.op8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 193)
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
        Me.pnControlli.Controls.Add(Me.lb8)
        Me.pnControlli.Controls.Add(Me.lb3)
        Me.pnControlli.Controls.Add(Me.lb1)
        Me.pnControlli.Controls.Add(Me.op1)
        Me.pnControlli.Controls.Add(Me.op3)
        Me.pnControlli.Controls.Add(Me.op8)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(704, 193)
        Me.pnControlli.TabIndex = 55
        Me.pnControlli.Text = "NtsPanel1"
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
        Me.op1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op1.Size = New System.Drawing.Size(19, 19)
        Me.op1.TabIndex = 32
        '
        'op3
        '
        Me.op3.Cursor = System.Windows.Forms.Cursors.Default
        Me.op3.Location = New System.Drawing.Point(12, 79)
        Me.op3.Name = "op3"
        Me.op3.NTSCheckValue = "S"
        Me.op3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op3.Properties.Appearance.Options.UseBackColor = True
        Me.op3.Properties.Appearance.Options.UseFont = True
        Me.op3.Properties.AutoHeight = False
        Me.op3.Properties.Caption = ""
        Me.op3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op3.Size = New System.Drawing.Size(19, 19)
        Me.op3.TabIndex = 31
        '
        'op8
        '
        Me.op8.Cursor = System.Windows.Forms.Cursors.Default
        Me.op8.Location = New System.Drawing.Point(12, 158)
        Me.op8.Name = "op8"
        Me.op8.NTSCheckValue = "S"
        Me.op8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op8.Properties.Appearance.Options.UseBackColor = True
        Me.op8.Properties.Appearance.Options.UseFont = True
        Me.op8.Properties.AutoHeight = False
        Me.op8.Properties.Caption = ""
        Me.op8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op8.Size = New System.Drawing.Size(19, 19)
        Me.op8.TabIndex = 30
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.Location = New System.Drawing.Point(38, 9)
        Me.lb1.Name = "lb1"
        Me.lb1.NTSDbField = ""
        Me.lb1.Size = New System.Drawing.Size(643, 26)
        Me.lb1.TabIndex = 33
        Me.lb1.Text = resources.GetString("lb1.Text")
        Me.lb1.Tooltip = ""
        Me.lb1.UseMnemonic = False
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.Location = New System.Drawing.Point(38, 48)
        Me.lb3.Name = "lb3"
        Me.lb3.NTSDbField = ""
        Me.lb3.Size = New System.Drawing.Size(633, 91)
        Me.lb3.TabIndex = 34
        Me.lb3.Text = resources.GetString("lb3.Text")
        Me.lb3.Tooltip = ""
        Me.lb3.UseMnemonic = False
        '
        'lb8
        '
        Me.lb8.AutoSize = True
        Me.lb8.BackColor = System.Drawing.Color.Transparent
        Me.lb8.Location = New System.Drawing.Point(38, 160)
        Me.lb8.Name = "lb8"
        Me.lb8.NTSDbField = ""
        Me.lb8.Size = New System.Drawing.Size(244, 13)
        Me.lb8.TabIndex = 35
        Me.lb8.Text = "Per i contribuenti colpiti da altri eventi eccezionali "
        Me.lb8.Tooltip = ""
        Me.lb8.UseMnemonic = False
        '
        'FRMPEEVEN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(704, 224)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPEEVEN"
        Me.Text = "EVENTI ECCEZIONALI DIPENDENTE/PERCETTORE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.op1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
