' The telematic file of a certification the tests build, written from the main window as the
' program writes it: Apri, the rows window, Dati Frontespizio / Genera, then the file with its ZIP,
' e-mail and printed model.
Imports System.IO.Compression

Public Class TelematicoTests

    Private Const CF_DITTA As String = "01234567897"
    Private Const CF_ROSSI As String = "RSSMRA70A01H501S"
    Private Const CF_BIANCHI As String = "BNCLRA75B42F205N"

    ''' <summary>Certification 1 of the year: ROSSI with two income rows, BIANCHI with one.</summary>
    Private Shared Sub Certificazione(ByVal h As TestHost, ByVal nAnno As Integer)
        Dim strSQL As String = "INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_descriz, cu_anno, cu_dconto, cu_dcodfisdip," &
                               " cu_dcognomedip, cu_dnomedip, cu_hcausale, cu_hanno, cu_htotlordo, cu_himpon, cu_hritacc, cu_hindensommecorr)" &
                               " VALUES ('PROVA', 1, @p0, @p1, 'CU', @p2, @p3, @p4, @p5, @p6, @p7, @p2, @p8, @p8, @p9, @p10)"
        h.Sql(strSQL, 1, 1, nAnno, 40010001, CF_ROSSI, "ROSSI", "MARIO", "A", 1000.5D, 200.1D, 300.25D)
        h.Sql(strSQL, 1, 2, nAnno, 40010001, CF_ROSSI, "ROSSI", "MARIO", "A", 500D, 100D, 0D)
        h.Sql(strSQL, 2, 1, nAnno, 40010002, CF_BIANCHI, "BIANCHI", "LAURA", "Q", 2500D, 500D, 0D)
    End Sub

    ''' <summary>
    ''' The main window on the certification: Apri opens the rows window, whose Dati Frontespizio
    ''' opens the header dialog; its Genera (with the options given) asks for the file, which the
    ''' main window then writes. The entity's VISFILEPDF event is taken here instead of opening a
    ''' viewer. Returns the records of the file.
    ''' </summary>
    Private Shared Function Genera(ByVal h As TestHost, ByVal nAnno As Integer, ByVal opzioni As Action(Of FRMPEDATI),
                                   ByRef frm As FRMPEM770, ByVal eventi As List(Of String)) As String()
        frm = New FRMPEM770
        Assert.True(frm.Init(h.Menu, New CLE__CLDP, "PROVA"))
        frm.Show()
        Application.DoEvents()
        RemoveHandler frm.oCleM770.RemoteEvent, AddressOf frm.GestisciEventiEntity
        AddHandler frm.oCleM770.RemoteEvent, Sub(s As Object, ByRef e As NTSEventArgs) eventi.Add(e.TipoEvento & " " & e.Message)
        frm.edAnnopag.Text = nAnno.ToString
        frm.edIdelab.Text = "1"

        Directory.CreateDirectory(Path.Combine(h.Dir, "out"))
        FRM__CHIL.AnswerModal("FRMPERIGH", Sub(f) DirectCast(f, FRMPERIGH).tlbFrontespizio_ItemClick(f, Nothing))
        FRM__CHIL.AnswerModal("FRMPEDATI", Sub(f)
                                               Dim d = DirectCast(f, FRMPEDATI)
                                               d.edBcodfisappr.Text = CF_ROSSI
                                               d.cbBcodcarrappr.SelectedValue = "01"
                                               d.edBcognrappr.Text = "ROSSI"
                                               d.edBnomerappr.Text = "MARIO"
                                               d.ckBfirma.Checked = True
                                               d.edPath.Text = Path.Combine(h.Dir, "out")
                                               d.ckZipFile.Checked = False
                                               d.ckStampaModello.Checked = False
                                               opzioni(d)
                                               d.cmdGenera_Click(d, EventArgs.Empty)
                                           End Sub)
        frm.tlbApri_ItemClick(frm, Nothing)
        Assert.Empty(FRM__CHIL.ModalAnswers.Where(Function(kv) kv.Value.Count > 0))
        Assert.Equal(Path.Combine(h.Dir, "out") & "\PROVA_1_" & nAnno & ".cur", frm.oCleM770.strNomeFileCU)
        ' The header dialog's confirmation, then the end of the file: no error on the way
        Assert.Equal(2, h.App.MessagesShown.Count)
        Assert.EndsWith("terminata.", h.App.MessagesShown.Last)
        Return File.ReadAllLines(frm.oCleM770.strNomeFileCU)
    End Function

    ''' <summary>The text at 1-based positions nDa..nA of a record.</summary>
    Private Shared Function Campo(ByVal strRiga As String, ByVal nDa As Integer, ByVal nA As Integer) As String
        Return strRiga.Substring(nDa - 1, nA - nDa + 1)
    End Function

    ''' <summary>A, B, then each D with its H records, then Z; 1898 characters ending in "A"; the fields both layouts share.</summary>
    Private Shared Sub Tracciato(ByVal righe() As String, ByVal strLayout As String)
        Assert.Equal("ABDHHDHZ", String.Concat(righe.Select(Function(r) r(0))))
        For Each r As String In righe
            Assert.Equal(1898, r.Length)
            Assert.EndsWith("A", r)
        Next
        Assert.Equal(strLayout, Campo(righe(0), 16, 20))
        Assert.Equal(CF_DITTA.PadRight(16), Campo(righe(0), 23, 38))
        Assert.Equal(CF_DITTA.PadRight(16), Campo(righe(1), 2, 17))
        ' Payees in the file (B), D and H counts (Z)
        Assert.Equal("00000002", Campo(righe(1), 402, 409))
        Assert.Equal("000000002", Campo(righe(7), 34, 42))
        Assert.Equal("000000003", Campo(righe(7), 52, 60))
        ' D: company, payee and its progressive; H: company, row number under its D, payee, progressive
        Assert.Equal(CF_DITTA.PadRight(16) & "00000001" & CF_ROSSI & "00001", Campo(righe(2), 2, 46))
        Assert.Equal(CF_DITTA.PadRight(16) & "00000002" & CF_ROSSI & "00001", Campo(righe(4), 2, 46))
        Assert.Equal(CF_DITTA.PadRight(16) & "00000001" & CF_BIANCHI & "00002", Campo(righe(6), 2, 46))
        Assert.Equal(CF_BIANCHI, Campo(righe(5), 26, 41))
        ' First coded field of H: the causale
        Assert.Equal("AU001001" & "A".PadRight(16), Campo(righe(3), 90, 113))
        Assert.Equal("AU001001" & "Q".PadRight(16), Campo(righe(6), 90, 113))
    End Sub

    <Fact>
    Public Sub File2014_WithZipEmailAndModel()
        Using h As New TestHost(True)
            Certificazione(h, 2014)
            Dim strPosta As String = Path.Combine(h.Dir, "posta")
            Directory.CreateDirectory(strPosta)
            h.Menu.SaveSettingBus("BSPEM770", "OPZIONI", ".", "CartellaPrelievoSmtp", strPosta, " ", "", "", "")
            Dim frm As FRMPEM770 = Nothing
            Dim eventi As New List(Of String)
            Dim righe = Genera(h, 2014, Sub(d)
                                            d.ckZipFile.Checked = True
                                            d.ckInviaEmail.Checked = True
                                            d.edEmail1.Text = "uno@esempio.test"
                                            d.edEmail2.Text = "due@esempio.test"
                                            d.ckStampaModello.Checked = True
                                            d.opSintetico.Checked = True
                                        End Sub, frm, eventi)
            Tracciato(righe, "CUR15")
            ' 2015 layout of H: year and gross amount with two decimals
            Assert.Equal("AU001002" & "2014".PadLeft(16) & "AU001004" & "1000,50".PadLeft(16), Campo(righe(3), 114, 161))
            Assert.Equal("AU001009" & "200,10".PadLeft(16), Campo(righe(3), 186, 209))
            Assert.Equal("AU001004" & "2500,00".PadLeft(16), Campo(righe(6), 138, 161))
            Assert.DoesNotContain("AU001133", righe(3))

            ' The ZIP holds the file alone; its temporary folder is gone.
            Dim strOut As String = Path.Combine(h.Dir, "out")
            Using z = ZipFile.OpenRead(Path.Combine(strOut, "PROVA_1_2014.zip"))
                Dim en = Assert.Single(z.Entries)
                Assert.Equal("PROVA_1_2014.cur", en.FullName)
                Using rd As New StreamReader(en.Open())
                    Assert.Equal(File.ReadAllText(frm.oCleM770.strNomeFileCU), rd.ReadToEnd())
                End Using
            End Using
            Assert.False(Directory.Exists(Path.Combine(strOut, "ZIP_TEMPORANEA")))

            ' The e-mail, from the company to both addresses, with the ZIP attached
            Dim strMail As String = File.ReadAllText(Assert.Single(Directory.GetFiles(strPosta)))
            Assert.Contains("From: amministrazione@esempio.test", strMail)
            Assert.Matches("To: .*uno@esempio\.test.*due@esempio\.test", strMail)
            Assert.Contains("Subject: Invio Telematico Certificazione Unica - ESEMPIO SRL", strMail)
            Assert.Contains("filename=PROVA_1_2014.zip", strMail)

            ' The model, printed beside the file and shown
            Dim strPdf As String = Path.Combine(strOut, "PROVA_1_2014.pdf")
            Assert.Equal({"VISFILEPDF " & strOut & "\PROVA_1_2014.pdf"}, eventi)
            Assert.StartsWith("%PDF", File.ReadAllText(strPdf))
            Dim strReport As String = Assert.Single(h.Menu.ReportLog)
            Assert.Contains("{CURIGHE.codditt} = 'PROVA' And {CURIGHE.cu_idelab} = 1", strReport)
            Assert.Contains("TIPOMODELLO = '2'", strReport)
            Assert.Contains("NUMERO = 2", strReport)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub File2015_LayoutsOf2016_NothingElseAsked()
        Using h As New TestHost(True)
            Certificazione(h, 2015)
            Dim frm As FRMPEM770 = Nothing
            Dim eventi As New List(Of String)
            Dim righe = Genera(h, 2015, Sub(d) d.ckInviaEmail.Checked = False, frm, eventi)
            Tracciato(righe, "CUR16")
            ' 2016 layout of H: the indemnity after the amounts
            Assert.Equal("AU001002" & "2015".PadLeft(16) & "AU001004" & "1000,50".PadLeft(16), Campo(righe(3), 114, 161))
            Assert.Contains("AU001009" & "200,10".PadLeft(16) & "AU001133" & "300,25".PadLeft(16), righe(3))
            Assert.DoesNotContain("AU001133", righe(4))
            ' A certification with no rows: the file opened for it is closed and removed.
            frm.edIdelab.Text = "9"
            frm.oCleM770.bDatiGenera = True
            frm.GeneraFileTelematico(False)
            Assert.Contains("Non risultano dati estratti", h.App.MessagesShown.Last)
            Assert.Null(frm.lw1.BaseStream)
            Assert.Equal({"PROVA_1_2015.cur"}, Directory.GetFiles(Path.Combine(h.Dir, "out")).Select(Function(f) Path.GetFileName(f)))
            Assert.Empty(eventi)
            Assert.Empty(h.Menu.ReportLog)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FreshExtraction_DRecordsTypeFlagThenCodedFieldsAt90()
        For Each nAnno As Integer In {2014, 2015}
            Using h As New TestHost(True)
                Assert.True(h.NewEntity().EstrazioneDatiCertificazioneUnica(nAnno, False, False))
                Dim frm As FRMPEM770 = Nothing
                Dim righe = Genera(h, nAnno, Sub(d) d.ckInviaEmail.Checked = False, frm, New List(Of String))
                Dim righeD = righe.Where(Function(r) r.StartsWith("D")).ToArray
                Assert.NotEmpty(righeD)
                ' Field 9 (type, ordinary: blank) at 84, field 11 (flag) at 89, then DA001001 with the tax code of field 2
                For Each r As String In righeD
                    Assert.Equal(" " & Space(4) & "0" & "DA001001" & Campo(r, 2, 17), Campo(r, 84, 113))
                Next
                frm.Close()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Email_RefusedWithTheReason()
        Using h As New TestHost(True)
            Dim frm As New FRMPEM770
            Assert.True(frm.Init(h.Menu, New CLE__CLDP, "PROVA"))
            frm.Show()
            Application.DoEvents()
            With frm.oCleM770
                .bDatiInviaEmail = True
                .strDatiEmail1 = "uno@esempio.test"
                .strNomeFileCU = Path.Combine(h.Dir, "PROVA_1_2014.cur")
                File.WriteAllText(.strNomeFileCU, "Z")

                ' The ZIP asked but not there
                .bDatiZipFile = True
                frm.InviaEMail()
                Assert.Contains("PROVA_1_2014.zip inesistente", h.App.MessagesShown.Last)

                ' No SMTP server where the setting points
                .bDatiZipFile = False
                h.Menu.SaveSettingBus("BSPEM770", "OPZIONI", ".", "ServerSmtp", "127.0.0.1", " ", "", "", "")
                h.Menu.SaveSettingBus("BSPEM770", "OPZIONI", ".", "PortaSmtp", "1", " ", "", "", "")
                frm.InviaEMail()
                Assert.Contains("non riuscito", h.App.MessagesShown.Last)

                ' The company without an e-mail address to send from
                h.Sql("UPDATE tabanaz SET tb_azemail = '' WHERE codditt = 'PROVA'")
                frm.InviaEMail()
                Assert.Contains("(mittente) non indicato", h.App.MessagesShown.Last)
                Assert.Equal(3, h.App.MessagesShown.Count)
            End With
            frm.Close()
        End Using
    End Sub
End Class
