' A dialog that shows three exceptional-event options with codes 1, 3 and 8, and passes the choice
' back through a shared CLEPEM770 object. The caller runs Init to set up the environment and build
' the components, then InitEntity, before the form is shown, because Load, ActivatedFirst and the
' OK handler all use oCleM770. Load marks the entity as cancelled, and ActivatedFirst checks the
' option that matches the current nEvenEventi. OK, or Enter, writes the checked option's code,
' clears the cancelled flag and closes. Each handler passes its exceptions to CLN__STD.GestError
' instead of letting them propagate.
Public Partial Class FRMPEEVEN
    Inherits FRM__CHIL

    ''' <summary>
    ''' Call parameters received in Init and kept for the form's lifetime.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Shared entity, set by InitEntity, from which the dialog reads the current event code and to
    ''' which it writes the chosen code and the cancel flag.
    ''' </summary>
    Public oCleM770 As CLEPEM770

    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        'Setto le variabili d'ambiente derivate dall'alto
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta argument falls back to oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        'Inizializzo il form
        InitializeComponent()

        'Indico le proprietà del Form alla classe base
        MinimumSize = Size

        ' Always returns True, since nothing here reports failure another way.
        Return True
    End Function

    Public Overridable Sub InitControls()

        ' The closing InitControlsBeginEndInit call after the Try still runs when setup fails,
        ' because the Catch handles the exception.
        Me.InitControlsBeginEndInit(Me, False)

        Try

            op1.NTSSetParam(oMenu, oApp.Tr(Me, 130674306211807829, "Per i contribuenti vittime di richieste estorsive per i quali l'articolo 20, comm a 2, della L. 23 febbraio 1999, n. 44, ha disposto la proroga di tre anni dei termini di scadenza degli adempimenti fiscali ricadenti entro un anno dalla data dell'evento lesivo"), "S")
            op3.NTSSetParam(oMenu, oApp.Tr(Me, 130674306228708430, "Per i contribuenti, residenti alla data del 12 febbraio 2011, nel comune di Lampedusa e Linosa interessati dall'emergenza umanitaria legata all'afflusso di migranti dal Nord Africa, per i quali l'OPCM n. 3947 del 16 giugno 2011 ha previsto la sospensione dal 16 giugno 2011 al 30 giugno 2012 dei termini relativi agli adempimenti ed ai versamenti tributari scadenti nel medesimo periodo; la sospensione già prorogata fino al 1° dicembre 2012 dall'articolo 23, comma 12 octies, del D.L. 6 luglio 2012, n. 95 convertito, con modificazioni, dalla L. 7 agosto 2012, n. 135, è stata nuovamente prorogata fino al 31 dicembre 2013 dall'art. 1 , comma 612, della L. 27 dicembre 2013, n. 147, è stata nuovamente prorogata fino al 31 dicembre 2014, dall'art. 3, comma 8 del decreto legge 31 dicembre 2014, n. 192 "), "S")
            op8.NTSSetParam(oMenu, oApp.Tr(Me, 130674306247962034, "Per i contribuenti colpiti da altri eventi eccezionali "), "S")

            ' The script hook runs only after all three options have their captions.
            Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Me.InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)

        oCleM770 = cleM770
        ' The entity must be assigned before the form loads.
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    Public Overridable Sub FRMPEEVEN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            InitControls()

            ' Defaults to cancelled, and only cmdOk_Click resets it, so closing by Annulla or the
            ' window box leaves it True.
            oCleM770.bEvenAnnullato = True

            ' Imposto i diritti utente sui menu a tendina e sulleicone
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub FRMPEEVEN_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ActivatedFirst

        Try

            ' For example, a stored code of 3 focuses and checks op3; any other value leaves the
            ' options as designed.
            Select Case oCleM770.nEvenEventi
                Case 1
                    op1.Focus()
                    op1.Checked = True
                Case 3
                    op3.Focus()
                    op3.Checked = True
                Case 8
                    op8.Focus()
                    op8.Checked = True
            End Select

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub FRMPEEVEN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Enter on the form acts as OK, and marking it handled stops further key processing.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                cmdOk_Click(Me, Nothing)
            End If

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            ValidaLastControl()

            ' The checks are independent, so if several options were checked, op8's code would be
            ' the one kept; if none is checked, nEvenEventi keeps its previous value.
            If op1.Checked = True Then
                oCleM770.nEvenEventi = 1
            End If
            If op3.Checked = True Then
                oCleM770.nEvenEventi = 3
            End If
            If op8.Checked = True Then
                oCleM770.nEvenEventi = 8
            End If

            ' Cleared only on confirmation, which tells the caller that nEvenEventi holds a chosen
            ' value.
            oCleM770.bEvenAnnullato = False

            Me.Close()

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            ' Closes without touching nEvenEventi, so the cancelled flag set on Load stays True.
            Me.Close()

        Catch ex As Exception
            Dim sErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


End Class
