' Runs the form's toolbar commands for extracting, opening, duplicating and deleting
' Certificazione Unica data, and prepares the controls they read. All data work goes through
' oCleM770, which shares state with the form: lSeceIDElab (the current elaboration ID),
' nAnnoCertificazioneUnica, bDescAnnullato, bNoDatiEstratti, lCountLog and strNomeFileLOG. A new
' extraction runs in this order: validate the year and company, warn about recurring causals and
' existing data, get a description from the modal FRMPEDESC, extract, copy the new ID into
' edIdelab, then open, decode and generate the telematic file. Opening and duplicating reuse the
' same final steps. Errors in every handler are routed to CLN__STD.GestError instead of
' propagating.
#Region " Imports "
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Diagnostics
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
#End Region

Partial Public Class FRMPEM770
   Inherits FRM__CHIL

#Region " Dichiarazioni "

#End Region

#Region " Metodi Generati da Progettazione Windows Form"
   '--------------------------------------------------------------------------------
   '  Inizializza Proprieta' dei Controls 
   '--------------------------------------------------------------------------------
   Public Overridable Sub InitControls()
      Dim oErr As Exception
      Dim szDsc As String
      ' Paired with the call at the end of the method, which sits outside the Try, so the controls
      ' leave the init state even when the setup below fails and the error is logged.
      InitControlsBeginEndInit(Me, False)
      Try
         ' The inner Try silently swallows errors while assigning the icons, so a missing image
         ' file does not stop the parameter setup that follows.
         Try
            tlbNuovo.GlyphPath = oApp.ChildImageDir & "\elabora.gif"
            tlbApri.GlyphPath = oApp.ChildImageDir & "\open.gif"
            tlbDuplica.GlyphPath = oApp.ChildImageDir & "\duplica.gif"
            tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.gif"
            tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.gif"
            tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.gif"
            tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.gif"
            tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
            tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
            tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
         Catch oErr
         End Try
         tlbMain.NTSSetToolTip()
         optDittesel.NTSSetParam(oMenu, oApp.Tr(Me, 128230023089639538, "Seleziona ditte"), "S")
         optDittacorrente.NTSSetParam(oMenu, oApp.Tr(Me, 128230023089795711, "Ditta corrente"), "N")
         edDatini.NTSSetParam(oMenu, oApp.Tr(Me, 128230023089327192, "Da data pagamento"), False)
         edDatfin.NTSSetParam(oMenu, oApp.Tr(Me, 130688980765716020, "A data pagamento"), False)
         ' The year field is given the bounds 1900 and 2099. The ID field is given up to nine
         ' digits, within 0 to 999999999.
         edAnnopag.NTSSetParam(oMenu, oApp.Tr(Me, 130688980792336258, "Anno pagamento compensi"), "0", 4, 1900, 2099)
         opProfess.NTSSetParam(oMenu, oApp.Tr(Me, 128540977921290000, "Professionisti"), "P")
         opAgenti.NTSSetParam(oMenu, oApp.Tr(Me, 128540978271666000, "Agenti"), "A")
         opEntrambi.NTSSetParam(oMenu, oApp.Tr(Me, 128540978295222000, "Entrambi"), "E")
         edIdelab.NTSSetParam(oMenu, oApp.Tr(Me, 130668397038842118, "ID Certificazione Unica"), "0", 9, 0, 999999999)
         edIdelab.NTSForzaVisZoom = True
         ' The script hook runs after the standard setup and inside the outer Try, so a script
         ' error is reported through GestError like any other.
         Me.NTSScriptExec("InitControls", Me, Nothing)
      Catch ex As Exception
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
      InitControlsBeginEndInit(Me, True)
   End Sub
#End Region

