' Partial form class that declares the designer toolbar and input controls and public state used
' to build a certification (record counters, line buffers, two DataTables, a writer). Init must
' run before the form is used. It stores the menu, application and call parameters and picks the
' company. It then builds the controls, creates the entity through NTSIstanziaDll, hooks its
' RemoteEvent and initializes it. The module properties return fixed values: Moduli is &H100000
' and the other five are zero.
Imports System.IO
Imports SytaVan.CLN__STD

Partial Public Class FRMPEM770
    Inherits SytaVan.FRM__CHIL

#Region " Codice generato dalla Progettazione guidata di Windows Form "

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Releases the component container only when disposing is true and the container exists. The
    ''' base Dispose is called in every case.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents NtsBarManager1 As NTSBarManager

    Public WithEvents tlbMain As NTSBar

    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl

    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl

    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl

    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    Public WithEvents tlbStampa As NTSBarButtonItem

    Public WithEvents tlbStampaVideo As NTSBarButtonItem

    Public WithEvents tlbGuida As NTSBarButtonItem

    Public WithEvents tlbEsci As NTSBarButtonItem

    Public WithEvents tlbUltimo As NTSBarButtonItem

    Public WithEvents tlbStrumenti As NTSBarSubItem

    Public WithEvents tlbImpostaStampante As NTSBarButtonItem

    Public WithEvents tlbCambioDitta As NTSBarMenuItem

    Public WithEvents tlbDatiDitta As NTSBarMenuItem

    Public WithEvents fmSelditte As NTSGroupBox

    Public WithEvents cmdSelditte As NTSButton

    Public WithEvents optDittesel As NTSRadioButton

    Public WithEvents optDittacorrente As NTSRadioButton

    Public WithEvents edDatini As NTSTextBoxData

    Public WithEvents lbAl As NTSLabel

    Public WithEvents edDatfin As NTSTextBoxData

    Public WithEvents edAnnopag As NTSTextBoxNum

    Public WithEvents lbAnnopag As NTSLabel

    Public WithEvents fmElabora As NTSGroupBox

    Public WithEvents lbCompensipagatidal As NTSLabel

    Public WithEvents opEntrambi As NTSRadioButton

    Public WithEvents opAgenti As NTSRadioButton

    Public WithEvents opProfess As NTSRadioButton

    Public WithEvents edIdelab As NTSTextBoxNum

    Public WithEvents lbIdelab As NTSLabel

    Public WithEvents tlbNuovo As NTSBarButtonItem

    Public WithEvents tlbApri As NTSBarButtonItem

    Public WithEvents lbDesidelab As NTSLabel

    Public WithEvents tlbZoom As NTSBarButtonItem

    Public WithEvents lbInfo As NTSLabel

    Public WithEvents tlbCancella As NTSBarButtonItem

    Public WithEvents tlbDuplica As NTSBarButtonItem

#End Region

    ''' <summary>
    ''' Assigned only when Init creates the entity successfully, so it stays Nothing after a failed
    ''' Init.
    ''' </summary>
    Public oCleM770 As CLEPEM770
    Public oCallParams As CLE__CLDP
    Public strDitte As New List(Of String)
    Public strDitteDaElab As String = ""
    Public lw1 As StreamWriter = Nothing
    '*********variabili programma codici per tipo sostituto
    Public bTiposostA As Boolean = False
    Public bTiposostS As Boolean = False

    '************variabili per la compilazione della certificazione*******************************************
    Public lProgrCertif As Integer = 0
    Public lCountRecordD As Integer = 0  'Numero dei record tipo D 
    Public lCountRecordH As Integer = 0
    Public strRiga As String = ""
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 21 strings, indexes 0 to 20, each starting as
    ''' Nothing.
    ''' </summary>
    Public strRigaD(20) As String
    ''' <summary>
    ''' Both tables are created empty, with no columns, when the form instance is built.
    ''' </summary>
    Public dttCURIGHE_Raggr As System.Data.DataTable = New System.Data.DataTable
    Public dttCURIGHE_Righe As System.Data.DataTable = New System.Data.DataTable

    ''' <summary>
    ''' The only non-zero module value; the read-only properties below expose these fields
    ''' unchanged.
    ''' </summary>
    Private Moduli_P As Integer = &H100000
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    ''' <summary>
    ''' Does nothing, so the controls do not exist until Init calls InitializeComponent.
    ''' </summary>
    Public Sub New()
    End Sub

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Returns False after showing the error if the entity cannot be created; otherwise it returns
    ''' the entity's own Init result.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        Dim oTmp As Object
        Dim strErr As String
        Dim oScript As INT__SCRIPT
        ' An empty Ditta argument falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()
        ' Set after InitializeComponent so the minimum is the designed size rather than the
        ' default size.
        Me.MinimumSize = Me.Size

        strErr = ""
        oTmp = Nothing
        ' On failure, strErr receives the message that is appended to the error box; on success,
        ' oTmp holds the new object.
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNPEM770", "BEPEM770", oTmp, strErr, False, "", "") = False Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128165397524480832, "ERRORE in fase di creazione Entity:" & vbCrLf & strErr))
            Return False
        Else
            oCleM770 = CType(oTmp, CLEPEM770)
            ' The remoting flag, server and port obtained here are passed unchanged to the
            ' entity's Init below.
            bRemoting = Menu.Remoting("BNPEM770", strRemoteServer, strRemotePort)
            ' Attached before the entity's Init so that events it raises during initialization
            ' already reach GestisciEventiEntity.
            AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity
            ' The script is copied into a local, handed to the entity's Init, and written back to
            ' NTSScript afterwards.
            oScript = NTSScript
            Dim bOk As Boolean = oCleM770.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort)
            NTSScript = oScript
            Return bOk
        End If
    End Function
End Class
