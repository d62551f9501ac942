''' <summary>
''' Lets the user choose a code of "2", "4" or "A" through three option buttons, and writes the
''' choice back to the shared oCleM770 object. The caller must call Init and then InitEntity before
''' the form loads, because Load and ActivatedFirst both read oCleM770. On load, bCoepAnnullato is
''' set to True. Only the OK path stores strCoepCodice and clears that flag, so any other way of
''' closing the form leaves it marked as cancelled.
''' </summary>
Public Class FRMPECOEP
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770

    ''' <summary>
    ''' Keeps the menu, app and parameters. An empty Ditta falls back to the app's company code.
    ''' After building the controls, the form's current size becomes its minimum size, so it cannot
    ''' shrink below that.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, _
                                   ByRef Param As CLE__CLDP, _
                          Optional ByVal Ditta As String = "", _
                          Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        Me.InitializeComponent()

        ' This must come after InitializeComponent, because only then does Size hold the designed
        ' size.
        Me.MinimumSize = Me.Size

        Return True
    End Function

    ''' <summary>
    ''' If a step fails, the error is logged. The closing InitControlsBeginEndInit call still runs,
    ''' because the Try block catches the exception.
    ''' </summary>
    Public Overloads Sub InitControls()
        MyBase.InitControlsBeginEndInit(Me, False)

        Try


            Call op2.NTSSetParam(oMenu, oApp.Tr(Me, 130674306211807829, "2 - ENPAM – Ente Nazionale di Previdenza ed Assistenza dei Medici e degli Odontoiatri"), "S")
            Call op4.NTSSetParam(oMenu, oApp.Tr(Me, 130674306228708430, "4 - ENPAPI – Ente Nazionale di Previdenza e Assistenza della Professione Infermieristica"), "S")
            Call opA.NTSSetParam(oMenu, oApp.Tr(Me, 130674306247962034, "A - Altro"), "S")

            ' The script hook runs only after all three option buttons have their labels.
            Call Me.NTSScriptExec("InitControls", Me, Nothing)


        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        MyBase.InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overloads Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770
        AddHandler oCleM770.RemoteEvent, New NTSEventHandler(AddressOf GestisciEventiEntity)
    End Sub


    Public Sub FRMPECOEP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            InitControls()

            ' Setting this to True first means that Cancel, or closing the window, reports a
            ' cancellation to the caller.
            oCleM770.bCoepAnnullato = True

            GctlSetRoules()

            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Sub FRMPECOEP_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ActivatedFirst


        Try

            ' Preselects the stored code. An empty or unknown code, for example "", falls back to
            ' "2".
            Select Case oCleM770.strCoepCodice
                Case "2"
                    op2.Checked = True
                    op2.Focus()
                Case "4"
                    op4.Checked = True
                    op4.Focus()
                Case "A"
                    opA.Checked = True
                    opA.Focus()
                Case Else
                    op2.Checked = True
                    op2.Focus()
            End Select


        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Sub FRMPECOEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Enter pressed anywhere on the form acts as OK. Setting Handled stops any further
            ' handling of the key.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                e.Handled = True

                Call cmdOk_Click(Me, Nothing)

            End If
        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            ValidaLastControl()

            ' The checks run in this order, so if more than one button were checked, the last one
            ' wins.
            If op2.Checked Then oCleM770.strCoepCodice = "2"
            If op4.Checked Then oCleM770.strCoepCodice = "4"
            If opA.Checked Then oCleM770.strCoepCodice = "A"

            ' This is the only place that clears the cancelled flag.
            oCleM770.bCoepAnnullato = False

            Me.Close()

        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    ''' <summary>
    ''' Closes without touching oCleM770, so bCoepAnnullato keeps the True value set in Load.
    ''' </summary>
    Public Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            Dim ErrString As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
