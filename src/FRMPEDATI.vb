' Declares the controls and shared state of a child window, as one part of a partial class built
' on FRM__CHIL. The controls are grouped into panels: a bar with save and cancel buttons, and
' panels for the substitute, representative, signature and commitment fields, each pairing text
' boxes with labels. Because they are WithEvents fields, any part of the class can attach handlers
' to them with Handles clauses. The public fields at the end hold the call parameters, the
' CLEPEM770 object and flags for the rest of the class.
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
        ' Components are freed only when disposing is True, so a call from a finalizer never
        ' touches managed objects, and the Nothing check covers a form whose container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is called on both paths, so the form's own resources are released even
        ' when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdSalva As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnBottom As SytaVan.NTSPanel
    Public WithEvents fmFrame9 As SytaVan.NTSGroupBox
    Public WithEvents ckStampaModello As SytaVan.NTSCheckBox
    Public WithEvents lbSostituto As SytaVan.NTSLabel
    Public WithEvents pnSostituto As SytaVan.NTSPanel
    Public WithEvents Line1 As SytaVan.NTSLabel
    ''' <summary>
    ''' The edB fields are string text boxes, while edNumero below is the only numeric one.
    ''' </summary>
    Public WithEvents edBcodfis As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcodfis As SytaVan.NTSLabel
    Public WithEvents edBcognome As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcognome As SytaVan.NTSLabel
    Public WithEvents edBnome As SytaVan.NTSTextBoxStr
    Public WithEvents lbBnome As SytaVan.NTSLabel
    Public WithEvents edBemail As SytaVan.NTSTextBoxStr
    Public WithEvents lbBemail As SytaVan.NTSLabel
    Public WithEvents edBtel As SytaVan.NTSTextBoxStr
    Public WithEvents lbBtel As SytaVan.NTSLabel
    Public WithEvents pnRappresentante As SytaVan.NTSPanel
    Public WithEvents lbRappresentante As SytaVan.NTSLabel
    Public WithEvents edBcodfisappr As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcodfisappr As SytaVan.NTSLabel
    Public WithEvents lbBcodcarrappr As SytaVan.NTSLabel
    Public WithEvents edBcodfisentedich As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcodfisentedich As SytaVan.NTSLabel
    Public WithEvents edBnomerappr As SytaVan.NTSTextBoxStr
    Public WithEvents lbBnomerappr As SytaVan.NTSLabel
    Public WithEvents edBcognrappr As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcognrappr As SytaVan.NTSLabel
    Public WithEvents Line2 As SytaVan.NTSLabel
    Public WithEvents pnFirma As SytaVan.NTSPanel
    Public WithEvents lbFirma As SytaVan.NTSLabel
    Public WithEvents ckBfirma As SytaVan.NTSCheckBox
    Public WithEvents lbNumero As SytaVan.NTSLabel
    Public WithEvents Line3 As SytaVan.NTSLabel
    Public WithEvents edNumero As SytaVan.NTSTextBoxNum
    Public WithEvents pnImpegno As SytaVan.NTSPanel
    Public WithEvents lbImpegno As SytaVan.NTSLabel
    Public WithEvents edBcodfisinter As SytaVan.NTSTextBoxStr
    Public WithEvents lbBcodfisinter As SytaVan.NTSLabel
    Public WithEvents Line4 As SytaVan.NTSLabel
    ''' <summary>
    ''' This label alone is Friend rather than Public, so it is visible only inside its own
    ''' assembly.
    ''' </summary>
    Friend WithEvents NtsLabel2 As SytaVan.NTSLabel

#Region "Dichiarazioni"

    'Variabili Generali sulla Classe

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770
    ''' <summary>
    ''' The two flags start False and strOut starts empty, because these initializers run in the
    ''' empty constructor of every new instance.
    ''' </summary>
    Public bOnLoading As Boolean = False
    Public bPersonaFisica As Boolean = False
    Public strOut As String = ""
    '----------------------

#End Region

End Class
