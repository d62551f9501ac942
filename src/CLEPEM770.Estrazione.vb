''' <summary>Entity members of the extraction of a new certification.</summary>
Partial Public Class CLEPEM770

    ''' <summary>
    ''' Row columns summed from the payment columns, paired as the captions of the payments window
    ''' (FRMPEVSMO) and of the rows window (FRMPERIGH) pair them.
    ''' </summary>
    Private Shared ReadOnly aImportiCURIGHE(,) As String = {
        {"cu_htotlordo", "rtp_lordocorr"},
        {"cu_himpon", "rtp_compens"},
        {"cu_hnonsogg", "rtp_7noncon"},
        {"cu_haltrinonsogg", "rtp_nonsogg"},
        {"cu_haltrinonsogg", "rtp_7quopro"},
        {"cu_hritacc", "rtp_impritenut"},
        {"cu_hritsosp", "rtp_7ritsos"},
        {"cu_haddregacc", "rtp_7regtra"},
        {"cu_haddregsosp", "rtp_7regsos"},
        {"cu_himponprec", "rtp_7impopr"},
        {"cu_hritprec", "rtp_7ritpre"},
        {"cu_hprritenutdit", "rtp_prritendit"},
        {"cu_hprritenutper", "rtp_prritenper"}}

    ''' <summary>True when payments of the year have a recurring causale without causale 770.</summary>
    Public Function CheckCausaliRicorrentiNonValide(ByVal nAnno As Integer) As Boolean
        Return oCldM770.ContaPagamentiSenzaCausale770(strDittaCorrente, nAnno) > 0
    End Function

    ''' <summary>
    ''' Extracts a new certification (the next ID, left in lSeceIDElab) from the company's payments
    ''' of the year: agents only, professionals only, or both when neither flag is set. One row per
    ''' payee and causale 770 with the amounts summed; the payments it cannot use go to the log
    ''' file strNomeFileLOG, counted in lCountLog. bNoDatiEstratti tells that no row was written.
    ''' </summary>
    Public Function EstrazioneDatiCertificazioneUnica(ByVal nAnno As Integer, ByVal bAgenti As Boolean, ByVal bProfess As Boolean) As Boolean
        Dim sbLog As New System.Text.StringBuilder
        Dim dtrDitta As DataRow
        Dim dttPag As DataTable
        Dim lIDElab As Integer
        Dim nProgr As Integer = 0
        Dim nRiga As Integer = 0
        Dim dicRiga As Dictionary(Of String, Object) = Nothing
        Dim lstRighe As New List(Of Dictionary(Of String, Object))

        strNomeFileLOG = IO.Path.Combine(oApp.Dir, "BNPEM770_Estrazione_" & oApp.User.Nome & ".log")
        lCountLog = 0
        bNoDatiEstratti = True
        Try
            ThrowRemoteEvent(New NTSEventArgs("STATUSBAR:", "Lettura pagamenti dell'anno " & nAnno & " in corso..."))
            dtrDitta = oCldM770.LeggiDitta(strDittaCorrente).Rows(0)
            dttPag = oCldM770.PagamentiPerCertificazione(strDittaCorrente, nAnno)

            For Each dtrPag As DataRow In dttPag.Rows
                Dim strPag As String = "Pagamento progr. " & NTSCStr(dtrPag!rtp_progr) & " rata " & NTSCStr(dtrPag!rtp_numrata) &
                                       " del conto " & NTSCStr(dtrPag!rt_conto) & ": "
                Dim nTipo As Integer = NTSCInt(dtrPag!pe_7tipo)
                Dim strCausale As String = NTSCStr(dtrPag!tb_caus770)
                If nTipo <> 1 And nTipo <> 2 Then
                    sbLog.AppendLine(strPag & "il fornitore non è un percipiente (professionista o agente).")
                    lCountLog += 1
                    Continue For
                End If
                ' Payees of the other kind are not asked for: left out without a message.
                If (bAgenti And nTipo <> 2) Or (bProfess And nTipo <> 1) Then Continue For
                If strCausale = "" Then
                    sbLog.AppendLine(strPag & "la causale ricorrente " & NTSCStr(dtrPag!rt_codcrit) & " non ha la causale 770.")
                    lCountLog += 1
                    Continue For
                End If
                If dtrPag.IsNull("an_conto") Then
                    sbLog.AppendLine(strPag & "il fornitore non esiste in anagrafica.")
                    lCountLog += 1
                    Continue For
                End If

                ' The payments come by payee and causale: a new pair starts a new row.
                If dicRiga Is Nothing OrElse NTSCInt(dicRiga("cu_dconto")) <> NTSCInt(dtrPag!rt_conto) Then
                    nProgr += 1
                    nRiga = 0
                    dicRiga = Nothing
                End If
                If dicRiga Is Nothing OrElse NTSCStr(dicRiga("cu_hcausale")) <> strCausale Then
                    nRiga += 1
                    dicRiga = NuovaRigaCURIGHE(nProgr, nRiga, nAnno, dtrDitta, dtrPag)
                    lstRighe.Add(dicRiga)
                End If
                For i As Integer = 0 To aImportiCURIGHE.GetUpperBound(0)
                    dicRiga(aImportiCURIGHE(i, 0)) = NTSCDec(dicRiga(aImportiCURIGHE(i, 0))) + NTSCDec(dtrPag(aImportiCURIGHE(i, 1)))
                Next
            Next

            ThrowRemoteEvent(New NTSEventArgs("STATUSBAR:", "Scrittura di " & nProgr & " percipienti in corso..."))
            oCldM770.BeginTrans()
            lIDElab = oCldM770.NuovoIDElab(strDittaCorrente)
            For Each dicRiga In lstRighe
                dicRiga("cu_idelab") = lIDElab
                oCldM770.InserisciCURIGHE(dicRiga)
            Next
            oCldM770.CommitTrans()

            lSeceIDElab = lIDElab
            bNoDatiEstratti = (lstRighe.Count = 0)
            Return True
        Catch ex As Exception
            oCldM770.RollbackTrans()
            sbLog.AppendLine("Estrazione interrotta: " & ex.Message)
            lCountLog += 1
            Return False
        Finally
            IO.File.WriteAllText(strNomeFileLOG, "Estrazione Certificazione Unica anno " & nAnno & " - ditta " & strDittaCorrente & " - " &
                                 Now.ToString & vbCrLf & sbLog.ToString)
            ThrowRemoteEvent(New NTSEventArgs("STATUSBAR:", ""))
        End Try
    End Function

    ''' <summary>
    ''' A new row (its ID is given when written): header from the company, the payee's data from
    ''' ANAGRA, amounts at zero.
    ''' </summary>
    Private Function NuovaRigaCURIGHE(ByVal nProgr As Integer, ByVal nRiga As Integer, ByVal nAnno As Integer,
                                      ByVal dtrDitta As DataRow, ByVal dtrPag As DataRow) As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        Dim bDittaFisica As Boolean = NTSCStr(dtrDitta!tb_azpersfg) = "F"
        Dim strDenom As String = (NTSCStr(dtrDitta!tb_azrags1).Trim & " " & NTSCStr(dtrDitta!tb_azrags2).Trim).Trim

        d("codditt") = strDittaCorrente
        d("cu_dprogr") = nProgr
        d("cu_riga") = nRiga
        d("cu_descriz") = strDescDescriz
        d("cu_dataelab") = Date.Today
        d("cu_anno") = nAnno
        'Frontespizio e sostituto d'imposta: la ditta
        d("cu_bcodfis") = If(NTSCStr(dtrDitta!tb_azcodf).Trim <> "", NTSCStr(dtrDitta!tb_azcodf).Trim, NTSCStr(dtrDitta!tb_azpiva).Trim)
        d("cu_bcognome") = If(bDittaFisica, NTSCStr(dtrDitta!tb_azcognome), "")
        d("cu_bnome") = If(bDittaFisica, NTSCStr(dtrDitta!tb_aznome), "")
        d("cu_bdenom") = If(bDittaFisica, "", strDenom)
        d("cu_btel") = NTSCStr(dtrDitta!tb_aztel)
        d("cu_bemail") = NTSCStr(dtrDitta!tb_azemail)
        d("cu_dcognome") = If(bDittaFisica, NTSCStr(dtrDitta!tb_azcognome), strDenom)
        d("cu_dnome") = If(bDittaFisica, NTSCStr(dtrDitta!tb_aznome), "")
        d("cu_dcomune") = NTSCStr(dtrDitta!tb_azcitta)
        d("cu_dprov") = NTSCStr(dtrDitta!tb_azprov)
        d("cu_dcap") = NTSCStr(dtrDitta!tb_azcap)
        d("cu_dindir") = NTSCStr(dtrDitta!tb_azindir)
        d("cu_dtelef") = NTSCStr(dtrDitta!tb_aztel)
        d("cu_demail") = NTSCStr(dtrDitta!tb_azemail)
        d("cu_dcodatt") = NTSCStr(dtrDitta!tb_azcodatt)
        'Percipiente: il fornitore
        d("cu_dconto") = NTSCInt(dtrPag!rt_conto)
        d("cu_dcodfisdip") = If(NTSCStr(dtrPag!an_codfis).Trim <> "", NTSCStr(dtrPag!an_codfis).Trim, NTSCStr(dtrPag!an_pariva).Trim)
        If NTSCStr(dtrPag!an_persfg) = "F" Then
            d("cu_dcognomedip") = NTSCStr(dtrPag!an_cognome)
            d("cu_dnomedip") = NTSCStr(dtrPag!an_nome)
        Else
            d("cu_dcognomedip") = (NTSCStr(dtrPag!an_descr1).Trim & " " & NTSCStr(dtrPag!an_descr2).Trim).Trim
            d("cu_dnomedip") = ""
        End If
        d("cu_dsesso") = NTSCStr(dtrPag!an_sesso)
        d("cu_ddatnasc") = dtrPag!an_datnasc
        d("cu_dcitnasc") = NTSCStr(dtrPag!an_citnasc)
        d("cu_dpronasc") = NTSCStr(dtrPag!an_pronasc)
        d("cu_dcomune14") = NTSCStr(dtrPag!an_citta)
        d("cu_dprov14") = NTSCStr(dtrPag!an_prov)
        d("cu_dcodcomu14") = NTSCStr(dtrPag!an_codcomu)
        d("cu_dcomune15") = NTSCStr(dtrPag!an_citta)
        d("cu_dprov15") = NTSCStr(dtrPag!an_prov)
        d("cu_dcodcomu15") = NTSCStr(dtrPag!an_codcomu)
        d("cu_dcodfisest") = NTSCStr(dtrPag!an_codfisest)
        d("cu_dcodstatest") = NTSCInt(dtrPag!an_stato)
        ' One character each in the D record: ordinary send, flag not set.
        d("cu_dtiposost") = " "
        d("cu_dflag") = "0"
        'Riga di reddito: la causale e gli importi
        d("cu_hcausale") = NTSCStr(dtrPag!tb_caus770)
        For i As Integer = 0 To aImportiCURIGHE.GetUpperBound(0)
            d(aImportiCURIGHE(i, 0)) = 0D
        Next
        Return d
    End Function
End Class
