Imports System.Windows.Forms
Imports System
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Registration
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraReports.Templates
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.UserDesigner.XRDesignPanel
Imports DevExpress.Utils.Frames

Partial Class FRMPEDATI
	Inherits FRM__CHIL

	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.pnPulsanti = New NTSPanel
        Me.cmdGenera = New NTSButton
        Me.cmdSalva = New NTSButton
        Me.cmdAnnulla = New NTSButton
        Me.pnControlli = New NTSPanel
        Me.pnDatiFile = New NTSPanel
        Me.fmEmail = New NTSGroupBox
        Me.edEmail2 = New NTSTextBoxStr
        Me.lbEmail2 = New NTSLabel
        Me.ckInviaEmail = New NTSCheckBox
        Me.edEmail1 = New NTSTextBoxStr
        Me.lbEmail1 = New NTSLabel
        Me.fmPath = New NTSGroupBox
        Me.ckZipFile = New NTSCheckBox
        Me.cmdPath = New NTSButton
        Me.edPath = New NTSTextBoxStr
        Me.pnImpegno = New NTSPanel
        Me.fmFrame6 = New NTSGroupBox
        Me.opBimpinter_2 = New NTSRadioButton
        Me.opBimpinter_1 = New NTSRadioButton
        Me.NtsLabel1 = New NTSLabel
        Me.ckBfirmaimp = New NTSCheckBox
        Me.lbBdatimp = New NTSLabel
        Me.edBdatimp = New NTSTextBoxData
        Me.Line5 = New NTSLabel
        Me.lbIntermediario = New NTSLabel
        Me.Line4 = New NTSLabel
        Me.edBcodfisinter = New NTSTextBoxStr
        Me.lbBcodfisinter = New NTSLabel
        Me.lbImpegno = New NTSLabel
        Me.pnFirma = New NTSPanel
        Me.lbDdatfirm = New NTSLabel
        Me.edDdatfirm = New NTSTextBoxData
        Me.Line3 = New NTSLabel
        Me.edNumero = New NTSTextBoxNum
        Me.lbNumero = New NTSLabel
        Me.ckBfirma = New NTSCheckBox
        Me.lbFirma = New NTSLabel
        Me.pnRappresentante = New NTSPanel
        Me.cbBcodcarrappr = New NTSComboBox
        Me.Line2 = New NTSLabel
        Me.edBnomerappr = New NTSTextBoxStr
        Me.lbBnomerappr = New NTSLabel
        Me.edBcognrappr = New NTSTextBoxStr
        Me.lbBcognrappr = New NTSLabel
        Me.edBcodfisentedich = New NTSTextBoxStr
        Me.lbBcodfisentedich = New NTSLabel
        Me.lbBcodcarrappr = New NTSLabel
        Me.edBcodfisappr = New NTSTextBoxStr
        Me.lbBcodfisappr = New NTSLabel
        Me.lbRappresentante = New NTSLabel
        Me.pnSostituto = New NTSPanel
        Me.lbDcodatt = New NTSLabel
        Me.edDcodatt = New NTSTextBoxStr
        Me.lbDindir = New NTSLabel
        Me.edDindir = New NTSTextBoxStr
        Me.lbDcap = New NTSLabel
        Me.edDcap = New NTSTextBoxStr
        Me.lbDprov = New NTSLabel
        Me.edDprov = New NTSTextBoxStr
        Me.edDcomune = New NTSTextBoxStr
        Me.lbDcomune = New NTSLabel
        Me.edBemail = New NTSTextBoxStr
        Me.lbBemail = New NTSLabel
        Me.edBtel = New NTSTextBoxStr
        Me.lbBtel = New NTSLabel
        Me.edBnome = New NTSTextBoxStr
        Me.lbBnome = New NTSLabel
        Me.edBcognome = New NTSTextBoxStr
        Me.lbBcognome = New NTSLabel
        Me.edBcodfis = New NTSTextBoxStr
        Me.lbBcodfis = New NTSLabel
        Me.Line1 = New NTSLabel
        Me.lbSostituto = New NTSLabel
        Me.pnBottom = New NTSPanel
        Me.fmFrame9 = New NTSGroupBox
        Me.opSintetico = New NTSRadioButton
        Me.opOrdinario = New NTSRadioButton
        Me.ckStampaModello = New NTSCheckBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.pnDatiFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDatiFile.SuspendLayout()
        CType(Me.fmEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEmail.SuspendLayout()
        CType(Me.edEmail2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckInviaEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEmail1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPath.SuspendLayout()
        CType(Me.ckZipFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnImpegno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpegno.SuspendLayout()
        CType(Me.fmFrame6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame6.SuspendLayout()
        CType(Me.opBimpinter_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opBimpinter_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBfirmaimp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBdatimp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcodfisinter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFirma.SuspendLayout()
        CType(Me.edDdatfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBfirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnRappresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRappresentante.SuspendLayout()
        CType(Me.cbBcodcarrappr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBnomerappr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcognrappr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcodfisentedich.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcodfisappr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnSostituto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSostituto.SuspendLayout()
        CType(Me.edDcodatt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDindir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDcap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDcomune.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBemail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBnome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcognome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBcodfis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        CType(Me.fmFrame9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame9.SuspendLayout()
        CType(Me.opSintetico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opOrdinario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStampaModello.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Controls.Add(Me.cmdGenera)
        Me.pnPulsanti.Controls.Add(Me.cmdSalva)
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Location = New System.Drawing.Point(380, 3)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(567, 30)
        Me.pnPulsanti.TabIndex = 53
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdGenera
        '
        Me.cmdGenera.ImagePath = ""
        Me.cmdGenera.ImageText = ""
        Me.cmdGenera.Location = New System.Drawing.Point(3, 3)
        Me.cmdGenera.Name = "cmdGenera"
        Me.cmdGenera.NTSContextMenu = Nothing
        Me.cmdGenera.Size = New System.Drawing.Size(168, 24)
        Me.cmdGenera.TabIndex = 3
        Me.cmdGenera.Text = "Salva e &genera File"
        '
        'cmdSalva
        '
        Me.cmdSalva.ImagePath = ""
        Me.cmdSalva.ImageText = ""
        Me.cmdSalva.Location = New System.Drawing.Point(177, 3)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.NTSContextMenu = Nothing
        Me.cmdSalva.Size = New System.Drawing.Size(168, 24)
        Me.cmdSalva.TabIndex = 2
        Me.cmdSalva.Text = "&Salva"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(390, 3)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(168, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.pnDatiFile)
        Me.pnControlli.Controls.Add(Me.pnImpegno)
        Me.pnControlli.Controls.Add(Me.pnFirma)
        Me.pnControlli.Controls.Add(Me.pnRappresentante)
        Me.pnControlli.Controls.Add(Me.pnSostituto)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(950, 488)
        Me.pnControlli.TabIndex = 54
        Me.pnControlli.Text = "NtsPanel1"
        '
        'pnDatiFile
        '
        Me.pnDatiFile.AllowDrop = True
        Me.pnDatiFile.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDatiFile.Appearance.Options.UseBackColor = True
        Me.pnDatiFile.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDatiFile.Controls.Add(Me.fmEmail)
        Me.pnDatiFile.Controls.Add(Me.fmPath)
        Me.pnDatiFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDatiFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDatiFile.Location = New System.Drawing.Point(0, 344)
        Me.pnDatiFile.Name = "pnDatiFile"
        Me.pnDatiFile.NTSActiveTrasparency = True
        Me.pnDatiFile.Size = New System.Drawing.Size(950, 144)
        Me.pnDatiFile.TabIndex = 665
        Me.pnDatiFile.Text = "NtsPanel1"
        '
        'fmEmail
        '
        Me.fmEmail.AllowDrop = True
        Me.fmEmail.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEmail.Appearance.Options.UseBackColor = True
        Me.fmEmail.Controls.Add(Me.edEmail2)
        Me.fmEmail.Controls.Add(Me.lbEmail2)
        Me.fmEmail.Controls.Add(Me.ckInviaEmail)
        Me.fmEmail.Controls.Add(Me.edEmail1)
        Me.fmEmail.Controls.Add(Me.lbEmail1)
        Me.fmEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmEmail.Location = New System.Drawing.Point(7, 71)
        Me.fmEmail.Name = "fmEmail"
        Me.fmEmail.Size = New System.Drawing.Size(937, 69)
        Me.fmEmail.TabIndex = 679
        '
        'edEmail2
        '
        Me.edEmail2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEmail2.EditValue = ""
        Me.edEmail2.Enabled = False
        Me.edEmail2.Location = New System.Drawing.Point(222, 44)
        Me.edEmail2.Name = "edEmail2"
        Me.edEmail2.NTSDbField = ""
        Me.edEmail2.NTSForzaVisZoom = False
        Me.edEmail2.NTSOldValue = ""
        Me.edEmail2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEmail2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEmail2.Properties.AutoHeight = False
        Me.edEmail2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEmail2.Properties.MaxLength = 65536
        Me.edEmail2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEmail2.Size = New System.Drawing.Size(679, 20)
        Me.edEmail2.TabIndex = 665
        '
        'lbEmail2
        '
        Me.lbEmail2.AutoSize = True
        Me.lbEmail2.BackColor = System.Drawing.Color.Transparent
        Me.lbEmail2.Enabled = False
        Me.lbEmail2.Location = New System.Drawing.Point(13, 47)
        Me.lbEmail2.Name = "lbEmail2"
        Me.lbEmail2.NTSDbField = ""
        Me.lbEmail2.Size = New System.Drawing.Size(151, 13)
        Me.lbEmail2.TabIndex = 664
        Me.lbEmail2.Text = "Secondo indirizzo (facoltativo)"
        Me.lbEmail2.Tooltip = ""
        Me.lbEmail2.UseMnemonic = False
        '
        'ckInviaEmail
        '
        Me.ckInviaEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckInviaEmail.Location = New System.Drawing.Point(7, 1)
        Me.ckInviaEmail.Name = "ckInviaEmail"
        Me.ckInviaEmail.NTSCheckValue = "S"
        Me.ckInviaEmail.NTSUnCheckValue = "N"
        Me.ckInviaEmail.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckInviaEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ckInviaEmail.Properties.Appearance.Options.UseBackColor = True
        Me.ckInviaEmail.Properties.Appearance.Options.UseFont = True
        Me.ckInviaEmail.Properties.AutoHeight = False
        Me.ckInviaEmail.Properties.Caption = "INVIO DEL FILE TELEMATICO TRAMITE E-MAIL"
        Me.ckInviaEmail.Size = New System.Drawing.Size(273, 19)
        Me.ckInviaEmail.TabIndex = 656
        '
        'edEmail1
        '
        Me.edEmail1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEmail1.EditValue = ""
        Me.edEmail1.Enabled = False
        Me.edEmail1.Location = New System.Drawing.Point(222, 22)
        Me.edEmail1.Name = "edEmail1"
        Me.edEmail1.NTSDbField = ""
        Me.edEmail1.NTSForzaVisZoom = False
        Me.edEmail1.NTSOldValue = ""
        Me.edEmail1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEmail1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEmail1.Properties.AutoHeight = False
        Me.edEmail1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEmail1.Properties.MaxLength = 65536
        Me.edEmail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEmail1.Size = New System.Drawing.Size(679, 20)
        Me.edEmail1.TabIndex = 663
        '
        'lbEmail1
        '
        Me.lbEmail1.AutoSize = True
        Me.lbEmail1.BackColor = System.Drawing.Color.Transparent
        Me.lbEmail1.Enabled = False
        Me.lbEmail1.Location = New System.Drawing.Point(13, 25)
        Me.lbEmail1.Name = "lbEmail1"
        Me.lbEmail1.NTSDbField = ""
        Me.lbEmail1.Size = New System.Drawing.Size(95, 13)
        Me.lbEmail1.TabIndex = 662
        Me.lbEmail1.Text = "Indirizzo principale"
        Me.lbEmail1.Tooltip = ""
        Me.lbEmail1.UseMnemonic = False
        '
        'fmPath
        '
        Me.fmPath.AllowDrop = True
        Me.fmPath.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPath.Appearance.Options.UseBackColor = True
        Me.fmPath.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.fmPath.AppearanceCaption.Options.UseFont = True
        Me.fmPath.Controls.Add(Me.ckZipFile)
        Me.fmPath.Controls.Add(Me.cmdPath)
        Me.fmPath.Controls.Add(Me.edPath)
        Me.fmPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmPath.Location = New System.Drawing.Point(7, 2)
        Me.fmPath.Name = "fmPath"
        Me.fmPath.Size = New System.Drawing.Size(937, 66)
        Me.fmPath.TabIndex = 678
        Me.fmPath.Text = "NOME CARTELLA CONTENENTE IL FILE TELEMATICO GENERATO"
        '
        'ckZipFile
        '
        Me.ckZipFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckZipFile.Location = New System.Drawing.Point(16, 42)
        Me.ckZipFile.Name = "ckZipFile"
        Me.ckZipFile.NTSCheckValue = "S"
        Me.ckZipFile.NTSUnCheckValue = "N"
        Me.ckZipFile.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckZipFile.Properties.Appearance.Options.UseBackColor = True
        Me.ckZipFile.Properties.AutoHeight = False
        Me.ckZipFile.Properties.Caption = "Comprimi il file generato"
        Me.ckZipFile.Size = New System.Drawing.Size(144, 19)
        Me.ckZipFile.TabIndex = 679
        '
        'cmdPath
        '
        Me.cmdPath.ImagePath = ""
        Me.cmdPath.ImageText = ""
        Me.cmdPath.Location = New System.Drawing.Point(907, 22)
        Me.cmdPath.Name = "cmdPath"
        Me.cmdPath.NTSContextMenu = Nothing
        Me.cmdPath.Size = New System.Drawing.Size(24, 20)
        Me.cmdPath.TabIndex = 678
        Me.cmdPath.Text = "..."
        '
        'edPath
        '
        Me.edPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPath.EditValue = ""
        Me.edPath.Location = New System.Drawing.Point(16, 22)
        Me.edPath.Name = "edPath"
        Me.edPath.NTSDbField = ""
        Me.edPath.NTSForzaVisZoom = False
        Me.edPath.NTSOldValue = ""
        Me.edPath.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPath.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPath.Properties.AutoHeight = False
        Me.edPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPath.Properties.MaxLength = 65536
        Me.edPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPath.Size = New System.Drawing.Size(885, 20)
        Me.edPath.TabIndex = 662
        '
        'pnImpegno
        '
        Me.pnImpegno.AllowDrop = True
        Me.pnImpegno.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnImpegno.Appearance.Options.UseBackColor = True
        Me.pnImpegno.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnImpegno.Controls.Add(Me.fmFrame6)
        Me.pnImpegno.Controls.Add(Me.NtsLabel1)
        Me.pnImpegno.Controls.Add(Me.ckBfirmaimp)
        Me.pnImpegno.Controls.Add(Me.lbBdatimp)
        Me.pnImpegno.Controls.Add(Me.edBdatimp)
        Me.pnImpegno.Controls.Add(Me.Line5)
        Me.pnImpegno.Controls.Add(Me.lbIntermediario)
        Me.pnImpegno.Controls.Add(Me.Line4)
        Me.pnImpegno.Controls.Add(Me.edBcodfisinter)
        Me.pnImpegno.Controls.Add(Me.lbBcodfisinter)
        Me.pnImpegno.Controls.Add(Me.lbImpegno)
        Me.pnImpegno.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnImpegno.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnImpegno.Location = New System.Drawing.Point(0, 228)
        Me.pnImpegno.Name = "pnImpegno"
        Me.pnImpegno.NTSActiveTrasparency = True
        Me.pnImpegno.Size = New System.Drawing.Size(950, 116)
        Me.pnImpegno.TabIndex = 664
        Me.pnImpegno.Text = "NtsPanel1"
        '
        'fmFrame6
        '
        Me.fmFrame6.AllowDrop = True
        Me.fmFrame6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame6.Appearance.Options.UseBackColor = True
        Me.fmFrame6.Controls.Add(Me.opBimpinter_2)
        Me.fmFrame6.Controls.Add(Me.opBimpinter_1)
        Me.fmFrame6.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame6.Location = New System.Drawing.Point(143, 52)
        Me.fmFrame6.Name = "fmFrame6"
        Me.fmFrame6.ShowCaption = False
        Me.fmFrame6.Size = New System.Drawing.Size(582, 28)
        Me.fmFrame6.TabIndex = 678
        '
        'opBimpinter_2
        '
        Me.opBimpinter_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opBimpinter_2.Location = New System.Drawing.Point(307, 5)
        Me.opBimpinter_2.Name = "opBimpinter_2"
        Me.opBimpinter_2.NTSCheckValue = "S"
        Me.opBimpinter_2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opBimpinter_2.Properties.Appearance.Options.UseBackColor = True
        Me.opBimpinter_2.Properties.AutoHeight = False
        Me.opBimpinter_2.Properties.Caption = "Comunicazione predisposta dall'intermediario"
        Me.opBimpinter_2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opBimpinter_2.Size = New System.Drawing.Size(244, 19)
        Me.opBimpinter_2.TabIndex = 50
        '
        'opBimpinter_1
        '
        Me.opBimpinter_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opBimpinter_1.EditValue = True
        Me.opBimpinter_1.Location = New System.Drawing.Point(18, 5)
        Me.opBimpinter_1.Name = "opBimpinter_1"
        Me.opBimpinter_1.NTSCheckValue = "S"
        Me.opBimpinter_1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opBimpinter_1.Properties.Appearance.Options.UseBackColor = True
        Me.opBimpinter_1.Properties.AutoHeight = False
        Me.opBimpinter_1.Properties.Caption = "Comunicazione predisposta dal soggetto obbligato"
        Me.opBimpinter_1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opBimpinter_1.Size = New System.Drawing.Size(270, 19)
        Me.opBimpinter_1.TabIndex = 49
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NtsLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NtsLabel1.Location = New System.Drawing.Point(7, 112)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSDbField = ""
        Me.NtsLabel1.Size = New System.Drawing.Size(937, 2)
        Me.NtsLabel1.TabIndex = 677
        Me.NtsLabel1.Tooltip = ""
        Me.NtsLabel1.UseMnemonic = False
        '
        'ckBfirmaimp
        '
        Me.ckBfirmaimp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckBfirmaimp.Location = New System.Drawing.Point(518, 91)
        Me.ckBfirmaimp.Name = "ckBfirmaimp"
        Me.ckBfirmaimp.NTSCheckValue = "S"
        Me.ckBfirmaimp.NTSUnCheckValue = "N"
        Me.ckBfirmaimp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckBfirmaimp.Properties.Appearance.Options.UseBackColor = True
        Me.ckBfirmaimp.Properties.AutoHeight = False
        Me.ckBfirmaimp.Properties.Caption = "FIRMA DELL'INTERMEDIARIO"
        Me.ckBfirmaimp.Size = New System.Drawing.Size(179, 19)
        Me.ckBfirmaimp.TabIndex = 676
        '
        'lbBdatimp
        '
        Me.lbBdatimp.AutoSize = True
        Me.lbBdatimp.BackColor = System.Drawing.Color.Transparent
        Me.lbBdatimp.Location = New System.Drawing.Point(141, 93)
        Me.lbBdatimp.Name = "lbBdatimp"
        Me.lbBdatimp.NTSDbField = ""
        Me.lbBdatimp.Size = New System.Drawing.Size(91, 13)
        Me.lbBdatimp.TabIndex = 675
        Me.lbBdatimp.Text = "Data dell'impegno"
        Me.lbBdatimp.Tooltip = ""
        Me.lbBdatimp.UseMnemonic = False
        '
        'edBdatimp
        '
        Me.edBdatimp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBdatimp.EditValue = "01/01/1900"
        Me.edBdatimp.Location = New System.Drawing.Point(340, 90)
        Me.edBdatimp.Name = "edBdatimp"
        Me.edBdatimp.NTSDbField = ""
        Me.edBdatimp.NTSForzaVisZoom = False
        Me.edBdatimp.NTSOldValue = "01/01/1900"
        Me.edBdatimp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edBdatimp.Properties.Appearance.Options.UseBackColor = True
        Me.edBdatimp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBdatimp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBdatimp.Properties.AutoHeight = False
        Me.edBdatimp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBdatimp.Properties.MaxLength = 65536
        Me.edBdatimp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBdatimp.Size = New System.Drawing.Size(89, 20)
        Me.edBdatimp.TabIndex = 674
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.Transparent
        Me.Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Line5.Location = New System.Drawing.Point(144, 85)
        Me.Line5.Name = "Line5"
        Me.Line5.NTSDbField = ""
        Me.Line5.Size = New System.Drawing.Size(800, 2)
        Me.Line5.TabIndex = 673
        Me.Line5.Tooltip = ""
        Me.Line5.UseMnemonic = False
        '
        'lbIntermediario
        '
        Me.lbIntermediario.AutoSize = True
        Me.lbIntermediario.BackColor = System.Drawing.Color.Transparent
        Me.lbIntermediario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbIntermediario.Location = New System.Drawing.Point(12, 56)
        Me.lbIntermediario.Name = "lbIntermediario"
        Me.lbIntermediario.NTSDbField = ""
        Me.lbIntermediario.Size = New System.Drawing.Size(100, 26)
        Me.lbIntermediario.TabIndex = 671
        Me.lbIntermediario.Text = "Riservato" & vbCrLf & "all'intermediario"
        Me.lbIntermediario.Tooltip = ""
        Me.lbIntermediario.UseMnemonic = False
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.Transparent
        Me.Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Line4.Location = New System.Drawing.Point(144, 46)
        Me.Line4.Name = "Line4"
        Me.Line4.NTSDbField = ""
        Me.Line4.Size = New System.Drawing.Size(800, 2)
        Me.Line4.TabIndex = 670
        Me.Line4.Tooltip = ""
        Me.Line4.UseMnemonic = False
        '
        'edBcodfisinter
        '
        Me.edBcodfisinter.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcodfisinter.EditValue = ""
        Me.edBcodfisinter.Location = New System.Drawing.Point(340, 23)
        Me.edBcodfisinter.Name = "edBcodfisinter"
        Me.edBcodfisinter.NTSDbField = ""
        Me.edBcodfisinter.NTSForzaVisZoom = False
        Me.edBcodfisinter.NTSOldValue = ""
        Me.edBcodfisinter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcodfisinter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcodfisinter.Properties.AutoHeight = False
        Me.edBcodfisinter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcodfisinter.Properties.MaxLength = 65536
        Me.edBcodfisinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcodfisinter.Size = New System.Drawing.Size(186, 20)
        Me.edBcodfisinter.TabIndex = 667
        '
        'lbBcodfisinter
        '
        Me.lbBcodfisinter.AutoSize = True
        Me.lbBcodfisinter.BackColor = System.Drawing.Color.Transparent
        Me.lbBcodfisinter.Location = New System.Drawing.Point(141, 26)
        Me.lbBcodfisinter.Name = "lbBcodfisinter"
        Me.lbBcodfisinter.NTSDbField = ""
        Me.lbBcodfisinter.Size = New System.Drawing.Size(157, 13)
        Me.lbBcodfisinter.TabIndex = 666
        Me.lbBcodfisinter.Text = "Codice Fiscale dell'intermediario"
        Me.lbBcodfisinter.Tooltip = ""
        Me.lbBcodfisinter.UseMnemonic = False
        '
        'lbImpegno
        '
        Me.lbImpegno.AutoSize = True
        Me.lbImpegno.BackColor = System.Drawing.Color.Transparent
        Me.lbImpegno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbImpegno.Location = New System.Drawing.Point(9, 4)
        Me.lbImpegno.Name = "lbImpegno"
        Me.lbImpegno.NTSDbField = ""
        Me.lbImpegno.Size = New System.Drawing.Size(96, 39)
        Me.lbImpegno.TabIndex = 662
        Me.lbImpegno.Text = "IMPEGNO ALLA" & vbCrLf & "PRESENTAZIONE" & vbCrLf & "TELEMATICA"
        Me.lbImpegno.Tooltip = ""
        Me.lbImpegno.UseMnemonic = False
        '
        'pnFirma
        '
        Me.pnFirma.AllowDrop = True
        Me.pnFirma.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnFirma.Appearance.Options.UseBackColor = True
        Me.pnFirma.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnFirma.Controls.Add(Me.lbDdatfirm)
        Me.pnFirma.Controls.Add(Me.edDdatfirm)
        Me.pnFirma.Controls.Add(Me.Line3)
        Me.pnFirma.Controls.Add(Me.edNumero)
        Me.pnFirma.Controls.Add(Me.lbNumero)
        Me.pnFirma.Controls.Add(Me.ckBfirma)
        Me.pnFirma.Controls.Add(Me.lbFirma)
        Me.pnFirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnFirma.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFirma.Location = New System.Drawing.Point(0, 189)
        Me.pnFirma.Name = "pnFirma"
        Me.pnFirma.NTSActiveTrasparency = True
        Me.pnFirma.Size = New System.Drawing.Size(950, 39)
        Me.pnFirma.TabIndex = 663
        Me.pnFirma.Text = "NtsPanel1"
        '
        'lbDdatfirm
        '
        Me.lbDdatfirm.AutoSize = True
        Me.lbDdatfirm.BackColor = System.Drawing.Color.Transparent
        Me.lbDdatfirm.Location = New System.Drawing.Point(648, 14)
        Me.lbDdatfirm.Name = "lbDdatfirm"
        Me.lbDdatfirm.NTSDbField = ""
        Me.lbDdatfirm.Size = New System.Drawing.Size(57, 13)
        Me.lbDdatfirm.TabIndex = 677
        Me.lbDdatfirm.Text = "Data firma"
        Me.lbDdatfirm.Tooltip = ""
        Me.lbDdatfirm.UseMnemonic = False
        '
        'edDdatfirm
        '
        Me.edDdatfirm.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDdatfirm.EditValue = "01/01/1900"
        Me.edDdatfirm.Location = New System.Drawing.Point(720, 11)
        Me.edDdatfirm.Name = "edDdatfirm"
        Me.edDdatfirm.NTSDbField = ""
        Me.edDdatfirm.NTSForzaVisZoom = False
        Me.edDdatfirm.NTSOldValue = "01/01/1900"
        Me.edDdatfirm.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDdatfirm.Properties.Appearance.Options.UseBackColor = True
        Me.edDdatfirm.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDdatfirm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDdatfirm.Properties.AutoHeight = False
        Me.edDdatfirm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDdatfirm.Properties.MaxLength = 65536
        Me.edDdatfirm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDdatfirm.Size = New System.Drawing.Size(89, 20)
        Me.edDdatfirm.TabIndex = 676
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Line3.Location = New System.Drawing.Point(7, 34)
        Me.Line3.Name = "Line3"
        Me.Line3.NTSDbField = ""
        Me.Line3.Size = New System.Drawing.Size(937, 2)
        Me.Line3.TabIndex = 669
        Me.Line3.Tooltip = ""
        Me.Line3.UseMnemonic = False
        '
        'edNumero
        '
        Me.edNumero.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumero.EditValue = "0"
        Me.edNumero.Enabled = False
        Me.edNumero.Location = New System.Drawing.Point(400, 11)
        Me.edNumero.Name = "edNumero"
        Me.edNumero.NTSDbField = ""
        Me.edNumero.NTSFormat = "0"
        Me.edNumero.NTSForzaVisZoom = False
        Me.edNumero.NTSOldValue = "0"
        Me.edNumero.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumero.Properties.Appearance.Options.UseBackColor = True
        Me.edNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumero.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumero.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumero.Properties.AutoHeight = False
        Me.edNumero.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumero.Properties.MaxLength = 65536
        Me.edNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumero.Size = New System.Drawing.Size(67, 20)
        Me.edNumero.TabIndex = 668
        '
        'lbNumero
        '
        Me.lbNumero.AutoSize = True
        Me.lbNumero.BackColor = System.Drawing.Color.Transparent
        Me.lbNumero.Location = New System.Drawing.Point(140, 14)
        Me.lbNumero.Name = "lbNumero"
        Me.lbNumero.NTSDbField = ""
        Me.lbNumero.Size = New System.Drawing.Size(254, 13)
        Me.lbNumero.TabIndex = 665
        Me.lbNumero.Text = "Numero certificazioni lavoro autonomo e provvigioni"
        Me.lbNumero.Tooltip = ""
        Me.lbNumero.UseMnemonic = False
        '
        'ckBfirma
        '
        Me.ckBfirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckBfirma.Location = New System.Drawing.Point(518, 12)
        Me.ckBfirma.Name = "ckBfirma"
        Me.ckBfirma.NTSCheckValue = "S"
        Me.ckBfirma.NTSUnCheckValue = "N"
        Me.ckBfirma.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckBfirma.Properties.Appearance.Options.UseBackColor = True
        Me.ckBfirma.Properties.AutoHeight = False
        Me.ckBfirma.Properties.Caption = "FIRMA"
        Me.ckBfirma.Size = New System.Drawing.Size(64, 19)
        Me.ckBfirma.TabIndex = 662
        '
        'lbFirma
        '
        Me.lbFirma.AutoSize = True
        Me.lbFirma.BackColor = System.Drawing.Color.Transparent
        Me.lbFirma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbFirma.Location = New System.Drawing.Point(9, 5)
        Me.lbFirma.Name = "lbFirma"
        Me.lbFirma.NTSDbField = ""
        Me.lbFirma.Size = New System.Drawing.Size(100, 26)
        Me.lbFirma.TabIndex = 661
        Me.lbFirma.Text = "FIRMA DELLA" & vbCrLf & "COMUNICAZIONE"
        Me.lbFirma.Tooltip = ""
        Me.lbFirma.UseMnemonic = False
        '
        'pnRappresentante
        '
        Me.pnRappresentante.AllowDrop = True
        Me.pnRappresentante.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnRappresentante.Appearance.Options.UseBackColor = True
        Me.pnRappresentante.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnRappresentante.Controls.Add(Me.cbBcodcarrappr)
        Me.pnRappresentante.Controls.Add(Me.Line2)
        Me.pnRappresentante.Controls.Add(Me.edBnomerappr)
        Me.pnRappresentante.Controls.Add(Me.lbBnomerappr)
        Me.pnRappresentante.Controls.Add(Me.edBcognrappr)
        Me.pnRappresentante.Controls.Add(Me.lbBcognrappr)
        Me.pnRappresentante.Controls.Add(Me.edBcodfisentedich)
        Me.pnRappresentante.Controls.Add(Me.lbBcodfisentedich)
        Me.pnRappresentante.Controls.Add(Me.lbBcodcarrappr)
        Me.pnRappresentante.Controls.Add(Me.edBcodfisappr)
        Me.pnRappresentante.Controls.Add(Me.lbBcodfisappr)
        Me.pnRappresentante.Controls.Add(Me.lbRappresentante)
        Me.pnRappresentante.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnRappresentante.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnRappresentante.Location = New System.Drawing.Point(0, 118)
        Me.pnRappresentante.Name = "pnRappresentante"
        Me.pnRappresentante.NTSActiveTrasparency = True
        Me.pnRappresentante.Size = New System.Drawing.Size(950, 71)
        Me.pnRappresentante.TabIndex = 662
        Me.pnRappresentante.Text = "NtsPanel1"
        '
        'cbBcodcarrappr
        '
        Me.cbBcodcarrappr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbBcodcarrappr.DataSource = Nothing
        Me.cbBcodcarrappr.DisplayMember = ""
        Me.cbBcodcarrappr.Location = New System.Drawing.Point(230, 24)
        Me.cbBcodcarrappr.Name = "cbBcodcarrappr"
        Me.cbBcodcarrappr.NTSDbField = ""
        Me.cbBcodcarrappr.Properties.AutoHeight = False
        Me.cbBcodcarrappr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbBcodcarrappr.Properties.DropDownRows = 30
        Me.cbBcodcarrappr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbBcodcarrappr.SelectedValue = ""
        Me.cbBcodcarrappr.Size = New System.Drawing.Size(708, 20)
        Me.cbBcodcarrappr.TabIndex = 675
        Me.cbBcodcarrappr.ValueMember = ""
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Line2.Location = New System.Drawing.Point(7, 68)
        Me.Line2.Name = "Line2"
        Me.Line2.NTSDbField = ""
        Me.Line2.Size = New System.Drawing.Size(937, 2)
        Me.Line2.TabIndex = 674
        Me.Line2.Tooltip = ""
        Me.Line2.UseMnemonic = False
        '
        'edBnomerappr
        '
        Me.edBnomerappr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBnomerappr.EditValue = ""
        Me.edBnomerappr.Location = New System.Drawing.Point(577, 46)
        Me.edBnomerappr.Name = "edBnomerappr"
        Me.edBnomerappr.NTSDbField = ""
        Me.edBnomerappr.NTSForzaVisZoom = False
        Me.edBnomerappr.NTSOldValue = ""
        Me.edBnomerappr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBnomerappr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBnomerappr.Properties.AutoHeight = False
        Me.edBnomerappr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBnomerappr.Properties.MaxLength = 65536
        Me.edBnomerappr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBnomerappr.Size = New System.Drawing.Size(361, 20)
        Me.edBnomerappr.TabIndex = 673
        '
        'lbBnomerappr
        '
        Me.lbBnomerappr.AutoSize = True
        Me.lbBnomerappr.BackColor = System.Drawing.Color.Transparent
        Me.lbBnomerappr.Location = New System.Drawing.Point(554, 50)
        Me.lbBnomerappr.Name = "lbBnomerappr"
        Me.lbBnomerappr.NTSDbField = ""
        Me.lbBnomerappr.Size = New System.Drawing.Size(17, 13)
        Me.lbBnomerappr.TabIndex = 672
        Me.lbBnomerappr.Text = " / "
        Me.lbBnomerappr.Tooltip = ""
        Me.lbBnomerappr.UseMnemonic = False
        '
        'edBcognrappr
        '
        Me.edBcognrappr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcognrappr.EditValue = ""
        Me.edBcognrappr.Location = New System.Drawing.Point(230, 46)
        Me.edBcognrappr.Name = "edBcognrappr"
        Me.edBcognrappr.NTSDbField = ""
        Me.edBcognrappr.NTSForzaVisZoom = False
        Me.edBcognrappr.NTSOldValue = ""
        Me.edBcognrappr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcognrappr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcognrappr.Properties.AutoHeight = False
        Me.edBcognrappr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcognrappr.Properties.MaxLength = 65536
        Me.edBcognrappr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcognrappr.Size = New System.Drawing.Size(318, 20)
        Me.edBcognrappr.TabIndex = 671
        '
        'lbBcognrappr
        '
        Me.lbBcognrappr.AutoSize = True
        Me.lbBcognrappr.BackColor = System.Drawing.Color.Transparent
        Me.lbBcognrappr.Location = New System.Drawing.Point(141, 49)
        Me.lbBcognrappr.Name = "lbBcognrappr"
        Me.lbBcognrappr.NTSDbField = ""
        Me.lbBcognrappr.Size = New System.Drawing.Size(83, 13)
        Me.lbBcognrappr.TabIndex = 670
        Me.lbBcognrappr.Text = "Cognome/Nome"
        Me.lbBcognrappr.Tooltip = ""
        Me.lbBcognrappr.UseMnemonic = False
        '
        'edBcodfisentedich
        '
        Me.edBcodfisentedich.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcodfisentedich.EditValue = ""
        Me.edBcodfisentedich.Location = New System.Drawing.Point(720, 2)
        Me.edBcodfisentedich.Name = "edBcodfisentedich"
        Me.edBcodfisentedich.NTSDbField = ""
        Me.edBcodfisentedich.NTSForzaVisZoom = False
        Me.edBcodfisentedich.NTSOldValue = ""
        Me.edBcodfisentedich.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcodfisentedich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcodfisentedich.Properties.AutoHeight = False
        Me.edBcodfisentedich.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcodfisentedich.Properties.MaxLength = 65536
        Me.edBcodfisentedich.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcodfisentedich.Size = New System.Drawing.Size(218, 20)
        Me.edBcodfisentedich.TabIndex = 669
        '
        'lbBcodfisentedich
        '
        Me.lbBcodfisentedich.AutoSize = True
        Me.lbBcodfisentedich.BackColor = System.Drawing.Color.Transparent
        Me.lbBcodfisentedich.Location = New System.Drawing.Point(513, 5)
        Me.lbBcodfisentedich.Name = "lbBcodfisentedich"
        Me.lbBcodfisentedich.NTSDbField = ""
        Me.lbBcodfisentedich.Size = New System.Drawing.Size(201, 13)
        Me.lbBcodfisentedich.TabIndex = 668
        Me.lbBcodfisentedich.Text = "Codice Fiscale società o ente dichiarante"
        Me.lbBcodfisentedich.Tooltip = ""
        Me.lbBcodfisentedich.UseMnemonic = False
        '
        'lbBcodcarrappr
        '
        Me.lbBcodcarrappr.AutoSize = True
        Me.lbBcodcarrappr.BackColor = System.Drawing.Color.Transparent
        Me.lbBcodcarrappr.Location = New System.Drawing.Point(141, 27)
        Me.lbBcodcarrappr.Name = "lbBcodcarrappr"
        Me.lbBcodcarrappr.NTSDbField = ""
        Me.lbBcodcarrappr.Size = New System.Drawing.Size(70, 13)
        Me.lbBcodcarrappr.TabIndex = 666
        Me.lbBcodcarrappr.Text = "Codice carica"
        Me.lbBcodcarrappr.Tooltip = ""
        Me.lbBcodcarrappr.UseMnemonic = False
        '
        'edBcodfisappr
        '
        Me.edBcodfisappr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcodfisappr.EditValue = ""
        Me.edBcodfisappr.Location = New System.Drawing.Point(230, 2)
        Me.edBcodfisappr.Name = "edBcodfisappr"
        Me.edBcodfisappr.NTSDbField = ""
        Me.edBcodfisappr.NTSForzaVisZoom = False
        Me.edBcodfisappr.NTSOldValue = ""
        Me.edBcodfisappr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcodfisappr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcodfisappr.Properties.AutoHeight = False
        Me.edBcodfisappr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcodfisappr.Properties.MaxLength = 65536
        Me.edBcodfisappr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcodfisappr.Size = New System.Drawing.Size(186, 20)
        Me.edBcodfisappr.TabIndex = 665
        '
        'lbBcodfisappr
        '
        Me.lbBcodfisappr.AutoSize = True
        Me.lbBcodfisappr.BackColor = System.Drawing.Color.Transparent
        Me.lbBcodfisappr.Location = New System.Drawing.Point(141, 5)
        Me.lbBcodfisappr.Name = "lbBcodfisappr"
        Me.lbBcodfisappr.NTSDbField = ""
        Me.lbBcodfisappr.Size = New System.Drawing.Size(74, 13)
        Me.lbBcodfisappr.TabIndex = 664
        Me.lbBcodfisappr.Text = "Codice Fiscale"
        Me.lbBcodfisappr.Tooltip = ""
        Me.lbBcodfisappr.UseMnemonic = False
        '
        'lbRappresentante
        '
        Me.lbRappresentante.AutoSize = True
        Me.lbRappresentante.BackColor = System.Drawing.Color.Transparent
        Me.lbRappresentante.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbRappresentante.Location = New System.Drawing.Point(9, 5)
        Me.lbRappresentante.Name = "lbRappresentante"
        Me.lbRappresentante.NTSDbField = ""
        Me.lbRappresentante.Size = New System.Drawing.Size(117, 52)
        Me.lbRappresentante.TabIndex = 661
        Me.lbRappresentante.Text = "DATI RELATIVI AL" & vbCrLf & "RAPPRESENTANTE" & vbCrLf & "FIRMATARIO DELLA" & vbCrLf & "COMUNICAZIONE"
        Me.lbRappresentante.Tooltip = ""
        Me.lbRappresentante.UseMnemonic = False
        '
        'pnSostituto
        '
        Me.pnSostituto.AllowDrop = True
        Me.pnSostituto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSostituto.Appearance.Options.UseBackColor = True
        Me.pnSostituto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSostituto.Controls.Add(Me.lbDcodatt)
        Me.pnSostituto.Controls.Add(Me.edDcodatt)
        Me.pnSostituto.Controls.Add(Me.lbDindir)
        Me.pnSostituto.Controls.Add(Me.edDindir)
        Me.pnSostituto.Controls.Add(Me.lbDcap)
        Me.pnSostituto.Controls.Add(Me.edDcap)
        Me.pnSostituto.Controls.Add(Me.lbDprov)
        Me.pnSostituto.Controls.Add(Me.edDprov)
        Me.pnSostituto.Controls.Add(Me.edDcomune)
        Me.pnSostituto.Controls.Add(Me.lbDcomune)
        Me.pnSostituto.Controls.Add(Me.edBemail)
        Me.pnSostituto.Controls.Add(Me.lbBemail)
        Me.pnSostituto.Controls.Add(Me.edBtel)
        Me.pnSostituto.Controls.Add(Me.lbBtel)
        Me.pnSostituto.Controls.Add(Me.edBnome)
        Me.pnSostituto.Controls.Add(Me.lbBnome)
        Me.pnSostituto.Controls.Add(Me.edBcognome)
        Me.pnSostituto.Controls.Add(Me.lbBcognome)
        Me.pnSostituto.Controls.Add(Me.edBcodfis)
        Me.pnSostituto.Controls.Add(Me.lbBcodfis)
        Me.pnSostituto.Controls.Add(Me.Line1)
        Me.pnSostituto.Controls.Add(Me.lbSostituto)
        Me.pnSostituto.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSostituto.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnSostituto.Location = New System.Drawing.Point(0, 0)
        Me.pnSostituto.Name = "pnSostituto"
        Me.pnSostituto.NTSActiveTrasparency = True
        Me.pnSostituto.Size = New System.Drawing.Size(950, 118)
        Me.pnSostituto.TabIndex = 661
        Me.pnSostituto.Text = "NtsPanel1"
        '
        'lbDcodatt
        '
        Me.lbDcodatt.AutoSize = True
        Me.lbDcodatt.BackColor = System.Drawing.Color.Transparent
        Me.lbDcodatt.Location = New System.Drawing.Point(686, 71)
        Me.lbDcodatt.Name = "lbDcodatt"
        Me.lbDcodatt.NTSDbField = ""
        Me.lbDcodatt.Size = New System.Drawing.Size(67, 13)
        Me.lbDcodatt.TabIndex = 681
        Me.lbDcodatt.Text = "Cod. attività"
        Me.lbDcodatt.Tooltip = ""
        Me.lbDcodatt.UseMnemonic = False
        '
        'edDcodatt
        '
        Me.edDcodatt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDcodatt.EditValue = ""
        Me.edDcodatt.Location = New System.Drawing.Point(759, 68)
        Me.edDcodatt.Name = "edDcodatt"
        Me.edDcodatt.NTSDbField = ""
        Me.edDcodatt.NTSForzaVisZoom = False
        Me.edDcodatt.NTSOldValue = ""
        Me.edDcodatt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDcodatt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDcodatt.Properties.AutoHeight = False
        Me.edDcodatt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDcodatt.Properties.MaxLength = 65536
        Me.edDcodatt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDcodatt.Size = New System.Drawing.Size(183, 20)
        Me.edDcodatt.TabIndex = 680
        '
        'lbDindir
        '
        Me.lbDindir.AutoSize = True
        Me.lbDindir.BackColor = System.Drawing.Color.Transparent
        Me.lbDindir.Location = New System.Drawing.Point(141, 71)
        Me.lbDindir.Name = "lbDindir"
        Me.lbDindir.NTSDbField = ""
        Me.lbDindir.Size = New System.Drawing.Size(47, 13)
        Me.lbDindir.TabIndex = 679
        Me.lbDindir.Text = "Indirizzo"
        Me.lbDindir.Tooltip = ""
        Me.lbDindir.UseMnemonic = False
        '
        'edDindir
        '
        Me.edDindir.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDindir.EditValue = ""
        Me.edDindir.Location = New System.Drawing.Point(230, 68)
        Me.edDindir.Name = "edDindir"
        Me.edDindir.NTSDbField = ""
        Me.edDindir.NTSForzaVisZoom = False
        Me.edDindir.NTSOldValue = ""
        Me.edDindir.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDindir.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDindir.Properties.AutoHeight = False
        Me.edDindir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDindir.Properties.MaxLength = 65536
        Me.edDindir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDindir.Size = New System.Drawing.Size(451, 20)
        Me.edDindir.TabIndex = 678
        '
        'lbDcap
        '
        Me.lbDcap.AutoSize = True
        Me.lbDcap.BackColor = System.Drawing.Color.Transparent
        Me.lbDcap.Location = New System.Drawing.Point(686, 49)
        Me.lbDcap.Name = "lbDcap"
        Me.lbDcap.NTSDbField = ""
        Me.lbDcap.Size = New System.Drawing.Size(39, 13)
        Me.lbDcap.TabIndex = 677
        Me.lbDcap.Text = "C.A.P."
        Me.lbDcap.Tooltip = ""
        Me.lbDcap.UseMnemonic = False
        '
        'edDcap
        '
        Me.edDcap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDcap.EditValue = ""
        Me.edDcap.Location = New System.Drawing.Point(759, 46)
        Me.edDcap.Name = "edDcap"
        Me.edDcap.NTSDbField = ""
        Me.edDcap.NTSForzaVisZoom = False
        Me.edDcap.NTSOldValue = ""
        Me.edDcap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDcap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDcap.Properties.AutoHeight = False
        Me.edDcap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDcap.Properties.MaxLength = 65536
        Me.edDcap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDcap.Size = New System.Drawing.Size(102, 20)
        Me.edDcap.TabIndex = 676
        '
        'lbDprov
        '
        Me.lbDprov.AutoSize = True
        Me.lbDprov.BackColor = System.Drawing.Color.Transparent
        Me.lbDprov.Location = New System.Drawing.Point(577, 49)
        Me.lbDprov.Name = "lbDprov"
        Me.lbDprov.NTSDbField = ""
        Me.lbDprov.Size = New System.Drawing.Size(50, 13)
        Me.lbDprov.TabIndex = 675
        Me.lbDprov.Text = "Provincia"
        Me.lbDprov.Tooltip = ""
        Me.lbDprov.UseMnemonic = False
        '
        'edDprov
        '
        Me.edDprov.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDprov.EditValue = ""
        Me.edDprov.Location = New System.Drawing.Point(630, 46)
        Me.edDprov.Name = "edDprov"
        Me.edDprov.NTSDbField = ""
        Me.edDprov.NTSForzaVisZoom = False
        Me.edDprov.NTSOldValue = ""
        Me.edDprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDprov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDprov.Properties.AutoHeight = False
        Me.edDprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDprov.Properties.MaxLength = 65536
        Me.edDprov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDprov.Size = New System.Drawing.Size(51, 20)
        Me.edDprov.TabIndex = 674
        '
        'edDcomune
        '
        Me.edDcomune.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDcomune.EditValue = ""
        Me.edDcomune.Location = New System.Drawing.Point(230, 46)
        Me.edDcomune.Name = "edDcomune"
        Me.edDcomune.NTSDbField = ""
        Me.edDcomune.NTSForzaVisZoom = False
        Me.edDcomune.NTSOldValue = ""
        Me.edDcomune.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDcomune.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDcomune.Properties.AutoHeight = False
        Me.edDcomune.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDcomune.Properties.MaxLength = 65536
        Me.edDcomune.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDcomune.Size = New System.Drawing.Size(341, 20)
        Me.edDcomune.TabIndex = 673
        '
        'lbDcomune
        '
        Me.lbDcomune.AutoSize = True
        Me.lbDcomune.BackColor = System.Drawing.Color.Transparent
        Me.lbDcomune.Location = New System.Drawing.Point(141, 49)
        Me.lbDcomune.Name = "lbDcomune"
        Me.lbDcomune.NTSDbField = ""
        Me.lbDcomune.Size = New System.Drawing.Size(46, 13)
        Me.lbDcomune.TabIndex = 672
        Me.lbDcomune.Text = "Comune"
        Me.lbDcomune.Tooltip = ""
        Me.lbDcomune.UseMnemonic = False
        '
        'edBemail
        '
        Me.edBemail.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBemail.EditValue = ""
        Me.edBemail.Location = New System.Drawing.Point(475, 90)
        Me.edBemail.Name = "edBemail"
        Me.edBemail.NTSDbField = ""
        Me.edBemail.NTSForzaVisZoom = False
        Me.edBemail.NTSOldValue = ""
        Me.edBemail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBemail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBemail.Properties.AutoHeight = False
        Me.edBemail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBemail.Properties.MaxLength = 65536
        Me.edBemail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBemail.Size = New System.Drawing.Size(467, 20)
        Me.edBemail.TabIndex = 671
        '
        'lbBemail
        '
        Me.lbBemail.AutoSize = True
        Me.lbBemail.BackColor = System.Drawing.Color.Transparent
        Me.lbBemail.Location = New System.Drawing.Point(341, 93)
        Me.lbBemail.Name = "lbBemail"
        Me.lbBemail.NTSDbField = ""
        Me.lbBemail.Size = New System.Drawing.Size(131, 13)
        Me.lbBemail.TabIndex = 670
        Me.lbBemail.Text = "Indirizzo posta elettronica"
        Me.lbBemail.Tooltip = ""
        Me.lbBemail.UseMnemonic = False
        '
        'edBtel
        '
        Me.edBtel.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBtel.EditValue = ""
        Me.edBtel.Location = New System.Drawing.Point(230, 90)
        Me.edBtel.Name = "edBtel"
        Me.edBtel.NTSDbField = ""
        Me.edBtel.NTSForzaVisZoom = False
        Me.edBtel.NTSOldValue = ""
        Me.edBtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBtel.Properties.AutoHeight = False
        Me.edBtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBtel.Properties.MaxLength = 65536
        Me.edBtel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBtel.Size = New System.Drawing.Size(105, 20)
        Me.edBtel.TabIndex = 669
        '
        'lbBtel
        '
        Me.lbBtel.AutoSize = True
        Me.lbBtel.BackColor = System.Drawing.Color.Transparent
        Me.lbBtel.Location = New System.Drawing.Point(140, 93)
        Me.lbBtel.Name = "lbBtel"
        Me.lbBtel.NTSDbField = ""
        Me.lbBtel.Size = New System.Drawing.Size(77, 13)
        Me.lbBtel.TabIndex = 668
        Me.lbBtel.Text = "Telefono o fax"
        Me.lbBtel.Tooltip = ""
        Me.lbBtel.UseMnemonic = False
        '
        'edBnome
        '
        Me.edBnome.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBnome.EditValue = ""
        Me.edBnome.Location = New System.Drawing.Point(630, 24)
        Me.edBnome.Name = "edBnome"
        Me.edBnome.NTSDbField = ""
        Me.edBnome.NTSForzaVisZoom = False
        Me.edBnome.NTSOldValue = ""
        Me.edBnome.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBnome.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBnome.Properties.AutoHeight = False
        Me.edBnome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBnome.Properties.MaxLength = 65536
        Me.edBnome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBnome.Size = New System.Drawing.Size(312, 20)
        Me.edBnome.TabIndex = 667
        '
        'lbBnome
        '
        Me.lbBnome.AutoSize = True
        Me.lbBnome.BackColor = System.Drawing.Color.Transparent
        Me.lbBnome.Location = New System.Drawing.Point(577, 27)
        Me.lbBnome.Name = "lbBnome"
        Me.lbBnome.NTSDbField = ""
        Me.lbBnome.Size = New System.Drawing.Size(34, 13)
        Me.lbBnome.TabIndex = 666
        Me.lbBnome.Text = "Nome"
        Me.lbBnome.Tooltip = ""
        Me.lbBnome.UseMnemonic = False
        '
        'edBcognome
        '
        Me.edBcognome.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcognome.EditValue = ""
        Me.edBcognome.Location = New System.Drawing.Point(230, 24)
        Me.edBcognome.Name = "edBcognome"
        Me.edBcognome.NTSDbField = ""
        Me.edBcognome.NTSForzaVisZoom = False
        Me.edBcognome.NTSOldValue = ""
        Me.edBcognome.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcognome.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcognome.Properties.AutoHeight = False
        Me.edBcognome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcognome.Properties.MaxLength = 65536
        Me.edBcognome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcognome.Size = New System.Drawing.Size(342, 20)
        Me.edBcognome.TabIndex = 665
        '
        'lbBcognome
        '
        Me.lbBcognome.AutoSize = True
        Me.lbBcognome.BackColor = System.Drawing.Color.Transparent
        Me.lbBcognome.Location = New System.Drawing.Point(141, 27)
        Me.lbBcognome.Name = "lbBcognome"
        Me.lbBcognome.NTSDbField = ""
        Me.lbBcognome.Size = New System.Drawing.Size(79, 13)
        Me.lbBcognome.TabIndex = 664
        Me.lbBcognome.Text = "Cognome/Den."
        Me.lbBcognome.Tooltip = ""
        Me.lbBcognome.UseMnemonic = False
        '
        'edBcodfis
        '
        Me.edBcodfis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBcodfis.EditValue = ""
        Me.edBcodfis.Location = New System.Drawing.Point(230, 2)
        Me.edBcodfis.Name = "edBcodfis"
        Me.edBcodfis.NTSDbField = ""
        Me.edBcodfis.NTSForzaVisZoom = False
        Me.edBcodfis.NTSOldValue = ""
        Me.edBcodfis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBcodfis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBcodfis.Properties.AutoHeight = False
        Me.edBcodfis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBcodfis.Properties.MaxLength = 65536
        Me.edBcodfis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBcodfis.Size = New System.Drawing.Size(186, 20)
        Me.edBcodfis.TabIndex = 663
        '
        'lbBcodfis
        '
        Me.lbBcodfis.AutoSize = True
        Me.lbBcodfis.BackColor = System.Drawing.Color.Transparent
        Me.lbBcodfis.Location = New System.Drawing.Point(141, 5)
        Me.lbBcodfis.Name = "lbBcodfis"
        Me.lbBcodfis.NTSDbField = ""
        Me.lbBcodfis.Size = New System.Drawing.Size(74, 13)
        Me.lbBcodfis.TabIndex = 662
        Me.lbBcodfis.Text = "Codice Fiscale"
        Me.lbBcodfis.Tooltip = ""
        Me.lbBcodfis.UseMnemonic = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Line1.Location = New System.Drawing.Point(7, 113)
        Me.Line1.Name = "Line1"
        Me.Line1.NTSDbField = ""
        Me.Line1.Size = New System.Drawing.Size(937, 2)
        Me.Line1.TabIndex = 661
        Me.Line1.Tooltip = ""
        Me.Line1.UseMnemonic = False
        '
        'lbSostituto
        '
        Me.lbSostituto.AutoSize = True
        Me.lbSostituto.BackColor = System.Drawing.Color.Transparent
        Me.lbSostituto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbSostituto.Location = New System.Drawing.Point(9, 5)
        Me.lbSostituto.Name = "lbSostituto"
        Me.lbSostituto.NTSDbField = ""
        Me.lbSostituto.Size = New System.Drawing.Size(90, 26)
        Me.lbSostituto.TabIndex = 660
        Me.lbSostituto.Text = "DATI RELATIVI" & vbCrLf & "AL SOSTITUTO"
        Me.lbSostituto.Tooltip = ""
        Me.lbSostituto.UseMnemonic = False
        '
        'pnBottom
        '
        Me.pnBottom.AllowDrop = True
        Me.pnBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnBottom.Appearance.Options.UseBackColor = True
        Me.pnBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnBottom.Controls.Add(Me.fmFrame9)
        Me.pnBottom.Controls.Add(Me.pnPulsanti)
        Me.pnBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 488)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.NTSActiveTrasparency = True
        Me.pnBottom.Size = New System.Drawing.Size(950, 35)
        Me.pnBottom.TabIndex = 55
        Me.pnBottom.Text = "NtsPanel1"
        '
        'fmFrame9
        '
        Me.fmFrame9.AllowDrop = True
        Me.fmFrame9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame9.Appearance.Options.UseBackColor = True
        Me.fmFrame9.Controls.Add(Me.opSintetico)
        Me.fmFrame9.Controls.Add(Me.opOrdinario)
        Me.fmFrame9.Controls.Add(Me.ckStampaModello)
        Me.fmFrame9.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame9.Location = New System.Drawing.Point(7, 3)
        Me.fmFrame9.Name = "fmFrame9"
        Me.fmFrame9.ShowCaption = False
        Me.fmFrame9.Size = New System.Drawing.Size(367, 28)
        Me.fmFrame9.TabIndex = 656
        '
        'opSintetico
        '
        Me.opSintetico.Cursor = System.Windows.Forms.Cursors.Default
        Me.opSintetico.EditValue = True
        Me.opSintetico.Enabled = False
        Me.opSintetico.Location = New System.Drawing.Point(279, 5)
        Me.opSintetico.Name = "opSintetico"
        Me.opSintetico.NTSCheckValue = "S"
        Me.opSintetico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opSintetico.Properties.Appearance.Options.UseBackColor = True
        Me.opSintetico.Properties.AutoHeight = False
        Me.opSintetico.Properties.Caption = "Sintetico"
        Me.opSintetico.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opSintetico.Size = New System.Drawing.Size(71, 19)
        Me.opSintetico.TabIndex = 639
        '
        'opOrdinario
        '
        Me.opOrdinario.Cursor = System.Windows.Forms.Cursors.Default
        Me.opOrdinario.Enabled = False
        Me.opOrdinario.Location = New System.Drawing.Point(202, 5)
        Me.opOrdinario.Name = "opOrdinario"
        Me.opOrdinario.NTSCheckValue = "S"
        Me.opOrdinario.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opOrdinario.Properties.Appearance.Options.UseBackColor = True
        Me.opOrdinario.Properties.AutoHeight = False
        Me.opOrdinario.Properties.Caption = "Ordinario"
        Me.opOrdinario.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opOrdinario.Size = New System.Drawing.Size(71, 19)
        Me.opOrdinario.TabIndex = 638
        '
        'ckStampaModello
        '
        Me.ckStampaModello.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStampaModello.EditValue = True
        Me.ckStampaModello.Location = New System.Drawing.Point(8, 5)
        Me.ckStampaModello.Name = "ckStampaModello"
        Me.ckStampaModello.NTSCheckValue = "S"
        Me.ckStampaModello.NTSUnCheckValue = "N"
        Me.ckStampaModello.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStampaModello.Properties.Appearance.Options.UseBackColor = True
        Me.ckStampaModello.Properties.AutoHeight = False
        Me.ckStampaModello.Properties.Caption = "Stampa modello a video"
        Me.ckStampaModello.Size = New System.Drawing.Size(138, 19)
        Me.ckStampaModello.TabIndex = 637
        '
        'FRMPEDATI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(950, 523)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnBottom)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMPEDATI"
        Me.Text = "DATI FRONTESPIZIO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        CType(Me.pnDatiFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDatiFile.ResumeLayout(False)
        CType(Me.fmEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEmail.ResumeLayout(False)
        Me.fmEmail.PerformLayout()
        CType(Me.edEmail2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckInviaEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEmail1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPath.ResumeLayout(False)
        Me.fmPath.PerformLayout()
        CType(Me.ckZipFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnImpegno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpegno.ResumeLayout(False)
        Me.pnImpegno.PerformLayout()
        CType(Me.fmFrame6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame6.ResumeLayout(False)
        Me.fmFrame6.PerformLayout()
        CType(Me.opBimpinter_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opBimpinter_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBfirmaimp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBdatimp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcodfisinter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFirma.ResumeLayout(False)
        Me.pnFirma.PerformLayout()
        CType(Me.edDdatfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBfirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnRappresentante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRappresentante.ResumeLayout(False)
        Me.pnRappresentante.PerformLayout()
        CType(Me.cbBcodcarrappr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBnomerappr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcognrappr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcodfisentedich.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcodfisappr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnSostituto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSostituto.ResumeLayout(False)
        Me.pnSostituto.PerformLayout()
        CType(Me.edDcodatt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDindir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDcap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDcomune.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBemail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBnome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcognome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBcodfis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        CType(Me.fmFrame9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame9.ResumeLayout(False)
        Me.fmFrame9.PerformLayout()
        CType(Me.opSintetico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opOrdinario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStampaModello.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
