' A dialog that lets the user pick one payee category code, such as "A", "T1" or "Z2", and hands
' the choice back through a shared CLEPEM770 entity. Init stores the menu, application, parameters
' and company and builds the controls; InitEntity attaches the entity and subscribes to its
' RemoteEvent. InitEntity must run before the form loads, because Load, ActivatedFirst and
' cmdOk_Click all dereference oCleM770. On load the entity is marked cancelled, and on first
' activation the option matching the stored code is preselected. Only the OK path writes
' strCateCateg and clears bCateAnnullato, so Annulla or simply closing the window leaves the
' entity flagged as cancelled.
Imports System
Imports Microsoft.VisualBasic
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__CNST
Imports System.Data.SqlClient

Public Class FRMPECATE
    Inherits FRM__CHIL

    ''' <summary>
    ''' Caller-supplied parameter object, stored as-is by Init.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Entity shared with the caller: strCateCateg is read on first activation and written on
    ''' confirm, and bCateAnnullato tells whether the dialog was confirmed; these two fields are how
    ''' the choice leaves the form.
    ''' </summary>
    Public oCleM770 As CLEPEM770

#Region "Init Entity"

    'Funzione di Inizializzazione della finestra con controllo dell'handlers
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' Menu and application references are stored before InitializeComponent runs.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        'Gestione Ditta
        If Ditta <> "" Then
            ' An explicit company code takes precedence; an empty string falls back to the
            ' application's current company.
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'Reset Tipo Documento Corrente
        GctlTipoDoc = ""

        InitializeComponent()

        ' Set after InitializeComponent so the minimum equals the designed size: the window can be
        ' enlarged but never shrunk below its layout.
        Me.MinimumSize = Me.Size

        ' There is no failure path that returns False; with no Try block here, any exception
        ' propagates to the caller.
        Init = True

    End Function

#End Region

#Region " InitControls "

    ''' <summary>
    ''' Gives every option button a caption from oApp.Tr, which takes a numeric key plus default
    ''' text. The Try ensures InitControlsBeginEndInit(Me, True) still runs after an error, because
    ''' the Catch only logs and then falls through.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            opA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023089639538, "Pensionati"), "S")
            opB.NTSSetParam(oMenu, oApp.Tr(Me, 130674269131401917, "Pensionati da casellario pensionistico"), "S")
            opC.NTSSetParam(oMenu, oApp.Tr(Me, 130674269149936819, "Insegnanti universitari, compresi docenti, incaricati, ricercatori e assimilati"), "S")
            opD.NTSSetParam(oMenu, oApp.Tr(Me, 130674269179409089, "Insegnanti e presidi di scuola media"), "S")
            opE.NTSSetParam(oMenu, oApp.Tr(Me, 130674269195522155, "Insegnanti e direttori di scuola elementare"), "S")
            opF.NTSSetParam(oMenu, oApp.Tr(Me, 130674269217182025, "Graduati e truppa"), "S")
            opG.NTSSetParam(oMenu, oApp.Tr(Me, 130674269233763831, "Sottufficiali"), "S")
            opH.NTSSetParam(oMenu, oApp.Tr(Me, 130674269249251905, "Ufficiali"), "S")
            opK.NTSSetParam(oMenu, oApp.Tr(Me, 130674269263411871, "Magistrati"), "S")
            opL.NTSSetParam(oMenu, oApp.Tr(Me, 130674269278665573, "Dipendenti all'estero"), "S")
            opM.NTSSetParam(oMenu, oApp.Tr(Me, 130674269307200355, "Soci delle cooperative di produzione e lavoro, delle cooperative di servizi, delle cooperative agricole e di prima trasfomazione dei prodotti agricoli e delle cooperative della piccola pesca (art. 50, comma 1, lett. a), del Tuir"), "S")
            opN.NTSSetParam(oMenu, oApp.Tr(Me, 130674269323391545, "Percipienti indennità e compensi erogati per incarichi svolti in qualità di dipendente (art. 50, comma 1, lett. b) del Tuir)"), "S")
            opP.NTSSetParam(oMenu, oApp.Tr(Me, 130674269338332751, "Beneficiari di borse di studio o di assegno, premio o sussidio per fini di studio o di addestramento professionale, non legati da rapporti di lavoro dipendente nei confronti del soggetto erogante (art. 50, comma 1, lett. c) del Tuir)"), "S")
            opQ.NTSSetParam(oMenu, oApp.Tr(Me, 130674269352805213, "Ministri del culto (art. 50, comma 1, lett. d), del Tuir)"), "S")
            opR.NTSSetParam(oMenu, oApp.Tr(Me, 130674269367512043, "Medici che svolgono attività libero-professionale intramuraria (art. 50, comma1, lett. e), del Tuir)"), "S")
            opS.NTSSetParam(oMenu, oApp.Tr(Me, 130674269383156369, "Percipienti indennità, gettoni di presenza e altri compensi corrisposti dello Stato, dalle Regioni, dalle Provincie e dai Comuni per l'esercizio di pubbliche funzioni, membri delle Commissioni tributarie, giudici di pace e esperti del Tribunale di sorveglianza (art. 50, comma 1, lett. f), del Tuir)"), "S")
            opT.NTSSetParam(oMenu, oApp.Tr(Me, 130674269398253823, "Percipienti indennità, comunque denominate, erogate per le cariche elettive di cui all'art. 114 della Costituzione (indennità per i consiglieri regionali, provinciali e comunali) e alla L. 27 dicembre 1985, n. 816 (indennità per gli amministratori locali, ad esempio sindaci, assessori comunali, presidente e assessori provinciali, ecc.) (art. 50, comma 1, lett. g), del Tuir)"), "S")
            opT1.NTSSetParam(oMenu, oApp.Tr(Me, 130674269418976205, "Indennità a parlamentare o a giudice costituzionale"), "S")
            opT2.NTSSetParam(oMenu, oApp.Tr(Me, 130674269433995535, "Assegno vitalizio diretto o di reversibilità a parlamentare o a guidice costituzionale"), "S")
            opT3.NTSSetParam(oMenu, oApp.Tr(Me, 130674269451905453, "Indennità o assegno vitalizio a parlamentare cessato dal mandato in corso d'anno"), "S")
            opT4.NTSSetParam(oMenu, oApp.Tr(Me, 130674269469034131, "Corte Costituzionale categoria ad esaurimento"), "S")
            opU.NTSSetParam(oMenu, oApp.Tr(Me, 130674269487100297, "Percipienti rendite vitalizie e rendite a tempodeterminato, costituite a titolo oneroso (art. 50, comma 1, lett. h), del Tuir)"), "S")
            opV.NTSSetParam(oMenu, oApp.Tr(Me, 130674269502666495, "Percipienti prestazioni comunque erogate in forma di trattamento periodico dalle forme pensionistiche complementari, ai sensi del D.Lgs. 21 aprile 1993, n. 124 (art. 50, comma 1, lett. h-bis), del Turi)"), "S")
            opW.NTSSetParam(oMenu, oApp.Tr(Me, 130674269518388941, "Percipienti assegni periodici, comunque denominati, alla cui produzione non concorrono né capitale né lavoro (art. 50, comma 1, lett. i), del Tuir)"), "S")
            opY.NTSSetParam(oMenu, oApp.Tr(Me, 130674269533642643, "Lavoratori impegnati in lavori socialmente utili (art. 50, comma 1, lett. l), del Tuir)"), "S")
            opZ.NTSSetParam(oMenu, oApp.Tr(Me, 130674269549052589, "Eredi"), "S")
            opZ2.NTSSetParam(oMenu, oApp.Tr(Me, 130674269568212491, "Ex coniuge (in corso di procedure di pignoramento presso terzi)"), "S")

            'CONTROLLI AUTOMATICI DI HANDLERS SOLO PER SCRIPTCALL
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            ' Logged instead of rethrown, so the closing begin/end-init call below is still
            ' reached.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)

    End Sub

#End Region

    ''' <summary>
    ''' Must be called before the form is shown. Each call adds another RemoteEvent subscription, so
    ''' GestisciEventiEntity runs once per InitEntity call made on this instance.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        'Puntatore all'Entity
        oCleM770 = cleM770

        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

