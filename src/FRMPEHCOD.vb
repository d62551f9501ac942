' A dialog for choosing one of four codes, 0 to 3, and writing the choice into the shared
' CLEPEM770 entity passed to InitEntity. Init and InitEntity must both run before the form is
' shown, because Load and ActivatedFirst read oCleM770. Load sets bHcodAnnullato to True, and
' ActivatedFirst checks the option that matches the entity's current nHcodCodice. Only the OK
' path, by button or Enter, stores the selected code and clears the flag. Any other way of closing
' leaves the entity marked as cancelled.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__LIB
Imports System.Windows.Forms
Imports System.Windows.Forms.Keys
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__CLDR
Imports SytaVan.CLE__APP
Imports SytaVan.CLEPEM770

Public Class FRMPEHCOD
    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770


    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                   Optional ByVal Ditta As String = "", _
                   Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' Inizializzo classe
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current one.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""


        InitializeComponent()
        ' The designed size becomes the smallest size the user can resize the form to.
        MinimumSize = Me.Size

        Init = True

    End Function


    Public Overridable Sub InitControls()
        Dim sErr As String

        InitControlsBeginEndInit(Me, False)
        Try

            ' Each option label goes through oApp.Tr with a numeric key, and the Italian text is
            ' the default.
            op0.NTSSetParam(oMenu, oApp.Tr(Me, 130683127587624573, "0 - (Nessuno)"), "S")
            op1.NTSSetParam(oMenu, oApp.Tr(Me, 130674306211807829, "1 - Somme che non hanno concorso a formare il reddito imponibile, relativo ai compensi percepiti dai docenti e dai ricercatori"), "S")
            op2.NTSSetParam(oMenu, oApp.Tr(Me, 130674306228708430, "2 - Somme che non hanno concorso a formare il reddito imponibile per i lavoratori appartenenti alle categorie individuate con D.M. del 3 giugno 2011"), "S")
            op3.NTSSetParam(oMenu, oApp.Tr(Me, 130674306247962034, "3 - Erogazione di altri redditi esenti previsti dalle specifiche disposizioni normative"), "S")

            NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
        InitControlsBeginEndInit(Me, True)

    End Sub


    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770
        ' Subscribes the form to the entity's RemoteEvent, so this must run before Load.
        AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub
    
    Public Overridable Sub FRMPEHCOD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' Marks the dialog as cancelled from the start, so only cmdOk_Click can clear the
            ' flag.
            oCleM770.bHcodAnnullato = True
            GctlSetRoules()
            GctlApplicaDefaultValue()
        Catch ex As Exception
            Dim sErr As String
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub



    Public Overridable Sub FRMPEHCOD_ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ActivatedFirst
        Dim sErr As String
        Try

            ' Preselects and focuses the stored code; a value outside 0 to 3 leaves no option
            ' checked.
            Select Case oCleM770.nHcodCodice
                Case 0 : op0.Focus() : op0.Checked = True
                Case 1 : op1.Focus() : op1.Checked = True
                Case 2 : op2.Focus() : op2.Checked = True
                Case 3 : op3.Focus() : op3.Checked = True
            End Select

        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub FRMPEHCOD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Enter confirms the same way as the OK button, and setting Handled stops further
            ' processing of the key.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                cmdOk_Click(Me, Nothing)
            End If
        Catch ex As Exception
            Dim sErr As String
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim sErr As String
        Try

            ValidaLastControl()

            ' Later lines overwrite earlier ones, so if several options were checked the highest
            ' wins, and if none is checked nHcodCodice keeps its old value.
            If op0.Checked Then oCleM770.nHcodCodice = 0
            If op1.Checked Then oCleM770.nHcodCodice = 1
            If op2.Checked Then oCleM770.nHcodCodice = 2
            If op3.Checked Then oCleM770.nHcodCodice = 3

            ' Tells the caller the user confirmed rather than cancelled.
            oCleM770.bHcodAnnullato = False

            Me.Close()

        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Dim sErr As String
        Try
            ' Closes without touching the entity, so bHcodAnnullato stays True from Load.
            Me.Close()
        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub


End Class
