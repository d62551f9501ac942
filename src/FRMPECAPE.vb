''' <summary>
''' Lets the user choose one code letter, O through U, from seven option buttons and writes the
''' choice into a CLEPEM770 entity shared with the caller. Call Init first and then InitEntity
''' before the form loads, because Load and every later handler use oCleM770. On load the entity's
''' bCapeAnnullato flag is set to True. On first activation the button matching the entity's current
''' strCapeCodice is checked. Confirming with OK or Enter copies the checked letter into
''' strCapeCodice, clears the flag and closes; any other way of closing leaves the choice marked as
''' cancelled.
''' </summary>
Public Class FRMPECAPE
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770

    Public Sub New()
    End Sub

    Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP,
                  Optional ByVal Ditta As String = "",
                  Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        'Interfaccia per passare l'oggetto menu corrente
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's current Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        ' The size is read after InitializeComponent, so the designer size becomes the smallest
        ' size the user can shrink the form to.
        Me.MinimumSize = Me.Size
        Return True
    End Function

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        ' Any exception here is caught, so the closing InitControlsBeginEndInit(Me, True) call
        ' after this block still runs.
        Try
            ' Each caption goes through oApp.Tr with its own numeric key and default text.
            opO.NTSSetParam(oMenu, oApp.Tr(Me, 130979416421198550, "O - ENPAM – Medico di assistenza primaria"), "S")
            opP.NTSSetParam(oMenu, oApp.Tr(Me, 130979416454162618, "P - ENPAM – Pediatra di libera scelta"), "S")
            opQ.NTSSetParam(oMenu, oApp.Tr(Me, 130979416469334764, "Q - ENPAM - Medico specialista esterno"), "S")
            opR.NTSSetParam(oMenu, oApp.Tr(Me, 130979416499057087, "R - ENPAM – Medico della Medicina dei Servizi a tempo determinato"), "S")
            opS.NTSSetParam(oMenu, oApp.Tr(Me, 130979416518451046, "S - ENPAM – Medico dell’Emergenza territoriale a tempo determinato"), "S")
            opT.NTSSetParam(oMenu, oApp.Tr(Me, 130979416533170860, "T - ENPAM - Medico della Continuità assistenziale a tempo determinato"), "S")
            opU.NTSSetParam(oMenu, oApp.Tr(Me, 130979416553921830, "U - ENPAPI - Infermieri prestatori d’opera occasionali"), "S")
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770
        ' Calling InitEntity more than once adds another subscription, so GestisciEventiEntity
        ' would run once per subscription.
        AddHandler oCleM770.RemoteEvent, New NTSEventHandler(AddressOf GestisciEventiEntity)
    End Sub

    Public Overridable Sub FRMPECAPE_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            InitControls()
            ' The flag starts as cancelled, and only cmdOk_Click clears it, so closing any other
            ' way reports cancellation to the caller.
            oCleM770.bCapeAnnullato = True
            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPECAPE_ActivatedFirst(sender As Object, e As EventArgs) Handles Me.ActivatedFirst
        ' Runs after Load and preselects the stored code, so an existing choice is shown when the
        ' form reopens.
        Try

            ' inizio modifica - 22/06/2021
            Select Case oCleM770.strCapeCodice

                Case "O"
                    opO.Checked = True
                    opO.Focus()

                Case "P"
                    opP.Checked = True
                    opP.Focus()

                Case "Q"
                    opQ.Checked = True
                    opQ.Focus()

                Case "R"
                    opR.Checked = True
                    opR.Focus()

                Case "S"
                    opS.Checked = True
                    opS.Focus()

                Case "T"
                    opT.Checked = True
                    opT.Focus()

                Case "U"
                    opU.Checked = True
                    opU.Focus()

                ' An unrecognised code, for example "Z", selects O, so one option is always
                ' checked on first activation.
                Case Else
                    ' imposto O come default
                    opO.Checked = True
                    opO.Focus()

            End Select
            ' fine modifica - 22/06/2021

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPECAPE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Marking the key as handled stops default Enter processing, so Enter behaves
                    ' exactly like the OK button.
                    e.Handled = True
                    Call cmdOk_Click(Me, Nothing)
            End Select
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()

            ' These tests are independent. If no button is checked, strCapeCodice keeps its
            ' previous value. If several were checked, the last matching test (U) would win.
            If opO.Checked Then
                oCleM770.strCapeCodice = "O"
            End If

            If opP.Checked Then
                oCleM770.strCapeCodice = "P"
            End If

            If opQ.Checked Then
                oCleM770.strCapeCodice = "Q"
            End If

            If opR.Checked Then
                oCleM770.strCapeCodice = "R"
            End If

            If opS.Checked Then
                oCleM770.strCapeCodice = "S"
            End If

            If opT.Checked Then
                oCleM770.strCapeCodice = "T"
            End If

            If opU.Checked Then
                oCleM770.strCapeCodice = "U"
            End If

            ' This is the only place the cancelled flag is cleared, and it happens only after a
            ' code has been copied.
            oCleM770.bCapeAnnullato = False
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        Try
            ' Closing here leaves strCapeCodice unchanged and bCapeAnnullato still True, as set in
            ' Load.
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
