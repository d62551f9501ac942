' Declares this form's controls as event-bound fields and an Init function that stores the menu,
' application and call parameters, chooses the current Ditta, clears GctlTipoDoc, builds the
' controls, and then fixes the minimum window size.
Partial Public Class FRMPEDATI
	Inherits FRM__CHIL

#Region "Dichiarazioni"

#End Region

#Region "Property form"

	''' <summary>
	''' WithEvents lets handlers bind to these controls through Handles clauses.
	''' </summary>
	Public WithEvents lbIntermediario As SytaVan.NTSLabel
	Public WithEvents Line5 As SytaVan.NTSLabel
	Public WithEvents ckBfirmaimp As SytaVan.NTSCheckBox
	Public WithEvents lbBdatimp As SytaVan.NTSLabel
	Public WithEvents edBdatimp As SytaVan.NTSTextBoxData
	Public WithEvents NtsLabel1 As SytaVan.NTSLabel
	Public WithEvents cmdGenera As SytaVan.NTSButton
	Public WithEvents pnDatiFile As SytaVan.NTSPanel
	Public WithEvents fmPath As SytaVan.NTSGroupBox
	Public WithEvents ckZipFile As SytaVan.NTSCheckBox
	Public WithEvents cmdPath As SytaVan.NTSButton
	Public WithEvents edPath As SytaVan.NTSTextBoxStr
	Public WithEvents fmEmail As SytaVan.NTSGroupBox
	Public WithEvents edEmail2 As SytaVan.NTSTextBoxStr
	Public WithEvents lbEmail2 As SytaVan.NTSLabel
	Public WithEvents ckInviaEmail As SytaVan.NTSCheckBox
	Public WithEvents edEmail1 As SytaVan.NTSTextBoxStr
	Public WithEvents lbEmail1 As SytaVan.NTSLabel
	Public WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
	Public WithEvents cbBcodcarrappr As SytaVan.NTSComboBox
	Public WithEvents fmFrame6 As SytaVan.NTSGroupBox
	Public WithEvents opBimpinter_2 As SytaVan.NTSRadioButton
	Public WithEvents opBimpinter_1 As SytaVan.NTSRadioButton
	Public WithEvents edDcomune As SytaVan.NTSTextBoxStr
	Public WithEvents lbDcomune As SytaVan.NTSLabel
	Public WithEvents lbDprov As SytaVan.NTSLabel
	Public WithEvents edDprov As SytaVan.NTSTextBoxStr
	Public WithEvents lbDcap As SytaVan.NTSLabel
	Public WithEvents edDcap As SytaVan.NTSTextBoxStr
	Public WithEvents edDindir As SytaVan.NTSTextBoxStr
	Public WithEvents lbDindir As SytaVan.NTSLabel
	Public WithEvents lbDcodatt As SytaVan.NTSLabel
	Public WithEvents edDcodatt As SytaVan.NTSTextBoxStr
	Public WithEvents lbDdatfirm As SytaVan.NTSLabel
	Public WithEvents edDdatfirm As SytaVan.NTSTextBoxData
	Public WithEvents opSintetico As SytaVan.NTSRadioButton
	Public WithEvents opOrdinario As SytaVan.NTSRadioButton
#End Region

#Region "Init"

	Public Function Init(
		ByRef Menu As CLE__MENU,
		ByRef Param As CLE__CLDP,
		Optional ByVal Ditta As String = "",
		Optional ByRef SharedControls As CLE__EVNT = Nothing
	) As Boolean

		oMenu = Menu
		oApp = oMenu.App
		oCallParams = Param

		' An empty Ditta falls back to the application's own value: Init(menu, param) takes
		' oApp.Ditta, while Init(menu, param, "X") takes "X".
		If Ditta <> "" Then
			DittaCorrente = Ditta
		Else
			DittaCorrente = oApp.Ditta
		End If

		' Each call to Init resets this to an empty string.
		GctlTipoDoc = ""


		InitializeComponent()

		' This runs after InitializeComponent, so the designed size becomes the floor: the window
		' can be enlarged but never shrunk below it.
		MinimumSize = Size


		' There is no failure path, so Init always reports success.
		Return True
	End Function

#End Region

End Class
