Imports SytaVan.CLN__STD

Partial Public Class FRMPEDATI
	Inherits FRM__CHIL

#Region " Inizializzazione."

	'------------------------------------------------------------------------------------------------
	''' <summary>Must be called before the form loads, since Load and both buttons use oCleM770.</summary>
	Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
		oCleM770 = cleM770
		AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
	End Sub

	'------------------------------------------------------------------------------------------------
	''' <summary>
	''' Captions and lengths of the fields. The lengths are the widths the telematic file gives
	''' each value (the company name is the 60 of the non-natural person); 0 where the file splits
	''' long text over several fields.
	''' </summary>
	Public Overridable Sub InitControls()
		InitControlsBeginEndInit(Me, False)

		Try
			edBcodfis.NTSSetParam(oMenu, lbBcodfis.Text, 16, False)
			edBcognome.NTSSetParam(oMenu, lbBcognome.Text, 60, False)
			edBnome.NTSSetParam(oMenu, lbBnome.Text, 20, True)
			edDcomune.NTSSetParam(oMenu, lbDcomune.Text, 0, True)
			edDprov.NTSSetParam(oMenu, lbDprov.Text, 2, True)
			edDcap.NTSSetParam(oMenu, lbDcap.Text, 5, True)
			edDindir.NTSSetParam(oMenu, lbDindir.Text, 0, True)
			edDcodatt.NTSSetParam(oMenu, lbDcodatt.Text, 6, True)
			edBtel.NTSSetParam(oMenu, lbBtel.Text, 12, True)
			edBemail.NTSSetParam(oMenu, lbBemail.Text, 100, True)

			edBcodfisappr.NTSSetParam(oMenu, lbBcodfisappr.Text, 16, True)
			CaricaCombo()
			cbBcodcarrappr.NTSSetParam(oMenu, lbBcodcarrappr.Text)
			edBcodfisentedich.NTSSetParam(oMenu, lbBcodfisentedich.Text, 11, True)
			edBcognrappr.NTSSetParam(oMenu, oApp.Tr(Me, 130682300000000001, "Cognome"), 24, True)
			edBnomerappr.NTSSetParam(oMenu, oApp.Tr(Me, 130682300000000002, "Nome"), 20, True)

			ckBfirma.NTSSetParam(oMenu, ckBfirma.Properties.Caption, "S", "N")
			edNumero.NTSSetParam(oMenu, lbNumero.Text, "0", 9, 0, 999999999)
			edDdatfirm.NTSSetParam(oMenu, lbDdatfirm.Text, True)

			edBcodfisinter.NTSSetParam(oMenu, lbBcodfisinter.Text, 16, True)
			opBimpinter_1.NTSSetParam(oMenu, opBimpinter_1.Properties.Caption, "1")
			opBimpinter_2.NTSSetParam(oMenu, opBimpinter_2.Properties.Caption, "2")
			edBdatimp.NTSSetParam(oMenu, lbBdatimp.Text, True)
			ckBfirmaimp.NTSSetParam(oMenu, ckBfirmaimp.Properties.Caption, "S", "N")

			edPath.NTSSetParam(oMenu, fmPath.Text, 0, True)
			ckZipFile.NTSSetParam(oMenu, ckZipFile.Properties.Caption, "S", "N")
			ckInviaEmail.NTSSetParam(oMenu, ckInviaEmail.Properties.Caption, "S", "N")
			edEmail1.NTSSetParam(oMenu, lbEmail1.Text, 0, True)
			edEmail2.NTSSetParam(oMenu, lbEmail2.Text, 0, True)
			ckStampaModello.NTSSetParam(oMenu, ckStampaModello.Properties.Caption, "S", "N")

			NTSScriptExec("InitControls", Me, Nothing)
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

		InitControlsBeginEndInit(Me, True)
	End Sub

#End Region

