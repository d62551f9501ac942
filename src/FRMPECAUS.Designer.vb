Partial Class FRMPECAUS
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPECAUS))
        Me.pnPulsanti = New NTSPanel
        Me.cmdOk = New NTSButton
        Me.cmdAnnulla = New NTSButton
        Me.tsCauc = New NTSTabControl
        Me.NtsTabPage1 = New NTSTabPage
        Me.pnControlli1 = New NTSPanel
        Me.opM2 = New NTSRadioButton
        Me.lbO1 = New NTSLabel
        Me.opO1 = New NTSRadioButton
        Me.opO = New NTSRadioButton
        Me.lbN = New NTSLabel
        Me.opN = New NTSRadioButton
        Me.opM1 = New NTSRadioButton
        Me.opM = New NTSRadioButton
        Me.lbL1 = New NTSLabel
        Me.opL1 = New NTSRadioButton
        Me.lbL = New NTSLabel
        Me.opL = New NTSRadioButton
        Me.opI = New NTSRadioButton
        Me.lbH = New NTSLabel
        Me.opH = New NTSRadioButton
        Me.opG = New NTSRadioButton
        Me.opE = New NTSRadioButton
        Me.lbC = New NTSLabel
        Me.opC = New NTSRadioButton
        Me.opD = New NTSRadioButton
        Me.lbB = New NTSLabel
        Me.opB = New NTSRadioButton
        Me.opA = New NTSRadioButton
        Me.NtsTabPage2 = New NTSTabPage
        Me.pnControlli2 = New NTSPanel
        Me.opV2 = New NTSRadioButton
        Me.lbP = New NTSLabel
        Me.opZ = New NTSRadioButton
        Me.opP = New NTSRadioButton
        Me.lbY = New NTSLabel
        Me.opY = New NTSRadioButton
        Me.lbX = New NTSLabel
        Me.opX = New NTSRadioButton
        Me.lbW = New NTSLabel
        Me.opW = New NTSRadioButton
        Me.lbV1 = New NTSLabel
        Me.opV1 = New NTSRadioButton
        Me.lbV = New NTSLabel
        Me.opV = New NTSRadioButton
        Me.opU = New NTSRadioButton
        Me.opT = New NTSRadioButton
        Me.opS = New NTSRadioButton
        Me.opR = New NTSRadioButton
        Me.opQ = New NTSRadioButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.tsCauc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsCauc.SuspendLayout()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnControlli1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli1.SuspendLayout()
        CType(Me.opM2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opO1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opM1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.pnControlli2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli2.SuspendLayout()
        CType(Me.opV2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opV1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Location = New System.Drawing.Point(0, 431)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(736, 31)
        Me.pnPulsanti.TabIndex = 54
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImagePath = ""
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(413, 3)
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
        Me.cmdAnnulla.Location = New System.Drawing.Point(575, 3)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(156, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'tsCauc
        '
        Me.tsCauc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsCauc.Location = New System.Drawing.Point(0, 0)
        Me.tsCauc.Name = "tsCauc"
        Me.tsCauc.SelectedTabPage = Me.NtsTabPage1
        Me.tsCauc.Size = New System.Drawing.Size(736, 431)
        Me.tsCauc.TabIndex = 44
        Me.tsCauc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2})
        Me.tsCauc.Text = "NtsTabControl1"
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Controls.Add(Me.pnControlli1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(727, 401)
        Me.NtsTabPage1.Text = "&1 - Prima parte"
        '
        'pnControlli1
        '
        Me.pnControlli1.AllowDrop = True
        Me.pnControlli1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli1.Appearance.Options.UseBackColor = True
        Me.pnControlli1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli1.Controls.Add(Me.opM2)
        Me.pnControlli1.Controls.Add(Me.lbO1)
        Me.pnControlli1.Controls.Add(Me.opO1)
        Me.pnControlli1.Controls.Add(Me.opO)
        Me.pnControlli1.Controls.Add(Me.lbN)
        Me.pnControlli1.Controls.Add(Me.opN)
        Me.pnControlli1.Controls.Add(Me.opM1)
        Me.pnControlli1.Controls.Add(Me.opM)
        Me.pnControlli1.Controls.Add(Me.lbL1)
        Me.pnControlli1.Controls.Add(Me.opL1)
        Me.pnControlli1.Controls.Add(Me.lbL)
        Me.pnControlli1.Controls.Add(Me.opL)
        Me.pnControlli1.Controls.Add(Me.opI)
        Me.pnControlli1.Controls.Add(Me.lbH)
        Me.pnControlli1.Controls.Add(Me.opH)
        Me.pnControlli1.Controls.Add(Me.opG)
        Me.pnControlli1.Controls.Add(Me.opE)
        Me.pnControlli1.Controls.Add(Me.lbC)
        Me.pnControlli1.Controls.Add(Me.opC)
        Me.pnControlli1.Controls.Add(Me.opD)
        Me.pnControlli1.Controls.Add(Me.lbB)
        Me.pnControlli1.Controls.Add(Me.opB)
        Me.pnControlli1.Controls.Add(Me.opA)
        Me.pnControlli1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli1.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli1.Name = "pnControlli1"
        Me.pnControlli1.NTSActiveTrasparency = True
        Me.pnControlli1.Size = New System.Drawing.Size(727, 401)
        Me.pnControlli1.TabIndex = 55
        Me.pnControlli1.Text = "NtsPanel1"
        '
        'opM2
        '
        Me.opM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opM2.Location = New System.Drawing.Point(12, 251)
        Me.opM2.Name = "opM2"
        Me.opM2.NTSCheckValue = "S"
        Me.opM2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opM2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opM2.Properties.Appearance.Options.UseBackColor = True
        Me.opM2.Properties.Appearance.Options.UseFont = True
        Me.opM2.Properties.AutoHeight = False
        Me.opM2.Properties.Caption = "M2 - Prestazioni di lavoro autonomo non esercitate abitualmente per le quali sussiste l’obbligo di iscrizione alla Gestione Separata ENPAPI"
        Me.opM2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opM2.Size = New System.Drawing.Size(600, 19)
        Me.opM2.TabIndex = 35
        '
        'lbO1
        '
        Me.lbO1.AutoSize = True
        Me.lbO1.BackColor = System.Drawing.Color.Transparent
        Me.lbO1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbO1.Location = New System.Drawing.Point(28, 339)
        Me.lbO1.Name = "lbO1"
        Me.lbO1.NTSDbField = ""
        Me.lbO1.Size = New System.Drawing.Size(667, 24)
        Me.lbO1.TabIndex = 34
        Me.lbO1.Text = "O1 - Redditi derivanti dall'assunzione di obblighi di fare, di non fare o permettere, per le quali non sussiste l'obbligo di iscrizione alla gestione separata" & vbCrLf & "       (Circ. INPS n. 104/2001)"
        Me.lbO1.Tooltip = ""
        Me.lbO1.UseMnemonic = False
        '
        'opO1
        '
        Me.opO1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opO1.Location = New System.Drawing.Point(12, 339)
        Me.opO1.Name = "opO1"
        Me.opO1.NTSCheckValue = "S"
        Me.opO1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opO1.Properties.Appearance.Options.UseBackColor = True
        Me.opO1.Properties.AutoHeight = False
        Me.opO1.Properties.Caption = ""
        Me.opO1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opO1.Size = New System.Drawing.Size(19, 19)
        Me.opO1.TabIndex = 33
        '
        'opO
        '
        Me.opO.Cursor = System.Windows.Forms.Cursors.Default
        Me.opO.Location = New System.Drawing.Point(12, 321)
        Me.opO.Name = "opO"
        Me.opO.NTSCheckValue = "S"
        Me.opO.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opO.Properties.Appearance.Options.UseBackColor = True
        Me.opO.Properties.Appearance.Options.UseFont = True
        Me.opO.Properties.AutoHeight = False
        Me.opO.Properties.Caption = "O - Prestazioni di lavoro autonomo non esercitate abitualmente, per le quali non sussiste l'obbligo di iscrizione alla gestione separata (Circ. INPS n: 104/2001)"
        Me.opO.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opO.Size = New System.Drawing.Size(679, 19)
        Me.opO.TabIndex = 32
        '
        'lbN
        '
        Me.lbN.AutoSize = True
        Me.lbN.BackColor = System.Drawing.Color.Transparent
        Me.lbN.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbN.Location = New System.Drawing.Point(29, 273)
        Me.lbN.Name = "lbN"
        Me.lbN.NTSDbField = ""
        Me.lbN.Size = New System.Drawing.Size(667, 48)
        Me.lbN.TabIndex = 31
        Me.lbN.Text = resources.GetString("lbN.Text")
        Me.lbN.Tooltip = ""
        Me.lbN.UseMnemonic = False
        '
        'opN
        '
        Me.opN.Cursor = System.Windows.Forms.Cursors.Default
        Me.opN.Location = New System.Drawing.Point(12, 289)
        Me.opN.Name = "opN"
        Me.opN.NTSCheckValue = "S"
        Me.opN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opN.Properties.Appearance.Options.UseBackColor = True
        Me.opN.Properties.AutoHeight = False
        Me.opN.Properties.Caption = ""
        Me.opN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opN.Size = New System.Drawing.Size(19, 19)
        Me.opN.TabIndex = 30
        '
        'opM1
        '
        Me.opM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opM1.Location = New System.Drawing.Point(12, 234)
        Me.opM1.Name = "opM1"
        Me.opM1.NTSCheckValue = "S"
        Me.opM1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opM1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opM1.Properties.Appearance.Options.UseBackColor = True
        Me.opM1.Properties.Appearance.Options.UseFont = True
        Me.opM1.Properties.AutoHeight = False
        Me.opM1.Properties.Caption = "M1 - Redditi derivanti dall'assunzione di obblighi di fare, di non fare o permettere"
        Me.opM1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opM1.Size = New System.Drawing.Size(365, 19)
        Me.opM1.TabIndex = 29
        '
        'opM
        '
        Me.opM.Cursor = System.Windows.Forms.Cursors.Default
        Me.opM.Location = New System.Drawing.Point(12, 217)
        Me.opM.Name = "opM"
        Me.opM.NTSCheckValue = "S"
        Me.opM.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opM.Properties.Appearance.Options.UseBackColor = True
        Me.opM.Properties.Appearance.Options.UseFont = True
        Me.opM.Properties.AutoHeight = False
        Me.opM.Properties.Caption = "M - Prestazioni di lavoro autonomo non esercitate abitualmente"
        Me.opM.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opM.Size = New System.Drawing.Size(291, 19)
        Me.opM.TabIndex = 28
        '
        'lbL1
        '
        Me.lbL1.AutoSize = True
        Me.lbL1.BackColor = System.Drawing.Color.Transparent
        Me.lbL1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbL1.Location = New System.Drawing.Point(30, 193)
        Me.lbL1.Name = "lbL1"
        Me.lbL1.NTSDbField = ""
        Me.lbL1.Size = New System.Drawing.Size(686, 24)
        Me.lbL1.TabIndex = 27
        Me.lbL1.Text = resources.GetString("lbL1.Text")
        Me.lbL1.Tooltip = ""
        Me.lbL1.UseMnemonic = False
        '
        'opL1
        '
        Me.opL1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opL1.Location = New System.Drawing.Point(12, 194)
        Me.opL1.Name = "opL1"
        Me.opL1.NTSCheckValue = "S"
        Me.opL1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opL1.Properties.Appearance.Options.UseBackColor = True
        Me.opL1.Properties.AutoHeight = False
        Me.opL1.Properties.Caption = ""
        Me.opL1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opL1.Size = New System.Drawing.Size(19, 19)
        Me.opL1.TabIndex = 26
        '
        'lbL
        '
        Me.lbL.AutoSize = True
        Me.lbL.BackColor = System.Drawing.Color.Transparent
        Me.lbL.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbL.Location = New System.Drawing.Point(30, 167)
        Me.lbL.Name = "lbL"
        Me.lbL.NTSDbField = ""
        Me.lbL.Size = New System.Drawing.Size(681, 24)
        Me.lbL.TabIndex = 25
        Me.lbL.Text = resources.GetString("lbL.Text")
        Me.lbL.Tooltip = ""
        Me.lbL.UseMnemonic = False
        '
        'opL
        '
        Me.opL.Cursor = System.Windows.Forms.Cursors.Default
        Me.opL.Location = New System.Drawing.Point(12, 168)
        Me.opL.Name = "opL"
        Me.opL.NTSCheckValue = "S"
        Me.opL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opL.Properties.Appearance.Options.UseBackColor = True
        Me.opL.Properties.AutoHeight = False
        Me.opL.Properties.Caption = ""
        Me.opL.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opL.Size = New System.Drawing.Size(19, 19)
        Me.opL.TabIndex = 24
        '
        'opI
        '
        Me.opI.Cursor = System.Windows.Forms.Cursors.Default
        Me.opI.Location = New System.Drawing.Point(12, 149)
        Me.opI.Name = "opI"
        Me.opI.NTSCheckValue = "S"
        Me.opI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opI.Properties.Appearance.Options.UseBackColor = True
        Me.opI.Properties.Appearance.Options.UseFont = True
        Me.opI.Properties.AutoHeight = False
        Me.opI.Properties.Caption = "I - Indennità corrisposte per la cessazione da funzioni notarili"
        Me.opI.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opI.Size = New System.Drawing.Size(274, 19)
        Me.opI.TabIndex = 23
        '
        'lbH
        '
        Me.lbH.AutoSize = True
        Me.lbH.BackColor = System.Drawing.Color.Transparent
        Me.lbH.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbH.Location = New System.Drawing.Point(30, 125)
        Me.lbH.Name = "lbH"
        Me.lbH.NTSDbField = ""
        Me.lbH.Size = New System.Drawing.Size(622, 24)
        Me.lbH.TabIndex = 22
        Me.lbH.Text = resources.GetString("lbH.Text")
        Me.lbH.Tooltip = ""
        Me.lbH.UseMnemonic = False
        '
        'opH
        '
        Me.opH.Cursor = System.Windows.Forms.Cursors.Default
        Me.opH.Location = New System.Drawing.Point(12, 126)
        Me.opH.Name = "opH"
        Me.opH.NTSCheckValue = "S"
        Me.opH.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opH.Properties.Appearance.Options.UseBackColor = True
        Me.opH.Properties.AutoHeight = False
        Me.opH.Properties.Caption = ""
        Me.opH.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opH.Size = New System.Drawing.Size(19, 19)
        Me.opH.TabIndex = 21
        '
        'opG
        '
        Me.opG.Cursor = System.Windows.Forms.Cursors.Default
        Me.opG.Location = New System.Drawing.Point(12, 106)
        Me.opG.Name = "opG"
        Me.opG.NTSCheckValue = "S"
        Me.opG.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opG.Properties.Appearance.Options.UseBackColor = True
        Me.opG.Properties.Appearance.Options.UseFont = True
        Me.opG.Properties.AutoHeight = False
        Me.opG.Properties.Caption = "G - Indennità corrisposte per la cessazione di attività sportiva professionale"
        Me.opG.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opG.Size = New System.Drawing.Size(340, 19)
        Me.opG.TabIndex = 20
        '
        'opE
        '
        Me.opE.Cursor = System.Windows.Forms.Cursors.Default
        Me.opE.Location = New System.Drawing.Point(12, 89)
        Me.opE.Name = "opE"
        Me.opE.NTSCheckValue = "S"
        Me.opE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opE.Properties.Appearance.Options.UseBackColor = True
        Me.opE.Properties.Appearance.Options.UseFont = True
        Me.opE.Properties.AutoHeight = False
        Me.opE.Properties.Caption = "E - Levata di protesti cambiari da parte dei segretari comunali"
        Me.opE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opE.Size = New System.Drawing.Size(285, 19)
        Me.opE.TabIndex = 19
        '
        'lbC
        '
        Me.lbC.AutoSize = True
        Me.lbC.BackColor = System.Drawing.Color.Transparent
        Me.lbC.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbC.Location = New System.Drawing.Point(30, 47)
        Me.lbC.Name = "lbC"
        Me.lbC.NTSDbField = ""
        Me.lbC.Size = New System.Drawing.Size(423, 24)
        Me.lbC.TabIndex = 18
        Me.lbC.Text = "C - Utili derivanti da contratti di associazione in partecipazione e da contratti di cointeressenza," & vbCrLf & "      quando l'apporto è costituito esclusivamente dalla prestazione di lavoro"
        Me.lbC.Tooltip = ""
        Me.lbC.UseMnemonic = False
        '
        'opC
        '
        Me.opC.Cursor = System.Windows.Forms.Cursors.Default
        Me.opC.Location = New System.Drawing.Point(12, 48)
        Me.opC.Name = "opC"
        Me.opC.NTSCheckValue = "S"
        Me.opC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opC.Properties.Appearance.Options.UseBackColor = True
        Me.opC.Properties.AutoHeight = False
        Me.opC.Properties.Caption = ""
        Me.opC.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opC.Size = New System.Drawing.Size(19, 19)
        Me.opC.TabIndex = 17
        '
        'opD
        '
        Me.opD.Cursor = System.Windows.Forms.Cursors.Default
        Me.opD.Location = New System.Drawing.Point(12, 72)
        Me.opD.Name = "opD"
        Me.opD.NTSCheckValue = "S"
        Me.opD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opD.Properties.Appearance.Options.UseBackColor = True
        Me.opD.Properties.Appearance.Options.UseFont = True
        Me.opD.Properties.AutoHeight = False
        Me.opD.Properties.Caption = "D - Utili spettanti a soci promotori ed a soci fondatori delle società di capitali"
        Me.opD.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opD.Size = New System.Drawing.Size(340, 19)
        Me.opD.TabIndex = 16
        '
        'lbB
        '
        Me.lbB.AutoSize = True
        Me.lbB.BackColor = System.Drawing.Color.Transparent
        Me.lbB.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbB.Location = New System.Drawing.Point(30, 21)
        Me.lbB.Name = "lbB"
        Me.lbB.NTSDbField = ""
        Me.lbB.Size = New System.Drawing.Size(545, 24)
        Me.lbB.TabIndex = 15
        Me.lbB.Text = resources.GetString("lbB.Text")
        Me.lbB.Tooltip = ""
        Me.lbB.UseMnemonic = False
        '
        'opB
        '
        Me.opB.Cursor = System.Windows.Forms.Cursors.Default
        Me.opB.Location = New System.Drawing.Point(12, 22)
        Me.opB.Name = "opB"
        Me.opB.NTSCheckValue = "S"
        Me.opB.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opB.Properties.Appearance.Options.UseBackColor = True
        Me.opB.Properties.AutoHeight = False
        Me.opB.Properties.Caption = ""
        Me.opB.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opB.Size = New System.Drawing.Size(19, 19)
        Me.opB.TabIndex = 14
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
        Me.opA.Properties.Caption = "A - Prestazioni di lavoro autonomo rientranti nell'esercizio di arte o professione abituale"
        Me.opA.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opA.Size = New System.Drawing.Size(389, 19)
        Me.opA.TabIndex = 13
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnControlli2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(727, 401)
        Me.NtsTabPage2.Text = "&2 - Seconda parte"
        '
        'pnControlli2
        '
        Me.pnControlli2.AllowDrop = True
        Me.pnControlli2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli2.Appearance.Options.UseBackColor = True
        Me.pnControlli2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli2.Controls.Add(Me.opV2)
        Me.pnControlli2.Controls.Add(Me.lbP)
        Me.pnControlli2.Controls.Add(Me.opZ)
        Me.pnControlli2.Controls.Add(Me.opP)
        Me.pnControlli2.Controls.Add(Me.lbY)
        Me.pnControlli2.Controls.Add(Me.opY)
        Me.pnControlli2.Controls.Add(Me.lbX)
        Me.pnControlli2.Controls.Add(Me.opX)
        Me.pnControlli2.Controls.Add(Me.lbW)
        Me.pnControlli2.Controls.Add(Me.opW)
        Me.pnControlli2.Controls.Add(Me.lbV1)
        Me.pnControlli2.Controls.Add(Me.opV1)
        Me.pnControlli2.Controls.Add(Me.lbV)
        Me.pnControlli2.Controls.Add(Me.opV)
        Me.pnControlli2.Controls.Add(Me.opU)
        Me.pnControlli2.Controls.Add(Me.opT)
        Me.pnControlli2.Controls.Add(Me.opS)
        Me.pnControlli2.Controls.Add(Me.opR)
        Me.pnControlli2.Controls.Add(Me.opQ)
        Me.pnControlli2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli2.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnControlli2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnControlli2.Name = "pnControlli2"
        Me.pnControlli2.NTSActiveTrasparency = True
        Me.pnControlli2.Size = New System.Drawing.Size(727, 401)
        Me.pnControlli2.TabIndex = 57
        Me.pnControlli2.Text = "NtsPanel1"
        '
        'opV2
        '
        Me.opV2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opV2.Location = New System.Drawing.Point(12, 198)
        Me.opV2.Name = "opV2"
        Me.opV2.NTSCheckValue = "S"
        Me.opV2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opV2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opV2.Properties.Appearance.Options.UseBackColor = True
        Me.opV2.Properties.Appearance.Options.UseFont = True
        Me.opV2.Properties.AutoHeight = False
        Me.opV2.Properties.Caption = "V2 - Redditi derivanti dalle prestazioni non esercitate abitualmente rese dagli incaricati alla vendita diretta a domicilio"
        Me.opV2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opV2.Size = New System.Drawing.Size(508, 19)
        Me.opV2.TabIndex = 60
        '
        'lbP
        '
        Me.lbP.AutoSize = True
        Me.lbP.BackColor = System.Drawing.Color.Transparent
        Me.lbP.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbP.Location = New System.Drawing.Point(31, 6)
        Me.lbP.Name = "lbP"
        Me.lbP.NTSDbField = ""
        Me.lbP.Size = New System.Drawing.Size(676, 48)
        Me.lbP.TabIndex = 36
        Me.lbP.Text = resources.GetString("lbP.Text")
        Me.lbP.Tooltip = ""
        Me.lbP.UseMnemonic = False
        '
        'opZ
        '
        Me.opZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opZ.Location = New System.Drawing.Point(12, 354)
        Me.opZ.Name = "opZ"
        Me.opZ.NTSCheckValue = "S"
        Me.opZ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opZ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opZ.Properties.Appearance.Options.UseBackColor = True
        Me.opZ.Properties.Appearance.Options.UseFont = True
        Me.opZ.Properties.AutoHeight = False
        Me.opZ.Properties.Caption = "Z - Titolo diverso dai precedenti"
        Me.opZ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opZ.Size = New System.Drawing.Size(163, 19)
        Me.opZ.TabIndex = 59
        '
        'opP
        '
        Me.opP.Cursor = System.Windows.Forms.Cursors.Default
        Me.opP.Location = New System.Drawing.Point(12, 23)
        Me.opP.Name = "opP"
        Me.opP.NTSCheckValue = "S"
        Me.opP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opP.Properties.Appearance.Options.UseBackColor = True
        Me.opP.Properties.AutoHeight = False
        Me.opP.Properties.Caption = ""
        Me.opP.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opP.Size = New System.Drawing.Size(19, 19)
        Me.opP.TabIndex = 35
        '
        'lbY
        '
        Me.lbY.AutoSize = True
        Me.lbY.BackColor = System.Drawing.Color.Transparent
        Me.lbY.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbY.Location = New System.Drawing.Point(31, 294)
        Me.lbY.Name = "lbY"
        Me.lbY.NTSDbField = ""
        Me.lbY.Size = New System.Drawing.Size(593, 60)
        Me.lbY.TabIndex = 58
        Me.lbY.Text = resources.GetString("lbY.Text")
        Me.lbY.Tooltip = ""
        Me.lbY.UseMnemonic = False
        '
        'opY
        '
        Me.opY.Cursor = System.Windows.Forms.Cursors.Default
        Me.opY.Location = New System.Drawing.Point(12, 311)
        Me.opY.Name = "opY"
        Me.opY.NTSCheckValue = "S"
        Me.opY.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opY.Properties.Appearance.Options.UseBackColor = True
        Me.opY.Properties.AutoHeight = False
        Me.opY.Properties.Caption = ""
        Me.opY.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opY.Size = New System.Drawing.Size(19, 19)
        Me.opY.TabIndex = 57
        '
        'lbX
        '
        Me.lbX.AutoSize = True
        Me.lbX.BackColor = System.Drawing.Color.Transparent
        Me.lbX.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbX.Location = New System.Drawing.Point(31, 245)
        Me.lbX.Name = "lbX"
        Me.lbX.NTSDbField = ""
        Me.lbX.Size = New System.Drawing.Size(640, 48)
        Me.lbX.TabIndex = 56
        Me.lbX.Text = resources.GetString("lbX.Text")
        Me.lbX.Tooltip = ""
        Me.lbX.UseMnemonic = False
        '
        'opX
        '
        Me.opX.Cursor = System.Windows.Forms.Cursors.Default
        Me.opX.Location = New System.Drawing.Point(12, 257)
        Me.opX.Name = "opX"
        Me.opX.NTSCheckValue = "S"
        Me.opX.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opX.Properties.Appearance.Options.UseBackColor = True
        Me.opX.Properties.AutoHeight = False
        Me.opX.Properties.Caption = ""
        Me.opX.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opX.Size = New System.Drawing.Size(19, 19)
        Me.opX.TabIndex = 55
        '
        'lbW
        '
        Me.lbW.AutoSize = True
        Me.lbW.BackColor = System.Drawing.Color.Transparent
        Me.lbW.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbW.Location = New System.Drawing.Point(30, 220)
        Me.lbW.Name = "lbW"
        Me.lbW.NTSDbField = ""
        Me.lbW.Size = New System.Drawing.Size(524, 24)
        Me.lbW.TabIndex = 54
        Me.lbW.Text = resources.GetString("lbW.Text")
        Me.lbW.Tooltip = ""
        Me.lbW.UseMnemonic = False
        '
        'opW
        '
        Me.opW.Cursor = System.Windows.Forms.Cursors.Default
        Me.opW.Location = New System.Drawing.Point(12, 220)
        Me.opW.Name = "opW"
        Me.opW.NTSCheckValue = "S"
        Me.opW.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opW.Properties.Appearance.Options.UseBackColor = True
        Me.opW.Properties.AutoHeight = False
        Me.opW.Properties.Caption = ""
        Me.opW.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opW.Size = New System.Drawing.Size(19, 19)
        Me.opW.TabIndex = 53
        '
        'lbV1
        '
        Me.lbV1.AutoSize = True
        Me.lbV1.BackColor = System.Drawing.Color.Transparent
        Me.lbV1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbV1.Location = New System.Drawing.Point(31, 171)
        Me.lbV1.Name = "lbV1"
        Me.lbV1.NTSDbField = ""
        Me.lbV1.Size = New System.Drawing.Size(612, 24)
        Me.lbV1.TabIndex = 52
        Me.lbV1.Text = resources.GetString("lbV1.Text")
        Me.lbV1.Tooltip = ""
        Me.lbV1.UseMnemonic = False
        '
        'opV1
        '
        Me.opV1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opV1.Location = New System.Drawing.Point(12, 171)
        Me.opV1.Name = "opV1"
        Me.opV1.NTSCheckValue = "S"
        Me.opV1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opV1.Properties.Appearance.Options.UseBackColor = True
        Me.opV1.Properties.AutoHeight = False
        Me.opV1.Properties.Caption = ""
        Me.opV1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opV1.Size = New System.Drawing.Size(19, 19)
        Me.opV1.TabIndex = 51
        '
        'lbV
        '
        Me.lbV.AutoSize = True
        Me.lbV.BackColor = System.Drawing.Color.Transparent
        Me.lbV.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbV.Location = New System.Drawing.Point(31, 145)
        Me.lbV.Name = "lbV"
        Me.lbV.NTSDbField = ""
        Me.lbV.Size = New System.Drawing.Size(656, 24)
        Me.lbV.TabIndex = 50
        Me.lbV.Text = resources.GetString("lbV.Text")
        Me.lbV.Tooltip = ""
        Me.lbV.UseMnemonic = False
        '
        'opV
        '
        Me.opV.Cursor = System.Windows.Forms.Cursors.Default
        Me.opV.Location = New System.Drawing.Point(12, 145)
        Me.opV.Name = "opV"
        Me.opV.NTSCheckValue = "S"
        Me.opV.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opV.Properties.Appearance.Options.UseBackColor = True
        Me.opV.Properties.AutoHeight = False
        Me.opV.Properties.Caption = ""
        Me.opV.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opV.Size = New System.Drawing.Size(19, 19)
        Me.opV.TabIndex = 49
        '
        'opU
        '
        Me.opU.Cursor = System.Windows.Forms.Cursors.Default
        Me.opU.Location = New System.Drawing.Point(12, 125)
        Me.opU.Name = "opU"
        Me.opU.NTSCheckValue = "S"
        Me.opU.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opU.Properties.Appearance.Options.UseBackColor = True
        Me.opU.Properties.Appearance.Options.UseFont = True
        Me.opU.Properties.AutoHeight = False
        Me.opU.Properties.Caption = "U - Provvigioni corrisposte a procacciatore di affari"
        Me.opU.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opU.Size = New System.Drawing.Size(238, 19)
        Me.opU.TabIndex = 48
        '
        'opT
        '
        Me.opT.Cursor = System.Windows.Forms.Cursors.Default
        Me.opT.Location = New System.Drawing.Point(12, 108)
        Me.opT.Name = "opT"
        Me.opT.NTSCheckValue = "S"
        Me.opT.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opT.Properties.Appearance.Options.UseBackColor = True
        Me.opT.Properties.Appearance.Options.UseFont = True
        Me.opT.Properties.AutoHeight = False
        Me.opT.Properties.Caption = "T - Provvigioni corrisposte a mediatore"
        Me.opT.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opT.Size = New System.Drawing.Size(190, 19)
        Me.opT.TabIndex = 47
        '
        'opS
        '
        Me.opS.Cursor = System.Windows.Forms.Cursors.Default
        Me.opS.Location = New System.Drawing.Point(12, 91)
        Me.opS.Name = "opS"
        Me.opS.NTSCheckValue = "S"
        Me.opS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opS.Properties.Appearance.Options.UseBackColor = True
        Me.opS.Properties.Appearance.Options.UseFont = True
        Me.opS.Properties.AutoHeight = False
        Me.opS.Properties.Caption = "S - Provvigioni corrisposte a commissionario"
        Me.opS.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opS.Size = New System.Drawing.Size(210, 19)
        Me.opS.TabIndex = 46
        '
        'opR
        '
        Me.opR.Cursor = System.Windows.Forms.Cursors.Default
        Me.opR.Location = New System.Drawing.Point(12, 74)
        Me.opR.Name = "opR"
        Me.opR.NTSCheckValue = "S"
        Me.opR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opR.Properties.Appearance.Options.UseBackColor = True
        Me.opR.Properties.Appearance.Options.UseFont = True
        Me.opR.Properties.AutoHeight = False
        Me.opR.Properties.Caption = "R - Provvigioni corrisposte ad agente o rappresentante di commercio plurimandatario"
        Me.opR.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opR.Size = New System.Drawing.Size(372, 19)
        Me.opR.TabIndex = 45
        '
        'opQ
        '
        Me.opQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opQ.Location = New System.Drawing.Point(12, 57)
        Me.opQ.Name = "opQ"
        Me.opQ.NTSCheckValue = "S"
        Me.opQ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opQ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opQ.Properties.Appearance.Options.UseBackColor = True
        Me.opQ.Properties.Appearance.Options.UseFont = True
        Me.opQ.Properties.AutoHeight = False
        Me.opQ.Properties.Caption = "Q - Provvigioni corrisposte ad agente o rappresentante di commercio monomandatario"
        Me.opQ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opQ.Size = New System.Drawing.Size(385, 19)
        Me.opQ.TabIndex = 44
        '
        'FRMPECAUS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(736, 462)
        Me.Controls.Add(Me.tsCauc)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPECAUS"
        Me.Text = "CAUSALI 770"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.tsCauc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsCauc.ResumeLayout(False)
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnControlli1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli1.ResumeLayout(False)
        Me.pnControlli1.PerformLayout()
        CType(Me.opM2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opO1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opM1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.pnControlli2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli2.ResumeLayout(False)
        Me.pnControlli2.PerformLayout()
        CType(Me.opV2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opV1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnPulsanti As NTSPanel
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents tsCauc As NTSTabControl
    Public WithEvents NtsTabPage1 As NTSTabPage
    Public WithEvents NtsTabPage2 As NTSTabPage
    Public WithEvents pnControlli1 As NTSPanel
    Public WithEvents lbP As NTSLabel
    Public WithEvents opP As NTSRadioButton
    Public WithEvents lbO1 As NTSLabel
    Public WithEvents opO1 As NTSRadioButton
    Public WithEvents opO As NTSRadioButton
    Public WithEvents lbN As NTSLabel
    Public WithEvents opN As NTSRadioButton
    Public WithEvents opM1 As NTSRadioButton
    Public WithEvents opM As NTSRadioButton
    Public WithEvents lbL1 As NTSLabel
    Public WithEvents opL1 As NTSRadioButton
    Public WithEvents lbL As NTSLabel
    Public WithEvents opL As NTSRadioButton
    Public WithEvents opI As NTSRadioButton
    Public WithEvents lbH As NTSLabel
    Public WithEvents opH As NTSRadioButton
    Public WithEvents opG As NTSRadioButton
    Public WithEvents opE As NTSRadioButton
    Public WithEvents lbC As NTSLabel
    Public WithEvents opC As NTSRadioButton
    Public WithEvents opD As NTSRadioButton
    Public WithEvents lbB As NTSLabel
    Public WithEvents opB As NTSRadioButton
    Public WithEvents opA As NTSRadioButton
    Public WithEvents pnControlli2 As NTSPanel
    Public WithEvents lbV As NTSLabel
    Public WithEvents opV As NTSRadioButton
    Public WithEvents opU As NTSRadioButton
    Public WithEvents opT As NTSRadioButton
    Public WithEvents opS As NTSRadioButton
    Public WithEvents opR As NTSRadioButton
    Public WithEvents opQ As NTSRadioButton
    Public WithEvents NtsTabPage3 As NTSTabPage
    Public WithEvents lbV1 As NTSLabel
    Public WithEvents opV1 As NTSRadioButton
    Public WithEvents lbW As NTSLabel
    Public WithEvents opW As NTSRadioButton
    Public WithEvents lbX As NTSLabel
    Public WithEvents opX As NTSRadioButton
    Public WithEvents lbY As NTSLabel
    Public WithEvents opY As NTSRadioButton
    Public WithEvents opZ As NTSRadioButton
    Public WithEvents opM2 As NTSRadioButton
    Public WithEvents opV2 As NTSRadioButton
End Class
