' Form-side helpers for the Certificazione Unica / 770 output: a fixed-width trailer record for
' the telematic file, an e-mail dispatch of that file, a report run over one or more companies,
' and the loading of the current company. State is shared through form fields rather than
' parameters. strRiga is composed by a record builder and then written by ScriviRigaInFile to the
' open writer lw1. strRigaD receives the slots produced by RiempiVettore. strDitte holds the
' companies Stampa processes, and ComponiFormula supplies each company's report filter. oCleM770
' is the entity that LeggiDatiDitta, InviaEMail and the detail dialog all work on.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports System.IO

Partial Public Class FRMPEM770
    Inherits FRM__CHIL

    ''' <summary>
    ''' Builds the closing "Z" record as one fixed-width line of 1898 characters. Numeric fields are
    ''' zero-padded to 9 digits by prefixing nine zeros and keeping the rightmost 9, so
    ''' lCountRecordD = 42 gives "000000042". Counts longer than 9 digits lose their leading digits.
    ''' The writer lw1 must already be open when this runs.
    ''' </summary>
    Public Sub ScriviRigaZ()
        Try

            strRiga = "Z"
            strRiga &= "".PadLeft(14)
            strRiga &= Microsoft.VisualBasic.Right("".PadLeft(9, "0") & "1", 9)
            strRiga &= "".PadLeft(9, "0")
            strRiga &= Microsoft.VisualBasic.Right("".PadLeft(9, "0") & lCountRecordD, 9)
            strRiga &= "".PadLeft(9, "0")
            strRiga &= Microsoft.VisualBasic.Right("".PadLeft(9, "0") & lCountRecordH, 9)
            strRiga &= "".PadLeft(9)
            strRiga &= "".PadLeft(9)
            strRiga &= "".PadLeft(9)
            strRiga &= "".PadLeft(1810)
            strRiga &= "A"
            ScriviRigaInFile()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes whatever the caller last put into strRiga, so the line must be fully composed before
    ''' this is called.
    ''' </summary>
    Public Sub ScriviRigaInFile()
        Try
            lw1.WriteLine(strRiga)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless the entity reports that e-mail dispatch is enabled.
    ''' </summary>
    Public Sub InviaEMail()
        Dim strMessaggio As String = ""
        Dim strOggetto As String = ""
        Dim strRagione As String = ""
        Dim oTb As New DataTable
        Dim bRet As Boolean
        Try
            If oCleM770.bDatiInviaEmail = False Then Exit Sub
            lbInfo.Text = oApp.Tr(Me, 130679497596297547, "invio file telematico |" & oCleM770.strNomeFileCU & "| in corso...")
            Me.Refresh()
            strOggetto = "Invio Telematico Certificazione Unica - "
            ' The subject always starts with the fixed text. The company name and VAT number are
            ' added only when the current company's row is found in TABANAZ; otherwise the message
            ' body stays empty.
            If oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", oTb, "", "", "") = True Then
                strMessaggio = "Ragione sociale ditta: " & NTSCStr(oTb.Rows(0).Item("tb_azrags1")).Trim & " Partita Iva: " & NTSCStr(oTb.Rows(0).Item("tb_azpiva"))
                strOggetto &= NTSCStr(oTb.Rows(0).Item("tb_azrags1")).Trim
            End If
            oTb.Clear()
            oTb.Dispose()
            ' strRagione is shown to the user only when the entity reports that sending failed.
            bRet = oCleM770.InviaEmail(strOggetto, strMessaggio, strRagione)
            If bRet = False Then oApp.MsgBoxErr(oApp.Tr(Me, 129356949020959003, "Attenzione!" & vbCrLf & strRagione))
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oTb.Clear()
            oTb.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Splits strIn into up to 20 slots of exactly 16 characters. The first slot takes 16 source
    ''' characters; each later slot takes the next 15, trimmed and prefixed with "+". For example, a
    ''' 40-character input fills slot 1 from characters 1-16, slot 2 with "+" plus characters 17-31,
    ''' and slot 3 with "+" plus characters 32-40 padded with spaces. Anything beyond 301 characters
    ''' is ignored.
    ''' </summary>
    Public Sub RiempiVettore(ByVal strIn As String)
        Dim j As Integer = 0
        Dim i As Integer = 1
        Try
            ' Slots are cleared first, so an empty input, or one shorter than the previous call's,
            ' leaves no stale text behind.
            For j = 1 To 20
                strRigaD(j) = ""
            Next j

            If strIn.Length = 0 Then Exit Sub

            For j = 1 To 20
                ' Mid returns an empty string once the start position passes the end of strIn,
                ' which ends the split.
                If Mid(strIn, i, NTSCInt(IIf(j = 1, 16, 15))) = "" Then Exit For
                strRigaD(j) = Microsoft.VisualBasic.Left(IIf(j = 1, "", "+").ToString & Mid(strIn, i, NTSCInt(IIf(j = 1, 16, 15))).Trim & "".PadLeft(16), 16)
                i = i + NTSCInt(IIf(j = 1, 16, 15))
            Next


        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' ValidaLastControl commits any pending edit so that the year read from edAnnopag is current.
    ''' The year and the reset generation flag are placed on the shared entity before the modal
    ''' dialog receives it. The dialog is disposed in Finally even if it fails.
    ''' </summary>
    Public Sub ApriDatiCertificazioneUnica()
        Dim fFRMPERIGH As FRMPERIGH = Nothing
        Try
            ValidaLastControl()
            oCleM770.bDatiGenera = False
            oCleM770.nRighAnno = NTSCInt(edAnnopag.Text)
            fFRMPERIGH = NTSNewFormModal("FRMPERIGH")
            Dim oCall As New CLE__CLDP
            fFRMPERIGH.Init(oMenu, oCall, DittaCorrente, Nothing)
            fFRMPERIGH.InitEntity(oCleM770)
            fFRMPERIGH.ShowDialog()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If fFRMPERIGH IsNot Nothing Then fFRMPERIGH.Dispose()
            fFRMPERIGH = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report selection formula for one company: payments dated within the
    ''' edDatini-edFinal range, for the year in edAnnopag, excluding movement type 'N'. The agent
    ''' option adds pe_7tipo = 2 and the professional option adds pe_7tipo = 1. On error an empty
    ''' formula is returned.
    ''' </summary>
    Public Function ComponiFormula(ByVal strDitta As String) As String
        Dim strIn As String = ""
        Try
            strIn = "{PAGCOMP.codditt} = '" & strDitta & _
                                "' And {PAGCOMP.rtp_datpag} >= " & ConvDataRpt(edDatini.Text) & _
                                " And {PAGCOMP.rtp_datpag} <= " & ConvDataRpt(edDatfin.Text) & _
                                " And {PAGCOMP.rtp_7annoc} = " & (NTSCInt(edAnnopag.Text)).ToString & _
                                " And {PAGCOMP.rtp_tipomov} <> 'N'"
            If opAgenti.Checked = True Then
                strIn = strIn & " And {D7PERCIP.pe_7tipo} = 2"
            End If
            If opProfess.Checked = True Then
                strIn = strIn & " And {D7PERCIP.pe_7tipo} = 1"
            End If
            ComponiFormula = strIn
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            ComponiFormula = ""
        End Try
    End Function

    ''' <summary>
    ''' Only events raised by this form's own entity are handled. TipoEvento may carry several
    ''' '|'-separated tags, and each tag is matched on its first 10 characters. All matching tags
    ''' act on the same e.Message, either showing it in the status label or opening it as a file
    ''' through the shell.
    ''' </summary>
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Dim strParam() As String
        If IsMyThrowRemoteEvent() = False Then Exit Sub

        MyBase.GestisciEventiEntity(sender, e)
        Try
            If e.TipoEvento.Length < 10 Then Exit Sub
            strParam = e.TipoEvento.Split("|"c)

            For i As Integer = 0 To strParam.Length - 1
                Select Case strParam(i).Substring(0, 10)
                    Case "STATUSBAR:"
                        lbInfo.Text = e.Message
                        Me.Refresh()
                    Case "VISFILEPDF"
                        Process.Start(e.Message)
                End Select
            Next
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Sub LeggiDatiDitta()
        Dim bAzSoloAbilitate As Boolean = False
        Dim bAzSelezionabili As Boolean = False
        Try
            ' The company switch also sets the two flags that decide whether multi-company
            ' selection is offered. An empty result means no company was chosen, and the form
            ' closes.
            DittaCorrente = oMenu.CambioDitta(oCallParams, DittaCorrente, _
                                             "BNPEM770", "", Moduli, ModuliExt, ModuliSup, ModuliSupExt, ModuliPtn, ModuliPtnExt, _
                                             bAzSoloAbilitate, bAzSelezionabili)
            If DittaCorrente = "" Then Me.Close()

            ' Unless both flags are true, processing is locked to the current company and the
            ' selection frame and company-change button are hidden.
            If bAzSoloAbilitate = False Or bAzSelezionabili = False Then
                optDittacorrente.Checked = True
                fmSelditte.Visible = False
                tlbCambioDitta.Enabled = False
                tlbCambioDitta.Visible = False
            Else
                GctlSetVisEnab(fmSelditte, True)
                GctlSetVisEnab(tlbCambioDitta, True)
            End If

            If oCleM770.LeggiDatiDitta(DittaCorrente) = False Then Me.Close()
            Me.Text = oMenu.SetCaptionDitt(DittaCorrente, Me.Text)

            Call GctlApplicaDefaultValue(False)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report once per selected company, sending output to nDestin.
    ''' </summary>
    Public Sub Stampa(ByVal nDestin As Integer)
        Dim oTb As New DataTable()
        Dim rowAzienda As DataRow
        Dim res As Object
        Dim nret As Integer = 0
        Dim i As Integer
        Dim strFORMULA As String = ""
        Dim iDitta As Integer = 0
        Try

            ValidaLastControl()
            strDitte.Clear()


            If optDittacorrente.Checked Then
                strDitte.Add(DittaCorrente)
            Else
                If strDitteDaElab = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128178342219840264, "Selezionare le ditte da elaborare o impostare l'elaborazione sulla ditta corrente"))
                    Exit Sub
                End If
                ' The selection is a comma-separated list in which blanks are trimmed and empty
                ' entries are skipped, so "01, 02,,03" yields three companies.
                Dim aDitte() As String = strDitteDaElab.Split(","c)
                For i = 0 To aDitte.Length - 1
                    If aDitte(i).Trim() <> "" Then strDitte.Add(aDitte(i).Trim())
                Next
            End If

            Me.Cursor = Cursors.WaitCursor

            'ogni ditta stampa il CU-DATI, e devono essere messi da parte
            'Ciò significa che ogni ditta deve stampare in un file diverso; perciò, se senza stampante
            'predefinita, è necessario mostrare la finestra di selezione delle stampanti ogni volta
            oMenu.ReportSetprinter = True
            oMenu.ReportUseLastPrinter = False

            ' Companies that fail the permission check are skipped without any message.
            For iDitta = 0 To strDitte.Count - 1

                'Controllare i permessi per ciascuna ditta selezionata
                If CanExecuteDitt(strDitte(iDitta), False) = False Then
                    Continue For
                End If

                'quando inizia ad elaborare la seconda ditta
                'ricontrolla se usare o non usare la stampante predefinita
                If iDitta > 0 Then
                    'per dare il tempo all'utente di postionare la carta, metto un piccolo
                    'ritardo nel controllo del report successivo
                    System.Threading.Thread.Sleep(5000)
                    ' From the second company on, the printer prompt is turned off and the last
                    ' printer is reused. The 5-second pause gives the user time to load paper
                    ' before the next print.
                    oMenu.ReportSetprinter = False
                    oMenu.ReportUseLastPrinter = True
                End If

                strFORMULA = ComponiFormula(strDitte(iDitta))
                oMenu.ValCodiceDb(strDitte(iDitta), strDitte(iDitta), "TABANAZ", "S", "", oTb, "", "", "")
                res = oMenu.ReportPEInit(strDitte(iDitta), Me, "BSPEM770", "Reports1", " ", 0, nDestin, "BSPEM770.RPT", False, "Stampa dati per modello 770 comunicazione dati certificazioni", False)

                ' A failed report initialisation stops the whole run, including any companies not
                ' yet processed.
                If res Is Nothing Then
                    Me.Cursor = Cursors.Default
                    Return
                End If

                'il metodo PEInit() ritorna un array "bidimensionale" di N colonne e 16 riglie
                '(nome, descrizione report, qta copie, anteprima o stampa diretta (0|1), etc.. , file .rpt, nome programma)
                For i = 1 To UBound(res, 2)
                    nret = oMenu.PESetSelectionFormula(NTSCInt(res(0, i)), CrpeResolveFormula(Me, CStr(res(2, i)), strFORMULA))

                    ' The company data fields are filled from the first TABANAZ row for the
                    ' company being printed. Text fields are passed through ConvStrRpt, while
                    ' codes and dates are only wrapped in single quotes.
                    rowAzienda = oTb.Rows(0)
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZCODF", "'" & NTSCStr(rowAzienda.Item("tb_azcodf")) & "'")
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZRAGS1", ConvStrRpt(NTSCStr(rowAzienda.Item("tb_azrags1"))))
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZRAGS2", ConvStrRpt(NTSCStr(rowAzienda.Item("tb_azrags2"))))
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "SESSO", "'" & NTSCStr(rowAzienda.Item("tb_sesso")) & "'")
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "DATNASC", "'" & NTSCStr(rowAzienda.Item("tb_datnasc")) & "'")
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "LOCNASC", ConvStrRpt(NTSCStr(rowAzienda.Item("tb_locnasc"))))
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "PRONASC", "'" & NTSCStr(rowAzienda.Item("tb_pronasc")) & "'")
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZCITTA", ConvStrRpt(NTSCStr(rowAzienda.Item("tb_azcitta"))))
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZPROV", "'" & NTSCStr(rowAzienda.Item("tb_azprov")) & "'")
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZINDIR", ConvStrRpt(NTSCStr(rowAzienda.Item("tb_azindir"))))
                    nret = oMenu.PESetFormula(NTSCInt(res(0, i)), "AZCAP", "'" & NTSCStr(rowAzienda.Item("tb_azcap")) & "'")
                    rowAzienda = Nothing


                    'VAI !!
                    nret = oMenu.ReportPEVai(NTSCInt(res(0, i)))

                Next

                ' The table is cleared so the next company's lookup starts from an empty table.
                oTb.Clear()
            Next

            Me.Cursor = Cursors.Default

            ' Restores the printer prompt so that a later print run asks for a printer again.
            oMenu.ReportSetprinter = True
            oMenu.ReportUseLastPrinter = False

            If strDitte.Count > 1 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 127939835583750000, "Elaborazione completata"))
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
