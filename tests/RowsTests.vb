' The rows window FRMPERIGH on a database holding a certification, through its own handlers.
Public Class RowsTests

    ''' <summary>
    ''' Certification 1 of 2015: payee 1 ROSSI (row A), payee 2 BIANCHI (rows A and B, B with other
    ''' non-subject sums), payee 3 VERDI (row Q). Certification 2 of 2014: payee 1 ROSSI.
    ''' </summary>
    Private Shared Sub Certificazione(ByVal h As TestHost)
        ' Parameter @p9 feeds both the gross total and the taxable column, so each seeded row
        ' starts with equal gross and taxable amounts (payee 2 row A: 625 and 625). Description
        ' and the certifier's fiscal code are literals shared by every row, so an update of either
        ' touches every row of the certification.
        Dim strIns As String = "INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_descriz, cu_anno, cu_bcodfis, cu_dconto, cu_dcodfisdip," &
                               " cu_dcognomedip, cu_dnomedip, cu_hcausale, cu_htotlordo, cu_himpon, cu_hritacc, cu_haltrinonsogg) VALUES " &
                               "('PROVA', @p0, @p1, @p2, 'CU DI PROVA', @p3, '01234567897', @p4, @p5, @p6, @p7, @p8, @p9, @p9, @p10, @p11)"
        ' Certification 1 gets four rows over progressives 1 to 3, so the window's upper grid
        ' shows three payees. Certification 2's single row lets the tests check that edits on
        ' certification 1 never reach another certification.
        h.Sql(strIns, 1, 1, 1, 2015, 40010001, "RSSMRA70A01H501S", "ROSSI", "MARIO", "A", 3000, 600, 0)
        h.Sql(strIns, 1, 2, 1, 2015, 40010002, "BNCLRA75B42F205N", "BIANCHI", "LAURA", "A", 625, 125, 0)
        ' This is the only seeded row with a non-zero other non-subject sum, which the code-update
        ' test relies on.
        h.Sql(strIns, 1, 2, 2, 2015, 40010002, "BNCLRA75B42F205N", "BIANCHI", "LAURA", "B", 75, 0, 75)
        h.Sql(strIns, 1, 3, 1, 2015, 40010003, "VRDGPP65C10L219T", "VERDI", "GIUSEPPE", "Q", 3000, 138.37, 0)
        h.Sql(strIns, 2, 1, 1, 2014, 40010001, "RSSMRA70A01H501S", "ROSSI", "MARIO", "A", 3000, 600, 0)
    End Sub

    ''' <summary>Opens the rows window on a certification as the main window does (Init, InitEntity, shown).</summary>
    Private Shared Function Apri(ByVal h As TestHost, Optional ByVal lIDElab As Integer = 1) As FRMPERIGH
        ' The entity carries the certification id that the window loads from. nRighAnno stays 2015
        ' even when certification 2 (year 2014) is opened, yet the browse test expects the older
        ' layout there, so the column layout is not taken from nRighAnno alone.
        Dim cle As CLEPEM770 = h.NewEntity()
        cle.lSeceIDElab = lIDElab
        cle.nRighAnno = 2015
        Dim f As New FRMPERIGH
        f.Init(h.Menu, New CLE__CLDP, "")
        f.InitEntity(cle)
        f.Show()
        ' Lets the handlers queued by Show run before focus moves, so the grids are bound when the
        ' test starts reading them.
        Application.DoEvents()
        ' Toolbar commands act on the focused grid. The upper, payee grid is the default here, and
        ' tests that act on income rows focus grvRigh first.
        f.grvPerc.Focus()
        Return f
    End Function

    ''' <summary>
    ''' Always limited to certification 1, so "1 = 1" counts all of its rows and the certification 2
    ''' row is never included. strWhere is concatenated as text, while the values go through h.Sql
    ''' as parameters.
    ''' </summary>
    Private Shared Function Righe(ByVal h As TestHost, ByVal strWhere As String, ByVal ParamArray values() As Object) As DataTable
        Return h.Sql("SELECT * FROM curighe WHERE codditt = 'PROVA' AND cu_idelab = 1 AND " & strWhere & " ORDER BY cu_dprogr, cu_riga", values)
    End Function

    Private Shared Sub Click(ByVal item As DevExpress.XtraBars.BarItem)
        ' PerformClick raises the item's click handler synchronously. DoEvents then runs any
        ' messages the handler posted, such as focus or refresh changes.
        item.PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Browse_PayeesRowsYearColumnsAndDescription()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            ' Four database rows collapse to three because the upper grid holds one row per
            ' progressive, not per income row.
            Assert.Equal(3, f.dsPerc.Tables("CURIGHE").Rows.Count)
            ' xx_dconto is a computed column holding surname and first name, separated by a space.
            Assert.Equal("ROSSI MARIO", f.dsPerc.Tables("CURIGHE").Rows(0)!xx_dconto)
            Assert.Equal("CU DI PROVA", f.edDescriz.Text)
            Assert.Equal("A", f.dsRigh.Tables("CURIGHE").Rows(0)!cu_hcausale)
            ' The lower grid follows the payee.
            f.dcPerc.Position = 1
            ' Position 1 is progressive 2, the payee seeded with rows A and B, so the lower grid
            ' is reloaded with exactly those two rows.
            Assert.Equal(2, f.dsRigh.Tables("CURIGHE").Rows.Count)
            ' 2015: the 2016 layout's columns, captions of the year and the next.
            Assert.True(f.cu_hcfentreprev.Visible)
            Assert.True(f.cu_dschumacker.Visible)
            ' Year-dependent captions end with the certification's year and the next one (15 and
            ' 16 for 2015), so a change in year handling shows up here.
            Assert.EndsWith("15", f.cu_dcomune14.Caption)
            Assert.EndsWith("16", f.cu_dcomune15.Caption)
            Assert.StartsWith("DATI PREVIDENZIALI", f.cu_hprritenutdit.Caption)
            f.edDescriz.Text = "CU RIVISTA"
            ' Closing with a pending description edit is expected to save it without prompting,
            ' because no answer is queued.
            f.Close()
            ' The description belongs to the whole certification, so all four rows of
            ' certification 1 carry the new text, not just the focused payee's rows.
            Assert.Equal(4, Righe(h, "cu_descriz = 'CU RIVISTA'").Rows.Count)

            f = Apri(h, 2)
            ' Certification 2 is a 2014 one, so the 2016-layout column is hidden and the caption
            ' switches from social-security data to fiscal data.
            Assert.False(f.cu_hcfentreprev.Visible)
            Assert.StartsWith("DATI FISCALI", f.cu_hprritenutdit.Caption)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Perc_NuovoFillsFromAnagraAndGetsFirstRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            Click(f.tlbNuovo)
            ' Right after Nuovo, the focused row is a new row that is not yet a DataRow, so there
            ' is no current data row.
            Assert.Null(f.grvPerc.NTSGetCurrentDataRow())
            ' Setting the account fills the payee data from the master record. The fiscal code is
            ' already present before any save.
            f.grvPerc.SetFocusedRowCellValue(f.cu_dconto, 40010004)
            Assert.Equal("NREPLA80D15A944J", f.grvPerc.NTSGetCurrentDataRow()!cu_dcodfisdip)
            Click(f.tlbSalva)
            ' The new payee takes progressive 4, the next one after the seeded 3.
            Dim dt As DataTable = Righe(h, "cu_dprogr = 4")
            Assert.Equal(1, dt.Rows.Count)
            ' The first income row of a new payee is numbered 1.
            Assert.Equal(1L, dt.Rows(0)!cu_riga)
            Assert.Equal("NERI", dt.Rows(0)!cu_dcognomedip)
            Assert.Equal(2015L, dt.Rows(0)!cu_anno)
            ' Substitution type and flag default to a blank and "0" rather than being left null.
            ' The certifier's code and zero amounts are filled in as well.
            Assert.Equal({" ", "0"}, {dt.Rows(0)!cu_dtiposost, dt.Rows(0)!cu_dflag})
            Assert.Equal("01234567897", dt.Rows(0)!cu_bcodfis)
            Assert.Equal(0D, dt.Rows(0)!cu_htotlordo)
            ' Saving a new payee also creates its first income row, so the lower grid shows one
            ' row.
            Assert.Equal(1, f.dsRigh.Tables("CURIGHE").Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Perc_SalvaWritesOntoEveryRowOfThePayee()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            ' Progressive 2 is chosen because it has two rows, which shows that payee-level fields
            ' are copied onto every row of the payee.
            f.dcPerc.Position = 1
            f.grvPerc.SetFocusedRowCellValue(f.cu_dcitnasc, "MILANO")
            Click(f.tlbSalva)
            Assert.Equal(2, Righe(h, "cu_dprogr = 2 AND cu_dcitnasc = 'MILANO'").Rows.Count)
            Assert.Equal(0, Righe(h, "cu_dprogr <> 2 AND cu_dcitnasc = 'MILANO'").Rows.Count)
            ' Amounts of the rows are untouched.
            Assert.Equal(75D, Righe(h, "cu_dprogr = 2 AND cu_riga = 2").Rows(0)!cu_haltrinonsogg)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Perc_RipristinaGivesBackTheSavedData()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.grvPerc.SetFocusedRowCellValue(f.cu_dcognomedip, "ROSSINI")
            Click(f.tlbRipristina)
            ' Ripristina reloads the saved values, so the focused row reverts to the surname in
            ' the database.
            Assert.Equal("ROSSI", f.grvPerc.NTSGetCurrentDataRow()!cu_dcognomedip)
            ' After the restore, the table holds no pending changes, so the Close below has
            ' nothing to write, as the zero count confirms.
            Assert.Null(f.dsPerc.Tables("CURIGHE").GetChanges())
            f.Close()
            Assert.Equal(0, Righe(h, "cu_dcognomedip = 'ROSSINI'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Perc_CancellaDeletesThePayeeRows()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.dcPerc.Position = 1
            ' Queues the answer to the delete confirmation, so the modal question returns Yes
            ' without user input.
            h.App.QueueAnswers(DialogResult.Yes)
            Click(f.tlbCancella)
            Assert.Equal(0, Righe(h, "cu_dprogr = 2").Rows.Count)
            ' Certification 1 had four rows and payee 2 owned two of them, so two remain.
            Assert.Equal(2, Righe(h, "1 = 1").Rows.Count)
            ' After a delete, the lower grid is reloaded for whichever payee becomes current, so
            ' its rows carry that payee's progressive.
            Assert.Equal(NTSCInt(f.grvPerc.NTSGetCurrentDataRow()!cu_dprogr), NTSCInt(f.dsRigh.Tables("CURIGHE").Rows(0)!cu_dprogr))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Righ_NuovoCopiesThePayeeAndNumbersTheRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.grvRigh.Focus()
            ' With the lower grid focused, Nuovo adds an income row to the current payee
            ' (progressive 1, one row) instead of adding a payee.
            Click(f.tlbNuovo)
            f.grvRigh.SetFocusedRowCellValue(f.cu_hcausale, "M")
            f.grvRigh.SetFocusedRowCellValue(f.cu_htotlordo, 250.5D)
            Click(f.tlbSalva)
            ' The new row is numbered 2, one past the payee's existing row. Payee fields and the
            ' certification description are copied onto it, not typed.
            Dim dt As DataTable = Righe(h, "cu_dprogr = 1 AND cu_riga = 2")
            Assert.Equal("M", dt.Rows(0)!cu_hcausale)
            Assert.Equal(250.5D, dt.Rows(0)!cu_htotlordo)
            Assert.Equal("ROSSI", dt.Rows(0)!cu_dcognomedip)
            Assert.Equal("CU DI PROVA", dt.Rows(0)!cu_descriz)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Righ_SalvaWritesTheRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.dcPerc.Position = 1
            f.grvRigh.Focus()
            f.dcRigh.Position = 1
            f.grvRigh.SetFocusedRowCellValue(f.cu_himpon, 12.34D)
            Click(f.tlbSalva)
            Assert.Equal(12.34D, Righe(h, "cu_dprogr = 2 AND cu_riga = 2").Rows(0)!cu_himpon)
            Assert.Equal(625D, Righe(h, "cu_dprogr = 2 AND cu_riga = 1").Rows(0)!cu_himpon)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Righ_RipristinaGivesBackTheSavedRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.grvRigh.Focus()
            f.grvRigh.SetFocusedRowCellValue(f.cu_hritacc, 1D)
            Click(f.tlbRipristina)
            ' The restore acts on the focused lower grid only and gives back the saved withholding
            ' of 600. Closing afterwards writes nothing.
            Assert.Equal(600D, f.grvRigh.NTSGetCurrentDataRow()!cu_hritacc)
            f.Close()
            Assert.Equal(600D, Righe(h, "cu_dprogr = 1").Rows(0)!cu_hritacc)
        End Using
    End Sub

    <Fact>
    Public Sub Righ_CancellaDeletesTheRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.dcPerc.Position = 1
            f.grvRigh.Focus()
            ' Deletes row B of progressive 2. Row A must survive, because deleting an income row
            ' never removes the payee's other rows.
            f.dcRigh.Position = 1
            h.App.QueueAnswers(DialogResult.Yes)
            Click(f.tlbCancella)
            Assert.Equal(1, Righe(h, "cu_dprogr = 2").Rows.Count)
            Assert.Equal("A", Righe(h, "cu_dprogr = 2").Rows(0)!cu_hcausale)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SelAllDesAll_MarkEveryPayeeWithNothingToSave()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            Click(f.tlbSelAll)
            ' The select-all marker is a column of the upper table holding "S" or "N", set on all
            ' three payees.
            Assert.Equal(3, f.dsPerc.Tables("CURIGHE").Select("xx_seleziona = 'S'").Length)
            ' Marking is expected to leave no pending changes, so selection alone is never saved
            ' or counted as an edit.
            Assert.Null(f.dsPerc.Tables("CURIGHE").GetChanges())
            Click(f.tlbDesAll)
            Assert.Equal(3, f.dsPerc.Tables("CURIGHE").Select("xx_seleziona = 'N'").Length)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancellaSelezionate_DeletesTheMarkedPayeesAndClosesWhenNoneLeft()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.dsPerc.Tables("CURIGHE").Rows(0)!xx_seleziona = "S"
            f.dsPerc.Tables("CURIGHE").Rows(2)!xx_seleziona = "S"
            h.App.QueueAnswers(DialogResult.Yes)
            ' With payees marked, Cancella deletes the marked payees (rows 0 and 2, progressives 1
            ' and 3) instead of only the focused one.
            Click(f.tlbCancella)
            ' Four rows minus one row for each of the two deleted payees leaves payee 2's two
            ' rows.
            Assert.Equal(2, Righe(h, "1 = 1").Rows.Count)
            Assert.Equal(1, f.dsPerc.Tables("CURIGHE").Rows.Count)
            Click(f.tlbSelAll)
            h.App.QueueAnswers(DialogResult.Yes)
            Click(f.tlbCancella)
            Assert.Equal(0, Righe(h, "1 = 1").Rows.Count)
            ' Once the last payee is deleted, the window closes itself.
            Assert.False(f.Visible)
        End Using
    End Sub

    ''' <summary>A click on a cell's content, as the mouse gives it (a check box ticks).</summary>
    Private Shared Sub ClickContenuto(ByVal g As NTSGrid, ByVal nRiga As Integer, ByVal strColonna As String)
        ' The current cell is set first, so the handler sees the clicked cell as the focused one,
        ' as it would after a mouse click.
        g.CurrentCell = g.Rows(nRiga).Cells(strColonna)
        ' OnCellContentClick is protected on DataGridView, so reflection raises it on the grid.
        ' This only works because the grid derives from DataGridView.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, nRiga)})
    End Sub

    <Fact>
    Public Sub Grid_EditsSavedOnMovingBetweenRowsOfBothGrids()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            Dim g As NTSGrid = f.grPerc
            g.CurrentCell = g.Rows(0).Cells("cu_dcognomedip")
            g.BeginEdit(True)
            ' The edit lives only in the editing control, not yet in the bound row, until the
            ' current cell moves.
            g.EditingControl.Text = "ZZZ"
            ' Moving to another row commits the edit and saves it to the database at once, with no
            ' toolbar Salva.
            g.CurrentCell = g.Rows(1).Cells("cu_dcognomedip")
            g.CurrentCell = g.Rows(0).Cells("cu_dcognomedip")
            ' Only progressive 1 gets the new surname, and after returning, the current column is
            ' still the one that was edited.
            Assert.Equal(1, Righe(h, "cu_dprogr = 1 AND cu_dcognomedip = 'ZZZ'").Rows.Count)
            Assert.Equal("cu_dcognomedip", g.CurrentCell.OwningColumn.Name)
            ' Nuovo on the lower grid while its cell is being edited: a new row, saved on moving up.
            f.grvRigh.Focus()
            f.grRigh.CurrentCell = f.grRigh.Rows(0).Cells("cu_hcausale")
            f.grRigh.BeginEdit(True)
            ' Nuovo is clicked while a lower-grid cell is in edit mode. It must end that edit and
            ' start a new row without raising a message.
            Click(f.tlbNuovo)
            Assert.Null(f.grvRigh.NTSGetCurrentDataRow())
            f.grvRigh.SetFocusedRowCellValue(f.cu_hcausale, "M")
            f.grvRigh.SetFocusedRowCellValue(f.cu_htotlordo, 250D)
            ' Leaving the new row for row 0 saves it as row 2 of progressive 1, while row 1's
            ' causale stays "A".
            f.grRigh.CurrentCell = f.grRigh.Rows(0).Cells("cu_hcausale")
            Assert.Equal(250D, Righe(h, "cu_dprogr = 1 AND cu_riga = 2 AND cu_hcausale = 'M'").Rows(0)!cu_htotlordo)
            Assert.Equal("A", Righe(h, "cu_dprogr = 1 AND cu_riga = 1").Rows(0)!cu_hcausale)
            ' The whole sequence must complete without any message box being shown.
            Assert.Empty(h.App.MessagesShown)
            f.Close()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Grid_CheckColumnsShowAndStoreTheirValues()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            Click(f.tlbSelAll)
            ' A stored "S" is displayed as a ticked check box, so FormattedValue is True on every
            ' row.
            Assert.All(f.grPerc.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(True, r.Cells("xx_seleziona").FormattedValue))
            Click(f.tlbDesAll)
            ' A content click on the check column marks payee 2, the only payee selected for
            ' Assegna.
            ClickContenuto(f.grPerc, 1, "xx_seleziona")
            FRM__CHIL.AnswerModal("FRMPEASSE", Sub(frm)
                                                   Dim a As FRMPEASSE = frm
                                                   a.edIdinviosost.Text = "1234567"
                                                   a.cmdOk_Click(a, EventArgs.Empty)
                                               End Sub)
            Click(f.tlbAssegna)
            Assert.Equal(2, Righe(h, "cu_didinviosost = '1234567'").Rows.Count)
            ' Both rows of progressive 2 get the protocol, and no other rows do, since the total
            ' is also 2.
            Assert.Equal(2, Righe(h, "cu_dprogr = 2 AND cu_didinviosost = '1234567'").Rows.Count)
            f.grvRigh.Focus()
            ' A content click on the anticipation check of row A stores "S" in the row, which
            ' Salva then writes.
            ClickContenuto(f.grRigh, 0, "cu_hanticip")
            Click(f.tlbSalva)
            Assert.Equal("S", Righe(h, "cu_dprogr = 2 AND cu_riga = 1").Rows(0)!cu_hanticip)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Grid_NewRowsFromAnyCurrentRow()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            ' Another payee from the second income row.
            f.grPerc.CurrentCell = f.grPerc.Rows(1).Cells("cu_dcognomedip")
            ' Row 1 of the lower grid belongs to payee 2, the only payee with two rows, before the
            ' move to payee 3.
            f.grRigh.CurrentCell = f.grRigh.Rows(1).Cells("cu_hcausale")
            f.grPerc.CurrentCell = f.grPerc.Rows(2).Cells("cu_dcognomedip")
            ' Payee 3 has a single row, so after the move the lower grid's current row is its row
            ' Q, whatever row was current before.
            Assert.Equal("Q", f.grvRigh.NTSGetCurrentDataRow()!cu_hcausale)
            ' The selected payees deleted from the last row, then an edit saved.
            f.dsPerc.Tables("CURIGHE").Rows(1)!xx_seleziona = "S"
            f.dsPerc.Tables("CURIGHE").Rows(2)!xx_seleziona = "S"
            h.App.QueueAnswers(DialogResult.Yes)
            ' The marked payees, progressives 2 and 3, are deleted while the last upper row is
            ' current, leaving payee 1's single row.
            Click(f.tlbCancella)
            Assert.Equal(1, Righe(h, "1 = 1").Rows.Count)
            Assert.Equal(1, f.dsRigh.Tables("CURIGHE").Rows.Count)
            f.grvPerc.SetFocusedRowCellValue(f.cu_dcitnasc, "MILANO")
            Click(f.tlbSalva)
            Assert.Equal(1, Righe(h, "cu_dcitnasc = 'MILANO'").Rows.Count)
            Assert.Equal(1, h.App.MessagesShown.Count)
            f.Close()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Assegna_ProtocolAndTypeOntoSelectedPayees()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.dsPerc.Tables("CURIGHE").Rows(1)!xx_seleziona = "S"
            FRM__CHIL.AnswerModal("FRMPEASSE", Sub(frm)
                                                   Dim a As FRMPEASSE = frm
                                                   a.edIdinviosost.Text = "1234567"
                                                   a.cbTiposost.SelectedValue = "S"
                                                   a.cmdOk_Click(a, EventArgs.Empty)
                                               End Sub)
            Click(f.tlbAssegna)
            Assert.Equal(2, Righe(h, "cu_didinviosost = '1234567' AND cu_dtiposost = 'S'").Rows.Count)
            ' Only the selected payee's two rows get the protocol and type. The other two rows
            ' keep an empty protocol.
            Assert.Equal(2, Righe(h, "cu_didinviosost = ''").Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AggAnagrafiche_MendsDuplicateProgressiveWarnedOnOpening()
        Using h As New TestHost(True)
            Certificazione(h)
            ' Giving one row of progressive 2 a different surname makes the rows of one
            ' progressive disagree.
            h.Sql("UPDATE curighe SET cu_dcognomedip = 'BIANCO' WHERE cu_dprogr = 2 AND cu_riga = 2")
            Dim f As FRMPERIGH = Apri(h)
            Assert.Contains(h.App.MessagesShown, Function(m) m.Contains("stesso numero progressivo") AndAlso m.Contains("'2'"))
            ' Rows of the same progressive with different payee data appear as separate upper
            ' rows, so three payees show as four. The opening message names the progressive.
            Assert.Equal(4, f.dsPerc.Tables("CURIGHE").Rows.Count)
            f.dsPerc.Tables("CURIGHE").Rows(1)!xx_seleziona = "S"
            Click(f.tlbAggAnagrafiche)
            Assert.Equal(2, Righe(h, "cu_dprogr = 2 AND cu_dcognomedip = 'BIANCHI' AND cu_dsesso = 'F' AND cu_dcomune15 = 'MILANO'").Rows.Count)
            ' After the payee's data is refreshed from the master record, both rows agree again
            ' and the grid merges back to three payees.
            Assert.Equal(3, f.dsPerc.Tables("CURIGHE").Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AggCodici_CodeOnTheOtherNonSubjectRowsOfSelectedPayees()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            Click(f.tlbSelAll)
            FRM__CHIL.AnswerModal("FRMPEHCOD", Sub(frm)
                                                   ' The picker is answered by choosing its second
                                                   ' option and confirming. The test expects code 2 on
                                                   ' the row.
                                                   DirectCast(frm, FRMPEHCOD).op2.Checked = True
                                                   DirectCast(frm, FRMPEHCOD).cmdOk_Click(frm, EventArgs.Empty)
                                               End Sub)
            Click(f.tlbAggCodici)
            ' Only the row with a non-zero other non-subject sum (progressive 2, row 2) gets the
            ' code.
            Assert.Equal(2L, Righe(h, "cu_dprogr = 2 AND cu_riga = 2").Rows(0)!cu_hcodice)
            ' No row without such a sum gets a code, even though every payee was selected.
            Assert.Equal(0, Righe(h, "cu_hcodice <> 0 AND cu_haltrinonsogg = 0").Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Movimenti_PaymentsBehindTheRowAndSupplierProgram()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.grvRigh.Focus()
            Dim lProgr As New List(Of Integer)
            ' Collects the progressives of the payment rows that the movements form loads for the
            ' focused income row.
            FRM__CHIL.AnswerModal("FRMPEVSMO", Sub(frm) lProgr.AddRange(DirectCast(frm, FRMPEVSMO).dsVsmo.Tables("PAGCOMP").Rows.Cast(Of DataRow).Select(Function(r) NTSCInt(r!rtp_progr))))
            Click(f.tlbApriMovimenti)
            ' Row A of payee 1 is expected to be backed by exactly one payment, progressive 5, in
            ' the test database.
            Assert.Equal({5}, lProgr)
            ' A causale with no payments behind it.
            f.grvRigh.SetFocusedRowCellValue(f.cu_hcausale, "Q")
            Click(f.tlbApriMovimenti)
            Assert.Contains(h.App.MessagesShown, Function(m) m.Contains("Non ci sono movimenti"))
            f.grvPerc.Focus()
            Click(f.tlbApriAnagra)
            ' With the upper grid focused, the toolbar opens the supplier program as a child of
            ' the menu.
            Assert.Contains(h.Menu.ChildrenRun, Function(s) s.StartsWith("CLSGEANAG"))
            f.Close()
        End Using
    End Sub

    ''' <summary>A record of the import layout (992 characters).</summary>
    Private Shared Function Record(ByVal strTipo As String, ByVal strCodFis As String, ByVal strSesso As String, ByVal strCausale As String,
                                   ByVal strLordo As String) As String
        ' Field widths add up to 652 characters before the loop, and the loop adds 17 fields of
        ' 20, giving 992. PadRight never truncates, so longer arguments lengthen the record. The
        ' gross amount fills the field after the year.
        Dim s As String = strTipo & strCodFis.PadRight(16) & "".PadRight(11 + 50) & "".PadRight(100) & strSesso & "01/02/1975" & "".PadRight(54) & "0" &
                          "".PadRight(57 + 57 + 16 + 25) & "RUE DE LA PAIX 1".PadRight(100) & "PARIGI".PadRight(100) & "".PadRight(4) & "N" &
                          strCausale.PadRight(2) & "2015" & "N" & strLordo.PadRight(20) & "".PadRight(20) & "0"
        ' Of the 17 trailing amount fields, only the second carries the amount again. The new
        ' payee's expected taxable 1000 comes from a record holding "1000" in both places.
        For i As Integer = 1 To 17
            s &= If(i = 2, strLordo, "").PadRight(20)
        Next
        Return s
    End Function

    <Fact>
    Public Sub ImportaDati_CheckThenImportWithRejectionsAndWarnings()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim strFile As String = Path.Combine(h.Dir, "import.txt")
            ' Six lines: an existing payee, a new one with an invalid sex, an unknown fiscal code,
            ' an invalid causale, a type-A line, and one too short. Errors are reported by file
            ' line, counted from 1.
            File.WriteAllLines(strFile, {Record(" ", "RSSMRA70A01H501S", "M", "A", "100,50"),
                                         Record("I", "NREPLA80D15A944J", "X", "R", "1000"),
                                         Record(" ", "XXXXXX00X00X000X", "M", "A", "1"),
                                         Record(" ", "VRDGPP65C10L219T", "M", "??", "1"),
                                         Record("A", "VRDGPP65C10L219T", "M", "A", "1"),
                                         "troppo corto"})
            Dim f As FRMPERIGH = Apri(h)
            ' The first pass only checks the file. The second one imports.
            For Each bImporta As Boolean In {False, True}
                FRM__CHIL.AnswerModal("FRMPEIMPO", Sub(frm)
                                                       Dim i As FRMPEIMPO = frm
                                                       i.edFile.Text = strFile
                                                       If bImporta Then i.tlbImportaFile.PerformClick() Else i.tlbControllaFile.PerformClick()
                                                   End Sub)
                Click(f.tlbImportaDati)
                ' The check pass must leave the database untouched, with still four rows.
                If Not bImporta Then Assert.Equal(4, Righe(h, "1 = 1").Rows.Count)
            Next
            ' Existing payee and causale: the amounts added; new payee: its data and row.
            Assert.Equal(3100.5D, Righe(h, "cu_dprogr = 1").Rows(0)!cu_htotlordo)
            ' The account is resolved from the fiscal code through the master data, so the new
            ' payee is found by account rather than by the file's own data.
            Dim dt As DataTable = Righe(h, "cu_dconto = 40010004")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("R", dt.Rows(0)!cu_hcausale)
            Assert.Equal(1000D, dt.Rows(0)!cu_himpon)
            Assert.Equal("NERI", dt.Rows(0)!cu_dcognomedip)
            Assert.Equal({" ", "0"}, {dt.Rows(0)!cu_dtiposost, dt.Rows(0)!cu_dflag})
            ' The foreign address and city, into their own columns for the new and the existing payee
            For Each r As DataRow In {dt.Rows(0), Righe(h, "cu_dprogr = 1").Rows(0)}
                Assert.Equal({"RUE DE LA PAIX 1", "PARIGI"}, {r!cu_dindirest, r!cu_dcitest})
            Next
            ' Of the six lines, one adds to an existing row and one adds a new row, so the
            ' certification goes from four rows to five and from three payees to four.
            Assert.Equal(5, Righe(h, "1 = 1").Rows.Count)
            Assert.Equal(4, f.dsPerc.Tables("CURIGHE").Rows.Count)
            ' Rejections: unknown supplier, bad causale, type A without the causale, length; the
            ' wrong sex only warned about.
            Dim strErrori As String = File.ReadAllText(Path.Combine(h.Dir, "BNPEM770_Errori_Import_user.log"))
            Assert.Contains("RIGA 3,", strErrori)
            Assert.Contains("RIGA 4,", strErrori)
            Assert.Contains("RIGA 5,", strErrori)
            Assert.Contains("RIGA 6,", strErrori)
            Assert.Contains("Sesso un valore non valido 'X'", File.ReadAllText(Path.Combine(h.Dir, "BNPEM770_Avvisi_Import_user.log")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_PickerOfTheFocusedColumnIntoTheCell()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            f.grvRigh.Focus()
            ' The zoom picker opened is the one for the focused column, here causale. The cell is
            ' in edit mode to show that the value still gets through.
            f.grvRigh.FocusedColumn = f.cu_hcausale
            f.grRigh.BeginEdit(True)
            FRM__CHIL.AnswerModal("FRMPECAUS", Sub(frm)
                                                   DirectCast(frm, FRMPECAUS).opB.Checked = True
                                                   DirectCast(frm, FRMPECAUS).cmdOk_Click(frm, EventArgs.Empty)
                                               End Sub)
            Click(f.tlbZoom)
            Assert.Equal("B", f.grvRigh.NTSGetCurrentDataRow()!cu_hcausale)
            ' Cancelled: the cell keeps its code.
            f.grvPerc.Focus()
            f.grvPerc.FocusedColumn = f.cu_dcateg
            FRM__CHIL.AnswerModal("FRMPECATE", Sub(frm)
                                                   DirectCast(frm, FRMPECATE).opA.Checked = True
                                                   DirectCast(frm, FRMPECATE).cmdAnnulla_Click(frm, EventArgs.Empty)
                                               End Sub)
            Click(f.tlbZoom)
            ' A cancelled picker writes nothing, so the category stays empty.
            Assert.Equal("", f.grvPerc.NTSGetCurrentDataRow()!cu_dcateg)
            f.Close()
            Assert.Equal("B", Righe(h, "cu_dprogr = 1").Rows(0)!cu_hcausale)
        End Using
    End Sub

    <Fact>
    Public Sub Frontespizio_ClosesWhenTheFileIsAskedFor()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim f As FRMPERIGH = Apri(h)
            ' Closing the data form without asking for the file keeps the rows window open.
            FRM__CHIL.AnswerModal("FRMPEDATI", Sub(frm) frm.Close())
            Click(f.tlbFrontespizio)
            Assert.True(f.Visible)
            ' Setting the generate flag on the entity makes the rows window close after the data
            ' form returns.
            FRM__CHIL.AnswerModal("FRMPEDATI", Sub(frm) DirectCast(frm, FRMPEDATI).oCleM770.bDatiGenera = True)
            Click(f.tlbFrontespizio)
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
