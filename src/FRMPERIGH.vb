' Partial Windows Forms class derived from FRM__CHIL that holds a toolbar, a top panel with a
' numeric box and label, and a grid. It also keeps two DataSet/BindingSource pairs and three
' Boolean flags. Dispose releases the components container before handing off to the base class.
Partial Public Class FRMPERIGH
    Inherits FRM__CHIL

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents edIdelab As SytaVan.NTSTextBoxNum
    Public WithEvents lbIdelab As SytaVan.NTSLabel
    Public WithEvents grRigh As SytaVan.NTSGrid

    Public oCleM770 As CLEPEM770
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Each pair is created when the field is initialized, so every instance gets its own empty
    ''' DataSet and BindingSource and neither starts as Nothing.
    ''' </summary>
    Public dsPerc As New DataSet
    Public dcPerc As New BindingSource

    Public dsRigh As New DataSet
    Public dcRigh As New BindingSource

    ''' <summary>
    ''' All three flags start False on each new instance.
    ''' </summary>
    Public bInCancellazione As Boolean = False
    Public bInUscita As Boolean = False
    Public bOnLoadingRighe As Boolean = False

    ''' <summary>
    ''' The value starts at 0 on each instance; Load sets it to the certification's year.
    ''' </summary>
    Public nAnno770 As Integer = 0

    Public Sub New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can still be Nothing here, and the check keeps Dispose from calling through a
        ' null reference in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
