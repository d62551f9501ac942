' A dialog that collects a protocol ID and a substitution type, checks them, and writes them into
' a shared CLEPEM770 entity. InitEntity must run before the form loads, because Load and OK both
' dereference oCleM770. Load sets bAsseAnnullato to True. Only a fully confirmed OK copies the
' values and clears that flag, so any other way of closing leaves the entity marked as cancelled.
' The Enter key goes through the same OK validation.
Imports DevExpress.XtraEditors
Imports SytaVan.CLN__STD
Imports DevExpress.Utils

Partial Public Class FRMPEASSE
    Inherits SytaVan.FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770

    ''' <summary>
    ''' Stores the menu, app and call parameters and always returns True. The company comes from
    ''' Ditta when it is non-empty, otherwise from oApp.Ditta.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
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

        InitializeComponent()

        ' This runs after InitializeComponent, so the designer size becomes the smallest size the
        ' window can take.
        MinimumSize = Size

        Return True

    End Function

    Public Overridable Sub InitControls()
        Me.InitControlsBeginEndInit(Me, False)
        ' This is a code/description lookup for the substitution combo. The ordinary code is a
        ' single space, not an empty string, so it matches the " " assigned in Load.
        Dim dttCodVal As New DataTable

        Try
            dttCodVal.Columns.Add("cod", GetType(String))
            dttCodVal.Columns.Add("val", GetType(String))
            dttCodVal.Rows.Add(New Object() {" ", "Ordinaria"})
            dttCodVal.Rows.Add(New Object() {"A", "Annullamento"})
            dttCodVal.Rows.Add(New Object() {"S", "Sostituzione"})

            Me.cbTiposost.DataSource = dttCodVal
            Me.cbTiposost.ValueMember = "cod"
            Me.cbTiposost.DisplayMember = "val"

            ' The 17 equals the digit count of the upper bound 99999999999999999 that cmdOk_Click
            ' checks.
            Me.edIdinviosost.NTSSetParam(oMenu, oApp.Tr(Me, 130675396005101577, "Protocollo ID Invio"), 17, True)
            Me.cbTiposost.NTSSetParam(oApp.Tr(Me, 130675397609923737, "Tipo sostituzione"))

            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        Me.oCleM770 = cleM770
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    Public Overridable Sub FRMPEASSE_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' The entity starts as cancelled. Only cmdOk_Click sets the flag back to False after
            ' every check passes.
            Me.oCleM770.bAsseAnnullato = True
            cbTiposost.SelectedValue = " "
            GctlSetRoules()

            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPEASSE_ActivatedFirst(sender As Object, e As EventArgs) Handles Me.ActivatedFirst
        Try
            edIdinviosost.Focus()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPEASSE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Enter is marked handled so the focused control does not also act on it.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                cmdOk_Click(Me, Nothing)
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click
        Try
            ' Commits any pending edit in the focused control before its Text is read.
            ValidaLastControl()

            If edIdinviosost.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130675404668580742, "Attenzione!" & vbCrLf & "Non è stata indicata il Protocollo ID Invio."))
                edIdinviosost.Focus()
                Exit Sub
            End If

            If Not IsNumeric(edIdinviosost.Text) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130675405531281184, "Attenzione!" & vbCrLf & _
                                        "Il valore indicato in Protocollo ID Invio" & vbCrLf & _
                                        "deve essere un numero compreso fra 0 e 99999999999999999."))
                edIdinviosost.Focus()
                Exit Sub
            End If

            ' IsNumeric lets through values such as "-5", so the range is checked separately; "-5"
            ' fails here on the < 0 test.
            If NTSCDec(edIdinviosost.Text) < 0 Or NTSCDec(edIdinviosost.Text) > 99999999999999999D Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130675406526851822, "Attenzione!" & vbCrLf & _
                                        "Il valore indicato in Protocollo ID Invio" & vbCrLf & _
                                        "deve essere compreso fra 0 e 99999999999999999."))
                edIdinviosost.Focus()
                Exit Sub
            End If

            ' A zero ID is accepted silently for the ordinary type, because " " trims to "". For
            ' "A" or "S" it asks first, and the answer defaults to No.
            If NTSCDec(edIdinviosost.Text) = 0 And cbTiposost.SelectedValue.Trim <> "" Then
                If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130675407405967681, "Attenzione!" & vbCrLf & _
                                        "Confermare il Protocollo ID Invio a zero?")) = DialogResult.No Then
                    edIdinviosost.Focus()
                    Exit Sub
                End If
            End If

            ' Last confirmation before writing, defaulting to Yes; answering No leaves the dialog
            ' open with nothing written.
            If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130675409436929158, "Confermare l'aggiornamento dei dati impostati sulle righe selezionate?")) = DialogResult.No Then
                Exit Sub
            End If

            ' The ID is stored exactly as typed, including any leading zeros or spaces that passed
            ' the numeric checks.
            oCleM770.strAsseIdinviosost = Me.edIdinviosost.Text
            oCleM770.strAsseTiposost = Me.cbTiposost.SelectedValue
            oCleM770.bAsseAnnullato = False

            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' Closes without writing anything, so bAsseAnnullato keeps the True set in Load.
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