#Region " Eventi della maschera."

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub FRMPEDATI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		Try
			' Marked cancelled and not generating until a button says otherwise, so closing by
			' Annulla, the window box or an error reports nothing done.
			oCleM770.bDatiAnnullato = True
			oCleM770.bDatiGenera = False

			InitControls()

			bOnLoading = True

			CaricaDati()

			' What SalvaRecent saved, under the same keys. The check box goes first, because
			' unchecking it clears the addresses.
			edPath.Text = oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "Path", "", " ", "")
			ckInviaEmail.Checked = CBool(oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "InviaEMail", "0", " ", "0"))
			ckZipFile.Checked = CBool(oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "ZipFile", "0", " ", "0"))
			edEmail1.Text = oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "EMail1", "", " ", "")
			edEmail2.Text = oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "EMail2", "", " ", "")

			GctlSetRoules()

			GctlApplicaDefaultValue(False)
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		Finally
			bOnLoading = False
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub FRMPEDATI_ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ActivatedFirst
		Try
			edBcodfis.Focus()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub FRMPEDATI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			' Enter saves, with the same checks and question as the button; plain F5 opens the
			' zoom of the field.
			If e.KeyCode = Keys.Enter Then
				e.Handled = True
				cmdSalva_Click(Me, Nothing)
			ElseIf e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
				e.Handled = True
				Zoom()
			End If
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcodfis_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcodfis.Validated
		Try
			If bOnLoading Then Return

			edBcodfis.Text = edBcodfis.Text.ToUpper

			If edBcodfis.Text.Trim.Equals("") Then Return

			' Same rule as the signer's tax code: empty is allowed here (Salva asks for it),
			' invalid reverts to the previous value.
			If Not oApp.CheckCfpi(3, edBcodfis.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130682300000000003, "Attenzione!" & vbCrLf & "Il valore inserito in '" & lbBcodfis.Text & "'," & vbCrLf & "NON è corretto."))

				If Not IsNothing(edBcodfis.OldEditValue) Then
					edBcodfis.Text = edBcodfis.OldEditValue.ToString
				Else
					edBcodfis.Text = ""
				End If
				Return
			End If
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcognome_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcognome.Validated
		MaiuscoloSeNonInCaricamento(edBcognome)
	End Sub

	Public Overridable Sub edBnome_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBnome.Validated
		MaiuscoloSeNonInCaricamento(edBnome)
	End Sub

	Public Overridable Sub edBemail_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBemail.Validated
		MaiuscoloSeNonInCaricamento(edBemail)
	End Sub

	Public Overridable Sub edBtel_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBtel.Validated
		MaiuscoloSeNonInCaricamento(edBtel)
	End Sub

	Public Overridable Sub edDcap_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDcap.Validated
		MaiuscoloSeNonInCaricamento(edDcap)
	End Sub

	Public Overridable Sub edDcodatt_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDcodatt.Validated
		MaiuscoloSeNonInCaricamento(edDcodatt)
	End Sub

	Public Overridable Sub edDcomune_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDcomune.Validated
		MaiuscoloSeNonInCaricamento(edDcomune)
	End Sub

	Public Overridable Sub edDindir_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDindir.Validated
		MaiuscoloSeNonInCaricamento(edDindir)
	End Sub

	Public Overridable Sub edDprov_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDprov.Validated
		MaiuscoloSeNonInCaricamento(edDprov)
	End Sub

#End Region

