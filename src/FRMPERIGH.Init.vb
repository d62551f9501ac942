' Sets up a child form that exposes toolbar buttons, an info panel with its label and a set of
' grid columns as event-bound fields. Its Init function stores the menu, the application taken
' from it and the call parameters, then chooses the working company. It then builds the controls
' and fixes the minimum window size.
Imports System.Data.OleDb

Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLS__LOG

Partial Public Class FRMPERIGH
    Inherits FRM__CHIL

    ''' <summary>
    ''' WithEvents lets any handler with a Handles clause on these fields attach as soon as a
    ''' control is assigned to the field.
    ''' </summary>
    Public WithEvents tlbAggCodici As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApriAnagra As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApriMovimenti As SytaVan.NTSBarButtonItem
    Public WithEvents tlbImportaDati As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents pnInfo As SytaVan.NTSPanel
    Public WithEvents lbInfo As SytaVan.NTSLabel
    Public WithEvents cu_hcfentreprev As SytaVan.NTSGridColumn
    Public WithEvents cu_hentreprev As SytaVan.NTSGridColumn
    Public WithEvents cu_hcodenteprev As SytaVan.NTSGridColumn
    Public WithEvents cu_hcodiceazienda As SytaVan.NTSGridColumn
    Public WithEvents cu_hcategoria As SytaVan.NTSGridColumn
    Public WithEvents cu_haltricontrib As SytaVan.NTSGridColumn
    Public WithEvents cu_himpaltricontrib As SytaVan.NTSGridColumn
    Public WithEvents cu_hcontribdovuti As SytaVan.NTSGridColumn
    Public WithEvents cu_hcontribversati As SytaVan.NTSGridColumn
    Public WithEvents cu_hcfdebitoreprinc1 As SytaVan.NTSGridColumn
    Public WithEvents cu_hsommeerogate1 As SytaVan.NTSGridColumn
    Public WithEvents cu_hritenuteoperate1 As SytaVan.NTSGridColumn
    Public WithEvents cu_hritnonoperate1 As SytaVan.NTSGridColumn
    Public WithEvents cu_hcfdebitoreprinc2 As SytaVan.NTSGridColumn
    Public WithEvents cu_hsommeerogate2 As SytaVan.NTSGridColumn
    Public WithEvents cu_hritenuteoperate2 As SytaVan.NTSGridColumn
    Public WithEvents cu_hritnonoperate2 As SytaVan.NTSGridColumn
    Public WithEvents cu_hsommecorrespr As SytaVan.NTSGridColumn
    Public WithEvents cu_hritenoperespr As SytaVan.NTSGridColumn
    Public WithEvents cu_hindensommecorr As SytaVan.NTSGridColumn
    Public WithEvents cu_hindenritenutop As SytaVan.NTSGridColumn
    Public WithEvents cu_hindenessomme As SytaVan.NTSGridColumn
    Public WithEvents cu_hindenesritenute As SytaVan.NTSGridColumn
    Public WithEvents cu_haltreindennsomme As SytaVan.NTSGridColumn
    Public WithEvents cu_haltreindennritenute As SytaVan.NTSGridColumn
    Public WithEvents cu_ds As SytaVan.NTSGridColumn
    Public WithEvents cu_dschumacker As SytaVan.NTSGridColumn

#Region "Metodi Form"
    ''' <summary>
    ''' oApp is read from oMenu before it is used for the default company, so the first two
    ''' assignments must stay in this order.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        ' Application
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's company: Init(m, p) uses oApp.Ditta,
        ' while Init(m, p, "X") uses "X".
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        ' This runs after InitializeComponent, so the designed size becomes the floor. Earlier, it
        ' would capture the default form size instead.
        MinimumSize = Size
        ' No path returns False, so callers always receive True.
        Init = True
    End Function
#End Region

End Class
