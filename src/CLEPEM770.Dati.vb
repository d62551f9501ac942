''' <summary>Entity members of the header of the file (FRMPEDATI): read and write the header rows.</summary>
Partial Public Class CLEPEM770

    ''' <summary>
    ''' One row per payee of the certification, with the header and the payee columns. The flags
    ''' tell whether any payee is of type "A" (annullamento) or "S" (sostituzione). False when the
    ''' certification has no rows.
    ''' </summary>
    Public Function RitornaCURIGHE_Raggr(ByVal lIDElab As Integer, ByRef bTiposostA As Boolean, ByRef bTiposostS As Boolean, ByRef dtt As DataTable) As Boolean
        bTiposostA = False
        bTiposostS = False
        dtt = oCldM770.RitornaCURIGHE_Raggr(strDittaCorrente, lIDElab)
        For Each dtr As DataRow In dtt.Rows
            Select Case NTSCStr(dtr("cu_dtiposost")).Trim.ToUpper
                Case "A" : bTiposostA = True
                Case "S" : bTiposostS = True
            End Select
        Next
        Return dtt.Rows.Count > 0
    End Function

    ''' <summary>The D data of the payee of dtrT (a row of RitornaCURIGHE_Raggr), with the supplier's an_persfg.</summary>
    Public Function RitornaCURIGHE_D(ByVal dtrT As DataRow, ByRef dtT As DataTable) As Boolean
        dtT = oCldM770.RitornaCURIGHE_D(strDittaCorrente, NTSCInt(dtrT("cu_idelab")), NTSCInt(dtrT("cu_dprogr")))
        Return dtT.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Writes the header onto every row of the certification lSeceIDElab. The surname goes into
    ''' the name fields of a natural person, otherwise into the company name (cu_bdenom); the D
    ''' record's fields get it either way. Flags are stored "1"/"0"; the intermediary's choice "1"
    ''' (prepared by the taxpayer) or "2" (by the intermediary); empty dates as no date.
    ''' </summary>
    Public Function AggiornaFrontespizio(ByVal bPersonaFisica As Boolean, ByVal strBcodfis As String, ByVal strBcognome As String, ByVal strBnome As String,
                                         ByVal strDcomune As String, ByVal strDprov As String, ByVal strDcap As String, ByVal strDindir As String,
                                         ByVal strDcodatt As String, ByVal strBtel As String, ByVal strBemail As String, ByVal strBcodfisappr As String,
                                         ByVal nBcodcarrappr As Integer, ByVal strBcodfisentedich As String, ByVal strBcognrappr As String,
                                         ByVal strBnomerappr As String, ByVal bBfirma As Boolean, ByVal strDdatfirm As String,
                                         ByVal strBcodfisinter As String, ByVal bBimpinter As Boolean, ByVal strBdatimp As String,
                                         ByVal bBfirmaimp As Boolean) As Boolean
        oCldM770.AggiornaFrontespizio(strDittaCorrente, lSeceIDElab, strBcodfis,
                                      If(bPersonaFisica, strBcognome, ""), If(bPersonaFisica, strBnome, ""), If(bPersonaFisica, "", strBcognome),
                                      strBcognome, strBnome, strDcomune, strDprov, strDcap, strDindir, strDcodatt, strBtel, strBemail,
                                      strBcodfisappr, nBcodcarrappr.ToString("00"), strBcodfisentedich, strBcognrappr, strBnomerappr,
                                      If(bBfirma, "1", "0"), DataODbNull(strDdatfirm), strBcodfisinter, If(bBimpinter, "2", "1"),
                                      DataODbNull(strBdatimp), If(bBfirmaimp, "1", "0"))
        Return True
    End Function

    ''' <summary>A date typed in a field, or Nothing (no date) when the field is empty.</summary>
    Private Function DataODbNull(ByVal strData As String) As Object
        If strData.Trim = "" Then Return Nothing
        Return NTSCDate(strData)
    End Function
End Class