#Region "Eventi FRM"

    ''' <summary>
    ''' Controls are set up first, then the entity is marked cancelled. From this point on, only
    ''' cmdOk_Click sets bCateAnnullato back to False, so any other way of closing the form reports
    ''' a cancellation.
    ''' </summary>
    Public Overridable Sub FRMPECATE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            InitControls()

            'Annullo le scelte fatte in passato
            oCleM770.bCateAnnullato = True

            'Setto le regole e i valori di default
            GctlSetRoules()
            ' Applies the rules and default values after InitControls, so the defaults act on
            ' controls that already carry their captions.
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

    Public Overridable Sub FRMPECATE_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ActivatedFirst
        Try
            ' Trim and ToUpper normalise the stored code, so " t1 " matches "T1". If strCateCateg
            ' is Nothing, Trim throws and the Catch logs the error, leaving no option preselected
            ' by this method.
            Dim strValore As String = oCleM770.strCateCateg.Trim.ToUpper

            ' Each branch compares the whole string, so "T1" selects opT1 and not opT. An empty or
            ' unknown code matches no branch and leaves the selection made by the defaults. Focus
            ' is moved before checking, so the selected option also holds keyboard focus.
            If strValore = "A" Then
                opA.Focus()
                opA.Checked = True
            ElseIf strValore = "B" Then
                opB.Focus()
                opB.Checked = True
            ElseIf strValore = "C" Then
                opC.Focus()
                opC.Checked = True
            ElseIf strValore = "D" Then
                opD.Focus()
                opD.Checked = True
            ElseIf strValore = "E" Then
                opE.Focus()
                opE.Checked = True
            ElseIf strValore = "F" Then
                opF.Focus()
                opF.Checked = True
            ElseIf strValore = "G" Then
                opG.Focus()
                opG.Checked = True
            ElseIf strValore = "H" Then
                opH.Focus()
                opH.Checked = True
            ElseIf strValore = "K" Then
                opK.Focus()
                opK.Checked = True
            ElseIf strValore = "L" Then
                opL.Focus()
                opL.Checked = True
            ElseIf strValore = "M" Then
                opM.Focus()
                opM.Checked = True
            ElseIf strValore = "N" Then
                opN.Focus()
                opN.Checked = True
            ElseIf strValore = "P" Then
                opP.Focus()
                opP.Checked = True
            ElseIf strValore = "Q" Then
                opQ.Focus()
                opQ.Checked = True
            ElseIf strValore = "R" Then
                opR.Focus()
                opR.Checked = True
            ElseIf strValore = "S" Then
                opS.Focus()
                opS.Checked = True
            ElseIf strValore = "T" Then
                opT.Focus()
                opT.Checked = True
            ElseIf strValore = "T1" Then
                opT1.Focus()
                opT1.Checked = True
            ElseIf strValore = "T2" Then
                opT2.Focus()
                opT2.Checked = True
            ElseIf strValore = "T3" Then
                opT3.Focus()
                opT3.Checked = True
            ElseIf strValore = "T4" Then
                opT4.Focus()
                opT4.Checked = True
            ElseIf strValore = "U" Then
                opU.Focus()
                opU.Checked = True
            ElseIf strValore = "V" Then
                opV.Focus()
                opV.Checked = True
            ElseIf strValore = "W" Then
                opW.Focus()
                opW.Checked = True
            ElseIf strValore = "Y" Then
                opY.Focus()
                opY.Checked = True
            ElseIf strValore = "Z" Then
                opZ.Focus()
                opZ.Checked = True
            ElseIf strValore = "Z2" Then
                opZ2.Focus()
                opZ2.Checked = True
            End If
        Catch ex As Exception
            ' A failure here only logs; the dialog stays open and usable.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#Region "Eventi Form"

    ''' <summary>
    ''' Enter behaves like the OK button whenever the form receives the KeyDown event; Handled is
    ''' set so the key is not processed further.
    ''' </summary>
    Public Overridable Sub FRMPECATE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    ' Called with Nothing as EventArgs; cmdOk_Click does not read its arguments.
                    cmdOk_Click(Me, Nothing)
            End Select
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' ValidaLastControl runs first so that any pending edit in the focused control is committed
    ''' before the options are read.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()

            ' These are independent Ifs rather than an ElseIf chain. If several options were
            ' somehow checked, the last one in this list wins; for example, opT and opT2 both
            ' checked gives "T2". If none is checked, strCateCateg keeps its previous value.
            If opA.Checked Then oCleM770.strCateCateg = "A"
            If opB.Checked Then oCleM770.strCateCateg = "B"
            If opC.Checked Then oCleM770.strCateCateg = "C"
            If opD.Checked Then oCleM770.strCateCateg = "D"
            If opE.Checked Then oCleM770.strCateCateg = "E"
            If opF.Checked Then oCleM770.strCateCateg = "F"
            If opG.Checked Then oCleM770.strCateCateg = "G"
            If opH.Checked Then oCleM770.strCateCateg = "H"
            If opK.Checked Then oCleM770.strCateCateg = "K"
            If opL.Checked Then oCleM770.strCateCateg = "L"
            If opM.Checked Then oCleM770.strCateCateg = "M"
            If opN.Checked Then oCleM770.strCateCateg = "N"
            If opP.Checked Then oCleM770.strCateCateg = "P"
            If opQ.Checked Then oCleM770.strCateCateg = "Q"
            If opR.Checked Then oCleM770.strCateCateg = "R"
            If opS.Checked Then oCleM770.strCateCateg = "S"
            If opT.Checked Then oCleM770.strCateCateg = "T"
            If opT1.Checked Then oCleM770.strCateCateg = "T1"
            If opT2.Checked Then oCleM770.strCateCateg = "T2"
            If opT3.Checked Then oCleM770.strCateCateg = "T3"
            If opT4.Checked Then oCleM770.strCateCateg = "T4"
            If opU.Checked Then oCleM770.strCateCateg = "U"
            If opV.Checked Then oCleM770.strCateCateg = "V"
            If opW.Checked Then oCleM770.strCateCateg = "W"
            If opY.Checked Then oCleM770.strCateCateg = "Y"
            If opZ.Checked Then oCleM770.strCateCateg = "Z"
            If opZ2.Checked Then oCleM770.strCateCateg = "Z2"

            ' Marks the dialog as confirmed. This runs even when no option was checked, in which
            ' case the unchanged code counts as confirmed.
            oCleM770.bCateAnnullato = False

            ' Close runs only after both entity fields have been written, so the confirmed state
            ' is complete by the time the form goes away.
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without touching the entity. bCateAnnullato stays True from Load, and strCateCateg
    ''' keeps whatever value it had before.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
