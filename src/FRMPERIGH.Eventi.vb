' Event handlers for a form with two linked grids, grvPerc over dsPerc and grvRigh over dsRigh,
' both backed by the CLEPEM770 entity passed to InitEntity. InitEntity must run before the form
' loads, because Load and every toolbar handler reach the data through oCleM770. Load opens the
' grvPerc data, sets year-dependent captions and tags, and warns about repeated cu_dprogr values.
' Toolbar handlers act on grvPerc when it has focus and otherwise on grvRigh, persisting through
' the entity's Salva and Ripristina methods. Closing saves both grids first and can be cancelled.
Imports SytaVan.CLN__STD
Imports System.Data.OleDb
Imports SytaVan.CLE__BASN

Partial Public Class FRMPERIGH
    Inherits SytaVan.FRM__CHIL

#Region "Controlli"
#End Region

#Region "Variabili Form"
    'INIZIO SEZIONE ENTITY
#End Region

#Region "Entity"
    ''' <summary>
    ''' Keeps the entity reference and subscribes GestisciEventiEntity to its RemoteEvent; each call
    ''' adds one more subscription, so calling it twice delivers every event twice.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub
#End Region

#Region "Eventi Form"
    Public Overridable Sub FRMPERIGH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim nAnno As Integer
        Dim nRiga As Integer
        Dim strErrore As String

        Try
            Dim drCurr As DataRow
            ' Controls are set up before ApriPerc loads data; if loading fails the form closes at
            ' once and nothing below runs.
            InitControls()

            If ApriPerc() = False Then
                Me.Close()
                Exit Sub
            End If

            edIdelab.Text = oCleM770.lSeceIDElab.ToString
            oCleM770.DecodificaIDElab(oCleM770.lSeceIDElab, edDescriz.Text)

            ' A RitornaAnno result of 0 means no year, so the entity's nRighAnno is used instead.
            nAnno = oCleM770.RitornaAnno()
            If nAnno = 0 Then
                nAnno = oCleM770.nRighAnno
            End If

            ' With no rows in the table, the description decoded above is replaced by the entity's
            ' strDescDescriz.
            If dsPerc.Tables(oCleM770.strRigh).Rows.Count = 0 Then
                edDescriz.Text = oCleM770.strDescDescriz
            End If

            ' nAnno770 starts from nRighAnno and is overridden by cu_anno of the first dsRigh row
            ' when that table exists and has rows; cu_anno 2015 picks the DATI PREVIDENZIALI tags
            ' below, 2014 or earlier the DATI FISCALI ones.
            nAnno770 = oCleM770.nRighAnno
            If dsRigh.Tables(oCleM770.strRigh) IsNot Nothing Then
                If dsRigh.Tables(oCleM770.strRigh).Rows.Count > 0 Then
                    nAnno770 = NTSCInt(dsRigh.Tables(oCleM770.strRigh).Rows(0).Item("cu_anno"))
                End If
            End If

            If nAnno770 <= 2014 Then
                cu_hprritenutdit.Tag = "DATI FISCALI: Contributi previdenziali a carico del soggetto erogante"
                cu_hprritenutper.Tag = "DATI FISCALI: Contributi previdenziali a carico del percipiente"
            Else
                cu_hprritenutdit.Tag = "DATI PREVIDENZIALI: Contributi previdenziali a carico del soggetto erogante"
                cu_hprritenutper.Tag = "DATI PREVIDENZIALI: Contributi previdenziali a carico del percipiente"
            End If

            VisualizzaNascondiColonne2016()

            ' Each caption loses its last two characters and gets the last two digits of the year:
            ' with nAnno 2014 these captions end in "14", and after the increment below the 15
            ' captions end in "15". A caption shorter than two characters makes Mid throw, which
            ' ends in the Catch.
            cu_dcomune14.Caption = Mid(cu_dcomune14.Caption, 1, cu_dcomune14.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)
            cu_dprov14.Caption = Mid(cu_dprov14.Caption, 1, cu_dprov14.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)
            cu_dcodcomu14.Caption = Mid(cu_dcodcomu14.Caption, 1, cu_dcodcomu14.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)

            nAnno = nAnno + 1

            cu_dcomune15.Caption = Mid(cu_dcomune15.Caption, 1, cu_dcomune15.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)
            cu_dprov15.Caption = Mid(cu_dprov15.Caption, 1, cu_dprov15.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)
            cu_dcodcomu15.Caption = Mid(cu_dcodcomu15.Caption, 1, cu_dcodcomu15.Caption.Length - 2) & Microsoft.VisualBasic.Right(NTSCStr(nAnno), 2)

            ' Runs only with two or more rows. For each row it counts the rows sharing its
            ' cu_dprogr, and on the first count above one it shows a single warning naming that
            ' progressive and stops; with progressives 1, 2, 2 the warning names 2.
            If dsPerc.Tables(oCleM770.strRigh).Rows.Count > 1 Then
                For nRiga = 0 To dsPerc.Tables(oCleM770.strRigh).Rows.Count - 1
                    drCurr = dsPerc.Tables(oCleM770.strRigh).Rows(nRiga)
                    If dsPerc.Tables(oCleM770.strRigh).Select("cu_dprogr = " & NTSCInt(drCurr.Item("cu_dprogr"))).Length > 1 Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130994905802765765, "Attenzione!" & vbCrLf & "Esistono dati estratti riferiti allo stesso numero progressivo." & vbCrLf & "Il primo trovato è il progressivo N° '|" & NTSCStr(drCurr.Item("cu_dprogr")) & "|'." & vbCrLf & "Controllare i dati estratti ricordandosi di procedere con l'apposita funzione di menù:" & vbCrLf & " . Aggiorna in dati anagrafici delle righe selezionate"))
                        Exit For
                    End If
                    drCurr = Nothing
                Next
            End If

            GctlSetRoules()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset here as well as at the end of the Try, so an error does not
            ' leave it changed.
            Me.Cursor = Cursors.Default
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try

    End Sub

    Public Overridable Sub FRMPERIGH_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Dim strErrore As String
        Try
            grvPerc.Focus()
        Catch ex As Exception
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub FRMPERIGH_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Disposal errors are swallowed, so closing never shows an error box.
            dcRigh.Dispose()
            dsRigh.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Public Overridable Sub FRMPERIGH_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strErrore As String
        Try
            ' bInUscita stays True only while the closing saves run; Finally clears it on success,
            ' on the Exit Sub paths and on error.
            bInUscita = True
            ' grvPerc is saved before grvRigh. A failed save cancels the close and leaves the form
            ' open with its data.
            If SalvaRigaPerc(False) = False Then
                e.Cancel = True
                Exit Sub
            End If
            If SalvaRigaRigh(False) = False Then
                e.Cancel = True
                Exit Sub
            End If
            If dsPerc.Tables(oCleM770.strRigh).Rows.Count > 0 Then
                oCleM770.AssegnaDescrizione(NTSCInt(edIdelab.Text), edDescriz.Text)
            End If
        Catch ex As Exception
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        Finally
            bInUscita = False
        End Try
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Dim strErrore As String
        Try
            ' Any state other than focus on grvPerc, including no grid focused, adds the new row
            ' to grvRigh.
            If grvPerc.Focused = True Then
                grvPerc.NTSNuovo()
            Else
                grvRigh.NTSNuovo()
            End If
        Catch ex As Exception
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Dim strErrore As String
        Try
            If grvPerc.Focused Then
                ' After a good save, grvRigh's panel and grid are enabled. ApriRighe reloads them
                ' only when the grvPerc table has rows; otherwise the handler ends here.
                If SalvaRigaPerc(False) Then
                    GctlSetVisEnab(pnRigh, True)
                    GctlSetVisEnab(grRigh, True)
                    If dsPerc.Tables(oCleM770.strRigh).Rows.Count = 0 Then
                        Exit Sub
                    End If
                    ApriRighe()
                End If
            End If
            ' Checked independently of the branch above, so focus on grvRigh saves its row through
            ' SalvaRigaRigh.
            If grvRigh.Focused Then
                SalvaRigaRigh(False)
            End If
        Catch ex As Exception
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Dim strErrore As String
        Try
            If grvPerc.Focused Then
                ' Restore follows a Before, entity, After order: the grid check can abort, then
                ' the entity restores the row at the binding source's position under its current
                ' filter, then the grid finishes.
                If grvPerc.NTSRipristinaRigaCorrenteBefore(dcPerc) = False Then
                    Exit Sub
                End If
                oCleM770.PercRipristina(dcPerc.Position, dcPerc.Filter)
                grvPerc.NTSRipristinaRigaCorrenteAfter()
            Else
                If grvRigh.NTSRipristinaRigaCorrenteBefore(dcRigh) = False Then
                    Exit Sub
                End If
                oCleM770.RighRipristina(dcRigh.Position, dcRigh.Filter)
                grvRigh.NTSRipristinaRigaCorrenteAfter()
            End If
        Catch ex As Exception
            strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        ' The outer Finally clears bInCancellazione on every exit, including the Exit Sub paths
        ' inside the inner Try.
        Try
            Dim strErrore As String
            Try
                Dim drNew As DataRow
                If grvPerc.Focused Then
                    'Se sono in percipienti
                    If grvPerc.NTSGetCurrentDataRow() Is Nothing Then
                        Exit Sub
                    End If

                    ' Any row flagged xx_seleziona = 'S' switches to bulk delete, which ignores
                    ' the current row; the confirmation defaults to No.
                    If dsPerc.Tables(oCleM770.strRigh).Select("xx_seleziona = 'S'").Length > 0 Then
                        bInCancellazione = True

                        If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130676096262415497, "Attenzione!" & vbCrLf & "Procedere con la cancellazione delle righe selezionate?")) = DialogResult.No Then
                            Exit Sub
                        End If
                        ' AcceptChanges clears pending row states before the whole table goes to
                        ' CancellaRigheSelezionate. After a successful delete the data is
                        ' reopened; the form closes when the shared CURIGHE table is empty,
                        ' otherwise it moves to the first row and calls ApriRighe.
                        dsPerc.Tables(oCleM770.strRigh).AcceptChanges()
                        If oCleM770.CancellaRigheSelezionate(dsPerc.Tables(oCleM770.strRigh)) Then
                            ApriPerc()
                            bInCancellazione = False
                            If oCleM770.dsPercShared.Tables("CURIGHE").Rows.Count = 0 Then
                                Me.Close()
                            Else
                                dcPerc.MoveFirst()
                                ApriRighe()
                            End If
                        End If
                        Exit Sub
                    End If
                    ' Single-row path: the grid deletes its current row and can refuse, then
                    ' PercSalva(True) persists the deletion.
                    If grvPerc.NTSDeleteRigaCorrente(dcPerc, True, drNew) = False Then
                        Exit Sub
                    End If
                    oCleM770.PercSalva(True)
                    ' An empty shared CURIGHE table closes the form; otherwise the
                    ' focused-row-changed handler is called directly with Nothing as event args.
                    If oCleM770.dsPercShared.Tables("CURIGHE").Rows.Count = 0 Then
                        Me.Close()
                    Else
                        grvPerc_NTSFocusedRowChanged(Me, Nothing)
                    End If
                Else
                    'Se sono in righe
                    If grvRigh.NTSGetCurrentDataRow() Is Nothing Then
                        Exit Sub
                    End If
                    ' Same delete-then-save order for grvRigh, persisted by RighSalva(True).
                    If grvRigh.NTSDeleteRigaCorrente(dcRigh, True, drNew) = False Then
                        Exit Sub
                    End If
                    oCleM770.RighSalva(True)
                End If
            Catch ex As Exception
                strErrore = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
            End Try
        Finally
            bInCancellazione = False
        End Try
    End Sub
#End Region

End Class
