''' <summary>
''' Entity of the Certificazione Unica: the business object every form of the module calls
''' through oCleM770. It holds the values the dialogs exchange and reaches the database through
''' its data-access class CLDPEM770.
''' </summary>
Partial Public Class CLEPEM770
    Inherits CLE__BASN

    Public oCldM770 As CLDPEM770

    'Valori scambiati con le finestre di scelta dei codici
    Public strCateCateg As String = ""
    Public bCateAnnullato As Boolean
    Public strCausCausale As String = ""
    Public bCausAnnullato As Boolean
    Public strCapeCodice As String = ""
    Public bCapeAnnullato As Boolean
    Public strCoepCodice As String = ""
    Public bCoepAnnullato As Boolean
    Public nEvenEventi As Integer
    Public bEvenAnnullato As Boolean
    Public nHcodCodice As Integer
    Public bHcodAnnullato As Boolean
    Public nCodiCodice As Integer
    Public bCodiAnnullato As Boolean
    Public strAsseIdinviosost As String = ""
    Public strAsseTiposost As String = ""
    Public bAsseAnnullato As Boolean

    ''' <summary>Creates the data-access class by name, as the host creates its classes.</summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String,
                                   ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        Dim oTmp As Object = Nothing
        Dim strErr As String = ""
        If Not CLN__STD.NTSIstanziaDll(App.ServerDir, App.NetDir, "BNPEM770", "BDPEM770", oTmp, strErr, bRemoting, strRemoteServer, strRemotePort) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCldM770 = CType(oTmp, CLDPEM770)
        Return oCldM770.Init(oApp, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort)
    End Function
End Class
