Partial Class FRMPECATE
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPECATE))
        Me.pnPulsanti = New NTSPanel
        Me.cmdOk = New NTSButton
        Me.cmdAnnulla = New NTSButton
        Me.pnControlli = New NTSPanel
        Me.opZ2 = New NTSRadioButton
        Me.opZ = New NTSRadioButton
        Me.opY = New NTSRadioButton
        Me.opW = New NTSRadioButton
        Me.lbV = New NTSLabel
        Me.opV = New NTSRadioButton
        Me.opU = New NTSRadioButton
        Me.opT4 = New NTSRadioButton
        Me.opT3 = New NTSRadioButton
        Me.opT2 = New NTSRadioButton
        Me.opT1 = New NTSRadioButton
        Me.lbT = New NTSLabel
        Me.opT = New NTSRadioButton
        Me.lbS = New NTSLabel
        Me.opS = New NTSRadioButton
        Me.opR = New NTSRadioButton
        Me.opQ = New NTSRadioButton
        Me.lbP = New NTSLabel
        Me.opP = New NTSRadioButton
        Me.opN = New NTSRadioButton
        Me.lbM = New NTSLabel
        Me.opM = New NTSRadioButton
        Me.opL = New NTSRadioButton
        Me.opK = New NTSRadioButton
        Me.opH = New NTSRadioButton
        Me.opG = New NTSRadioButton
        Me.opF = New NTSRadioButton
        Me.opE = New NTSRadioButton
        Me.opD = New NTSRadioButton
        Me.opC = New NTSRadioButton
        Me.opB = New NTSRadioButton
        Me.opA = New NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.opZ2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 511)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(747, 31)
        Me.pnPulsanti.TabIndex = 54
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(424, 3)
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
        Me.cmdAnnulla.Location = New System.Drawing.Point(586, 3)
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
        Me.pnControlli.Controls.Add(Me.opZ2)
        Me.pnControlli.Controls.Add(Me.opZ)
        Me.pnControlli.Controls.Add(Me.opY)
        Me.pnControlli.Controls.Add(Me.opW)
        Me.pnControlli.Controls.Add(Me.lbV)
        Me.pnControlli.Controls.Add(Me.opV)
        Me.pnControlli.Controls.Add(Me.opU)
        Me.pnControlli.Controls.Add(Me.opT4)
        Me.pnControlli.Controls.Add(Me.opT3)
        Me.pnControlli.Controls.Add(Me.opT2)
        Me.pnControlli.Controls.Add(Me.opT1)
        Me.pnControlli.Controls.Add(Me.lbT)
        Me.pnControlli.Controls.Add(Me.opT)
        Me.pnControlli.Controls.Add(Me.lbS)
        Me.pnControlli.Controls.Add(Me.opS)
        Me.pnControlli.Controls.Add(Me.opR)
        Me.pnControlli.Controls.Add(Me.opQ)
        Me.pnControlli.Controls.Add(Me.lbP)
        Me.pnControlli.Controls.Add(Me.opP)
        Me.pnControlli.Controls.Add(Me.opN)
        Me.pnControlli.Controls.Add(Me.lbM)
        Me.pnControlli.Controls.Add(Me.opM)
        Me.pnControlli.Controls.Add(Me.opL)
        Me.pnControlli.Controls.Add(Me.opK)
        Me.pnControlli.Controls.Add(Me.opH)
        Me.pnControlli.Controls.Add(Me.opG)
        Me.pnControlli.Controls.Add(Me.opF)
        Me.pnControlli.Controls.Add(Me.opE)
        Me.pnControlli.Controls.Add(Me.opD)
        Me.pnControlli.Controls.Add(Me.opC)
        Me.pnControlli.Controls.Add(Me.opB)
        Me.pnControlli.Controls.Add(Me.opA)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(747, 511)
        Me.pnControlli.TabIndex = 55
        Me.pnControlli.Text = "NtsPanel1"
        '
        'opZ2
        '
        Me.opZ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opZ2.Location = New System.Drawing.Point(12, 491)
        Me.opZ2.Name = "opZ2"
        Me.opZ2.NTSCheckValue = "S"
        Me.opZ2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opZ2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opZ2.Properties.Appearance.Options.UseBackColor = True
        Me.opZ2.Properties.Appearance.Options.UseFont = True
        Me.opZ2.Properties.AutoHeight = False
        Me.opZ2.Properties.Caption = "Z2 - Ex coniuge (in corso di procedure di pignoramento presso terzi)"
        Me.opZ2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opZ2.Size = New System.Drawing.Size(305, 19)
        Me.opZ2.TabIndex = 32
        '
        'opZ
        '
        Me.opZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opZ.Location = New System.Drawing.Point(12, 474)
        Me.opZ.Name = "opZ"
        Me.opZ.NTSCheckValue = "S"
        Me.opZ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opZ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opZ.Properties.Appearance.Options.UseBackColor = True
        Me.opZ.Properties.Appearance.Options.UseFont = True
        Me.opZ.Properties.AutoHeight = False
        Me.opZ.Properties.Caption = "Z - Eredi"
        Me.opZ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opZ.Size = New System.Drawing.Size(72, 19)
        Me.opZ.TabIndex = 31
        '
        'opY
        '
        Me.opY.Cursor = System.Windows.Forms.Cursors.Default
        Me.opY.Location = New System.Drawing.Point(12, 457)
        Me.opY.Name = "opY"
        Me.opY.NTSCheckValue = "S"
        Me.opY.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opY.Properties.Appearance.Options.UseBackColor = True
        Me.opY.Properties.Appearance.Options.UseFont = True
        Me.opY.Properties.AutoHeight = False
        Me.opY.Properties.Caption = "Y - Lavoratori impegnati in lavori socialmente utili (art. 50, comma 1, lett. l), del Tuir)"
        Me.opY.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opY.Size = New System.Drawing.Size(379, 19)
        Me.opY.TabIndex = 30
        '
        'opW
        '
        Me.opW.Cursor = System.Windows.Forms.Cursors.Default
        Me.opW.Location = New System.Drawing.Point(12, 440)
        Me.opW.Name = "opW"
        Me.opW.NTSCheckValue = "S"
        Me.opW.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opW.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opW.Properties.Appearance.Options.UseBackColor = True
        Me.opW.Properties.Appearance.Options.UseFont = True
        Me.opW.Properties.AutoHeight = False
        Me.opW.Properties.Caption = "W - Percipienti assegni periodici, comunque denominati, alla cui produzione non concorrono né capitale né lavoro (art. 50, comma 1, lett. i), del Tuir)"
        Me.opW.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opW.Size = New System.Drawing.Size(636, 19)
        Me.opW.TabIndex = 29
        '
        'lbV
        '
        Me.lbV.AutoSize = True
        Me.lbV.BackColor = System.Drawing.Color.Transparent
        Me.lbV.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbV.Location = New System.Drawing.Point(28, 416)
        Me.lbV.Name = "lbV"
        Me.lbV.NTSDbField = ""
        Me.lbV.Size = New System.Drawing.Size(543, 24)
        Me.lbV.TabIndex = 28
        Me.lbV.Text = resources.GetString("lbV.Text")
        Me.lbV.Tooltip = ""
        Me.lbV.UseMnemonic = False
        '
        'opV
        '
        Me.opV.Cursor = System.Windows.Forms.Cursors.Default
        Me.opV.Location = New System.Drawing.Point(12, 417)
        Me.opV.Name = "opV"
        Me.opV.NTSCheckValue = "S"
        Me.opV.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opV.Properties.Appearance.Options.UseBackColor = True
        Me.opV.Properties.AutoHeight = False
        Me.opV.Properties.Caption = ""
        Me.opV.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opV.Size = New System.Drawing.Size(19, 19)
        Me.opV.TabIndex = 27
        '
        'opU
        '
        Me.opU.Cursor = System.Windows.Forms.Cursors.Default
        Me.opU.Location = New System.Drawing.Point(12, 400)
        Me.opU.Name = "opU"
        Me.opU.NTSCheckValue = "S"
        Me.opU.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opU.Properties.Appearance.Options.UseBackColor = True
        Me.opU.Properties.Appearance.Options.UseFont = True
        Me.opU.Properties.AutoHeight = False
        Me.opU.Properties.Caption = "U - Percipienti rendite vitalizie e rendite a tempodeterminato, costituite a titolo oneroso (art. 50, comma 1, lett. h), del Tuir)"
        Me.opU.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opU.Size = New System.Drawing.Size(545, 19)
        Me.opU.TabIndex = 26
        '
        'opT4
        '
        Me.opT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT4.Location = New System.Drawing.Point(12, 383)
        Me.opT4.Name = "opT4"
        Me.opT4.NTSCheckValue = "S"
        Me.opT4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT4.Properties.Appearance.Options.UseBackColor = True
        Me.opT4.Properties.Appearance.Options.UseFont = True
        Me.opT4.Properties.AutoHeight = False
        Me.opT4.Properties.Caption = "T4 - Corte Costituzionale categoria ad esaurimento"
        Me.opT4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT4.Size = New System.Drawing.Size(239, 19)
        Me.opT4.TabIndex = 25
        '
        'opT3
        '
        Me.opT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT3.Location = New System.Drawing.Point(12, 366)
        Me.opT3.Name = "opT3"
        Me.opT3.NTSCheckValue = "S"
        Me.opT3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT3.Properties.Appearance.Options.UseBackColor = True
        Me.opT3.Properties.Appearance.Options.UseFont = True
        Me.opT3.Properties.AutoHeight = False
        Me.opT3.Properties.Caption = "T3 - Indennità o assegno vitalizio a parlamentare cessato dal mandato in corso d'anno"
        Me.opT3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT3.Size = New System.Drawing.Size(389, 19)
        Me.opT3.TabIndex = 24
        '
        'opT2
        '
        Me.opT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT2.Location = New System.Drawing.Point(12, 349)
        Me.opT2.Name = "opT2"
        Me.opT2.NTSCheckValue = "S"
        Me.opT2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT2.Properties.Appearance.Options.UseBackColor = True
        Me.opT2.Properties.Appearance.Options.UseFont = True
        Me.opT2.Properties.AutoHeight = False
        Me.opT2.Properties.Caption = "T2 - Assegno vitalizio diretto o di reversibilità a parlamentare o a guidice costituzionale"
        Me.opT2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT2.Size = New System.Drawing.Size(389, 19)
        Me.opT2.TabIndex = 23
        '
        'opT1
        '
        Me.opT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT1.Location = New System.Drawing.Point(12, 332)
        Me.opT1.Name = "opT1"
        Me.opT1.NTSCheckValue = "S"
        Me.opT1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT1.Properties.Appearance.Options.UseBackColor = True
        Me.opT1.Properties.Appearance.Options.UseFont = True
        Me.opT1.Properties.AutoHeight = False
        Me.opT1.Properties.Caption = "T1 - Indennità a parlamentare o a giudice costituzionale"
        Me.opT1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT1.Size = New System.Drawing.Size(251, 19)
        Me.opT1.TabIndex = 22
        '
        'lbT
        '
        Me.lbT.AutoSize = True
        Me.lbT.BackColor = System.Drawing.Color.Transparent
        Me.lbT.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbT.Location = New System.Drawing.Point(28, 296)
        Me.lbT.Name = "lbT"
        Me.lbT.NTSDbField = ""
        Me.lbT.Size = New System.Drawing.Size(703, 36)
        Me.lbT.TabIndex = 21
        Me.lbT.Text = resources.GetString("lbT.Text")
        Me.lbT.Tooltip = ""
        Me.lbT.UseMnemonic = False
        '
        'opT
        '
        Me.opT.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT.Location = New System.Drawing.Point(12, 304)
        Me.opT.Name = "opT"
        Me.opT.NTSCheckValue = "S"
        Me.opT.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT.Properties.Appearance.Options.UseBackColor = True
        Me.opT.Properties.AutoHeight = False
        Me.opT.Properties.Caption = ""
        Me.opT.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT.Size = New System.Drawing.Size(19, 19)
        Me.opT.TabIndex = 20
        '
        'lbS
        '
        Me.lbS.AutoSize = True
        Me.lbS.BackColor = System.Drawing.Color.Transparent
        Me.lbS.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbS.Location = New System.Drawing.Point(28, 271)
        Me.lbS.Name = "lbS"
        Me.lbS.NTSDbField = ""
        Me.lbS.Size = New System.Drawing.Size(673, 24)
        Me.lbS.TabIndex = 19
        Me.lbS.Text = resources.GetString("lbS.Text")
        Me.lbS.Tooltip = ""
        Me.lbS.UseMnemonic = False
        '
        'opS
        '
        Me.opS.Cursor = System.Windows.Forms.Cursors.Default
        Me.opS.Location = New System.Drawing.Point(12, 273)
        Me.opS.Name = "opS"
        Me.opS.NTSCheckValue = "S"
        Me.opS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opS.Properties.Appearance.Options.UseBackColor = True
        Me.opS.Properties.AutoHeight = False
        Me.opS.Properties.Caption = ""
        Me.opS.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opS.Size = New System.Drawing.Size(19, 19)
        Me.opS.TabIndex = 18
        '
        'opR
        '
        Me.opR.Cursor = System.Windows.Forms.Cursors.Default
        Me.opR.Location = New System.Drawing.Point(12, 254)
        Me.opR.Name = "opR"
        Me.opR.NTSCheckValue = "S"
        Me.opR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opR.Properties.Appearance.Options.UseBackColor = True
        Me.opR.Properties.Appearance.Options.UseFont = True
        Me.opR.Properties.AutoHeight = False
        Me.opR.Properties.Caption = "R - Medici che svolgono attività libero-professionale intramuraria (art. 50, comma1, lett. e), del Tuir)"
        Me.opR.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opR.Size = New System.Drawing.Size(439, 19)
        Me.opR.TabIndex = 17
        '
        'opQ
        '
        Me.opQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opQ.Location = New System.Drawing.Point(12, 237)
        Me.opQ.Name = "opQ"
        Me.opQ.NTSCheckValue = "S"
        Me.opQ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opQ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opQ.Properties.Appearance.Options.UseBackColor = True
        Me.opQ.Properties.Appearance.Options.UseFont = True
        Me.opQ.Properties.AutoHeight = False
        Me.opQ.Properties.Caption = "Q - Ministri del culto (art. 50, comma 1, lett. d), del Tuir)"
        Me.opQ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opQ.Size = New System.Drawing.Size(262, 19)
        Me.opQ.TabIndex = 16
        '
        'lbP
        '
        Me.lbP.AutoSize = True
        Me.lbP.BackColor = System.Drawing.Color.Transparent
        Me.lbP.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbP.Location = New System.Drawing.Point(28, 213)
        Me.lbP.Name = "lbP"
        Me.lbP.NTSDbField = ""
        Me.lbP.Size = New System.Drawing.Size(533, 24)
        Me.lbP.TabIndex = 15
        Me.lbP.Text = resources.GetString("lbP.Text")
        Me.lbP.Tooltip = ""
        Me.lbP.UseMnemonic = False
        '
        'opP
        '
        Me.opP.Cursor = System.Windows.Forms.Cursors.Default
        Me.opP.Location = New System.Drawing.Point(12, 216)
        Me.opP.Name = "opP"
        Me.opP.NTSCheckValue = "S"
        Me.opP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opP.Properties.Appearance.Options.UseBackColor = True
        Me.opP.Properties.AutoHeight = False
        Me.opP.Properties.Caption = ""
        Me.opP.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opP.Size = New System.Drawing.Size(19, 19)
        Me.opP.TabIndex = 14
        '
        'opN
        '
        Me.opN.Cursor = System.Windows.Forms.Cursors.Default
        Me.opN.Location = New System.Drawing.Point(12, 196)
        Me.opN.Name = "opN"
        Me.opN.NTSCheckValue = "S"
        Me.opN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.opN.Properties.Appearance.Options.UseBackColor = True
        Me.opN.Properties.Appearance.Options.UseFont = True
        Me.opN.Properties.AutoHeight = False
        Me.opN.Properties.Caption = "N - Percipienti indennità e compensi erogati per incarichi svolti in qualità di dipendente (art. 50, comma 1, lett. b) del Tuir)"
        Me.opN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opN.Size = New System.Drawing.Size(533, 19)
        Me.opN.TabIndex = 13
        '
        'lbM
        '
        Me.lbM.AutoSize = True
        Me.lbM.BackColor = System.Drawing.Color.Transparent
        Me.lbM.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbM.Location = New System.Drawing.Point(28, 172)
        Me.lbM.Name = "lbM"
        Me.lbM.NTSDbField = ""
        Me.lbM.Size = New System.Drawing.Size(670, 24)
        Me.lbM.TabIndex = 12
        Me.lbM.Text = resources.GetString("lbM.Text")
        Me.lbM.Tooltip = ""
        Me.lbM.UseMnemonic = False
        '
        'opM
        '
        Me.opM.Cursor = System.Windows.Forms.Cursors.Default
        Me.opM.Location = New System.Drawing.Point(12, 175)
        Me.opM.Name = "opM"
        Me.opM.NTSCheckValue = "S"
        Me.opM.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opM.Properties.Appearance.Options.UseBackColor = True
        Me.opM.Properties.AutoHeight = False
        Me.opM.Properties.Caption = ""
        Me.opM.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opM.Size = New System.Drawing.Size(19, 19)
        Me.opM.TabIndex = 11
        '
        'opL
        '
        Me.opL.Cursor = System.Windows.Forms.Cursors.Default
        Me.opL.Location = New System.Drawing.Point(12, 156)
        Me.opL.Name = "opL"
        Me.opL.NTSCheckValue = "S"
        Me.opL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opL.Properties.Appearance.Options.UseBackColor = True
        Me.opL.Properties.Appearance.Options.UseFont = True
        Me.opL.Properties.AutoHeight = False
        Me.opL.Properties.Caption = "L - Dipendenti all'estero"
        Me.opL.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opL.Size = New System.Drawing.Size(127, 19)
        Me.opL.TabIndex = 10
        '
        'opK
        '
        Me.opK.Cursor = System.Windows.Forms.Cursors.Default
        Me.opK.Location = New System.Drawing.Point(12, 139)
        Me.opK.Name = "opK"
        Me.opK.NTSCheckValue = "S"
        Me.opK.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opK.Properties.Appearance.Options.UseBackColor = True
        Me.opK.Properties.Appearance.Options.UseFont = True
        Me.opK.Properties.AutoHeight = False
        Me.opK.Properties.Caption = "K - Magistrati"
        Me.opK.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opK.Size = New System.Drawing.Size(82, 19)
        Me.opK.TabIndex = 9
        '
        'opH
        '
        Me.opH.Cursor = System.Windows.Forms.Cursors.Default
        Me.opH.Location = New System.Drawing.Point(12, 122)
        Me.opH.Name = "opH"
        Me.opH.NTSCheckValue = "S"
        Me.opH.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opH.Properties.Appearance.Options.UseBackColor = True
        Me.opH.Properties.Appearance.Options.UseFont = True
        Me.opH.Properties.AutoHeight = False
        Me.opH.Properties.Caption = "H - Ufficiali"
        Me.opH.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opH.Size = New System.Drawing.Size(72, 19)
        Me.opH.TabIndex = 8
        '
        'opG
        '
        Me.opG.Cursor = System.Windows.Forms.Cursors.Default
        Me.opG.Location = New System.Drawing.Point(12, 105)
        Me.opG.Name = "opG"
        Me.opG.NTSCheckValue = "S"
        Me.opG.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opG.Properties.Appearance.Options.UseBackColor = True
        Me.opG.Properties.Appearance.Options.UseFont = True
        Me.opG.Properties.AutoHeight = False
        Me.opG.Properties.Caption = "G - Sottufficiali"
        Me.opG.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opG.Size = New System.Drawing.Size(93, 19)
        Me.opG.TabIndex = 7
        '
        'opF
        '
        Me.opF.Cursor = System.Windows.Forms.Cursors.Default
        Me.opF.Location = New System.Drawing.Point(12, 88)
        Me.opF.Name = "opF"
        Me.opF.NTSCheckValue = "S"
        Me.opF.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opF.Properties.Appearance.Options.UseBackColor = True
        Me.opF.Properties.Appearance.Options.UseFont = True
        Me.opF.Properties.AutoHeight = False
        Me.opF.Properties.Caption = "F - Graduati e truppa"
        Me.opF.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opF.Size = New System.Drawing.Size(116, 19)
        Me.opF.TabIndex = 6
        '
        'opE
        '
        Me.opE.Cursor = System.Windows.Forms.Cursors.Default
        Me.opE.Location = New System.Drawing.Point(12, 71)
        Me.opE.Name = "opE"
        Me.opE.NTSCheckValue = "S"
        Me.opE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opE.Properties.Appearance.Options.UseBackColor = True
        Me.opE.Properties.Appearance.Options.UseFont = True
        Me.opE.Properties.AutoHeight = False
        Me.opE.Properties.Caption = "E - Insegnanti e direttori di scuola elementare"
        Me.opE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opE.Size = New System.Drawing.Size(219, 19)
        Me.opE.TabIndex = 5
        '
        'opD
        '
        Me.opD.Cursor = System.Windows.Forms.Cursors.Default
        Me.opD.Location = New System.Drawing.Point(12, 54)
        Me.opD.Name = "opD"
        Me.opD.NTSCheckValue = "S"
        Me.opD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opD.Properties.Appearance.Options.UseBackColor = True
        Me.opD.Properties.Appearance.Options.UseFont = True
        Me.opD.Properties.AutoHeight = False
        Me.opD.Properties.Caption = "D - Insegnanti e presidi di scuola media"
        Me.opD.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opD.Size = New System.Drawing.Size(191, 19)
        Me.opD.TabIndex = 4
        '
        'opC
        '
        Me.opC.Cursor = System.Windows.Forms.Cursors.Default
        Me.opC.Location = New System.Drawing.Point(12, 37)
        Me.opC.Name = "opC"
        Me.opC.NTSCheckValue = "S"
        Me.opC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opC.Properties.Appearance.Options.UseBackColor = True
        Me.opC.Properties.Appearance.Options.UseFont = True
        Me.opC.Properties.AutoHeight = False
        Me.opC.Properties.Caption = "C - Insegnanti universitari, compresi docenti, incaricati, ricercatori e assimilati"
        Me.opC.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opC.Size = New System.Drawing.Size(347, 19)
        Me.opC.TabIndex = 3
        '
        'opB
        '
        Me.opB.Cursor = System.Windows.Forms.Cursors.Default
        Me.opB.Location = New System.Drawing.Point(12, 20)
        Me.opB.Name = "opB"
        Me.opB.NTSCheckValue = "S"
        Me.opB.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opB.Properties.Appearance.Options.UseBackColor = True
        Me.opB.Properties.Appearance.Options.UseFont = True
        Me.opB.Properties.AutoHeight = False
        Me.opB.Properties.Caption = "B - Pensionati da casellario pensionistico"
        Me.opB.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opB.Size = New System.Drawing.Size(191, 19)
        Me.opB.TabIndex = 2
        '
        'opA
        '
        Me.opA.Cursor = System.Windows.Forms.Cursors.Default
        Me.opA.EditValue = True
        Me.opA.Location = New System.Drawing.Point(12, 3)
        Me.opA.Name = "opA"
        Me.opA.NTSCheckValue = "S"
        Me.opA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opA.Properties.Appearance.Options.UseBackColor = True
        Me.opA.Properties.Appearance.Options.UseFont = True
        Me.opA.Properties.AutoHeight = False
        Me.opA.Properties.Caption = "A - Pensionati"
        Me.opA.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opA.Size = New System.Drawing.Size(82, 19)
        Me.opA.TabIndex = 1
        '
        'FRMPECATE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(747, 542)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPECATE"
        Me.Text = "CATEGORIA PARTICOLARE DIPENDENTE/PERCETTORE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.opZ2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnPulsanti As NTSPanel
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents pnControlli As NTSPanel
    Public WithEvents opF As NTSRadioButton
    Public WithEvents opE As NTSRadioButton
    Public WithEvents opD As NTSRadioButton
    Public WithEvents opC As NTSRadioButton
    Public WithEvents opB As NTSRadioButton
    Public WithEvents opA As NTSRadioButton
    Public WithEvents opM As NTSRadioButton
    Public WithEvents opL As NTSRadioButton
    Public WithEvents opK As NTSRadioButton
    Public WithEvents opH As NTSRadioButton
    Public WithEvents opG As NTSRadioButton
    Public WithEvents lbM As NTSLabel
    Public WithEvents opN As NTSRadioButton
    Public WithEvents lbP As NTSLabel
    Public WithEvents opP As NTSRadioButton
    Public WithEvents opQ As NTSRadioButton
    Public WithEvents opR As NTSRadioButton
    Public WithEvents lbS As NTSLabel
    Public WithEvents opS As NTSRadioButton
    Public WithEvents lbT As NTSLabel
    Public WithEvents opT As NTSRadioButton
    Public WithEvents opT1 As NTSRadioButton
    Public WithEvents opT2 As NTSRadioButton
    Public WithEvents opT3 As NTSRadioButton
    Public WithEvents opT4 As NTSRadioButton
    Public WithEvents opU As NTSRadioButton
    Public WithEvents lbV As NTSLabel
    Public WithEvents opV As NTSRadioButton
    Public WithEvents opW As NTSRadioButton
    Public WithEvents opY As NTSRadioButton
    Public WithEvents opZ As NTSRadioButton
    Public WithEvents opZ2 As NTSRadioButton
End Class
