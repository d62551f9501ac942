Partial Public Class FRMPEHCOD
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public WithEvents pnPulsanti As NTSPanel
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents pnControlli As NTSPanel
    Public WithEvents op1 As NTSRadioButton
    Public WithEvents op2 As NTSRadioButton
    Public WithEvents op3 As NTSRadioButton
    Public WithEvents op0 As NTSRadioButton

    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnControlli = New SytaVan.NTSPanel
        Me.op0 = New SytaVan.NTSRadioButton
        Me.op1 = New SytaVan.NTSRadioButton
        Me.op2 = New SytaVan.NTSRadioButton
        Me.op3 = New SytaVan.NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.op0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 106)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(754, 31)
        Me.pnPulsanti.TabIndex = 54
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(431, 3)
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
        Me.cmdAnnulla.Location = New System.Drawing.Point(593, 3)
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
        Me.pnControlli.Controls.Add(Me.op0)
        Me.pnControlli.Controls.Add(Me.op1)
        Me.pnControlli.Controls.Add(Me.op2)
        Me.pnControlli.Controls.Add(Me.op3)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(754, 106)
        Me.pnControlli.TabIndex = 55
        Me.pnControlli.Text = "NtsPanel1"
        '
        'op0
        '
        Me.op0.Cursor = System.Windows.Forms.Cursors.Default
        Me.op0.EditValue = True
        Me.op0.Location = New System.Drawing.Point(12, 12)
        Me.op0.Name = "op0"
        Me.op0.NTSCheckValue = "S"
        Me.op0.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op0.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op0.Properties.Appearance.Options.UseBackColor = True
        Me.op0.Properties.Appearance.Options.UseFont = True
        Me.op0.Properties.AutoHeight = False
        Me.op0.Properties.Caption = "0 - (Nessuno)"
        Me.op0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op0.Size = New System.Drawing.Size(93, 19)
        Me.op0.TabIndex = 36
        '
        'op1
        '
        Me.op1.Cursor = System.Windows.Forms.Cursors.Default
        Me.op1.Location = New System.Drawing.Point(12, 32)
        Me.op1.Name = "op1"
        Me.op1.NTSCheckValue = "S"
        Me.op1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op1.Properties.Appearance.Options.UseBackColor = True
        Me.op1.Properties.Appearance.Options.UseFont = True
        Me.op1.Properties.AutoHeight = False
        Me.op1.Properties.Caption = "1 - Somme che non hanno concorso a formare il reddito imponibile, relativo ai com" & _
            "pensi percepiti dai docenti e dai ricercatori"
        Me.op1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op1.Size = New System.Drawing.Size(622, 19)
        Me.op1.TabIndex = 32
        '
        'op2
        '
        Me.op2.Cursor = System.Windows.Forms.Cursors.Default
        Me.op2.Location = New System.Drawing.Point(12, 52)
        Me.op2.Name = "op2"
        Me.op2.NTSCheckValue = "S"
        Me.op2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op2.Properties.Appearance.Options.UseBackColor = True
        Me.op2.Properties.Appearance.Options.UseFont = True
        Me.op2.Properties.AutoHeight = False
        Me.op2.Properties.Caption = "2 - Somme che non hanno concorso a formare il reddito imponibile per i lavorator" & _
            "i appartenenti alle categorie individuate con D.M. del 3 giugno 2011"
        Me.op2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op2.Size = New System.Drawing.Size(739, 19)
        Me.op2.TabIndex = 31
        '
        'op3
        '
        Me.op3.Cursor = System.Windows.Forms.Cursors.Default
        Me.op3.Location = New System.Drawing.Point(12, 72)
        Me.op3.Name = "op3"
        Me.op3.NTSCheckValue = "S"
        Me.op3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.op3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op3.Properties.Appearance.Options.UseBackColor = True
        Me.op3.Properties.Appearance.Options.UseFont = True
        Me.op3.Properties.AutoHeight = False
        Me.op3.Properties.Caption = "3 - Erogazione di altri redditi esenti previsti dalle specifiche disposizioni nor" & _
            "mative"
        Me.op3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.op3.Size = New System.Drawing.Size(416, 19)
        Me.op3.TabIndex = 30
        '
        'FRMPEHCOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(754, 137)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPEHCOD"
        Me.Text = "CODICI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.op0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.op3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
