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

    'Ricerca, descrizione, elaborazione
    Public lSeceIDElab As Integer
    Public bSeceAnnullato As Boolean
    Public strDescDescriz As String = ""
    Public bDescAnnullato As Boolean
    Public bDisabEstrazTelematico As Boolean
    Public nRighAnno As Integer
    Public nAnnoCertificazioneUnica As Integer
    Public strNomeFileCU As String = ""
    Public strNomeFileLOG As String = ""
    Public lCountLog As Integer
    Public bNoDatiEstratti As Boolean
    Public bInImportAscii As Boolean
    Public bInInserimentoConto As Boolean

    'Frontespizio e opzioni del file telematico (FRMPEDATI)
    Public bDatiAnnullato As Boolean
    Public bDatiGenera As Boolean
    Public bDatiInviaEmail As Boolean
    Public bDatiStampaModello As Boolean
    Public bDatiZipFile As Boolean
    Public strDatiEmail1 As String = ""
    Public strDatiEmail2 As String = ""
    Public strDatiPath As String = ""
    Public lDatiNumero As Integer
    Public nDatiTipoModello As Integer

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

    Public Function LeggiDatiDitta(ByVal strDitta As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function SelezionaDati(ByVal strDescriz As String, ByVal bAnno As Boolean, ByVal nAnno As Integer, ByRef ds As DataSet) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function DecodificaIDElab(ByVal lIDElab As Integer, ByRef strDescriz As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function RitornaAnno() As Integer
        Throw New NotImplementedException
    End Function

    Public Function RitornaAnnoIDElaborazione(ByVal lIDElab As Integer) As Integer
        Throw New NotImplementedException
    End Function

    Public Function CheckEsistenzaCURIGHEPerAnno(ByVal nAnno As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function CancellazioneCURIGHEPerAnno(ByVal nAnno As Integer, ByVal lIDElab As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function DuplicaCertificazioneUnica(ByVal lIDElabOrig As Integer, ByRef lIDElabNuovo As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function AssegnaDescrizione(ByVal lIDElab As Integer, ByVal strDescriz As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function CheckEsistenzaRitenut(ByVal lProgr As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function VerificaCampoAnagra(ByVal strCampo As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function CercaContoFornitoreDaCodiceFiscale(ByVal strDitta As String, ByVal strCodFis As String) As Integer
        Throw New NotImplementedException
    End Function

    Public Function CercaContoFornitoreDaPartitaIVA(ByVal strDitta As String, ByVal strPartitaIva As String) As Integer
        Throw New NotImplementedException
    End Function

    Public Function CercaContoFornitoreDaCodiceRiferimento(ByVal strDitta As String, ByVal strCodRif As String, ByVal strCampoRif As String) As Integer
        Throw New NotImplementedException
    End Function
End Class
