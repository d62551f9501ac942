''' <summary>
''' Entity of the Certificazione Unica: the business object every form of the module calls
''' through oCleM770. It holds the values the dialogs exchange and reaches the database through
''' its data-access class CLDPEM770.
''' </summary>
Partial Public Class CLEPEM770
    Inherits CLE__BASN

    Public oCldM770 As CLDPEM770
    ''' <summary>The company the main window works on (the application's one until LeggiDatiDitta).</summary>
    Public strDittaCorrente As String = ""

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
        strDittaCorrente = App.Ditta
        Dim oTmp As Object = Nothing
        Dim strErr As String = ""
        If Not CLN__STD.NTSIstanziaDll(App.ServerDir, App.NetDir, "BNPEM770", "BDPEM770", oTmp, strErr, bRemoting, strRemoteServer, strRemotePort) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCldM770 = CType(oTmp, CLDPEM770)
        Return oCldM770.Init(oApp, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort)
    End Function

    ''' <summary>Reads the company the main window works on; every value of the entity belongs to it.</summary>
    Public Function LeggiDatiDitta(ByVal strDitta As String) As Boolean
        If oCldM770.LeggiDitta(strDitta).Rows.Count = 0 Then
            oApp.MsgBoxErr("Ditta '" & strDitta & "' inesistente.")
            Return False
        End If
        strDittaCorrente = strDitta
        Return True
    End Function

    ''' <summary>
    ''' Fills table "CURIGHE" of ds with one row per certification of the company (cu_idelab,
    ''' cu_descriz, cu_dataelab): description with "*" wildcards ("" for any), the year when bAnno.
    ''' </summary>
    Public Function SelezionaDati(ByVal strDescriz As String, ByVal bAnno As Boolean, ByVal nAnno As Integer, ByRef ds As DataSet) As Boolean
        Dim dtt As DataTable = oCldM770.SelezionaCertificazioni(strDittaCorrente, strDescriz.Trim.Replace("*", "%"), If(bAnno, nAnno, 0))
        dtt.TableName = "CURIGHE"
        If ds Is Nothing Then ds = New DataSet
        If ds.Tables.Contains("CURIGHE") Then ds.Tables.Remove("CURIGHE")
        ds.Tables.Add(dtt)
        Return True
    End Function

    ''' <summary>The description of a certification; False (and "") for an unknown ID.</summary>
    Public Function DecodificaIDElab(ByVal lIDElab As Integer, ByRef strDescriz As String) As Boolean
        Dim dtt As DataTable = oCldM770.LeggiTestataCertificazione(strDittaCorrente, lIDElab)
        strDescriz = If(dtt.Rows.Count = 0, "", NTSCStr(dtt.Rows(0)!cu_descriz))
        Return dtt.Rows.Count > 0
    End Function

    ''' <summary>The year of the open certification lSeceIDElab (0 when it has no rows).</summary>
    Public Function RitornaAnno() As Integer
        Return RitornaAnnoIDElaborazione(lSeceIDElab)
    End Function

    ''' <summary>The year of a certification (0 for an unknown ID).</summary>
    Public Function RitornaAnnoIDElaborazione(ByVal lIDElab As Integer) As Integer
        Dim dtt As DataTable = oCldM770.LeggiTestataCertificazione(strDittaCorrente, lIDElab)
        If dtt.Rows.Count = 0 Then Return 0
        Return NTSCInt(dtt.Rows(0)!cu_anno)
    End Function

    Public Function CheckEsistenzaCURIGHEPerAnno(ByVal nAnno As Integer) As Boolean
        Return oCldM770.EsisteCURIGHEPerAnno(strDittaCorrente, nAnno)
    End Function

    ''' <summary>Deletes the certification lIDElab of the year, or all of the year when lIDElab is 0.</summary>
    Public Function CancellazioneCURIGHEPerAnno(ByVal nAnno As Integer, ByVal lIDElab As Integer) As Boolean
        If oCldM770.CancellaCURIGHE(strDittaCorrente, nAnno, lIDElab) = 0 Then
            If lIDElab = 0 Then
                oApp.MsgBoxInfo("Non esistono Certificazioni Uniche relative al " & nAnno & " da eliminare.")
            Else
                oApp.MsgBoxInfo("La Certificazione Unica N°" & lIDElab & " non esiste per l'anno " & nAnno & ": nulla da eliminare.")
            End If
            Return False
        End If
        Return True
    End Function

    ''' <summary>Copies every row of a certification under a new ID, returned in lIDElabNuovo.</summary>
    Public Function DuplicaCertificazioneUnica(ByVal lIDElabOrig As Integer, ByRef lIDElabNuovo As Integer) As Boolean
        Dim lNuovo As Integer = oCldM770.NuovoIDElab(strDittaCorrente)
        If oCldM770.DuplicaCURIGHE(strDittaCorrente, lIDElabOrig, lNuovo) = 0 Then
            oApp.MsgBoxInfo("Certificazione Unica N°" & lIDElabOrig & " inesistente: nulla da duplicare.")
            Return False
        End If
        lIDElabNuovo = lNuovo
        Return True
    End Function

    Public Function AssegnaDescrizione(ByVal lIDElab As Integer, ByVal strDescriz As String) As Boolean
        oCldM770.AggiornaDescrizione(strDittaCorrente, lIDElab, strDescriz)
        Return True
    End Function

    ''' <summary>True when the withholding payment of that progressive still exists.</summary>
    Public Function CheckEsistenzaRitenut(ByVal lProgr As Integer) As Boolean
        Return oCldM770.EsisteRitenuta(strDittaCorrente, lProgr)
    End Function

    ''' <summary>True when ANAGRA has a text column of that name.</summary>
    Public Function VerificaCampoAnagra(ByVal strCampo As String) As Boolean
        Return oCldM770.CampoTestoAnagra(strCampo) <> ""
    End Function

    ''' <summary>The supplier account with that tax code (0 when none).</summary>
    Public Function CercaContoFornitoreDaCodiceFiscale(ByVal strDitta As String, ByVal strCodFis As String) As Integer
        Return oCldM770.CercaContoFornitore(strDitta, "an_codfis", strCodFis)
    End Function

    ''' <summary>The supplier account with that VAT number (0 when none).</summary>
    Public Function CercaContoFornitoreDaPartitaIVA(ByVal strDitta As String, ByVal strPartitaIva As String) As Integer
        Return oCldM770.CercaContoFornitore(strDitta, "an_pariva", strPartitaIva)
    End Function

    ''' <summary>The supplier account whose ANAGRA field strCampoRif holds the code (0 when none or the field is not a text column).</summary>
    Public Function CercaContoFornitoreDaCodiceRiferimento(ByVal strDitta As String, ByVal strCodRif As String, ByVal strCampoRif As String) As Integer
        Dim strCampo As String = oCldM770.CampoTestoAnagra(strCampoRif)
        If strCampo = "" Then Return 0
        Return oCldM770.CercaContoFornitore(strDitta, strCampo, strCodRif)
    End Function
End Class
