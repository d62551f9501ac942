' A dialog that lets the user pick one of three options and writes a matching numeric code into a
' shared CLEPEM770 entity. Init must run first to wire the menu, application, parameters and
' company and to build the controls. InitEntity must supply the entity before the form loads,
' because Load writes to it. Load marks the entity as cancelled, and only the OK path maps op1,
' op2 and op3 to 1, 3 and 8 and clears that flag, so any other way of closing leaves the caller
' reading a cancelled result.
Partial Public Class FRMPECODI

    'Variabile interna di gestione
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Holds the caller's entity, which receives the chosen code and the cancelled flag; it is null
    ''' until InitEntity runs.
    ''' </summary>
    Public oCleM770 As CLEPEM770

    Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' When no company is passed, the application's current company is used.
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta
        GctlTipoDoc = ""

        '---------------------------------------------------------
        'Inizializza tutti i Controlli del form
        InitializeComponent()
        ' Keeps the form from shrinking below its designed layout.
        Me.MinimumSize = Me.Size
        Return True
    End Function

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            op1.NTSSetParam(oMenu, oApp.Tr(Me, 130674306211807829, "1"), "S")
            op2.NTSSetParam(oMenu, oApp.Tr(Me, 130674306228708430, "2"), "S")
            op3.NTSSetParam(oMenu, oApp.Tr(Me, 130674306247962034, "3"), "S")
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        Me.oCleM770 = cleM770
        ' Each call adds another handler, so calling this twice on the same entity runs
        ' GestisciEventiEntity twice per event.
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMPECODI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '--------------------------------------------------------------------------------------
            'Inizializza controlli e recupera i dati
            InitControls()
            ' Set to True up front, so closing through Annulla or the window frame reports the
            ' dialog as cancelled.
            oCleM770.bCodiAnnullato = True

            '--------------------------------------------------------------------------------------
            'SetRoule e Default 
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPECODI_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        '----------------------------------------------------------------------------------
        'mette il fuoco sul primo controllo visibile
        Try
            op1.Focus()
        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPECODI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Se ho premuto invio
            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                ' Enter acts as OK; marking the key as handled stops further processing of it.
                cmdOk_Click(Me, Nothing)
            End If
        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try

            ' Commits any pending edit in the focused control before the options are read.
            ValidaLastControl()

            ' The checks are independent: if none is checked, nCodiCodice keeps its previous
            ' value; for example, with op2 checked the code becomes 3.
            If Me.op1.Checked Then
                oCleM770.nCodiCodice = 1
            End If

            If op2.Checked Then
                oCleM770.nCodiCodice = 3
            End If


            If op3.Checked Then
                oCleM770.nCodiCodice = 8
            End If


            ' The OK path is the only place that clears the cancelled flag.
            oCleM770.bCodiAnnullato = False

            Me.Close()
        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            Dim Gestito As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
