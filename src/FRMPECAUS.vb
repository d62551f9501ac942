' A modal picker that lets the user choose one causal code (a letter from A to Z, or L1, M1, M2,
' O1, V1 or V2) and writes the choice into a CLEPEM770 entity shared with the caller. Init stores
' the menu, application and company context and builds the designer controls. InitEntity must then
' attach the entity before the form loads, because Load and every handler after it read or write
' oCleM770. Load marks the choice as cancelled and limits options by year. On first activation the
' option matching the current code is preselected. OK writes the selected code and clears the
' cancelled flag; Cancel only closes.
Partial Public Class FRMPECAUS
    Inherits FRM__CHIL
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Shared entity holding the current code in strCausCausale and the bCausAnnullato flag; the
    ''' caller reads both after the form closes.
    ''' </summary>
    Public oCleM770 As CLEPEM770
    ''' <summary>
    ''' Defaults to 0, which counts as 2014 or earlier, so M2 and V2 stay unavailable unless the
    ''' caller sets a later year before the form loads.
    ''' </summary>
    Public nAnno770 As Integer = 0

    ''' <summary>
    ''' Always returns True; any failure inside surfaces as an exception to the caller rather than
    ''' as a False result.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                           ByRef Param As CLE__CLDP, _
                           Optional ByVal Ditta As String = "", _
                           Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's current company, so a caller that omits
        ' it gets oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()
        ' Runs after InitializeComponent so the designed size becomes the floor and the option
        ' layout cannot be shrunk below it.
        Me.MinimumSize = Me.Size
        Return True

    End Function

    ''' <summary>
    ''' Assigns each option a localized caption through oApp.Tr, keyed by a numeric id with the
    ''' letter as fallback text, between begin and end init calls.
    ''' </summary>
    Public Overridable Sub InitControls()
        Dim ex As Exception
        Dim Errore As String

        InitControlsBeginEndInit(Me, False)

        Try
            opA.NTSSetParam(oMenu, oApp.Tr(Me, 130674361664164492, "A"), "S")
            opB.NTSSetParam(oMenu, oApp.Tr(Me, 130674361712162859, "B"), "S")
            opC.NTSSetParam(oMenu, oApp.Tr(Me, 130674361728510630, "C"), "S")
            opD.NTSSetParam(oMenu, oApp.Tr(Me, 130674361744545899, "D"), "S")
            opE.NTSSetParam(oMenu, oApp.Tr(Me, 130674361759643662, "E"), "S")
            opG.NTSSetParam(oMenu, oApp.Tr(Me, 130674361776831272, "G"), "S")
            opH.NTSSetParam(oMenu, oApp.Tr(Me, 130674361791460282, "H"), "S")
            opI.NTSSetParam(oMenu, oApp.Tr(Me, 130674361806401794, "I"), "S")
            opL.NTSSetParam(oMenu, oApp.Tr(Me, 130674361824780828, "L"), "S")
            opL1.NTSSetParam(oMenu, oApp.Tr(Me, 130674361844097368, "L1"), "S")
            opM.NTSSetParam(oMenu, oApp.Tr(Me, 130674361868101438, "M"), "S")
            opM1.NTSSetParam(oMenu, oApp.Tr(Me, 130674361888355484, "M1"), "S")
            opN.NTSSetParam(oMenu, oApp.Tr(Me, 130674361909078283, "N"), "S")
            opO.NTSSetParam(oMenu, oApp.Tr(Me, 130674361927222938, "O"), "S")
            opO1.NTSSetParam(oMenu, oApp.Tr(Me, 130674361946070725, "O1"), "S")
            opP.NTSSetParam(oMenu, oApp.Tr(Me, 130674361962418496, "P"), "S")
            opQ.NTSSetParam(oMenu, oApp.Tr(Me, 130674361980016275, "Q"), "S")
            opR.NTSSetParam(oMenu, oApp.Tr(Me, 130674361997770305, "R"), "S")
            opS.NTSSetParam(oMenu, oApp.Tr(Me, 130674362013180570, "S"), "S")
            opT.NTSSetParam(oMenu, oApp.Tr(Me, 130674362028747086, "T"), "S")
            opU.NTSSetParam(oMenu, oApp.Tr(Me, 130674362046501120, "U"), "S")
            opV.NTSSetParam(oMenu, oApp.Tr(Me, 130674362061989512, "V"), "S")
            opV1.NTSSetParam(oMenu, oApp.Tr(Me, 130674362085056075, "V1"), "S")
            opW.NTSSetParam(oMenu, oApp.Tr(Me, 130674362105153870, "W"), "S")
            opX.NTSSetParam(oMenu, oApp.Tr(Me, 130674362127907932, "X"), "S")
            opY.NTSSetParam(oMenu, oApp.Tr(Me, 130674362144402188, "Y"), "S")
            opZ.NTSSetParam(oMenu, oApp.Tr(Me, 130674362161374963, "Z"), "S")

            ' Runs after the captions are set, so a script attached to this form can still
            ' override them.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex
            ' The error is reported and logged; control then continues to the end-init call below.
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        ' Sits outside the Try so initialization is always closed, even when a caption or script
        ' call failed.
        InitControlsBeginEndInit(Me, True)
    End Sub
    ''' <summary>
    ''' Each call adds another RemoteEvent handler, so calling it twice on the same entity would
    ''' deliver each event twice.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770

        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMPECAUS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' Set before anything else so that any way of closing except OK, such as Cancel or the
            ' window close box, leaves the choice marked as cancelled; only cmdOk_Click clears it.
            oCleM770.bCausAnnullato = True
            ' For example, year 2014 disables M2 and V2, while 2015 leaves them enabled.
            If nAnno770 <= 2014 Then
                opM2.Enabled = False
                opV2.Enabled = False
            End If
            GctlSetRoules()

            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            Dim Errore As String
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Preselects the option matching the entity's current code and shows the tab that holds it.
    ''' </summary>
    Public Overridable Sub FRMPECAUS_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ActivatedFirst
        Try
            ' Focus goes to the first option up front, so it stays there when the code is empty or
            ' matches no option.
            opA.Focus()
            If oCleM770.strCausCausale.Trim <> "" Then
                ' Uses the code point of the uppercased first character: 65 to 80 are A to P. "M1"
                ' gives 77 and opens the first tab, "V2" gives 86 and opens the second, and a
                ' non-letter such as "1" (49) also falls to the second tab.
                Dim nPrimoCar As Integer = Asc(Left(oCleM770.strCausCausale.Trim.ToUpper, 1))
                If nPrimoCar >= 65 AndAlso nPrimoCar <= 80 Then
                    tsCauc.SelectedTabPageIndex = 0
                Else
                    tsCauc.SelectedTabPageIndex = 1
                End If
                ' A code with no matching option, such as "F" or "K", leaves no option checked,
                ' and focus remains on opA.
                Select Case oCleM770.strCausCausale.Trim.ToUpper
                    Case "A"
                        opA.Checked = True
                        opA.Focus()
                    Case "B"
                        opB.Checked = True
                        opB.Focus()
                    Case "C"
                        opC.Checked = True
                        opC.Focus()
                    Case "D"
                        opD.Checked = True
                        opD.Focus()
                    Case "E"
                        opE.Checked = True
                        opE.Focus()
                    Case "G"
                        opG.Checked = True
                        opG.Focus()
                    Case "H"
                        opH.Checked = True
                        opH.Focus()
                    Case "I"
                        opI.Checked = True
                        opI.Focus()
                    Case "L"
                        opL.Checked = True
                        opL.Focus()
                    Case "L1"
                        opL1.Checked = True
                        opL1.Focus()
                    Case "M"
                        opM.Checked = True
                        opM.Focus()
                    Case "M1"
                        opM1.Checked = True
                        opM1.Focus()
                    Case "M2"
                        ' Only selectable for years after 2014, matching the disabling in Load;
                        ' for earlier years nothing is checked.
                        If nAnno770 > 2014 Then
                            opM2.Checked = True
                            opM2.Focus()
                        End If
                    Case "N"
                        opN.Checked = True
                        opN.Focus()
                    Case "O"
                        opO.Checked = True
                        opO.Focus()
                    Case "O1"
                        opO1.Checked = True
                        opO1.Focus()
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
                    Case "V"
                        opV.Checked = True
                        opV.Focus()
                    Case "V1"
                        opV1.Checked = True
                        opV1.Focus()
                    Case "V2"
                        ' Same year rule as M2: for 2014 or earlier the stored V2 code is not
                        ' shown as selected.
                        If nAnno770 > 2014 Then
                            opV2.Checked = True
                            opV2.Focus()
                        End If
                    Case "W"
                        opW.Checked = True
                        opW.Focus()
                    Case "X"
                        opX.Checked = True
                        opX.Focus()
                    Case "Y"
                        opY.Checked = True
                        opY.Focus()
                    Case "Z"
                        opZ.Checked = True
                        opZ.Focus()
                End Select
            End If
        Catch ex As Exception
            Dim Errore As String
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Makes Enter confirm the dialog exactly as pressing OK does.
    ''' </summary>
    Public Overridable Sub FRMPECAUS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    ' Passing Nothing for the event arguments is acceptable because cmdOk_Click
                    ' never reads them.
                    cmdOk_Click(Me, Nothing)
            End Select
        Catch ex As Exception
            Dim Errore As String
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the checked option into the entity, marks the choice as confirmed and closes.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' Commits any pending edit in the last focused control before the options are read.
            Me.ValidaLastControl()
            ' Options are tested in order and each match overwrites the code, so a later checked
            ' option would win; if none is checked the previous code is kept unchanged.
            If opA.Checked Then oCleM770.strCausCausale = "A"
            If opB.Checked Then oCleM770.strCausCausale = "B"
            If opC.Checked Then oCleM770.strCausCausale = "C"
            If opD.Checked Then oCleM770.strCausCausale = "D"
            If opE.Checked Then oCleM770.strCausCausale = "E"
            If opG.Checked Then oCleM770.strCausCausale = "G"
            If opH.Checked Then oCleM770.strCausCausale = "H"
            If opI.Checked Then oCleM770.strCausCausale = "I"
            If opL.Checked Then oCleM770.strCausCausale = "L"
            If opL1.Checked Then oCleM770.strCausCausale = "L1"
            If opM.Checked Then oCleM770.strCausCausale = "M"
            If opM1.Checked Then oCleM770.strCausCausale = "M1"
            If opM2.Checked Then oCleM770.strCausCausale = "M2"
            If opN.Checked Then oCleM770.strCausCausale = "N"
            If opO.Checked Then oCleM770.strCausCausale = "O"
            If opO1.Checked Then oCleM770.strCausCausale = "O1"
            If opP.Checked Then oCleM770.strCausCausale = "P"
            If opQ.Checked Then oCleM770.strCausCausale = "Q"
            If opR.Checked Then oCleM770.strCausCausale = "R"
            If opS.Checked Then oCleM770.strCausCausale = "S"
            If opT.Checked Then oCleM770.strCausCausale = "T"
            If opU.Checked Then oCleM770.strCausCausale = "U"
            If opV.Checked Then oCleM770.strCausCausale = "V"
            If opV1.Checked Then oCleM770.strCausCausale = "V1"
            If opV2.Checked Then oCleM770.strCausCausale = "V2"
            If opW.Checked Then oCleM770.strCausCausale = "W"
            If opX.Checked Then oCleM770.strCausCausale = "X"
            If opY.Checked Then oCleM770.strCausCausale = "Y"
            If opZ.Checked Then oCleM770.strCausCausale = "Z"
            ' Cleared even when no option was checked, so the caller sees a confirmation carrying
            ' the unchanged code.
            oCleM770.bCausAnnullato = False
            Me.Close()
        Catch ex As Exception
            Dim Errore As String
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing a code; bCausAnnullato keeps the True value set in Load, which tells
    ''' the caller the choice was abandoned.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            Dim Errore As String
            Errore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
