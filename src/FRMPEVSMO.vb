' Shows, in a disabled grid, the rows of the "PAGCOMP" table from a dataset the caller supplies,
' and lets the user open the withholding management form for the selected row. The caller must
' call Init, which builds the components, then InitEntity, which hooks the entity's events, and
' must assign dsVsmo before the form loads. Load configures the controls, binds the table to the
' grid through dcVsmo and applies the default rules. The Open button checks with the entity that
' the selected progressive still exists before launching the child form; Help sends F1 and Exit
' closes the form.
Imports SytaVan.CLN__STD
Imports System.Math
Imports System.Data.SqlClient
Imports SytaVan.CLE__CLDP.PARAMETRO
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLN__SQL
Imports SytaVan.CLDBELADG
Imports SytaVan.CLE__CLN
Imports SytaVan.CLN__TRACE

Public Class FRMPEVSMO
    Inherits FRM__CHIL

    ''' <summary>
    ''' The Open handler uses this entity for its existence check, so it must be set through
    ''' InitEntity before that button is used.
    ''' </summary>
    Public oCleM770 As CLEPEM770
    Public oCallParams As CLE__CLDP 'Eventuali Parametri

#Region "Dataset e datacollection"
    ''' <summary>
    ''' This form does not create the dataset; it must hold a "PAGCOMP" table before Load runs, or
    ''' the binding step fails.
    ''' </summary>
    Public dsVsmo As Data.DataSet
    ''' <summary>
    ''' Sits between the PAGCOMP table and the grid, so the grid's current row follows this binding.
    ''' </summary>
    Public dcVsmo As New BindingSource
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    '----------------------------------------------------------------------
    ' ROUTINE DI INIZIALIZZAZIONE FORM
    '----------------------------------------------------------------------
    Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                  Optional ByVal Ditta As String = "", _
                  Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty company code falls back to the application's current company.
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta

        GctlTipoDoc = ""

        InitializeComponent()

        ' Taken after InitializeComponent, so the window can grow but never shrink below its
        ' designed layout.
        Me.MinimumSize = Me.Size
        Return True
    End Function

    Public Overridable Sub InitControls()
        Dim sError As String
        Dim ex As Exception

        Me.InitControlsBeginEndInit(Me, False)
        Try
            ' Icon loading has its own empty handler, so a missing image file does not stop the
            ' rest of the control setup.
            Try
                Me.tlbApri.GlyphPath = oApp.ChildImageDir & "\open.gif"
                Me.tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch ex
            End Try
            Me.tlbMain.NTSSetToolTip()

            Me.grvVsmo.NTSSetParam(oMenu, "Movimenti collegati")
            ' Integer fields use format "0" with up to 9 digits, range 0 to 999999999; the year
            ' field further down allows 4 digits, 0 to 9999.
            Me.rtp_progr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687483414221546, "Progressivo"), "0", 9, 0, 999999999)
            Me.rtp_numrata.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687483582044912, "Numero rata"), "0", 9, 0, 999999999)
            Me.rt_numdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130688374000826857, "Numero documento di origine"), "0", 9, 0, 999999999)
            Me.rt_alfdoc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130688374356334652, "Serie documento di origine"), 0, True)
            Me.rt_datdoc.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130688374546373692, "Data documento di origine"), True)
            ' Amount fields use the application's currency format, 17 characters and a signed
            ' range of plus or minus 99999999999, so negative amounts are accepted.
            Me.rtp_imppag.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687483967516155, "Ritenuta previdenziale carico percipiente"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_datpag.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130687485083470586, "Data pagamento"), True)
            Me.rtp_7annoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687485268608513, "Anno certificazione compenso"), "0", 4, 0, 9999)
            Me.rtp_lordocorr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130688373791481187, "Lordo corrisposto"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_compens.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687485675378714, "Imponibile"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_nonsogg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687485826668765, "Non soggetti (spese anticipate)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7noncon.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687486778920987, "Non soggetti riten. per reg. conv."), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7quopro.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687487216843730, "Quota provv. non sogg a RA"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_impritenut.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687487489941204, "Ritenuta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_prritendit.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687487806017478, "Ritenuta previdenziale carico ditta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_prritenper.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687488010442645, "Ritenuta previdenziale carico percipiente"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7ritsos.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687488487213300, "Ritenute sospese per eventi eccezionali"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7regtra.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687488795144976, "Addizionale regionale trattenuta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7regsos.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687488999872870, "Addizionale regionale sospesa"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7impopr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687489170538044, "Imponibile anni precedenti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            Me.rtp_7ritpre.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130687489476516589, "Ritenute operate anni precedenti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            ' Inserts and deletes are off and the grid is disabled, so the rows are only viewed
            ' and selected.
            Me.grvVsmo.NTSAllowDelete = False
            Me.grvVsmo.NTSAllowUpdate = True
            Me.grvVsmo.NTSAllowInsert = False
            Me.grvVsmo.Enabled = False

            ' Runs after all the settings above, so a script can override any of them.
            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch ex
            ' Errors are only reported here; execution continues, and the closing BeginEndInit
            ' call below still runs.
            sError = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        ' Pairs with the call at the start of the method, so it must run even after an error.
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        oCleM770 = cleM770
        AddHandler oCleM770.RemoteEvent, AddressOf Me.GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMPEVSMO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.InitControls()

            dcVsmo.DataSource = dsVsmo.Tables("PAGCOMP")
            ' Marks the loaded rows as unchanged, so they become the baseline for any later change
            ' tracking.
            dsVsmo.AcceptChanges()
            grVsmo.DataSource = dcVsmo

            ' Focus is given only when there are rows; DoEvents lets the grid finish drawing
            ' before the first row is selected.
            If Me.grvVsmo.RowCount > 0 Then
                System.Windows.Forms.Application.DoEvents()
                Me.grvVsmo.Focus()
                Me.grvVsmo.NTSMoveFirstRowColunn()
            End If


            ' Rules and default values are applied only after the binding, so they act on the
            ' bound data.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            Dim sError As String
            sError = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Try

            ' The row's progressive is converted to an integer and checked first, because the
            ' withholding may have been deleted since the data was loaded.
            If (oCleM770.CheckEsistenzaRitenut(CLN__STD.NTSCInt(Me.grvVsmo.NTSGetCurrentDataRow().Item("rtp_progr"))) = False) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130688079323414345, "Attenzione!" & vbNewLine & "Ritenuta inesistente." & vbNewLine & "Controllare se, nel frattempo, sia stata eliminata."))

                Exit Sub
            Else
                ' The parameter string ends with the progressive; for example, progressive 42
                ' gives "APRI;0;'';0;0;'';0;'';'';0;42".
                oMenu.RunChild("BSPEGSRI", "CLSPEGSRI", oApp.Tr(Me, 130687503726995871, "Gestione Ritenute"), DittaCorrente, "", "", Nothing, "APRI;0;'';0;0;'';0;'';'';0;" & CLN__STD.NTSCInt(Me.grvVsmo.NTSGetCurrentDataRow().Item("rtp_progr")), True, True)
            End If


        Catch ex As Exception
            Dim sError As String
            sError = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Simulates the F1 key so the standard help handling opens the help.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub


    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub


End Class