#Region " Loader "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub FRMPEM770_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' Controls are initialised and the rules applied before the setting check, so the
         ' disabling and hiding below act on items that are already set up.
         InitControls()
         GctlSetRoules()

         '-- Determina se visualizzare, o meno, parte inerente la gestione CE
         oCleM770.bDisabEstrazTelematico = CBool(oMenu.GetSettingBus("BSPEM770", "OPZIONI", ".", "DisabEstrazTelematico", "0", " ", "0"))
         ' The setting is stored as text, so "0" (the default) gives False and keeps everything
         ' visible, while "1" gives True. In that case the five record commands and the ID
         ' controls are both disabled and hidden, leaving only the year and subject parameters and
         ' the remaining tools.
         If oCleM770.bDisabEstrazTelematico Then
            tlbNuovo.Enabled = False
            tlbApri.Enabled = False
            tlbDuplica.Enabled = False
            tlbCancella.Enabled = False
            tlbZoom.Enabled = False
            lbIdelab.Enabled = False
            edIdelab.Enabled = False
            lbDesidelab.Enabled = False

            tlbNuovo.Visible = False
            tlbApri.Visible = False
            tlbDuplica.Visible = False
            tlbCancella.Visible = False
            tlbZoom.Visible = False
            lbIdelab.Visible = False
            edIdelab.Visible = False
            lbDesidelab.Visible = False

         End If
      Catch ex As Exception
         Dim szDsc As String
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
   End Sub
#End Region

