' Collects the path of a text file and the name of an ANAGRA string field, then returns them to
' whoever opened the form through the shared call-parameter object and closes. Init stores the
' menu, application, parameters and company before building the designer controls. Load then
' prepares the controls, restores the last-used file and field from saved settings and applies
' defaults. The Import and Check toolbar buttons share one routine that fills oCallParams, saves
' the values as recent settings and closes the form. The field check relies on oCleImpo being set
' before the field box loses focus.
Imports System.Windows.Forms, System.Diagnostics, System.IO

Partial Public Class FRMPEIMPO

    Inherits FRM__CHIL

    'Variabili relative ai parametri della chiamata al programma
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Used only to verify the reference field name in edCampoAnagraCodRif_Validated.
    ''' </summary>
    Public oCleImpo As CLEPEM770

    ''' <summary>
    ''' Always returns True; an empty Ditta falls back to the application's current company.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param 'Preleva i parametri della chiamata al programma

        'this Is called differently in the Forms that are
        'MDI childs Or that are dialogs !!!
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta 'Determina la Ditta corrente

        GctlTipoDoc = ""

        InitializeComponent()

        ' Taken right after InitializeComponent, so the designer size becomes the smallest size
        ' the user can resize to.
        MinimumSize = Me.Size

        Return True
    End Function

    Public Overridable Sub InitControls()

        ' Begin/end calls bracket all setup; the closing call sits outside the Try so it runs even
        ' when setup fails.
        InitControlsBeginEndInit(Me, False)

        Try
            ' A missing glyph file is swallowed here so the tooltips and text boxes are still set
            ' up.
            Try
                tlbImportaFile.GlyphPath = oApp.ChildImageDir & "\import.gif"
                tlbControllaFile.GlyphPath = oApp.ChildImageDir & "\prn_lente.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch ex As Exception
            End Try
            'inserisco il tooltip sulla toolbar
            tlbMain.NTSSetToolTip()
            'devo fare l'inizializzazione delle textbox per l'uso dello zoom se piatto
            edFile.NTSSetParam(oMenu, lbFile.Text, 0)
            edFile.NTSForzaVisZoom = True

            edCampoAnagraCodRif.NTSSetParam(oMenu, lbCampoAnagraCodRif.Text, 0)

            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub


    Public Overridable Sub FRMPEIMPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()

            ' No saved value leaves the box empty, which makes ElaboraControlla open the file
            ' picker.
            edFile.Text = oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "NomeFileAscii", "", "", "")

            ' Falls back to an_contatt when nothing was saved.
            edCampoAnagraCodRif.Text = oMenu.GetSettingBus("BSPEM770", "RECENT", ".", "CampoRiferimento", "an_contatt", "", "an_contatt")

            GctlSetRoules()

            '(leggo se ho dei parametri per eseguire una particolare ricerca)
            ' - Recupero dei parametri:
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMPEIMPO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only a plain F5 with no Ctrl, Alt or Shift triggers the zoom.
            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Zoom()
                e.Handled = True
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edCampoAnagraCodRif_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCampoAnagraCodRif.Validated
        Try
            ' An unknown or non-string field is replaced by an_contatt, so the value passed on is
            ' always one that passed the check or the default.
            If Not oCleImpo.VerificaCampoAnagra(edCampoAnagraCodRif.Text) Then
                oApp.MsgBoxErr("Il campo indicato " & edCampoAnagraCodRif.Text & " non esiste sulla tabella ANAGRA o non è di tipo Stringa, verrà reimpostato an_contatt.")
                edCampoAnagraCodRif.Text = "an_contatt"
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbImportaFile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImportaFile.ItemClick
        ElaboraControlla(True)
    End Sub

    Public Overridable Sub tlbControllaFile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbControllaFile.ItemClick
        ElaboraControlla(False)
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is reached by simulating F1 rather than calling a help routine directly.
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    Public Overridable Sub Zoom()

        'sezione che gestisce lo zoom sui button

        Try
            ' F5 on the file box opens the file picker; on any other control it runs the standard
            ' zoom.
            If edFile.Focused Then
                GetFile()
            Else
                'Chiamo lo ZOOM standard
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Function GetFile() As Boolean
        Try

            Dim ofndOpen As NTSOpenFileDialog = New NTSOpenFileDialog()

            With ofndOpen
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 128571256152187502, "File da acquisire")
                .DefaultExt = "TXT"
                .Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
                ' The start folder follows the current entry: with C:\dati\a.txt present it opens
                ' in C:\dati, otherwise in the application's ASCII folder.
                If Trim(edFile.Text) <> "" Then
                    Dim fi As FileInfo = Nothing
                    fi = New FileInfo(edFile.Text)
                    If fi.Exists Then
                        .InitialDirectory = fi.DirectoryName
                    Else
                        .InitialDirectory = oApp.AscDir
                    End If
                Else
                    .InitialDirectory = oApp.AscDir
                End If
                .oMenu = oMenu
                ' Returns True only when the user confirms; the dialog is disposed on both
                ' branches.
                If .ShowDialog = DialogResult.OK Then
                    edFile.Text = .FileName
                    .Dispose()
                    ofndOpen = Nothing
                    Return True
                Else
                    .Dispose()
                    ofndOpen = Nothing
                End If
            End With

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Return False
    End Function

    Public Overridable Sub ElaboraControlla(ByVal bImportaFile As Boolean)
        Try

            ' Commits the focused control first, so a field name still being typed is validated
            ' before it is read.
            ValidaLastControl()

            ' An empty path opens the picker; the second test catches a cancelled dialog.
            If edFile.Text.Trim = "" Then
                GetFile()
            End If
            If edFile.Text.Trim = "" Then
                oApp.MsgBoxErr("Selezionare il file da acquisire prima di procedere!")
                Exit Sub
            End If

            ' These three values are the form's whole result: the trimmed path, the field name,
            ' and True to import or False only to check.
            oCallParams.strPar1 = edFile.Text.Trim
            oCallParams.strPar2 = edCampoAnagraCodRif.Text
            oCallParams.bPar1 = bImportaFile

            ' Stores the untrimmed text under the same keys Load reads back.
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "NomeFileAscii", edFile.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "CampoRiferimento", edCampoAnagraCodRif.Text, " ", "...", "...", "...")

            ' Closing is the only way results leave; after an error the form stays open.
            Me.Close()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
