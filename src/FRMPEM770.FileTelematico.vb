' Form event handlers and a generator that builds a fixed-width text file of A, B, D, H and Z
' records from rows fetched through oCleM770. The user picks a processing ID in edIdelab, either
' typed and checked on validation or chosen in the FRMPESECE dialog. GeneraFileTelematico then
' opens the output with ApriFile and writes records through the ScriviRiga methods. Afterwards it
' closes the file with ChiudiFile, generates the PDF, optionally zips the file and sends e-mail.
' The writers share state held on the form: lw1, the strRiga line buffer, the dttCURIGHE_Raggr and
' dttCURIGHE_Righe tables and the record counters. ApriFile must run before any writer, and
' dttCURIGHE_Raggr must be filled before ScriviRigaA or ScriviRigaB, since both read its first
' row.
Imports System.Windows.Forms
Imports System.Windows.Forms.SendKeys

Imports System.IO

Partial Public Class FRMPEM770
    Inherits FRM__CHIL
    ''' <summary>
    ''' When edIdelab has focus, this opens a selection dialog bound to oCleM770 instead of the
    ''' generic zoom; any other focused control gets NTSCallStandardZoom.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim fFRMPESECE As FRMPESECE = Nothing

        Try
            ' Mi trovo in IMPOSTAZIONE        
            If edIdelab.Focused Then
                ' The dialog and this form share oCleM770, so the chosen ID and the cancel flag
                ' are read back from it after ShowDialog returns.
                fFRMPESECE = NTSNewFormModal("FRMPESECE")
                Dim oCLDP As New CLE__CLDP
                fFRMPESECE.Init(oMenu, oCLDP, DittaCorrente, Nothing)
                fFRMPESECE.InitEntity(oCleM770)
                fFRMPESECE.ShowDialog()
                ' On cancel, edIdelab keeps its current text; the Finally block still disposes the
                ' dialog.
                If oCleM770.bSeceAnnullato Then
                    Exit Sub
                End If
                edIdelab.Text = (oCleM770.lSeceIDElab.ToString)
            Else
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            ' As in every handler here, GestError reports the exception and its returned message
            ' is discarded, so the form stays open.
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every path, including the early Exit Sub on cancel, so the modal form is
            ' always disposed once created.
            If Not fFRMPESECE Is Nothing Then fFRMPESECE.Dispose()
            fFRMPESECE = Nothing
        End Try
    End Sub
    '
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            ' The print button passes 1 to Stampa and the preview button passes 0; Stampa decides
            ' what each value means.
            Stampa(1)
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub tlbCambioDitta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCambioDitta.ItemClick
        Try
            LeggiDatiDitta()
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub tlbDatiDitta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDatiDitta.ItemClick
        Try
            oMenu.RunChild("SytaVan", "FRMCGDSDI", "", DittaCorrente, "", "BNCGDSDI", Nothing, "", True, True)
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sends an F1 keystroke to the active window, so help is handled by whatever reacts to F1
        ' rather than by code here.
        SendWait("{F1}")
    End Sub
    '
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Close()
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        oMenu.ReportImposta(Me)
    End Sub
    '
    Public Overridable Sub edIdelab_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edIdelab.Validated
        Dim strDesc As String = ""
        '
        Try
            ' Validation can fire before oCleM770 exists, so nothing is checked until it is set.
            If oCleM770 Is Nothing Then Exit Sub
            '
            If NTSCInt(edIdelab.Text) = 0 Then
                lbDesidelab.Text = ""
                Exit Sub
            End If
            ' DecodificaIDElab returns the description through strDesc by reference; when it
            ' returns False, the field reverts to its value before the edit.
            If Not oCleM770.DecodificaIDElab(NTSCInt(edIdelab.Text), strDesc) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130668446509945462, "Attenzione!" & vbCrLf & "ID Certificazione Unica inesistente."))
                edIdelab.Text = edIdelab.OldEditValue.ToString
                Exit Sub
            End If
            lbDesidelab.Text = strDesc
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub optDittesel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDittesel.CheckedChanged
        Try
            ' Both option handlers act only when their option becomes checked, not when it is
            ' cleared.
            If optDittesel.Checked Then GctlSetVisEnab(cmdSelditte, False)
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub optDittacorrente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDittacorrente.CheckedChanged
        Try
            If optDittacorrente.Checked Then cmdSelditte.Enabled = False
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub cmdSelditte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelditte.Click
        Dim oPATB As New CLE__PATB
        '
        Try
            ' strIn is cleared first so that a selection left from an earlier zoom cannot leak
            ' into this one; the trimmed result becomes the list of companies to process.
            NTSZOOM.strIn = ""
            NTSZOOM.ZoomStrIn("ZOOMFXDI", DittaCorrente, oPATB)
            strDitteDaElab = NTSZOOM.strIn.Trim
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub ApriFile(ByVal strPath As String)
        ' Apertura file per scrittura
        '
        Try
            ' Passing False overwrites any existing file rather than appending, and
            ' Encoding.Default writes in the system ANSI code page.
            lw1 = New StreamWriter(strPath, False, System.Text.Encoding.Default)
        Catch ex As Exception
            ' Setting lw1 to Nothing on failure is the signal GeneraFileTelematico checks to stop
            ' before writing any record.
            lw1 = Nothing
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub ChiudiFile()
        '
        Try
            ' Flush before Close pushes any buffered lines to disk before the writer is released.
            lw1.Flush()
            lw1.Close()
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub GeneraFileTelematico(ByVal bAnnullamento As Boolean)
        ' Does nothing unless an ID is entered and oCleM770.bDatiGenera is set, and the Finally
        ' block clears that flag again, so each run needs it set anew.
        Dim lRow As Integer = 0
        Dim lRowD As Integer = 0
        '
        Dim strNomeFileZIP As String = ""
        '
        Dim strNomeFileSenzaPath As String = ""
        '
        Try
            Dim oZip As CLE__ZIP
            '
            If NTSCInt(edIdelab.Text) = 0 Then Exit Sub        ' Esco senza generare pdf

            If Not oCleM770.bDatiGenera Then Exit Sub
            '
            oCleM770.strNomeFileCU = DittaCorrente.ToUpper
            ' Each character that is unsafe in a file name becomes an underscore. For example, a
            ' company "my co/1" with ID 5 and year 2015 gives "MY_CO_1_5_2015.cur".
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, " ", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "\", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "/", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "?", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "*", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "%", "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, Chr(34), "_")
            oCleM770.strNomeFileCU = Replace(oCleM770.strNomeFileCU, "'", "_")
            oCleM770.strNomeFileCU = oCleM770.strNomeFileCU & "_" & edIdelab.Text & "_" & NTSCStr(oCleM770.RitornaAnnoIDElaborazione(NTSCInt(edIdelab.Text))) & ".cur"
            '
            strNomeFileZIP = Mid(oCleM770.strNomeFileCU, 1, oCleM770.strNomeFileCU.Length - 4) & ".zip"
            '
            oCleM770.strNomeFileCU = oCleM770.strDatiPath & oCleM770.strNomeFileCU
            '
            If File.Exists(oCleM770.strNomeFileCU) Then
                ' An existing file is replaced only if the user confirms; the dialog defaults to
                ' No.
                If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130676909515257489, "Attenzione!" & vbCrLf & "File Telematico Certificazione Unica:" & vbCrLf & " . |" & oCleM770.strNomeFileCU & "|" & vbCrLf & "già esistente." & vbCrLf & "Confermando, sarà eliminato e ricreato un nuovo file." & vbCrLf & "Procedere?")) = DialogResult.No Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130679666603674124, "Generazione file telematico anmnullata."))
                    Exit Sub
                End If
                '
                File.Delete(oCleM770.strNomeFileCU)
            End If
            '
            Cursor = Cursors.WaitCursor
            '
            lbInfo.Text = oApp.Tr(Me, 130679493731198286, "Creazione file telematico |" & oCleM770.strNomeFileCU & "| in corso...")
            ' Refresh repaints the status label immediately, because the work below runs on the UI
            ' thread and would otherwise hide the message.
            Refresh()
            '
            ApriFile(oCleM770.strNomeFileCU)
            ' ApriFile has already reported the error, so this exits quietly.
            If lw1 Is Nothing Then Exit Sub
            '
            lbInfo.Text = oApp.Tr(Me, 130679494629705656, "Selezione dati per generazione file telematico in corso...")
            Refresh()
            '
            ' Reperimento Dati 
            If Not oCleM770.RitornaCURIGHE_Raggr(NTSCInt(edIdelab.Text), bTiposostA, bTiposostS, dttCURIGHE_Raggr) Then
                Cursor = Cursors.Default
                ' With no grouped rows, the empty file just opened is closed and deleted so that
                ' no partial output is left behind.
                oApp.MsgBoxInfo(oApp.Tr(Me, 130676844395022972, "Attenzione!" & vbCrLf & "Non risultano dati estratti." & vbCrLf & "Procedere con l'estrazione dei dati e riprovare."))
                ChiudiFile()
                File.Delete(oCleM770.strNomeFileCU)
                Exit Sub
            End If
            '
            lProgrCertif = 0
            ' The counters are reset before the first record so that values from an earlier run on
            ' this form do not carry into this file.
            lCountRecordD = 0
            lCountRecordH = 0

            ' Scrittura record A
            ScriviRigaA(NTSCInt(edAnnopag.Text))

            ' Scrittura record B
            ScriviRigaB(NTSCInt(edAnnopag.Text))

            ' Order of records: one A, one B, then for each grouped row a D followed by its H
            ' rows, and finally one Z.
            For lRow = 0 To dttCURIGHE_Raggr.Rows.Count - 1
                With dttCURIGHE_Raggr.Rows(lRow)
                    ' If the detail rows for a group cannot be fetched, that group gets neither a
                    ' D nor any H records, and the loop goes on.
                    If Not oCleM770.RitornaCURIGHE_Righe(NTSCInt(edIdelab.Text), dttCURIGHE_Raggr.Rows(lRow), dttCURIGHE_Righe) Then
                        ' Salto la scrittura
                    Else
                        ' Scrittura record D
                        ScriviRigaD(dttCURIGHE_Raggr.Rows(lRow), NTSCStr(.Item("cu_bcodfis")), NTSCInt(edAnnopag.Text))
                        ' Scrittura record H
                        For lRowD = 0 To dttCURIGHE_Righe.Rows.Count - 1
                            ' H rows are numbered from 1 within each group: the third detail row
                            ' gets 3.
                            ScriviRigaH(NTSCStr(.Item("cu_bcodfis")), dttCURIGHE_Righe.Rows(lRowD), lRowD + 1, NTSCInt(edAnnopag.Text))
                        Next
                        ' Elimino risultanto estrazione per record H
                        dttCURIGHE_Righe.Clear()
                        dttCURIGHE_Righe.Dispose()
                    End If
                End With
            Next
            ' Scrittura record Z
            ScriviRigaZ()
            '
            ChiudiFile()
            ' Elimino risultanto estrazione per record D
            dttCURIGHE_Raggr.Clear()
            ' The file is closed before PDF generation and zipping, so both work on complete
            ' content.
            dttCURIGHE_Raggr.Dispose()
            '
            ' Eseguo generazione pdf 
            oCleM770.GeneraPdf(NTSCInt(edIdelab.Text))
            '
            Cursor = Cursors.Default
            lbInfo.Text = ""
            Refresh()
            '
            ' Eseguo file zip
            If oCleM770.bDatiZipFile Then
                Cursor = Cursors.WaitCursor
                lbInfo.Text = oApp.Tr(Me, 130679496888188907, "Compressione file telematico |" & oCleM770.strNomeFileCU & "| in corso...")
                Refresh()
                '
                If Directory.Exists(oCleM770.strDatiPath & "\ZIP_TEMPORANEA") Then
                    ' The temporary folder is emptied by deleting and recreating it, so the
                    ' archive holds only this run's .cur file.
                    Directory.Delete(oCleM770.strDatiPath & "\ZIP_TEMPORANEA", True)
                End If
                Directory.CreateDirectory(oCleM770.strDatiPath & "\ZIP_TEMPORANEA")
                '
                strNomeFileSenzaPath = Path.GetFileName(oCleM770.strDatiPath & oCleM770.strNomeFileCU)
                FileCopy(oCleM770.strNomeFileCU, oCleM770.strDatiPath & "ZIP_TEMPORANEA\" & strNomeFileSenzaPath)
                '
                oZip = New CLE__ZIP
                ' The whole temporary folder is zipped next to the data file, then the folder is
                ' removed.
                oZip.Zip(oCleM770.strDatiPath & strNomeFileZIP, oCleM770.strDatiPath & "ZIP_TEMPORANEA")
                ' Elimino directory ZIP_TEMPORANEA
                If Directory.Exists(oCleM770.strDatiPath & "\ZIP_TEMPORANEA") Then
                    Directory.Delete(oCleM770.strDatiPath & "\ZIP_TEMPORANEA", True)
                End If
                oZip = Nothing
            End If

            ' E-mail is sent whether or not zipping was enabled.
            InviaEMail()
            Cursor = Cursors.Default
            lbInfo.Text = ""
            Refresh()
            oApp.MsgBoxInfo(oApp.Tr(Me, 130679498040655961, "Generazione file telematico:" & vbCrLf & " . |" & oCleM770.strNomeFileCU & "|" & vbCrLf & "terminata."))
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on success, on error and on every early exit inside the Try, always restoring
            ' the cursor and the label.
            dttCURIGHE_Raggr.Clear()
            dttCURIGHE_Raggr.Dispose()
            Cursor = Cursors.Default
            lbInfo.Text = ""
            Refresh()
            '
            oCleM770.bDatiGenera = False
        End Try
    End Sub
    '
    Public Overridable Sub ScriviRigaA(ByVal nAnno As Integer)
        '
        Try
            ' nAnno is the payment year: 2014 writes the 2015 layout and 2015 the 2016 one. Any
            ' other year writes no A record and shows no message.
            Select Case nAnno
                ' Year cases are matched on the payment year taken from edAnnopag.
                Case 2014
                    ScriviRigaA_2015()
                Case 2015
                    ScriviRigaA_2016_SINTETICA()
            End Select
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub ScriviRigaA_2015()
        ' Builds the A record into strRiga from the first grouped row, so dttCURIGHE_Raggr must
        ' already be filled.
        Dim strNIF As String = ""
        '
        Try
            With dttCURIGHE_Raggr.Rows(0)
                strRiga = "A"
                strRiga = strRiga & "".PadLeft(14)
                strRiga = strRiga & "CUR15"
                ' The flag is "01" when there is no intermediary tax code and "10" when there is
                ' one.
                strRiga = strRiga & IIf(NTSCStr(.Item("cu_bcodfisinter")).Trim = "", "01", "10").ToString
                strNIF = NTSCStr(.Item("cu_bcodfis")).Trim
                If NTSCStr(.Item("cu_bcodfisinter")).Trim <> "" Then
                    strNIF = NTSCStr(.Item("cu_bcodfisinter")).Trim
                End If
                ' Appending 16 spaces and taking the left 16 characters pads a short code on the
                ' right and cuts a long one; "ABC" becomes "ABC" plus 13 spaces.
                strRiga = strRiga & Microsoft.VisualBasic.Left(strNIF & "".PadLeft(16), 16)
                ' Blank filler widths here total 1859 characters; with the other fields the line
                ' is 1898 characters long, ending with the "A" marker.
                strRiga = strRiga & "".PadLeft(483)
                strRiga = strRiga & "".PadLeft(4)
                strRiga = strRiga & "".PadLeft(4)
                strRiga = strRiga & "".PadLeft(100)
                strRiga = strRiga & "".PadLeft(1068)
                strRiga = strRiga & "".PadLeft(200)
                strRiga = strRiga & "A"
            End With
            ' The line is built in the shared strRiga before ScriviRigaInFile is called, so
            ' strRiga must not be changed in between.
            ScriviRigaInFile()
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub ScriviRigaA_2016_SINTETICA()
        ' Same layout and field logic as ScriviRigaA_2015; only the code at position 16 differs,
        ' "CUR16" instead of "CUR15".
        Dim strNIF As String = ""
        '
        Try
            With dttCURIGHE_Raggr.Rows(0)
                strRiga = "A"
                strRiga = strRiga & "".PadLeft(14)
                strRiga = strRiga & "CUR16"
                strRiga = strRiga & IIf(NTSCStr(.Item("cu_bcodfisinter")).Trim = "", "01", "10").ToString
                strNIF = NTSCStr(.Item("cu_bcodfis")).Trim
                If NTSCStr(.Item("cu_bcodfisinter")).Trim <> "" Then
                    strNIF = NTSCStr(.Item("cu_bcodfisinter")).Trim
                End If
                strRiga = strRiga & Microsoft.VisualBasic.Left(strNIF & "".PadLeft(16), 16)
                strRiga = strRiga & "".PadLeft(483)
                strRiga = strRiga & "".PadLeft(4)
                strRiga = strRiga & "".PadLeft(4)
                strRiga = strRiga & "".PadLeft(100)
                strRiga = strRiga & "".PadLeft(1068)
                strRiga = strRiga & "".PadLeft(200)
                strRiga = strRiga & "A"
            End With
            ' Without an open writer from ApriFile, this write fails and the error is reported by
            ' the Catch below.
            ScriviRigaInFile()
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '
    Public Overridable Sub ScriviRigaB(ByVal nAnno As Integer)
        '
        Try
            ' As with the A record, payment years other than 2014 and 2015 write no B record.
            Select Case nAnno
                ' Both record types share this year switch, so a new layout year must be added to
                ' ScriviRigaA and ScriviRigaB together.
                Case 2014
                    ScriviRigaB_2015()
                Case 2015
                    ScriviRigaB_2016_SINTETICA()
            End Select
        Catch ex As Exception
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