#Region " ActivatedFirst "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub FRMPEM770_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
      Dim oErr As Exception
      Dim szDsc As String
      Try
         ' Company data is read first. The payment year is then set to the previous calendar year,
         ' for example 2015 when the form is opened in 2016.
         LeggiDatiDitta()

         ' Assegno annoprec/1 
         edAnnopag.Text = (Date.Now.Year - 1).ToString

         ' The defaults are applied only after the year has been assigned.
         GctlApplicaDefaultValue(False)

      Catch oErr
         szDsc = CLN__STD.GestError(oErr, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
   End Sub
#End Region

#Region "Bar Events"

#Region " tlbNuovo_ItemClick "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
      Dim szDsc As String
      ' Starts as Nothing so the Finally block can tell whether the dialog was ever created before
      ' it disposes it.
      Dim oPEDESC As FRMPEDESC = Nothing
      Dim oCLDP As CLE__CLDP
      Dim bEsito As Boolean = False
      ' Stays True unless the user chooses to view the log after a successful extraction; in that
      ' case the data is not opened.
      Dim bContinua As Boolean = True

      Try
         ' Commits any pending edit, so that edAnnopag.Text and the option states reflect what the
         ' user last typed.
         ValidaLastControl()

         ' The ID is cleared so the check after extraction can tell whether a new ID has to be
         ' copied into the field.
         edIdelab.Text = "0"

         ' Verifico se anno è pagam 2014 o 2015
         Select Case NTSCInt(edAnnopag.Text)
            ' Only payment years 2014 and 2015 are accepted. For example, 2016 shows the message,
            ' restores the field's previous value and stops the command.
            Case 2014, 2015
               ' ok
            Case Else
               oApp.MsgBoxInfo(oApp.Tr(Me, 130676844395022972, "Attenzione!" & vbCrLf & _
                                                                "Il valore indicato in '|" & lbAnnopag.Text & "|'" & vbCrLf & _
                                                                "deve essere compreso fra 2014 e 2015."))
               edAnnopag.Text = edAnnopag.OldEditValue.ToString
               Exit Sub
         End Select

         ' ----- SICUREZZA -----
         '-- non permette una estrazione su selezione multiditte
         'Controllo che ci sia Selezione Ditta e DittaCorrente
         If fmSelditte.Visible And optDittacorrente.Visible Then
            If optDittesel.Checked Then
               oApp.MsgBoxInfo(oApp.Tr(Me, 130674549953039006, "Attenzione!" & vbCrLf & _
                                                               "L'operazione di Estrazione Certificazione Unica" & vbCrLf & _
                                                               "deve essere sempre fatta sulla ditta corrente (non possibile su selezione multiditta)."))
               optDittacorrente.Checked = True
               optDittacorrente.Focus()
               Exit Sub
            End If
         End If

         '-- Segnala se ci sono causali Ricorrenti da sistemare
         If oCleM770.CheckCausaliRicorrentiNonValide(NTSCInt(edAnnopag.Text)) Then
            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130682062664115624, "Attenzione!" & vbCrLf & _
               "Esistono delle 'Causali ricorrenti' relative all'anno |" & edAnnopag.Text & "|" & vbCrLf & _
               "con 'Causale 770' NON impostata." & vbCrLf & _
               "Si consiglia di impostarle prima di procedere all'estrazione." & vbCrLf & _
               "Confermare, comunque, l'operazione di estrazione?")) = DialogResult.No Then

               oApp.MsgBoxInfo(oApp.Tr(Me, 130682064184770153, "Operazione annullata."))
               Exit Sub

            End If
         End If
         ' ---------------------

         ' --------- SICUREZZA -------------
         ' Verifiche Esistenza CU gia estratte
         bEsito = oCleM770.CheckEsistenzaCURIGHEPerAnno(NTSCInt(edAnnopag.Text))
         ' With "both" selected and no earlier data, the prompt defaults to Yes. The other three
         ' confirmations default to No.
         If opEntrambi.Checked Then
            If bEsito = False Then

               If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130669337735739966, "Procedere ad una nuova Estrazione Certificazione Unica?")) = DialogResult.No Then

                  oApp.MsgBoxInfo(oApp.Tr(Me, 130669337774763670, "Operazione annullata."))
                  Exit Sub

               End If

            Else

               If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130669337894178518, "Attenzione!" & vbCrLf & _
                                             "Esistono già estrazioni dati relativi all'anno |" & edAnnopag.Text & "|." & vbCrLf & _
                                             "Procedere, comunque, ad una nuova Estrazione Certificazione Unica?")) = DialogResult.No Then

                  oApp.MsgBoxInfo(oApp.Tr(Me, 130669338239727652, "Operazione annullata."))
                  Exit Sub

               End If

            End If
         Else
            'Procedo con Elabora Agenti/Professionisti
            If bEsito = False Then

               ' The label reads AGENTI only when opAgenti is checked; any other choice in this
               ' branch (opProfess) reads PROFESSIONISTI.
               If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130669339073365864, "Procedere ad una nuova Estrazione Certificazione Unica su |" & _
                                              IIf(opAgenti.Checked, "AGENTI", "PROFESSIONISTI").ToString & "| ?")) = DialogResult.No Then

                  oApp.MsgBoxInfo(oApp.Tr(Me, 130669339173317696, "Operazione annullata."))
                  Exit Sub

               End If

            Else

               If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130669339451883956, "Attenzione!" & vbCrLf & _
                                             "Esistono già estrazioni dati relativi all'anno |" & edAnnopag.Text & "|." & vbCrLf & _
                                             "Procedere, comunque, ad una nuova Estrazione Certificazione Unica su |" & _
                                             IIf(opAgenti.Checked, "AGENTI", "PROFESSIONISTI").ToString & "| ?")) = DialogResult.No Then

                  oApp.MsgBoxInfo(oApp.Tr(Me, 130669339667393170, "Operazione annullata."))
                  Exit Sub

               End If
            End If
         End If
         ' --------------------------------

         ' Estrazione Certificazione Unica
         oPEDESC = CType(NTSNewFormModal("FRMPEDESC"), FRMPEDESC)

         oCLDP = New CLE__CLDP

         oPEDESC.Init(oMenu, oCLDP, DittaCorrente, Nothing)

         oPEDESC.InitEntity(oCleM770)

         oPEDESC.ShowDialog()

         ' A cancelled description ends the command before any data is touched.
         If oCleM770.bDescAnnullato Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 130668459214115511, "Operazione annullata."))
            Exit Sub
         Else
            lbInfo.Text = oApp.Tr(Me, 130669369828254695, "Estrazione dati per Certificazione Unica in corso...")
            Cursor = Cursors.WaitCursor
            Me.Refresh()

            ' The year is stored on the entity, and the current ID is reset to 0 before
            ' extraction. A non-zero ID afterwards is what the check below treats as the new
            ' elaboration.
            oCleM770.nAnnoCertificazioneUnica = NTSCInt(edAnnopag.Text)
            oCleM770.lSeceIDElab = 0

            ' Esegue l'Estrazione dai CONF20,21.. etc
            If Not oCleM770.EstrazioneDatiCertificazioneUnica(NTSCInt(edAnnopag.Text), opAgenti.Checked, opProfess.Checked) Then

               ' On failure the user is offered the log, if it has any entries, and the command
               ' ends. The cursor and status label are reset by the Finally block.
               If oCleM770.lCountLog > 0 Then      ' Count su file log
                  If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130682309002318141, "Attenzione!" & vbCrLf & _
                                                 "Esistono dei messaggi nel file di LOG relativo all'elaborazione dei dati." & vbCrLf & _
                                                 "Visualizzarlo?")) = DialogResult.Yes Then
                     Process.Start("notepad", oCleM770.strNomeFileLOG)
                  End If
               End If
               Exit Sub
            Else
               lbInfo.Text = ""
               Cursor = Cursors.Default
               Me.Refresh()
               ' Viewing the log here sets bContinua to False. Only the open step is skipped;
               ' decoding and telematic file generation still run.
               If oCleM770.lCountLog > 0 Then      ' Count su file log
                  If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130670213785447128, "Attenzione!" & vbCrLf & _
                                                "Esistono dei messaggi nel file di LOG relativo all'elaborazione dei dati." & vbCrLf & _
                                                "Visualizzarlo?")) = DialogResult.Yes Then
                     Process.Start("notepad", oCleM770.strNomeFileLOG)
                     bContinua = False
                  End If
               End If

               ' Aggiorna campo ID elaborazione
               If (NTSCInt(edIdelab.Text) = 0 And oCleM770.lSeceIDElab <> 0 And Not oCleM770.bNoDatiEstratti) Then
                  edIdelab.Text = oCleM770.lSeceIDElab.ToString
               End If

               ' aggiorna desidelab e lo utilizza per l'apertura del file
               If bContinua Then ApriDatiCertificazioneUnica()

               If NTSCInt(edIdelab.Text) > 0 Then
                  ' If the ID cannot be decoded, the field is reset to 0.
                  If Not oCleM770.DecodificaIDElab(NTSCInt(edIdelab.Text), lbDesidelab.Text) Then
                     edIdelab.Text = "0"
                  End If
               End If

               'Genera file telematico
               GeneraFileTelematico(False)

            End If

         End If

      Catch ex As Exception
         ' Resets the status label and cursor before logging, so the error message is not shown
         ' under a wait cursor.
         lbInfo.Text = ""
         Cursor = Cursors.Default
         Me.Refresh()
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      Finally
         ' Runs on every exit path, including each early Exit Sub. It restores the UI and disposes
         ' the dialog only if it was created.
         lbInfo.Text = ""
         Cursor = Cursors.Default
         Me.Refresh()
         If Not oPEDESC Is Nothing Then oPEDESC.Dispose()
         oPEDESC = Nothing
      End Try
   End Sub
