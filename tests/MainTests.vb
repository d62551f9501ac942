' The main window FRMPEM770 through its own handlers, on a database each test builds: start,
' Nuovo (extraction), Apri, Zoom, Duplica, Cancella, Stampa and the host's parts.
Public Class MainTests

    ''' <summary>Company PROVA (and ALTRA), a professional, an agent, a supplier that is no payee and their payments.</summary>
    Private Shared Sub Dati(ByVal h As TestHost)
        ' PROVA has full company data and ALTRA is nearly empty; Stampa tells the two apart by the
        ' AZRAGS1 value in its report log.
        h.Sql("INSERT INTO tabanaz (codditt, tb_azrags1, tb_azcodf, tb_azpiva, tb_azindir, tb_azcap, tb_azcitta, tb_azprov, tb_aztel, tb_azemail, tb_azcodatt)" &
              " VALUES ('PROVA', 'DITTA PROVA SRL', '01234567897', '01234567897', 'VIA UNO 1', '20100', 'MILANO', 'MI', '021', 'ditta@prova.test', '620100')," &
              " ('ALTRA', 'ALTRA SRL', '', '', '', '', '', '', '', '', '')")
        ' Account 1001 is 'F' with a tax code, 1002 is 'G' with only a VAT number, and 1003 has
        ' neither. Account 1003 is also missing from d7percip.
        h.Sql("INSERT INTO anagra (codditt, an_conto, an_descr1, an_persfg, an_cognome, an_nome, an_codfis, an_pariva, an_citta, an_prov, an_codcomu) VALUES" &
              " ('PROVA', 1001, 'ROSSI MARIO', 'F', 'ROSSI', 'MARIO', 'RSSMRA70A01H501S', '', 'ROMA', 'RM', 'H501')," &
              " ('PROVA', 1002, 'AGENZIA SRL', 'G', '', '', '', '12345678903', 'TORINO', 'TO', 'L219')," &
              " ('PROVA', 1003, 'NESSUNO', 'G', '', '', '', '', '', '', '')")
        ' pe_7tipo is 1 for account 1001 and 2 for 1002. opProfess keeps only 1001, and opAgenti
        ' becomes the pe_7tipo = 2 clause in the print filter.
        h.Sql("INSERT INTO d7percip (codditt, pe_conto, pe_7tipo) VALUES ('PROVA', 1001, 1), ('PROVA', 1002, 2)")
        ' Criterion 1 maps to causale 'A', 2 to 'Q', and 3 to none, so a payment on criterion 3
        ' cannot be placed on any row.
        h.Sql("INSERT INTO tabcrit (codditt, tb_codcrit, tb_caus770) VALUES ('PROVA', 1, 'A'), ('PROVA', 2, 'Q'), ('PROVA', 3, '')")
        ' Account 1001 has progr 1 and 2 on 'A' (summed), 3 on criterion 3 (logged), 7 from 2014
        ' (skipped) and 8 on 'Q'. Account 1002 has 4 on 'Q' and 5 with rtp_tipomov 'N' (skipped,
        ' not logged). Account 1003, which is no payee, has 6 (logged).
        h.Sql("INSERT INTO pagcomp (codditt, rtp_progr, rt_conto, rt_codcrit, rtp_tipomov, rtp_7annoc, rtp_lordocorr, rtp_compens, rtp_nonsogg," &
              " rtp_7quopro, rtp_impritenut, rtp_prritendit, rtp_prritenper) VALUES" &
              " ('PROVA', 1, 1001, 1, '', 2015, 1000, 1000, 0, 0, 200, 0, 0)," &
              " ('PROVA', 2, 1001, 1, '', 2015, 500.5, 400.5, 100, 0, 80.1, 0, 0)," &
              " ('PROVA', 3, 1001, 3, '', 2015, 300, 300, 0, 0, 60, 0, 0)," &
              " ('PROVA', 4, 1002, 2, '', 2015, 2000, 1000, 0, 1000, 115, 10, 5)," &
              " ('PROVA', 5, 1002, 2, 'N', 2015, 999, 999, 0, 0, 99, 0, 0)," &
              " ('PROVA', 6, 1003, 1, '', 2015, 100, 100, 0, 0, 20, 0, 0)," &
              " ('PROVA', 7, 1001, 1, '', 2014, 777, 777, 0, 0, 155.4, 0, 0)," &
              " ('PROVA', 8, 1001, 2, '', 2015, 50, 50, 0, 0, 10, 0, 0)")
    End Sub

    ''' <summary>The main window as the host opens it: Init, then shown (Load, ActivatedFirst).</summary>
    Private Shared Function Apri(ByVal h As TestHost) As FRMPEM770
        Dim f As New FRMPEM770
        ' Init must return True; the second argument is a new CLE__CLDP, and nothing is shown
        ' until Show.
        Assert.True(f.Init(h.Menu, New CLE__CLDP, "PROVA"))
        f.Show()
        ' Lets Load and the first activation finish before the test touches the window.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Nuovo for 2015 and the kind chosen, the description given, the log not shown, the rows window closed.</summary>
    Private Shared Sub Nuovo(ByVal h As TestHost, ByVal f As FRMPEM770, ByVal op As NTSRadioButton, ByVal strDescriz As String)
        f.edAnnopag.Text = "2015"
        op.Checked = True
        ' Consumed in order by the questions Nuovo asks: two Yes, then No.
        h.App.QueueAnswers(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
        ' Modal answers are registered by form name before the click, because the dialogs block
        ' once they open. The description dialog gets its text and OK, and the rows window is
        ' closed at once.
        FRM__CHIL.AnswerModal("FRMPEDESC", Sub(d)
                                               CType(d, FRMPEDESC).edDescriz.Text = strDescriz
                                               CType(d, FRMPEDESC).cmdOk_Click(d, EventArgs.Empty)
                                           End Sub)
        FRM__CHIL.AnswerModal("FRMPERIGH", Sub(d) d.Close())
        f.tlbNuovo.PerformClick()
    End Sub

    Private Shared Function Righe(ByVal h As TestHost, ByVal lIDElab As Integer) As DataTable
        ' Ordered by payee progressive and then row, so the tests can address rows by position.
        Return h.Sql("SELECT * FROM curighe WHERE codditt = 'PROVA' AND cu_idelab = @p0 ORDER BY cu_dprogr, cu_riga", lIDElab)
    End Function

    ''' <summary>Checks a row: payee, progressive, row, causale and the amounts summed.</summary>
    Private Shared Sub Riga(ByVal r As DataRow, ByVal nConto As Integer, ByVal nProgr As Integer, ByVal nRiga As Integer, ByVal strCaus As String,
                            ByVal dLordo As Decimal, ByVal dImpon As Decimal, ByVal dAltri As Decimal, ByVal dRit As Decimal, ByVal dPrevDitta As Decimal, ByVal dPrevPerc As Decimal)
        ' Arrays compare element by element, so one assert covers payee, progressive and row
        ' number together.
        Assert.Equal({nConto, nProgr, nRiga}, {NTSCInt(r!cu_dconto), NTSCInt(r!cu_dprogr), NTSCInt(r!cu_riga)})
        Assert.Equal(strCaus, NTSCStr(r!cu_hcausale))
        Assert.Equal({dLordo, dImpon, dAltri, dRit, dPrevDitta, dPrevPerc},
                     {NTSCDec(r!cu_htotlordo), NTSCDec(r!cu_himpon), NTSCDec(r!cu_haltrinonsogg), NTSCDec(r!cu_hritacc), NTSCDec(r!cu_hprritenutdit), NTSCDec(r!cu_hprritenutper)})
    End Sub

    <Fact>
    Public Sub Start_ForTheCurrentCompany()
        Using h As New TestHost
            Dati(h)
            Dim f = Apri(h)
            Assert.Equal("PROVA", f.oCleM770.strDittaCorrente)
            Assert.EndsWith("Ditta: PROVA", f.Text)
            ' The default year is the one before the current year.
            Assert.Equal((Date.Now.Year - 1).ToString, f.edAnnopag.Text)
            Assert.True(f.tlbNuovo.Visible)
            ' A remote event named "STATUSBAR:" has its text shown in lbInfo.
            f.oCleM770.ThrowRemoteEvent(New NTSEventArgs("STATUSBAR:", "in corso"))
            Assert.Equal("in corso", f.lbInfo.Text)
            f.Close()

            ' The option DisabEstrazTelematico hides the extraction and its ID.
            h.Menu.SaveSettingBus("BSPEM770", "OPZIONI", ".", "DisabEstrazTelematico", "-1", " ", "", "", "")
            f = Apri(h)
            Assert.False(f.tlbNuovo.Visible)
            Assert.False(f.edIdelab.Visible)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_ExtractsBothKindsThenOneKind()
        Using h As New TestHost
            Dati(h)
            Dim f = Apri(h)
            Dim lstInfo As New List(Of String)
            ' Every text lbInfo takes is collected, because the status line is overwritten during
            ' the extraction and only this list keeps the earlier messages.
            AddHandler f.lbInfo.TextChanged, Sub() lstInfo.Add(f.lbInfo.Text)
            Nuovo(h, f, f.opEntrambi, "CU 2015")
            ' The first extraction into an empty table gets ID 1.
            Assert.Equal("1", f.edIdelab.Text)
            Assert.Equal("CU 2015", f.lbDesidelab.Text)
            Assert.Contains("Lettura pagamenti dell'anno 2015 in corso...", lstInfo)
            Dim dtt = Righe(h, 1)
            Assert.Equal(3, dtt.Rows.Count)
            ' Progr 1 and 2 give gross 1000 + 500.5 = 1500.5, taxable 1000 + 400.5 = 1400.5, other
            ' 0 + 100 = 100 and withholding 200 + 80.1 = 280.1. Progr 7 belongs to 2014 and is not
            ' added.
            Riga(dtt.Rows(0), 1001, 1, 1, "A", 1500.5D, 1400.5D, 100D, 280.1D, 0D, 0D)
            ' Same payee with a second causale: row 2 under progressive 1, built from progr 8
            ' alone.
            Riga(dtt.Rows(1), 1001, 1, 2, "Q", 50D, 50D, 0D, 10D, 0D, 0D)
            ' Payee 1002 becomes progressive 2. Its other amount of 1000 equals rtp_7quopro, since
            ' rtp_nonsogg is 0. Progr 5, with rtp_tipomov 'N', is left out.
            Riga(dtt.Rows(2), 1002, 2, 1, "Q", 2000D, 1000D, 1000D, 115D, 10D, 5D)
            ' Payee from ANAGRA (the VAT number when there is no tax code), header from the company.
            Assert.Equal({"RSSMRA70A01H501S", "ROSSI", "MARIO", "ROMA"}, {dtt.Rows(0)!cu_dcodfisdip, dtt.Rows(0)!cu_dcognomedip, dtt.Rows(0)!cu_dnomedip, dtt.Rows(0)!cu_dcomune14})
            Assert.Equal({"12345678903", "AGENZIA SRL"}, {dtt.Rows(2)!cu_dcodfisdip, dtt.Rows(2)!cu_dcognomedip})
            Assert.Equal({"01234567897", "DITTA PROVA SRL", "MILANO", "CU 2015"}, {dtt.Rows(2)!cu_bcodfis, dtt.Rows(2)!cu_bdenom, dtt.Rows(2)!cu_dcomune, dtt.Rows(2)!cu_descriz})
            Assert.Equal(2015, NTSCInt(dtt.Rows(2)!cu_anno))
            ' The payment without causale 770 and the supplier that is no payee went to the log.
            Assert.Equal(2, f.oCleM770.lCountLog)
            Dim strLog = File.ReadAllText(f.oCleM770.strNomeFileLOG)
            Assert.Contains("progr. 3 rata 1 del conto 1001", strLog)
            Assert.Contains("progr. 6 rata 1 del conto 1003", strLog)

            ' Professionals only, a second certification beside the first.
            f.edIdelab.Text = "0"
            Nuovo(h, f, f.opProfess, "CU 2015 PROFESSIONISTI")
            Assert.Equal("2", f.edIdelab.Text)
            dtt = Righe(h, 2)
            Assert.Equal(2, dtt.Rows.Count)
            ' Only account 1001 (pe_7tipo 1) remains, with the same sums as in the first
            ' extraction.
            Riga(dtt.Rows(0), 1001, 1, 1, "A", 1500.5D, 1400.5D, 100D, 280.1D, 0D, 0D)
            Riga(dtt.Rows(1), 1001, 1, 2, "Q", 50D, 50D, 0D, 10D, 0D, 0D)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_Refusals()
        Using h As New TestHost
            Dati(h)
            Dim f = Apri(h)
            ' Year outside 2014-2015: refused, the year goes back.
            f.edAnnopag.Text = "2015"
            ' Focus is taken while the field holds 2015, and after the refusal of 2013 the field
            ' shows 2015 again.
            f.edAnnopag.Focus()
            f.edAnnopag.Text = "2013"
            f.tlbNuovo.PerformClick()
            Assert.Contains("deve essere compreso fra 2014 e 2015", h.App.MessagesShown.Last)
            Assert.Equal("2015", f.edAnnopag.Text)

            ' A multi-company selection: refused, back to the current company.
            f.optDittesel.Checked = True
            ' Nuovo refuses a choice of several companies and switches the option back to the
            ' current company.
            f.tlbNuovo.PerformClick()
            Assert.Contains("non possibile su selezione multiditta", h.App.MessagesShown.Last)
            Assert.True(f.optDittacorrente.Checked)

            ' The description cancelled: nothing extracted.
            h.App.QueueAnswers(DialogResult.Yes, DialogResult.Yes)
            FRM__CHIL.AnswerModal("FRMPEDESC", Sub(d) CType(d, FRMPEDESC).cmdAnnulla_Click(d, EventArgs.Empty))
            f.tlbNuovo.PerformClick()
            Assert.Equal("Operazione annullata.", h.App.MessagesShown.Last)
            Assert.Equal(0, h.Sql("SELECT * FROM curighe").Rows.Count)
            f.Close()
        End Using
    End Sub

    ''' <summary>Rows of certifications as an extraction leaves them (test data).</summary>
    Private Shared Sub Certificazione(ByVal h As TestHost, ByVal lIDElab As Integer, ByVal nAnno As Integer, ByVal strDescriz As String, ByVal nPercipienti As Integer)
        For p As Integer = 1 To nPercipienti
            ' One row per payee, with progressive p, row 1 and causale 'A'.
            h.Sql("INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_descriz, cu_anno, cu_hcausale) VALUES ('PROVA', @p0, @p1, 1, @p2, @p3, 'A')",
                  lIDElab, p, strDescriz, nAnno)
        Next
    End Sub

    <Fact>
    Public Sub Apri_ZoomOnTheIdAndItsDescription()
        Using h As New TestHost
            Dati(h)
            Certificazione(h, 1, 2014, "CU 2014", 1)
            Certificazione(h, 2, 2015, "CU 2015", 2)
            Dim f = Apri(h)
            Dim lAperta As Integer = 0
            ' No ID: said, then the zoom on the ID finds the certification by description and year.
            FRM__CHIL.AnswerModal("FRMPESECE", Sub(d)
                                                   Dim z = CType(d, FRMPESECE)
                                                   z.edDescriz.Text = "*2015"
                                                   z.ckAnno.Checked = True
                                                   z.edAnno.Text = "2015"
                                                   z.cmdRicerca_Click(z, EventArgs.Empty)
                                                   z.cmdSeleziona_Click(z, EventArgs.Empty)
                                               End Sub)
            ' Records the ID the rows window was opened on instead of closing it.
            FRM__CHIL.AnswerModal("FRMPERIGH", Sub(d) lAperta = CType(d, FRMPERIGH).oCleM770.lSeceIDElab)
            f.tlbApri.PerformClick()
            ' With no ID given, the first message asks for a valid one before the zoom opens.
            Assert.Contains("Indicare un ID Certificazione valido", h.App.MessagesShown(0))
            Assert.Equal("2", f.edIdelab.Text)
            Assert.Equal("CU 2015", f.lbDesidelab.Text)
            Assert.Equal(2, lAperta)

            ' The ID typed: its description, or back to the previous ID when it does not exist.
            f.edIdelab.Focus()
            f.edIdelab.Text = "1"
            f.ValidaLastControl()
            Assert.Equal("CU 2014", f.lbDesidelab.Text)
            ' A nonexistent ID brings the warning and restores the previous valid ID 1 with its
            ' description.
            f.edIdelab.Text = "9"
            f.ValidaLastControl()
            Assert.Equal("Attenzione!" & vbCrLf & "ID Certificazione Unica inesistente.", h.App.MessagesShown.Last)
            Assert.Equal("1", f.edIdelab.Text)
            Assert.Equal("CU 2014", f.lbDesidelab.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Duplica_IntoANewIdAndOpensIt()
        Using h As New TestHost
            Dati(h)
            Certificazione(h, 1, 2015, "CU 2015", 2)
            Dim f = Apri(h)
            f.edIdelab.Text = "1"
            ' The ID and description are set directly, because the confirmation question quotes
            ' them both.
            f.lbDesidelab.Text = "CU 2015"
            FRM__CHIL.AnswerModal("FRMPERIGH", Sub(d) d.Close())
            ' The copy gets the next ID, 2, becomes the entity's current certification, and keeps
            ' both rows together with their description.
            f.tlbDuplica.PerformClick()
            Assert.Contains("Certificazione Unica N°1 - CU 2015?", h.App.MessagesShown(0))
            Assert.Equal("2", f.edIdelab.Text)
            Assert.Equal(2, f.oCleM770.lSeceIDElab)
            Assert.Equal(2, h.Sql("SELECT * FROM curighe WHERE cu_idelab = 2 AND cu_descriz = 'CU 2015'").Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Cancella_OneCertificationThenTheYear()
        Using h As New TestHost
            Dati(h)
            Certificazione(h, 1, 2014, "CU 2014", 1)
            Certificazione(h, 2, 2015, "CU 2015", 2)
            Certificazione(h, 3, 2015, "CU 2015 BIS", 1)
            Dim f = Apri(h)
            f.edAnnopag.Text = "2015"
            f.edIdelab.Text = "3"
            ' One Yes confirms deleting ID 3 alone. The two rows of ID 2 stay, and the ID field
            ' goes back to 0.
            h.App.QueueAnswers(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Contains("Eliminare la Certificazione Unica N°3", h.App.MessagesShown(0))
            Assert.Equal({0, 2}, {h.Sql("SELECT * FROM curighe WHERE cu_idelab = 3").Rows.Count, h.Sql("SELECT * FROM curighe WHERE cu_idelab = 2").Rows.Count})
            Assert.Equal("0", f.edIdelab.Text)

            ' ID 0: every certification of the year; then there is none left to delete.
            h.App.QueueAnswers(DialogResult.Yes)
            ' With ID 0, the question covers every certification of the year in edAnnopag; only
            ' the 2014 one survives.
            f.tlbCancella.PerformClick()
            Assert.Contains("Tutte le Certificazioni Uniche relative all'anno 2015", h.App.MessagesShown(2))
            Assert.Equal(1, h.Sql("SELECT * FROM curighe").Rows.Count)
            ' A third click, with no answer queued, finds nothing left for the year and says so.
            f.tlbCancella.PerformClick()
            Assert.Contains("Non esistono Certificazioni Uniche relative al 2015", h.App.MessagesShown.Last)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Stampa_CurrentAndChosenCompanies()
        Using h As New TestHost
            Dati(h)
            Dim f = Apri(h)
            f.edAnnopag.Text = "2015"
            ' opAgenti becomes the pe_7tipo = 2 clause. Payments with rtp_tipomov 'N' are excluded
            ' here just as in the extraction.
            f.opAgenti.Checked = True
            ' tlbStampa logs destination 1, while tlbStampaVideo below logs destination 0.
            f.tlbStampa.PerformClick()
            Assert.Single(h.Menu.ReportLog)
            Assert.Contains("BSPEM770.RPT ditta PROVA destinazione 1", h.Menu.ReportLog(0))
            Assert.Contains("{PAGCOMP.codditt} = 'PROVA'", h.Menu.ReportLog(0))
            Assert.Contains("{PAGCOMP.rtp_7annoc} = 2015 And {PAGCOMP.rtp_tipomov} <> 'N' And {D7PERCIP.pe_7tipo} = 2", h.Menu.ReportLog(0))
            Assert.Contains("AZRAGS1 = 'DITTA PROVA SRL'", h.Menu.ReportLog(0))

            ' Several companies: none chosen is refused, then the one chosen in the company zoom.
            f.optDittesel.Checked = True
            Assert.True(f.cmdSelditte.Enabled)
            f.tlbStampaVideo.PerformClick()
            Assert.Contains("Selezionare le ditte da elaborare", h.App.MessagesShown.Last)
            ' TestAnswer is the company the zoom returns. After it, the preview runs for ALTRA
            ' alone, with its name taken from its own company row.
            NTSZOOM.TestAnswer = "ALTRA"
            f.cmdSelditte.PerformClick()
            f.tlbStampaVideo.PerformClick()
            ' The refused click added no report, so the count is 2.
            Assert.Equal(2, h.Menu.ReportLog.Count)
            Assert.Contains("BSPEM770.RPT ditta ALTRA destinazione 0", h.Menu.ReportLog(1))
            Assert.Contains("AZRAGS1 = 'ALTRA SRL'", h.Menu.ReportLog(1))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HostParts_CompanyPrinterHelpExit()
        Using h As New TestHost
            Dati(h)
            Dim f = Apri(h)
            ' The title is set first so the company change can be seen as " - Ditta: PROVA"
            ' appended to it.
            f.Text = "CERTIFICAZIONE UNICA"
            f.tlbCambioDitta.PerformClick()
            Assert.Equal("CERTIFICAZIONE UNICA - Ditta: PROVA", f.Text)
            f.tlbDatiDitta.PerformClick()
            ' The company data button runs the child FRMCGDSDI with BNCGDSDI.
            Assert.Contains("FRMCGDSDI (BNCGDSDI)", h.Menu.ChildrenRun)
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("IMPOSTA STAMPANTE", h.Menu.ReportLog)
            ' Exit disposes the window rather than only hiding it.
            f.tlbEsci.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub
End Class
