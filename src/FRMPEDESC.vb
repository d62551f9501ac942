' Asks for a free-text description before an extraction and hands it back through the shared
' oCleM770 object. Init must run first, since every handler uses the oMenu and oApp it sets, and
' InitEntity must supply oCleM770 before the form loads, because Load writes to it. Load marks the
' description as cancelled and empties the field. Only Conferma (the OK button or Enter) stores
' the text and clears that mark, so the caller reads the outcome from bDescAnnullato and
' strDescDescriz once the form closes.
Imports SytaVan.CLN__STD

''' <summary>Description of a new certification, asked by Nuovo before the extraction.</summary>
Partial Public Class FRMPEDESC
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta means none was passed, so the application's own oApp.Ditta becomes the
        ' current one.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        ' Set after InitializeComponent, so the designed size becomes the smallest the user can
        ' resize the form to.
        MinimumSize = Size

        Return True
    End Function

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            edDescriz.NTSSetParam(oMenu, oApp.Tr(Me, 130668458801220334, "Descrizione"), 255, True)

            ' Runs after the field is set up, so a script can change its settings.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        Me.oCleM770 = cleM770
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMPEDESC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' Marked cancelled on load and cleared only by Conferma, so closing by Annulla, the
            ' window box or an error leaves the extraction cancelled.
            oCleM770.bDescAnnullato = True
            edDescriz.Text = ""
            GctlSetRoules()

            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPEDESC_ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ActivatedFirst
        Try
            edDescriz.Focus()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPEDESC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Enter confirms from any control, as the button does.
            If e.KeyCode = Keys.Enter Then
                ' Marking the key handled keeps Enter from going on to the focused control.
                e.Handled = True
                cmdOk_Click(Me, Nothing)
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' Validates a pending edit before the text is read, as leaving the field would.
            ValidaLastControl()

            ' Only the trimmed text is stored, so "  Cert 1 " gives "Cert 1". A blank entry gives
            ' an empty string and still counts as confirmed.
            oCleM770.strDescDescriz = edDescriz.Text.Trim
            oCleM770.bDescAnnullato = False

            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
