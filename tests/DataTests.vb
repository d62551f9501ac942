' The entity's data jobs and the search, movements and import dialogs, on a database each test
' builds.
Public Class DataTests

    ''' <summary>Rows of certification lIDElab of the year: one row per payee progressive given.</summary>
    Private Shared Sub Certificazione(ByVal h As TestHost, ByVal lIDElab As Integer, ByVal nAnno As Integer, ByVal strDescriz As String, ByVal ParamArray progr() As Integer)
        For Each p As Integer In progr
            h.Sql("INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_descriz, cu_dataelab, cu_anno, cu_dcognome) VALUES (@p0, @p1, @p2, 1, @p3, @p4, @p5, @p6)",
                  "PROVA", lIDElab, p, strDescriz, New Date(nAnno + 1, 2, 10), nAnno, "COGNOME " & p)
        Next
    End Sub

    ''' <summary>
    ''' Conta counts the rows of one certification of company PROVA; COUNT always returns exactly
    ''' one row, and NTSCInt turns its value into an Integer whatever numeric type the provider
    ''' hands back.
    ''' </summary>
    Private Shared Function Conta(ByVal h As TestHost, ByVal lIDElab As Integer) As Integer
        Return NTSCInt(h.Sql("SELECT COUNT(*) AS n FROM curighe WHERE codditt = 'PROVA' AND cu_idelab = @p0", lIDElab).Rows(0)!n)
    End Function

    ''' <summary>
    ''' The data: ID 1 of 2014 with payees 1 and 2, ID 2 of 2015 with payees 1 to 3, ID 3 of 2015
    ''' with payee 4, six rows in all.
    ''' </summary>
    <Fact>
    Public Sub Entity_DuplicatesDeletesAndDecodes()
        Using h As New TestHost(True)
            Certificazione(h, 1, 2014, "CU 2014", 1, 2)
            Certificazione(h, 2, 2015, "CU 2015 PROFESSIONISTI", 1, 2, 3)
            Certificazione(h, 3, 2015, "CU 2015 AGENTI", 4)
            Dim cle = h.NewEntity()
            Assert.True(cle.LeggiDatiDitta("PROVA"))

            Dim strDesc As String = ""
            Assert.True(cle.DecodificaIDElab(2, strDesc))
            Assert.Equal("CU 2015 PROFESSIONISTI", strDesc)
            ' RitornaAnno reads the year of lSeceIDElab, the field the search dialog fills, so
            ' setting it to 1 must give 2014.
            cle.lSeceIDElab = 1
            Assert.Equal(2014, cle.RitornaAnno())
            Assert.Equal(2015, cle.RitornaAnnoIDElaborazione(3))

            Dim lNuovo As Integer
            ' With IDs 1 to 3 in use the copy is expected as 4; it has all three rows of ID 2, and
            ' ID 2 keeps its own three.
            Assert.True(cle.DuplicaCertificazioneUnica(2, lNuovo))
            Assert.Equal(4, lNuovo)
            Assert.Equal(3, Conta(h, 4))
            Assert.Equal(3, Conta(h, 2))
            ' Each payee's surname is "COGNOME" plus its progressive, so this shows that payee 3's
            ' data went into the copy.
            Assert.Equal("COGNOME 3", h.Sql("SELECT cu_dcognome FROM curighe WHERE cu_idelab = 4 AND cu_dprogr = 3").Rows(0)(0))
            Assert.True(cle.AssegnaDescrizione(4, "COPIA"))
            Assert.True(cle.DecodificaIDElab(4, strDesc))
            Assert.Equal("COPIA", strDesc)

            ' One certification of the year, then all of it; the other year stays.
            Assert.True(cle.CancellazioneCURIGHEPerAnno(2015, 3))
            ' Only ID 3 goes; ID 2, of the same year, keeps its three rows, so 2015 still has
            ' data.
            Assert.Equal(0, Conta(h, 3))
            Assert.Equal(3, Conta(h, 2))
            Assert.True(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            ' ID 0 stands for the whole year: after it 2015 has nothing left, while ID 1 of 2014
            ' keeps its two rows.
            Assert.True(cle.CancellazioneCURIGHEPerAnno(2015, 0))
            Assert.False(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            Assert.Equal(2, Conta(h, 1))
        End Using
    End Sub

    <Fact>
    Public Sub Entity_ErrorPaths()
        Using h As New TestHost(True)
            Certificazione(h, 1, 2014, "CU 2014", 1)
            Dim cle = h.NewEntity()
            Assert.False(cle.LeggiDatiDitta("NESSUNA"))
            Assert.True(cle.LeggiDatiDitta("PROVA"))

            ' Unknown ID: no description, no year, nothing to duplicate.
            Dim strDesc As String = "vecchia"
            ' The by-reference description starts as "vecchia", so the empty result shows a failed
            ' lookup also clears it.
            Assert.False(cle.DecodificaIDElab(9, strDesc))
            Assert.Equal("", strDesc)
            Assert.Equal(0, cle.RitornaAnnoIDElaborazione(9))
            Dim lNuovo As Integer = 0
            Assert.False(cle.DuplicaCertificazioneUnica(9, lNuovo))
            Assert.Equal(0, lNuovo)

            ' A year with nothing to delete, and an ID of another year: nothing is deleted.
            h.App.MessagesShown.Clear()
            ' The earlier messages are cleared first, so the count of two covers only these three
            ' calls.
            Assert.False(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            Assert.False(cle.CancellazioneCURIGHEPerAnno(2015, 0))
            Assert.False(cle.CancellazioneCURIGHEPerAnno(2015, 1))
            Assert.Equal(2, h.App.MessagesShown.Count)
            ' Asking to delete ID 1 under 2015 leaves the 2014 certification whole.
            Assert.Equal(1, Conta(h, 1))

            ' Another company's certification is not seen.
            h.Sql("INSERT INTO tabanaz (codditt) VALUES ('ALTRA')")
            ' The company is found once it has a tabanaz row, unlike "NESSUNA" above; ID 1 is
            ' PROVA's, so ALTRA cannot decode it.
            Assert.True(cle.LeggiDatiDitta("ALTRA"))
            Assert.False(cle.DecodificaIDElab(1, strDesc))
        End Using
    End Sub

    <Fact>
    Public Sub Entity_FindsSupplierAndChecksAnagraField()
        Using h As New TestHost(True)
            Dim cle = h.NewEntity()
            Assert.Equal(40010002, cle.CercaContoFornitoreDaCodiceFiscale("PROVA", "BNCLRA75B42F205N"))
            Assert.Equal(40010001, cle.CercaContoFornitoreDaPartitaIVA("PROVA", "12345678903"))
            Assert.Equal(40010003, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "V003", "an_contatt"))
            ' The field name is matched regardless of case, so "AN_EMAIL" finds the supplier by
            ' e-mail.
            Assert.Equal(40010004, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "neri@esempio.test", "AN_EMAIL"))
            Assert.Equal(0, cle.CercaContoFornitoreDaCodiceFiscale("ALTRA", "BNCLRA75B42F205N"))
            ' A field name carrying an expression finds nothing, so only a bare column name is
            ' used in the lookup.
            Assert.Equal(0, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "V003", "an_contatt = an_contatt OR 1"))
            ' an_contatt is accepted, an_conto (not a text column) and a column that does not
            ' exist are refused.
            Assert.True(cle.VerificaCampoAnagra("an_contatt"))
            Assert.False(cle.VerificaCampoAnagra("an_conto"))
            Assert.False(cle.VerificaCampoAnagra("an_nessuno"))
            Assert.True(cle.CheckEsistenzaRitenut(7))
            Assert.False(cle.CheckEsistenzaRitenut(99))
        End Using
    End Sub
    <Fact>
    Public Sub Sece_SearchesWithAndWithoutYearAndSelects()
        Using h As New TestHost(True)
            Certificazione(h, 1, 2014, "CU 2014 ROSSI", 1)
            Certificazione(h, 2, 2015, "CU 2015 ROSSI", 1, 2)
            Certificazione(h, 3, 2015, "CU 2015 AGENTI", 3)
            Dim cle = h.NewEntity()
            Dim f As New FRMPESECE
            f.Init(h.Menu, New CLE__CLDP, "PROVA", Nothing)
            f.InitEntity(cle)
            f.Show()
            Application.DoEvents()
            ' Until a row is chosen the search counts as cancelled.
            Assert.True(cle.bSeceAnnullato)

            ' Wildcard mode: "rossi" becomes "*rossi*"; without the year both years are found.
            f.edDescriz.Text = "CU"
            ' Ticking the wildcard box wraps the current text in asterisks at once.
            f.ckOttimistico.Checked = True
            Assert.Equal("*CU*", f.edDescriz.Text)
            ' Turned off, it adds none.
            f.edDescriz.Text = "CU 2014 ROSSI"
            f.ckOttimistico.Checked = False
            Assert.Equal("CU 2014 ROSSI", f.edDescriz.Text)
            ' Without wildcards the description must match exactly, so only ID 1 is found.
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            Assert.Equal(1, f.grvSece.RowCount)
            f.ckOttimistico.Checked = True
            ' The search itself adds the asterisks; "*rossi*" matches IDs 1 and 2 regardless of
            ' case, and the grid has one row per certification, not per payee, so ID 2's two
            ' payees still make one row.
            f.edDescriz.Text = "rossi"
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            Assert.Equal("*rossi*", f.edDescriz.Text)
            Assert.Equal(2, f.grvSece.RowCount)

            ' With the year only 2015's.
            f.ckAnno.Checked = True
            ' With 2015 the same pattern keeps only ID 2; ID 3's description has no "ROSSI".
            f.edAnno.Text = "2015"
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            Assert.Equal(1, f.grvSece.RowCount)
            Assert.Equal(2, NTSCInt(f.grvSece.NTSGetCurrentDataRow()!cu_idelab))

            ' A year below 1900 is refused, a description found nowhere says so.
            f.edAnno.Text = "1800"
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            Assert.Contains("1900", h.App.MessagesShown.Last)
            ' 2014 has no "AGENTI" certification, so the message is shown and the grid is emptied.
            f.edAnno.Text = "2014"
            f.edDescriz.Text = "*AGENTI*"
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            Assert.Equal("La ricerca non ha restituito nessun risultato.", h.App.MessagesShown.Last)
            Assert.Equal(0, f.grvSece.RowCount)

            ' Enter on the results selects the current row.
            f.edAnno.Text = "2015"
            ' "*AGENTI*" in 2015 finds only ID 3, and Enter selects it, clears the cancelled flag
            ' and hides the dialog.
            f.cmdRicerca_Click(f.cmdRicerca, EventArgs.Empty)
            f.FRMPESECE_KeyDown(f, New KeyEventArgs(Keys.Enter))
            Assert.False(cle.bSeceAnnullato)
            Assert.Equal(3, cle.lSeceIDElab)
            Assert.False(f.Visible)

            ' The wildcard mode is remembered.
            f = New FRMPESECE
            f.Init(h.Menu, New CLE__CLDP, "PROVA", Nothing)
            f.InitEntity(cle)
            f.Show()
            Application.DoEvents()
            ' A new dialog on the same entity starts with the box ticked, as the last one left it.
            Assert.True(f.ckOttimistico.Checked)
            f.cmdAnnulla_Click(f, EventArgs.Empty)
            Assert.True(cle.bSeceAnnullato)
            ' No step of the whole test wrote to the error log.
            Assert.False(File.Exists(h.App.ErrorLogFile))
        End Using
    End Sub

    <Fact>
    Public Sub Vsmo_OpensWithholdingOnlyWhenItStillExists()
        Using h As New TestHost(True)
            Dim cle = h.NewEntity()
            Dim f As New FRMPEVSMO
            f.Init(h.Menu, New CLE__CLDP, "PROVA", Nothing)
            f.InitEntity(cle)
            f.dsVsmo = New DataSet
            ' The dialog's data set is filled by hand with the three payments of supplier
            ' 40010001, under the table name the dialog reads.
            Dim dtt As DataTable = h.Sql("SELECT * FROM pagcomp WHERE rt_conto = 40010001 ORDER BY rtp_progr")
            dtt.TableName = "PAGCOMP"
            f.dsVsmo.Tables.Add(dtt)
            f.Show()
            Application.DoEvents()
            Assert.Equal(3, f.grvVsmo.RowCount)

            ' Opening the current payment runs the withholding program through the menu, which
            ' records each child it starts.
            f.tlbApri_ItemClick(f, Nothing)
            Assert.Equal(1, h.Menu.ChildrenRun.Count)
            Assert.StartsWith("CLSPEGSRI", h.Menu.ChildrenRun(0))

            ' The payment deleted meanwhile: refused, nothing opened.
            h.Sql("DELETE FROM pagcomp WHERE rtp_progr = 1")
            ' The payment behind the current row is gone from the database, so the grid alone is
            ' not enough: the dialog refuses and the count of children stays at one.
            f.tlbApri_ItemClick(f, Nothing)
            Assert.Equal(1, h.Menu.ChildrenRun.Count)
            Assert.Contains("Ritenuta inesistente", h.App.MessagesShown.Last)
            Assert.False(File.Exists(h.App.ErrorLogFile))
        End Using
    End Sub

    <Fact>
    Public Sub Impo_ChecksFieldHandsBackChoicesAndRemembersThem()
        Using h As New TestHost(True)
            Dim cle = h.NewEntity()
            Dim strFile As String = Path.Combine(h.Dir, "import.txt")
            File.WriteAllText(strFile, "")
            Dim oPar As New CLE__CLDP
            Dim f As New FRMPEIMPO
            f.Init(h.Menu, oPar, "PROVA", Nothing)
            f.oCleImpo = cle
            f.Show()
            Application.DoEvents()
            ' The field for the reference code starts as an_contatt.
            Assert.Equal("an_contatt", f.edCampoAnagraCodRif.Text)

            ' A column that is not text is refused and reset.
            f.edCampoAnagraCodRif.Text = "an_conto"
            ' Validation puts back the previous accepted column and names the refused one in its
            ' message.
            f.edCampoAnagraCodRif_Validated(f.edCampoAnagraCodRif, EventArgs.Empty)
            Assert.Equal("an_contatt", f.edCampoAnagraCodRif.Text)
            Assert.Contains("an_conto", h.App.MessagesShown.Last)
            f.edCampoAnagraCodRif.Text = "an_email"
            f.edCampoAnagraCodRif_Validated(f.edCampoAnagraCodRif, EventArgs.Empty)
            Assert.Equal("an_email", f.edCampoAnagraCodRif.Text)

            ' F5 on the file field opens the file picker.
            NTSOpenFileDialog.TestAnswer = strFile
            ' F5 acts on the field with the focus; the picker's answer is set beforehand so no
            ' window waits for input.
            f.edFile.Focus()
            f.FRMPEIMPO_KeyDown(f, New KeyEventArgs(Keys.F5))
            Assert.Equal(strFile, f.edFile.Text)

            ' Checking the file hands the file and field back through strPar1 and strPar2, with
            ' bPar1 False, and closes the dialog.
            f.tlbControllaFile_ItemClick(f, Nothing)
            Assert.Equal(strFile, oPar.strPar1)
            Assert.Equal("an_email", oPar.strPar2)
            Assert.False(oPar.bPar1)
            Assert.False(f.Visible)

            ' The choices are remembered; import hands back bPar1.
            oPar = New CLE__CLDP
            f = New FRMPEIMPO
            f.Init(h.Menu, oPar, "PROVA", Nothing)
            f.oCleImpo = cle
            f.Show()
            Application.DoEvents()
            ' A new dialog starts with the last file and field chosen.
            Assert.Equal(strFile, f.edFile.Text)
            Assert.Equal("an_email", f.edCampoAnagraCodRif.Text)
            ' Importing instead of checking sets bPar1, which is how the caller tells the two
            ' buttons apart.
            f.tlbImportaFile_ItemClick(f, Nothing)
            Assert.True(oPar.bPar1)
            Assert.False(File.Exists(h.App.ErrorLogFile))
        End Using
    End Sub
End Class