#End Region

#Region " tlbApri_ItemClick "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub tlbApri_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
      Dim szDsc As String

      Try
         ' Commits the last edit so the ID check reads the value just typed.
         ValidaLastControl()

         ' Verifica se è indicato l'ID elaborazione
         If NTSCInt(edIdelab.Text) = 0 Then
            ' With no ID, the user is warned and the zoom lookup is opened so they can pick one.
            ' If the field is still 0 afterwards, the command stops.
            oApp.MsgBoxInfo(oApp.Tr(Me, 130668448354279343, "Attenzione!" & vbCrLf & _
                                     "Indicare un ID Certificazione valido prima di passare all'apertura di una Certificazione Unica."))
            edIdelab.Focus()
            tlbZoom_ItemClick(Me, Nothing)
            If NTSCInt(edIdelab.Text) = 0 Then
               Exit Sub
            End If
         End If

         ' The entity's current ID is set from the field before opening. This is the same state
         ' the extraction path leaves behind after a run.
         oCleM770.lSeceIDElab = NTSCInt(edIdelab.Text)
         ' aggiorna desidelab e lo utilizza per l'apertura del file
         ApriDatiCertificazioneUnica()

         If NTSCInt(edIdelab.Text) > 0 Then
            ' A failed decode resets the field to 0, but telematic generation below still runs.
            If Not oCleM770.DecodificaIDElab(NTSCInt(edIdelab.Text), lbDesidelab.Text) Then
               edIdelab.Text = "0"
            End If
         End If
         'Genera file telematico
         GeneraFileTelematico(False)
      Catch ex As Exception
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
   End Sub