#Region " Metodi."

	'------------------------------------------------------------------------------------------------
	''' <summary>As the other Validated handlers: values filled in while loading are left as they are.</summary>
	Public Overridable Sub MaiuscoloSeNonInCaricamento(ByVal edCampo As NTSTextBoxStr)
		Try
			If bOnLoading Then Return

			edCampo.Text = edCampo.Text.ToUpper
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	''' <summary>
	''' Fills the header fields: from the certification's header when one has been saved (its tax
	''' code is set), otherwise from the company. Whether the company is a natural person always
	''' comes from the company. The number of certifications is the number of payees.
	''' </summary>
	Public Overridable Sub CaricaDati()
		Dim dttRaggr As New DataTable
		Dim dttD As New DataTable
		Dim oTb As New DataTable
		Dim bTiposostA As Boolean
		Dim bTiposostS As Boolean

		Try
			' The dates start empty, not at the designer's 01/01/1900: a date in edBdatimp makes
			' the whole commitment section mandatory.
			edBdatimp.Text = ""
			edDdatfirm.Text = ""

			If oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", oTb, "", "", "") Then
				bPersonaFisica = (NTSCStr(oTb.Rows(0).Item("tb_azpersfg")).Trim.ToUpper = "F")
			End If

			If oCleM770.RitornaCURIGHE_Raggr(oCleM770.lSeceIDElab, bTiposostA, bTiposostS, dttRaggr) Then
				edNumero.Text = NTSCStr(dttRaggr.Rows.Count)
			End If

			If dttRaggr.Rows.Count > 0 AndAlso NTSCStr(dttRaggr.Rows(0).Item("cu_bcodfis")).Trim <> "" Then
				With dttRaggr.Rows(0)
					edBcodfis.Text = NTSCStr(.Item("cu_bcodfis"))
					If NTSCStr(.Item("cu_bdenom")).Trim <> "" Then
						edBcognome.Text = NTSCStr(.Item("cu_bdenom"))
					Else
						edBcognome.Text = NTSCStr(.Item("cu_bcognome"))
					End If
					edBnome.Text = NTSCStr(.Item("cu_bnome"))
					edBtel.Text = NTSCStr(.Item("cu_btel"))
					edBemail.Text = NTSCStr(.Item("cu_bemail"))
					edBcodfisappr.Text = NTSCStr(.Item("cu_bcodfisappr"))
					cbBcodcarrappr.SelectedValue = Strings.Right("00" & NTSCStr(.Item("cu_bcodcarrappr")).Trim, 2)
					edBcodfisentedich.Text = NTSCStr(.Item("cu_bcodfisentedich"))
					edBcognrappr.Text = NTSCStr(.Item("cu_bcognrappr"))
					edBnomerappr.Text = NTSCStr(.Item("cu_bnomerappr"))
					ckBfirma.Checked = (NTSCStr(.Item("cu_bfirma")) = "1")
					edBcodfisinter.Text = NTSCStr(.Item("cu_bcodfisinter"))
					If NTSCStr(.Item("cu_bimpinter")) = "2" Then
						opBimpinter_2.Checked = True
					Else
						opBimpinter_1.Checked = True
					End If
					edBdatimp.Text = TestoData(.Item("cu_bdatimp"))
					ckBfirmaimp.Checked = (NTSCStr(.Item("cu_bfirmaimp")) = "1")
				End With

				If oCleM770.RitornaCURIGHE_D(dttRaggr.Rows(0), dttD) Then
					With dttD.Rows(0)
						edDcomune.Text = NTSCStr(.Item("cu_dcomune"))
						edDprov.Text = NTSCStr(.Item("cu_dprov"))
						edDcap.Text = NTSCStr(.Item("cu_dcap"))
						edDindir.Text = NTSCStr(.Item("cu_dindir"))
						edDcodatt.Text = NTSCStr(.Item("cu_dcodatt"))
						edDdatfirm.Text = TestoData(.Item("cu_ddatfirm"))
					End With
				End If
			ElseIf oTb.Rows.Count > 0 Then
				With oTb.Rows(0)
					' The tax code, or the VAT number when the company has none.
					edBcodfis.Text = NTSCStr(.Item("tb_azcodf")).Trim
					If edBcodfis.Text = "" Then edBcodfis.Text = NTSCStr(.Item("tb_azpiva")).Trim
					If bPersonaFisica Then
						edBcognome.Text = NTSCStr(.Item("tb_azcognome")).Trim
						edBnome.Text = NTSCStr(.Item("tb_aznome")).Trim
					Else
						edBcognome.Text = (NTSCStr(.Item("tb_azrags1")).Trim & " " & NTSCStr(.Item("tb_azrags2")).Trim).Trim
						edBnome.Text = ""
					End If
					edDcomune.Text = NTSCStr(.Item("tb_azcitta")).Trim
					edDprov.Text = NTSCStr(.Item("tb_azprov")).Trim
					edDcap.Text = NTSCStr(.Item("tb_azcap")).Trim
					edDindir.Text = NTSCStr(.Item("tb_azindir")).Trim
					edDcodatt.Text = NTSCStr(.Item("tb_azcodatt")).Trim
					edBtel.Text = NTSCStr(.Item("tb_aztel")).Trim
					edBemail.Text = NTSCStr(.Item("tb_azemail")).Trim
				End With
			End If
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		Finally
			dttRaggr.Dispose()
			dttD.Dispose()
			oTb.Dispose()
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	''' <summary>A stored date as the date field shows it; "" for no date.</summary>
	Public Overridable Function TestoData(ByVal oData As Object) As String
		If NTSCStr(oData).Trim = "" Then Return ""
		Return NTSCDate(oData).ToShortDateString
	End Function

#End Region

End Class
