Partial Public Class FRMPEM770
	Inherits FRM__CHIL

	''' <summary>
	''' Builds one H record for the row and writes it. Cancelled rows produce nothing. Any
	''' exception is logged and swallowed, so the caller goes on with the next row.
	''' </summary>
	Public Overridable Sub ScriviRigaH_2015(ByVal strCodfis As String, ByVal dtrT As DataRow, ByVal nIndex As Int32)
		Dim strVal As String = ""

		Try
			' A cancelled certification ("S", with case and spaces ignored) is skipped before
			' strRiga is touched. lCountRecordH is then not increased.
			If CLN__STD.NTSCStr(dtrT("cu_bannull")).Trim.ToUpper = "S" Then
				Return
			End If

			With dtrT
				strRiga = "H"
				' The tax code is padded on the right with spaces to exactly 16 characters,
				' and longer text is cut to 16.
				strRiga = strRiga + Left(strCodfis.Trim & "".PadLeft(16), 16)
				' The value is zero-padded on the left to 8 digits, so 42 becomes "00000042".
				' Only the last 8 digits are kept.
				strRiga = strRiga + Right("".PadLeft(8, "0"c) & nIndex.ToString, 8)
				strRiga = strRiga + Left(CLN__STD.NTSCStr(.Item("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)
				' This uses the same rule with 5 digits, so 7 becomes "00007". The field is
				' read here and never changed.
				strRiga = strRiga + Right("".PadLeft(5, "0"c) & CLN__STD.NTSCStr(lProgrCertif), 5)

				' These blank fields hold fixed widths so that later positions keep their
				' offsets.
				strRiga = strRiga + "".PadLeft(17) 'PROGRESSIVO INVIO Alfanumerico Obbligatorio 17 CARATTERI
				strRiga = strRiga + "".PadLeft(6) 'DATA COMUNICAZIONE Numerico Obbligatorio 6 CARATTERI - formato ggmmaa
				strRiga = strRiga + "".PadLeft(14) 'NUMERO PROTOCOLLO RILASCIO Filler 14 CARATTERI
				strRiga = strRiga + "".PadLeft(1) 'NUMERO SERIE - Filler 1 CARATTERI
				strRiga = strRiga + "".PadLeft(4) 'Filler 4 CARATTERI
				strRiga = strRiga + "".PadLeft(1) 'SOSTITUTIVO Facoltativo 1 CARATTERI - Valori ammessi: S=sostitutivo                  

				'QUADRO AU - DATI SPECIFICI CERTIFICAZ 1889

				'codice causale
				If CLN__STD.NTSCStr(dtrT("cu_hcausale")).Trim <> "" Then
					' Each field is an 8-character code followed by a 16-character value.
					' Blank or zero fields are left out entirely, so the length of this
					' section varies.
					strRiga = strRiga + "AU001001"
					strRiga = strRiga + Left(CLN__STD.NTSCStr(dtrT("cu_hcausale")) & "".PadLeft(16), 16)
				End If

				'anno di riferimento
				If CLN__STD.NTSCInt(dtrT("cu_hanno")) <> 0 Then
					strRiga = strRiga + "AU001002"
					' Numeric values are right-aligned with leading spaces. Values longer than
					' 16 characters keep only their last 16.
					strRiga = strRiga + Right("".PadLeft(16) & CLN__STD.NTSCStr(dtrT("cu_hanno")), 16)
				End If

				'anticipazioni
				If CLN__STD.NTSCStr(dtrT("cu_hanticip")).Trim <> "" Then
					strRiga = strRiga + "AU001003"
					' Only "S" gives "1". Any other non-blank value gives "0".
					strRiga = strRiga + Right("".PadLeft(16) & IIf(CLN__STD.NTSCStr(dtrT("cu_hanticip")) = "S", "1", "0").ToString, 16)
				End If

				'5.3 Imponibile minimo di cui foraca
				'totale lordo
				If CLN__STD.NTSCDec(dtrT("cu_htotlordo")) <> 0 Then
					' This drops the last two characters of the text form of the amount, after
					' any dot becomes a comma. The length comes from the text before Replace,
					' which has the same length. The same rule applies to every amount below.
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_htotlordo")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_htotlordo")).Length - 2)
					strRiga = strRiga + "AU001004"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.2 imponibile minimo di cui foraca
				'non soggetto progressivo 
				If CLN__STD.NTSCDec(dtrT("cu_hnonsogg")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hnonsogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hnonsogg")).Length - 2)
					strRiga = strRiga + "AU001005"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.1 codice altro redditito totale lordo
				If CLN__STD.NTSCInt(dtrT("cu_hcodice")) <> 0 Then
					strRiga = strRiga + "AU001006"
					strRiga = strRiga + Right("".PadLeft(16) & CLN__STD.NTSCStr(dtrT("cu_hcodice")), 16)
				End If

				'5.4 atrii redditi incluse le somme del TFR relative ad anni precedenti qst anno
				'non soggetto prog 
				'alitrinonsogg
				If CLN__STD.NTSCDec(dtrT("cu_haltrinonsogg")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haltrinonsogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haltrinonsogg")).Length - 2)
					strRiga = strRiga + "AU001007"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.5 importo certificato imponibile
				If CLN__STD.NTSCDec(dtrT("cu_himpon")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_himpon")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_himpon")).Length - 2)
					strRiga = strRiga + "AU001008"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.6 importo certificato ritenute d'acconto
				If CLN__STD.NTSCDec(dtrT("cu_hritacc")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hritacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hritacc")).Length - 2)
					strRiga = strRiga + "AU001009"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.7 importo ritenuete sospese per redditi di cui al punto 5.6
				If CLN__STD.NTSCDec(dtrT("cu_hritimp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hritimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hritimp")).Length - 2)
					strRiga = strRiga + "AU001010"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.8 importo ritenuete sospese per CONGUAGLIO
				If CLN__STD.NTSCDec(dtrT("cu_hritsosp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hritsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hritsosp")).Length - 2)
					strRiga = strRiga + "AU001011"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.9.1 importo eccedensa di ritenuete d'acconto
				If CLN__STD.NTSCDec(dtrT("cu_haddregacc")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddregacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddregacc")).Length - 2)
					strRiga = strRiga + "AU001012"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.9.2 importo eccedensa di ritenuete d'IMPOSTA ADD REG
				If CLN__STD.NTSCDec(dtrT("cu_haddregimp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddregimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddregimp")).Length - 2)
					strRiga = strRiga + "AU001013"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.9.3 importo eccedensa di ritenuete d'SOSPESA ADD REG
				If CLN__STD.NTSCDec(dtrT("cu_haddregsosp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddregsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddregsosp")).Length - 2)
					strRiga = strRiga + "AU001014"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.10.1 imponibile minimo di cui a foraca
				If CLN__STD.NTSCDec(dtrT("cu_haddcomacc")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddcomacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddcomacc")).Length - 2)
					strRiga = strRiga + "AU001015"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.10.2 imponibile minimo di cui a foraca
				If CLN__STD.NTSCDec(dtrT("cu_haddcomimp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddcomimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddcomimp")).Length - 2)
					strRiga = strRiga + "AU001016"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.10.3 imponibile minimo di cui a foraca
				If CLN__STD.NTSCDec(dtrT("cu_haddcomsosp")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_haddcomsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_haddcomsosp")).Length - 2)
					strRiga = strRiga + "AU001017"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If


				'6.1 imponibile per il calcolo del debito residuo
				If CLN__STD.NTSCDec(dtrT("cu_himponprec")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_himponprec")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_himponprec")).Length - 2)
					strRiga = strRiga + "AU001018"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'6.2 ritenute per il calcolo del debito residuo
				If CLN__STD.NTSCDec(dtrT("cu_hritprec")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hritprec")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hritprec")).Length - 2)
					strRiga = strRiga + "AU001019"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'6.3 ritenute erogate ma non operate a seguito di incarchi precedenti
				If CLN__STD.NTSCDec(dtrT("cu_hprritenutdit")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hprritenutdit")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hprritenutdit")).Length - 2)
					strRiga = strRiga + "AU001020"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'6.4 ritenute erogate dal datore per cui è prevista la possibilita secondo un piano straordinario
				If CLN__STD.NTSCDec(dtrT("cu_hprritenutper")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hprritenutper")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hprritenutper")).Length - 2)
					strRiga = strRiga + "AU001021"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.11.1 Situazioni di fine periodo di lavoro - Importo imponibile 
				If CLN__STD.NTSCDec(dtrT("cu_hsperimb")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hsperimb")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hsperimb")).Length - 2)
					strRiga = strRiga + "AU001022"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If

				'5.11.2 Situazioni di fine periodo di lavoro - Importo ritenute IRPEF operate
				If CLN__STD.NTSCDec(dtrT("cu_hritrimb")) <> 0 Then
					strVal = Mid(CLN__STD.NTSCStr(dtrT("cu_hritrimb")).Replace(".", ","), 1, CLN__STD.NTSCStr(dtrT("cu_hritrimb")).Length - 2)
					strRiga = strRiga + "AU001023"
					strRiga = strRiga + Right("".PadLeft(16) & strVal, 16)
				End If


				' The header takes 89 characters and each field takes 24, so 23 fields reach
				' at most 641. The pad therefore always runs, for example 1889 - 641 = 1248
				' spaces. Adding the 8 blanks and the "A" brings the record to 1898.
				If strRiga.Length <= 1889 Then
					strRiga = strRiga & "".PadLeft(1889 - strRiga.Length)
				End If

				strRiga = strRiga + "".PadLeft(8) 'PROGRESSIVO DIPENDENTE ALL'INTERNO DEL MODELLO
				strRiga = strRiga + "A"

			End With

			ScriviRigaInFile()

			' This counts only records that were written. Skipped rows and rows that raise an
			' exception are not counted.
			lCountRecordH = lCountRecordH + 1

		Catch excp As System.Exception
			Dim strEr As String
			' The error is reported and then discarded. Nothing is rethrown, so a failed row
			' leaves strRiga partly built.
			strEr = CLN__STD.GestError(excp, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub


End Class
