''' <summary>Handlers of the header field, the grids and the toolbar of the rows window.</summary>
Partial Public Class FRMPERIGH

    ''' <summary>
    ''' Saves the description as soon as the field loses focus, keyed by the number in edIdelab.
    ''' FormClosing also saves it, but only when payee rows exist.
    ''' </summary>
    Public Overridable Sub edDescriz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescriz.Validated
        Try
            ' The same id and text pair is passed again on closing, so editing the field here and
            ' then closing writes it twice.
            oCleM770.AssegnaDescrizione(NTSCInt(edIdelab.Text), edDescriz.Text)
        Catch ex As Exception
            ' Errors go to GestError instead of propagating, so a failing step leaves the window
            ' open and usable.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grPerc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grPerc.Leave
        Try
            ' Leaving the payee grid saves its pending row so edits are not lost when focus moves
            ' elsewhere. The Boolean result is ignored, so a failed save does not keep focus in
            ' the grid.
            SalvaRigaPerc(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grRigh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grRigh.Leave
        Try
            ' The same save for the income grid, also ignoring its result.
            SalvaRigaRigh(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>Leaving an income row saves it.</summary>
    Public Overridable Sub grvRigh_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvRigh.NTSFocusedRowChanged
        Try
            ' While the rows are being loaded, the focused row moves without any user action, so
            ' saving is skipped then.
            If bOnLoadingRighe Then Exit Sub
            SalvaRigaRigh(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbSelAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSelAll.ItemClick
        ' "S" is the value that PreparaSelezionate, tlbAssegna and the delete handler all filter
        ' on.
        Seleziona("S")
    End Sub

    Public Overridable Sub tlbDesAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDesAll.ItemClick
        ' "N" clears the mark. Any value other than "S" counts as unselected.
        Seleziona("N")
    End Sub

    ''' <summary>Marks every payee; the mark is only in the grid, so it leaves no change to save.</summary>
    Public Overridable Sub Seleziona(ByVal strValore As String)
        Try
            ' Select() with no filter takes an array of every row, so the loop works on a snapshot
            ' of the table.
            For Each dr As DataRow In dsPerc.Tables(oCleM770.strRigh).Select()
                ' For example, an Unchanged row gets the mark and AcceptChanges returns it to
                ' Unchanged. A row already Modified keeps its state, and the mark becomes part of
                ' its pending edit.
                Dim bSalvata As Boolean = dr.RowState = DataRowState.Unchanged
                dr!xx_seleziona = strValore
                If bSalvata Then dr.AcceptChanges()
            Next
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>Saves the pending rows; True when there are selected payees to work on.</summary>
    Public Overridable Function PreparaSelezionate() As Boolean
        ' The income grid is saved first. OrElse skips the payee save when that one fails, so
        ' nothing goes ahead on unsaved data.
        If Not SalvaRigaRigh(False) OrElse Not SalvaRigaPerc(False) Then Return False
        ' Zero rows marked "S" ends the operation with a message instead of running on an empty
        ' set.
        If dsPerc.Tables(oCleM770.strRigh).Select("xx_seleziona = 'S'").Length = 0 Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 131020000000000001, "Attenzione!" & vbCrLf & "Non è stata selezionata alcuna riga."))
            Return False
        End If
        Return True
    End Function

    ''' <summary>Opens a dialog of the module on the entity, as the module opens its dialogs.</summary>
    Public Overridable Sub ApriFinestra(ByVal frm As Object)
        Try
            ' frm is typed as Object, so these calls are late bound. The dialog gets a fresh
            ' parameter object and then shares oCleM770, and the callers read the dialog's results
            ' back from entity fields once it closes.
            frm.Init(oMenu, New CLE__CLDP, DittaCorrente, Nothing)
            frm.InitEntity(oCleM770)
            frm.ShowDialog()
        Finally
            ' Finally disposes the dialog even when Init or ShowDialog throws; the exception still
            ' reaches the caller's handler.
            frm.Dispose()
        End Try
    End Sub

    Public Overridable Sub tlbAssegna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAssegna.ItemClick
        Try
            If Not PreparaSelezionate() Then Exit Sub
            ApriFinestra(NTSNewFormModal("FRMPEASSE"))
            ' When the dialog was cancelled, the selected rows keep their values.
            If oCleM770.bAsseAnnullato Then Exit Sub
            For Each dr As DataRow In dsPerc.Tables(oCleM770.strRigh).Select("xx_seleziona = 'S'")
                ' Every selected row gets the same pair of values from the dialog, and the
                ' SalvaRigaPerc call below saves them.
                dr!cu_didinviosost = oCleM770.strAsseIdinviosost
                dr!cu_dtiposost = oCleM770.strAsseTiposost
            Next
            SalvaRigaPerc(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>The selected payees' personal data read again from ANAGRA onto all their rows.</summary>
    Public Overridable Sub tlbAggAnagrafiche_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAggAnagrafiche.ItemClick
        Try
            If Not PreparaSelezionate() Then Exit Sub
            oCleM770.AggiornaDatiAnagrafici(dsPerc.Tables(oCleM770.strRigh))
            ' The payee grid is reloaded only when the save succeeds, so a failed save keeps the
            ' edited rows on screen.
            If SalvaRigaPerc(False) Then ApriPerc()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAggCodici_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAggCodici.ItemClick
        Try
            If Not PreparaSelezionate() Then Exit Sub
            ApriFinestra(NTSNewFormModal("FRMPEHCOD"))
            If oCleM770.bHcodAnnullato Then Exit Sub
            ' The code picked in the dialog is applied to all selected rows. ApriRighe then
            ' reloads the income rows, not the payee grid.
            oCleM770.AggiornaCodiceAltriNonSoggetti(dsPerc.Tables(oCleM770.strRigh), oCleM770.nHcodCodice)
            ApriRighe()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbApriAnagra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriAnagra.ItemClick
        Try
            Dim dr As DataRow = grvPerc.NTSGetCurrentDataRow()
            ' Without a current row, or with account 0, there is nothing to open.
            If dr Is Nothing OrElse NTSCInt(dr!cu_dconto) = 0 Then Exit Sub
            ' The last argument carries the account number; for account 1234 it is "APRI;F;1234".
            oMenu.RunChild("BSGEANAG", "CLSGEANAG", oApp.Tr(Me, 131020000000000002, "Anagrafica fornitori"), DittaCorrente, "", "", Nothing, "APRI;F;" & NTSCInt(dr!cu_dconto), True, True)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>The payments behind the current row: of the payee's income row causale, or all of the payee from the upper grid.</summary>
    Public Overridable Sub tlbApriMovimenti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriMovimenti.ItemClick
        Try
            Dim drPerc As DataRow = grvPerc.NTSGetCurrentDataRow()
            If drPerc Is Nothing Then Exit Sub
            Dim strCausale As String = ""
            Dim drRigh As DataRow = grvRigh.NTSGetCurrentDataRow()
            ' A causale filter applies only when the income grid has focus and a current row. The
            ' empty string means every payment of the payee in nAnno770.
            If Not grvPerc.Focused AndAlso drRigh IsNot Nothing Then strCausale = NTSCStr(drRigh!cu_hcausale)
            Dim ds As New DataSet
            ' CaricaMovimenti fills ds. A False result shows the message and opens no window.
            If Not oCleM770.CaricaMovimenti(NTSCInt(drPerc!cu_dconto), nAnno770, strCausale, ds) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 131020000000000003, "Attenzione!" & vbCrLf & "Non ci sono movimenti collegati alla riga."))
                Exit Sub
            End If
            Dim frm As FRMPEVSMO = CType(NTSNewFormModal("FRMPEVSMO"), FRMPEVSMO)
            ' The dataset is set before ApriFinestra so the dialog already has it when it is
            ' shown.
            frm.dsVsmo = ds
            ApriFinestra(frm)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>FRMPEIMPO gives back the file, check only or import, the reference field; then the file is read and the rows reloaded.</summary>
    Public Overridable Sub tlbImportaDati_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImportaDati.ItemClick
        Dim frm As FRMPEIMPO = Nothing
        Try
            ' Both grids must save before importing; otherwise the import does not start.
            If Not SalvaRigaRigh(False) OrElse Not SalvaRigaPerc(False) Then Exit Sub
            Dim oPar As New CLE__CLDP
            frm = CType(NTSNewFormModal("FRMPEIMPO"), FRMPEIMPO)
            ' This dialog is opened directly instead of through ApriFinestra, because oPar must
            ' still be readable after it closes. The entity is passed through oCleImpo rather than
            ' InitEntity.
            frm.Init(oMenu, oPar, DittaCorrente, Nothing)
            frm.oCleImpo = oCleM770
            frm.ShowDialog()
            ' An empty file path means the dialog closed without a request.
            If oPar.strPar1.Trim = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' bPar1 True imports the file and False only checks it; strPar2 is the reference
            ' field. The message appears only when ImportaFile returns True.
            If ImportaFile(oPar.strPar1, oPar.bPar1, oPar.strPar2) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 131020000000000004, If(oPar.bPar1, "Importazione terminata.", "Controllo del file terminato: nessun errore.")))
            End If
            ' The saves and the reload run whatever ImportaFile returned, so the grids always show
            ' the current data.
            SalvaRigaRigh(False)
            SalvaRigaPerc(False)
            ApriPerc()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The cursor is reset and the dialog disposed on every path, including the early exit
            ' at an empty path.
            Me.Cursor = Cursors.Default
            If frm IsNot Nothing Then frm.Dispose()
        End Try
    End Sub

    ''' <summary>FRMPEDATI; when it comes back asking for the file the window closes, so that the main window writes it.</summary>
    Public Overridable Sub tlbFrontespizio_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbFrontespizio.ItemClick
        Try
            If Not SalvaRigaRigh(False) OrElse Not SalvaRigaPerc(False) Then Exit Sub
            ' Clearing the flag first stops a True left from an earlier call from closing the
            ' window.
            oCleM770.bDatiGenera = False
            ApriFinestra(NTSNewFormModal("FRMPEDATI"))
            ' Closing goes through FormClosing, which saves again and can cancel the close.
            If oCleM770.bDatiGenera Then Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>The picker of the focused column restores the cell's code; the chosen one goes into the cell unless cancelled.</summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            ' The payee grid is used only when it has focus; otherwise the income grid is.
            Dim grv As NTSGridView = If(grvPerc.Focused, grvPerc, grvRigh)
            Dim col As DevExpress.XtraGrid.Columns.GridColumn = grv.FocusedColumn
            Dim dr As DataRow = grv.NTSGetCurrentDataRow()
            If col Is Nothing OrElse dr Is Nothing Then
                NTSCallStandardZoom()
                Exit Sub
            End If
            ' Each case seeds the entity with the cell's value, opens the picker, and writes the
            ' picked value back unless that picker's cancel flag is set.
            Select Case col.FieldName
                Case "cu_hcausale"
                    oCleM770.strCausCausale = NTSCStr(dr!cu_hcausale)
                    Dim frm As FRMPECAUS = CType(NTSNewFormModal("FRMPECAUS"), FRMPECAUS)
                    ' The causale picker also gets the year used in the grid, nAnno770.
                    frm.nAnno770 = nAnno770
                    ApriFinestra(frm)
                    ' SetFocusedRowCellValue goes through the grid's editing path, so the row
                    ' becomes pending and is saved like a typed value.
                    If Not oCleM770.bCausAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.strCausCausale)
                Case "cu_hcodice"
                    oCleM770.nHcodCodice = NTSCInt(dr!cu_hcodice)
                    ApriFinestra(NTSNewFormModal("FRMPEHCOD"))
                    If Not oCleM770.bHcodAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.nHcodCodice)
                Case "cu_dcateg"
                    oCleM770.strCateCateg = NTSCStr(dr!cu_dcateg)
                    ApriFinestra(NTSNewFormModal("FRMPECATE"))
                    If Not oCleM770.bCateAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.strCateCateg)
                Case "cu_deventi"
                    oCleM770.nEvenEventi = NTSCInt(dr!cu_deventi)
                    ApriFinestra(NTSNewFormModal("FRMPEEVEN"))
                    If Not oCleM770.bEvenAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.nEvenEventi)
                Case "cu_hcodenteprev"
                    oCleM770.strCoepCodice = NTSCStr(dr!cu_hcodenteprev)
                    ApriFinestra(NTSNewFormModal("FRMPECOEP"))
                    If Not oCleM770.bCoepAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.strCoepCodice)
                Case "cu_hcategoria"
                    oCleM770.strCapeCodice = NTSCStr(dr!cu_hcategoria)
                    ApriFinestra(NTSNewFormModal("FRMPECAPE"))
                    If Not oCleM770.bCapeAnnullato Then grv.SetFocusedRowCellValue(col, oCleM770.strCapeCodice)
                Case Else
                    ' Columns without a dedicated picker fall back to the standard zoom.
                    NTSCallStandardZoom()
            End Select
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sending F1 shows help just as pressing the key would.
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        ' Closing triggers FormClosing, which saves pending rows of both grids and cancels the
        ' close if a save fails.
        Me.Close()
    End Sub
End Class
