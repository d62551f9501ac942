' Drives a dialog that collects front-page data for the certification records, uppercases and
' checks the entered text, then either saves it or also sets up generation of the telematic file.
' The Save and Generate buttons both go through AggiornaFrontespizio: it normalises every field,
' calls SostituisciCaratteriNonConsentiti and CheckSelection, asks the user to confirm, and hands
' the values to oCleM770.AggiornaFrontespizio. Only when that chain returns True do the buttons
' write their choices into oCleM770's fields and close the form. The form's outcome is passed back
' through those fields, not through a return value. The bOnLoading flag keeps the Validated
' handlers silent while the form is being filled. CaricaCombo must run before
' AggiornaFrontespizio, which reads cbBcodcarrappr.SelectedValue.
Imports System.Windows.Forms
Imports SytaVan.CLN__STD

Partial Public Class FRMPEDATI
	Inherits SytaVan.FRM__CHIL

#Region " Eventi della maschera."

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcodfisappr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcodfisappr.Validated
		Try
			' While the form is loading, text set by code must not trigger uppercasing, checks or
			' message boxes, so the handler leaves at once.
			If bOnLoading Then Return

			' Uppercasing comes before the blank test and the check, so CheckCfpi always sees the
			' same text that will be stored.
			edBcodfisappr.Text = edBcodfisappr.Text.ToUpper

			' An empty or all-space field is accepted without a check. For example, "  " is kept
			' as it is.
			If edBcodfisappr.Text.Trim.Equals("") Then Return

			' If CheckCfpi rejects the text, the user is warned and the field is reverted, so
			' rejected text never stays in the box.
			If Not oApp.CheckCfpi(3, edBcodfisappr.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130676079254580449, "Attenzione!" & vbCrLf & "Il valore inserito in '" & lbBcodfisappr.Text & "'," & vbCrLf & "NON è corretto."))

				' The field is restored to OldEditValue, or to blank when there is none. For
				' example, with an old value of "ABC", typed "xyz" becomes "XYZ", fails the check,
				' and "ABC" comes back.
				If Not IsNothing(edBcodfisappr.OldEditValue) Then
					edBcodfisappr.Text = edBcodfisappr.OldEditValue.ToString
				Else
					edBcodfisappr.Text = ""
				End If
				Return
			End If
		Catch ex As System.Exception
			' Exceptions are handed to GestError and not rethrown, so a failing check never
			' escapes the Validated event.
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcodfisentedich_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcodfisentedich.Validated
		Try
			If bOnLoading Then Return

			edBcodfisentedich.Text = edBcodfisentedich.Text.ToUpper

			If edBcodfisentedich.Text.Trim.Equals("") Then Return

			' Same steps as edBcodfisappr: uppercase, accept blank, otherwise check with CheckCfpi
			' and restore the old value on failure.
			If Not oApp.CheckCfpi(3, edBcodfisentedich.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130676079620287546, "Attenzione!" & vbCrLf & "Il valore inserito in '" & lbBcodfisentedich.Text & "'," & vbCrLf & "NON è corretto."))

				If Not IsNothing(edBcodfisentedich.OldEditValue) Then
					edBcodfisentedich.Text = edBcodfisentedich.OldEditValue.ToString
				Else
					edBcodfisentedich.Text = ""
				End If
				Return
			End If
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcognrappr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcognrappr.Validated
		Try
			If bOnLoading Then Return

			' This name field is only uppercased; it has no validity check.
			edBcognrappr.Text = edBcognrappr.Text.ToUpper

		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBnomerappr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBnomerappr.Validated
		Try
			If bOnLoading Then Return

			edBnomerappr.Text = edBnomerappr.Text.ToUpper

		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub edBcodfisinter_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edBcodfisinter.Validated
		Try
			If bOnLoading Then Return

			edBcodfisinter.Text = edBcodfisinter.Text.ToUpper

			If edBcodfisinter.Text.Trim.Equals("") Then Return

			' Same validation and restore steps as the other code fields, applied to
			' edBcodfisinter.
			If Not oApp.CheckCfpi(3, edBcodfisinter.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130676079974120783, "Attenzione!" & vbCrLf & "Il valore inserito in '" & lbBcodfisinter.Text & "'," & vbCrLf & "NON è corretto."))

				If Not IsNothing(edBcodfisinter.OldEditValue) Then
					edBcodfisinter.Text = edBcodfisinter.OldEditValue.ToString
				Else
					edBcodfisinter.Text = ""
				End If
				Return
			End If
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub ckInviaEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckInviaEmail.CheckedChanged
		Try
			If ckInviaEmail.Checked Then
				' When the box is ticked, the e-mail controls go through GctlSetVisEnab instead of
				' being enabled directly.
				GctlSetVisEnab(edEmail1, False)
				GctlSetVisEnab(edEmail2, False)

				GctlSetVisEnab(lbEmail1, False)
				GctlSetVisEnab(lbEmail2, False)

				' Focus moves to the first address only if GctlSetVisEnab left edEmail1 enabled.
				If edEmail1.Enabled Then edEmail1.Focus()
			Else
				' Unticking clears both addresses, so a later Generate copies empty strings into
				' strDatiEmail1 and strDatiEmail2.
				edEmail1.Text = ""
				edEmail2.Text = ""

				edEmail1.Enabled = False
				edEmail2.Enabled = False

				lbEmail1.Enabled = False
				lbEmail2.Enabled = False
			End If
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

