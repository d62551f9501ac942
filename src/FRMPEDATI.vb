Imports SytaVan.CLN__STR
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLEPEM770

Partial Public Class FRMPEDATI
    Inherits SytaVan.FRM__CHIL

    ' Progetto : AppoggioEsterno
    ' Tipo     : Finestra
    ' Nome     : FRMPEDATI.vb
    ' Data     : 10/01/12

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from a finalizer, so managed components are released only
        ' on the True path. components stays Nothing if no designer component was ever added to
        ' it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its own resources whatever the
        ' disposing flag is.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these fields. Assigning a new
    ''' control to a field moves those handlers to the new control and detaches them from the old
    ''' one.
    ''' </summary>
    Public WithEvents pnPulsanti As SytaVan.SOLNONEXPanel
    Public WithEvents cmdSalva As SytaVan.SOLNONEXButton
    Public WithEvents cmdAnnulla As SytaVan.SOLNONEXButton
    Public WithEvents pnControlli As SytaVan.SOLNONEXPanel
    Public WithEvents pnBottom As SytaVan.SOLNONEXPanel
    Public WithEvents fmFrame9 As SytaVan.SOLNONEXGroupBox
    Public WithEvents ckStampaModello As SytaVan.SOLNONEXCheckBox
    Public WithEvents lbSostituto As SytaVan.SOLNONEXLabel
    Public WithEvents pnSostituto As SytaVan.SOLNONEXPanel
    Public WithEvents Line1 As SytaVan.SOLNONEXLabel
    Public WithEvents edBcodfis As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcodfis As SytaVan.SOLNONEXLabel
    Public WithEvents edBcognome As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcognome As SytaVan.SOLNONEXLabel
    Public WithEvents edBnome As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBnome As SytaVan.SOLNONEXLabel
    Public WithEvents edBemail As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBemail As SytaVan.SOLNONEXLabel
    Public WithEvents edBtel As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBtel As SytaVan.SOLNONEXLabel
    Public WithEvents pnRappresentante As SytaVan.SOLNONEXPanel
    Public WithEvents lbRappresentante As SytaVan.SOLNONEXLabel
    Public WithEvents edBcodfisappr As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcodfisappr As SytaVan.SOLNONEXLabel
    Public WithEvents lbBcodcarrappr As SytaVan.SOLNONEXLabel
    Public WithEvents edBcodfisentedich As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcodfisentedich As SytaVan.SOLNONEXLabel
    Public WithEvents edBnomerappr As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBnomerappr As SytaVan.SOLNONEXLabel
    Public WithEvents edBcognrappr As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcognrappr As SytaVan.SOLNONEXLabel
    Public WithEvents Line2 As SytaVan.SOLNONEXLabel
    Public WithEvents pnFirma As SytaVan.SOLNONEXPanel
    Public WithEvents lbFirma As SytaVan.SOLNONEXLabel
    Public WithEvents ckBfirma As SytaVan.SOLNONEXCheckBox
    Public WithEvents lbNumero As SytaVan.SOLNONEXLabel
    Public WithEvents Line3 As SytaVan.SOLNONEXLabel
    Public WithEvents edNumero As SytaVan.SOLNONEXTextBoxNum
    Public WithEvents pnImpegno As SytaVan.SOLNONEXPanel
    Public WithEvents lbImpegno As SytaVan.SOLNONEXLabel
    Public WithEvents edBcodfisinter As SytaVan.SOLNONEXTextBoxStr
    Public WithEvents lbBcodfisinter As SytaVan.SOLNONEXLabel
    Public WithEvents Line4 As SytaVan.SOLNONEXLabel
    Friend WithEvents SolnonexLabel1 As SytaVan.SOLNONEXLabel

#Region "Dichiarazioni"

    'Variabili Generali sulla Classe

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770
    Public bOnLoading As Boolean = False
    Public bPersonaFisica As Boolean = False
    ''' <summary>
    ''' This starts as an empty string rather than Nothing, so calling string members on it before
    ''' any assignment does not raise a null reference error.
    ''' </summary>
    Public strOut As String = ""
    '----------------------

#End Region

End Class