#End Region

#Region " tlbDuplica_ItemClick "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub tlbDuplica_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDuplica.ItemClick
      Dim nIDElabOrig As Integer = 0
      Dim nIDElabNuovo As Integer = 0
      Dim szDsc As String

      Try
         ValidaLastControl()

         ' Unlike opening, a missing ID goes straight to the zoom lookup without a warning.
         edIdelab.Focus()
         ' Verifica se è indicato l'ID elaborazione
         If NTSCInt(edIdelab.Text) = 0 Then
            tlbZoom_ItemClick(Me, Nothing)
            If NTSCInt(edIdelab.Text) = 0 Then
               Exit Sub
            End If
         End If

         nIDElabOrig = NTSCInt(edIdelab.Text)
         ' The confirmation defaults to Yes, and the description is appended only when it is not
         ' blank. For example, ID 12 with an empty description asks about "N°12?". Answering No
         ' clears the field.
         If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130682323279582457, "Proseguire con la duplicazione della" & vbCrLf & _
                                        "Certificazione Unica N°|" & edIdelab.Text & "|" & _
                                        IIf(lbDesidelab.Text.Trim <> "", " - |" & lbDesidelab.Text.Trim & "|", "").ToString & "?")) = DialogResult.No Then
            edIdelab.Text = "0"
            Exit Sub
         End If

         lbInfo.Text = oApp.Tr(Me, 130682878840656682, "Duplicazione Certificazioni Unica |" & nIDElabOrig.ToString & "| in corso...")
         Me.Refresh()
         ' nIDElabNuovo starts at 0 and is read after the call as the new elaboration's ID. On
         ' failure the command ends and the Finally block clears the status label.
         If Not oCleM770.DuplicaCertificazioneUnica(nIDElabOrig, nIDElabNuovo) Then
            Exit Sub
         End If
         lbInfo.Text = ""
         Me.Refresh()

         ' The new ID replaces the original in both the field and the entity, then it is opened
         ' and decoded. No telematic file is generated on this path.
         edIdelab.Text = nIDElabNuovo.ToString
         oCleM770.lSeceIDElab = NTSCInt(edIdelab.Text)
         ' aggiorna desidelab e lo utilizza per l'apertura del file
         ApriDatiCertificazioneUnica()

         If NTSCInt(edIdelab.Text) > 0 Then
            If Not oCleM770.DecodificaIDElab(NTSCInt(edIdelab.Text), lbDesidelab.Text) Then
               edIdelab.Text = "0"
            End If
         End If

      Catch ex As Exception
         lbInfo.Text = ""
         Me.Refresh()
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      Finally
         ' Clears the status label on every exit, including the early exits above.
         lbInfo.Text = ""
         Me.Refresh()
      End Try
   End Sub
#End Region