#End Region

#Region " Eventi sui bottoni."

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub cmdSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
		Try
			' If the user cancels or the update fails, the form stays open and oCleM770 is left
			' untouched.
			If Not AggiornaFrontespizio(False) Then Return

			oCleM770.bDatiAnnullato = False

			' Clearing bDatiGenera tells the caller that only the data was updated and no file
			' should be produced.
			oCleM770.bDatiGenera = False

			SalvaRecent()

			Me.Close()
		Catch ex As Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub cmdGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenera.Click
		Try
			' The front-page update runs first. If the Acrobat or key check below then stops the
			' generation, the data has already been updated, but bDatiGenera has not been set.
			If Not AggiornaFrontespizio(True) Then Return

			If ckStampaModello.Checked Then
				' On-screen printing needs Acrobat Reader closed, so generation stops while any
				' process with this name is running.
				If Process.GetProcessesByName("AcroRD32").Length > 0 Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 130686418053324512, "Attenzione!" & vbCrLf & "E' stata selezionata la stampa del modello a video." & vbCrLf & _
									"Chiudere Adobe Acrobat, prima di procedere."))
					Return
				End If
			End If

			If Not CheckChiaveRivenditore() Then Return

			oCleM770.bDatiGenera = True
			oCleM770.lDatiNumero = NTSCInt(edNumero.Text)
			' A backslash is appended unless the trimmed path already ends with one. For example,
			' "C:\Out" becomes "C:\Out\", "C:\Out\" is unchanged, and an empty path becomes "\".
			oCleM770.strDatiPath = edPath.Text & _
									IIf(Not Strings.Right(edPath.Text.Trim, 1) = "\", "\", "").ToString

			oCleM770.bDatiZipFile = ckZipFile.Checked

			oCleM770.bDatiInviaEmail = ckInviaEmail.Checked

			oCleM770.strDatiEmail1 = edEmail1.Text
			oCleM770.strDatiEmail2 = edEmail2.Text

			oCleM770.bDatiStampaModello = ckStampaModello.Checked
			' If opOrdinario is selected the model type is 1; otherwise it is 2.
			oCleM770.nDatiTipoModello = NTSCInt(IIf(opOrdinario.Checked, "1", "2"))
			oCleM770.bDatiAnnullato = False

			SalvaRecent()

			Me.Close()
		Catch ex As Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
		Try
			' Cancel only closes the form, so oCleM770's flags keep whatever values they had
			' before the dialog opened.
			Me.Close()
		Catch ex As Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub cmdPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPath.Click
		Try
			FolderBrowserDialog1.ShowNewFolderButton = True

			' Only OK replaces edPath; cancelling the dialog keeps the previous path.
			If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
				edPath.Text = FolderBrowserDialog1.SelectedPath
			Else
				Return          'Usciamo senza fare niente.
			End If
		Catch ex As Exception
			Dim sMsg As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

#End Region

#Region " Metodi."

	'------------------------------------------------------------------------------------------------
	Public Overridable Function AggiornaFrontespizio(ByVal bGeneraFile As Boolean) As Boolean
		Try
			' Uppercasing happens before the selection check and the confirmation, so the boxes
			' stay uppercased even when the user answers No.
			edBcodfis.Text = edBcodfis.Text.ToUpper
			edBcognome.Text = edBcognome.Text.ToUpper
			edBnome.Text = edBnome.Text.ToUpper
			edDcomune.Text = edDcomune.Text.ToUpper
			edDprov.Text = edDprov.Text.ToUpper
			edDcap.Text = edDcap.Text.ToUpper
			edDindir.Text = edDindir.Text.ToUpper
			edDcodatt.Text = edDcodatt.Text.ToUpper
			edBtel.Text = edBtel.Text.ToUpper
			edBemail.Text = edBemail.Text.ToUpper
			edBcodfisappr.Text = edBcodfisappr.Text.ToUpper
			edBcodfisentedich.Text = edBcodfisentedich.Text.ToUpper
			edBcognrappr.Text = edBcognrappr.Text.ToUpper
			edBnomerappr.Text = edBnomerappr.Text.ToUpper
			edBcodfisinter.Text = edBcodfisinter.Text.ToUpper

			SostituisciCaratteriNonConsentiti()

			' CheckSelection receives the mode, so checks can differ between a plain save and a
			' generation.
			If Not CheckSelection(bGeneraFile) Then
				Return False
			End If

			If Not bGeneraFile Then
				If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130676045618828673, "Attenzione!" & vbCrLf & "Procedere con l'aggiornamento dei dati del Frontespizio" & vbCrLf & "su tutte le righe della Certificazione Unica?")) = Windows.Forms.DialogResult.No Then
					Return False
				End If
			Else
				' The question shows "/invio" only when sending by e-mail is ticked.
				If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130676203446411416, "Attenzione!" & vbCrLf & "Procedere con l'aggiornamento dei dati del Frontespizio" & vbCrLf & _
												"su tutte le righe della Certificazione Unica" & vbCrLf & _
												"e la generazione|" & IIf(ckInviaEmail.Checked, "/invio", "").ToString & "| del file telematico?")) = Windows.Forms.DialogResult.No Then
					Return False
				End If
			End If

			' The combo value goes in as an integer (for example "00" gives 0 and "15" gives 15).
			' The bimpinter flag is True whenever opBimpinter_1 is not selected.
			If Not oCleM770.AggiornaFrontespizio(bPersonaFisica, _
											   edBcodfis.Text, _
											   edBcognome.Text, _
											   edBnome.Text, _
											   edDcomune.Text, _
											   edDprov.Text, _
											   edDcap.Text, _
											   edDindir.Text, _
											   edDcodatt.Text, _
											   edBtel.Text, _
											   edBemail.Text, _
											   edBcodfisappr.Text, _
											   NTSCInt(cbBcodcarrappr.SelectedValue), _
											   edBcodfisentedich.Text, _
											   edBcognrappr.Text, _
											   edBnomerappr.Text, _
											   ckBfirma.Checked, _
											   edDdatfirm.Text, _
											   edBcodfisinter.Text, _
											   Not opBimpinter_1.Checked, _
											   edBdatimp.Text, _
											   ckBfirmaimp.Checked) Then Return False

			Return True

		Catch ex As Exception
			' After an exception the function reaches End Function without a Return, so it yields
			' the Boolean default False and the calling button stops.
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Function

	'------------------------------------------------------------------------------------------------
	Public Overridable Sub CaricaCombo()
		' The table has two string columns: "cod" is the value read back by AggiornaFrontespizio
		' and "val" is the text shown.
		Dim dt As New DataTable

		Try
			dt.Columns.Add("cod", GetType(String))
			dt.Columns.Add("val", GetType(String))

			' The codes go from 00 to 15 and contain no row for 10. Code "00" is the neutral
			' default.
			dt.Rows.Add(New Object() {"00", "00 - (Nessuno)"})
			dt.Rows.Add(New Object() {"01", "01 - Rappresentante legale, negoziale, o di fatto, socio amministratore"})
			dt.Rows.Add(New Object() {"02", "02 - Rappresentante di minore, inabilitato o interdetto, ovvero curatore dell'eredità giacente, amministratore di eredità devoluta sotto condizione sospensiva o in favore di nascituro non ancora concepito, amministratore di sostegno per le persone con limitata capacità di agire"})
			dt.Rows.Add(New Object() {"03", "03 - Curatore fallimentare"})
			dt.Rows.Add(New Object() {"04", "04 - Commissario liquidatore (liquidazione coatta amministrativa ovvero amministrazione straordinaria)"})
			dt.Rows.Add(New Object() {"05", "05 - Commissario giudiziale (amministrazione controllata) ovvero custode giudiziario (custodia giudiziaria), ovvero amministratore giudiziario in qualità di rappresentante dei beni sequestrati"})
			dt.Rows.Add(New Object() {"06", "06 - Rappresentante fiscale di soggetto non residente"})
			dt.Rows.Add(New Object() {"07", "07 - Erede"})
			dt.Rows.Add(New Object() {"08", "08 - Liquidatore (liquidazione volontaria)"})
			dt.Rows.Add(New Object() {"09", "09 - Soggetto tenuto a rappresentare la dichiarazione ai fini IVA per conto del soggetto estinto a seguito di operazioni straordinarie o altre trasformazioni sostanziali soggettive (cessionario d'azienda, società beneficiaria, incorporante, conferitaria, ecc.); ovvero, ai fini delle imposte sui redditi e/o dell'IRAP, rappresentante della sociatà beneficiaria (scissione) o della società risultante dalla fusione o incorporazione"})
			dt.Rows.Add(New Object() {"11", "11 - Soggetto esercente l'attività tutoria del minore o interdetto in relazione alla funzione istituzionale rivestita"})
			dt.Rows.Add(New Object() {"12", "12 - Liquidatore (liquidazione volontaria di ditta individuale - periodo ante messa in liquidazione)"})
			dt.Rows.Add(New Object() {"13", "13 - Amministratore di condominio"})
			dt.Rows.Add(New Object() {"14", "14 - Soggetto che sottoscrive la dichiarazione per conto di una Pubblica Amministrazione"})
			dt.Rows.Add(New Object() {"15", "15 - Commissario liquidatore di una Pubblica Amministrazione"})

			' AcceptChanges marks the rows as unchanged before binding.
			dt.AcceptChanges()

			cbBcodcarrappr.DataSource = dt
			cbBcodcarrappr.ValueMember = "cod"
			cbBcodcarrappr.DisplayMember = "val"
			' SelectedValue is set only after ValueMember, because the "00" default is matched
			' against the "cod" column.
			cbBcodcarrappr.SelectedValue = "00"
		Catch ex As System.Exception
			Dim str As String = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

#End Region

End Class