#Region " tlbCancella_ItemClick "
   '-----------------------------------------------------------------------------------
   '    Codice del Form
   '-----------------------------------------------------------------------------------
   '
   Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
      Dim szDsc As String

      Try
         ' Commits the last edit so the year and ID reflect the latest input.
         ValidaLastControl()

         ' Verifica l'anno di pagamento; se l'ID è 0, elimina tutte le Cu dell'anno di pag. selezionato
         If NTSCInt(edAnnopag.Text) = 0 Then

            oApp.MsgBoxInfo(oApp.Tr(Me, 130669360234856378, "Attenzione!" & vbCrLf & _
                                    "Indicare un anno valido prima di passare alla cancellazione delle Certificazioni Uniche relative al |" & edAnnopag.Text & "|."))
            edAnnopag.Focus()
            Exit Sub
         Else

            ' Verifica che ci siano Cu da eliminare

            If Not oCleM770.CheckEsistenzaCURIGHEPerAnno(NTSCInt(edAnnopag.Text)) Then
               oApp.MsgBoxInfo(oApp.Tr(Me, 130669371020772672, "Attenzione!" & vbCrLf & _
                                       "Non esistono Certificazioni Uniche relative al |" & edAnnopag.Text & "|, da eliminare." & vbCrLf & _
                                       "Operazione annullata."))
               Exit Sub

            End If
            ' Richiede conferma
            If NTSCInt(edIdelab.Text) = 0 Then
               If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130669361026625204, "ATTENZIONE!!!" & vbCrLf & _
                                                                             "Tutte le Certificazioni Uniche relative all'anno |" & edAnnopag.Text & "| saranno eliminate!" & vbCrLf & _
                                                                             "Proseguire con l'operazione?")) = DialogResult.No Then
                  Exit Sub
               End If
               lbInfo.Text = oApp.Tr(Me, 130669369995535713, "Eliminazione Certificazioni Uniche relative all'anno |" & edAnnopag.Text & "| in corso...")
            Else
               If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130676107578940215, "ATTENZIONE!!!" & vbCrLf & _
                                                                             "Eliminare la Certificazione Unica N°|" & edIdelab.Text & "|" & vbCrLf & _
                                                                             "relativa all'anno |" & edAnnopag.Text & "|?")) = DialogResult.No Then
                  Exit Sub
               End If
               lbInfo.Text = oApp.Tr(Me, 130676108338969481, "Eliminazione Certificazione Unica N°|" & edIdelab.Text & "| " & _
                                                             "relative all'anno |" & edAnnopag.Text & "| in corso...")
            End If
            Cursor = Cursors.WaitCursor
            Me.Refresh()
            ' Both the year and the ID are passed, so the same call covers the whole-year case and
            ' the single-certificate case. On failure the UI is reset and no further message is
            ' shown here.
            If Not oCleM770.CancellazioneCURIGHEPerAnno(NTSCInt(edAnnopag.Text), NTSCInt(edIdelab.Text)) Then
               lbInfo.Text = ""
               Cursor = Cursors.Default
               Exit Sub
            Else
               lbInfo.Text = ""
               Cursor = Cursors.Default
               Me.Refresh()
               oApp.MsgBoxInfo(oApp.Tr(Me, 130669366349251003, "Eliminazione Certificazioni Uniche relative al |" & edAnnopag.Text & "| effettuata."))
               If NTSCInt(edIdelab.Text) > 0 Then
                  ' After deletion the decode serves as an existence check on the ID in the field:
                  ' when it fails, the field goes back to 0.
                  If Not oCleM770.DecodificaIDElab(NTSCInt(edIdelab.Text), String.Empty) Then
                     edIdelab.Text = "0"
                  End If
               End If
            End If

         End If

      Catch ex As Exception
         ' Resets the status label and cursor, which were set before the deletion, before the
         ' error is reported.
         lbInfo.Text = ""
         Cursor = Cursors.Default
         Me.Refresh()
         szDsc = CLN__STD.GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
   End Sub

#End Region

#End Region
End Class
