''' <summary>Data access of the extraction of a new certification from the withholding payments.</summary>
Partial Public Class CLDPEM770

    ''' <summary>Number of the company's payments of the year (movements 'N' left out) without a causale 770.</summary>
    Public Function ContaPagamentiSenzaCausale770(ByVal strDitta As String, ByVal nAnno As Integer) As Integer
        Return NTSCInt(ExecuteScalar("SELECT COUNT(*) FROM pagcomp p" &
                                     " LEFT JOIN tabcrit t ON t.codditt = p.codditt AND t.tb_codcrit = p.rt_codcrit" &
                                     " WHERE p.codditt = @p0 AND p.rtp_7annoc = @p1 AND p.rtp_tipomov <> 'N'" &
                                     " AND COALESCE(TRIM(t.tb_caus770), '') = ''", strDitta, nAnno))
    End Function

    ''' <summary>
    ''' The company's payments of the year (movements 'N' left out), one row per instalment, with
    ''' the payee's kind (pe_7tipo, NULL when not a payee), the causale 770 of its recurring causale
    ''' (tb_caus770) and the supplier's data (an_conto NULL when missing), by payee and causale.
    ''' </summary>
    Public Function PagamentiPerCertificazione(ByVal strDitta As String, ByVal nAnno As Integer) As DataTable
        Return OpenRecordset("SELECT p.*, d.pe_7tipo, TRIM(COALESCE(t.tb_caus770, '')) AS tb_caus770, a.an_conto, a.an_descr1, a.an_descr2," &
                             " a.an_persfg, a.an_cognome, a.an_nome, a.an_codfis, a.an_pariva, a.an_sesso, a.an_datnasc, a.an_citnasc," &
                             " a.an_pronasc, a.an_citta, a.an_prov, a.an_codcomu, a.an_stato, a.an_codfisest" &
                             " FROM pagcomp p" &
                             " LEFT JOIN d7percip d ON d.codditt = p.codditt AND d.pe_conto = p.rt_conto" &
                             " LEFT JOIN tabcrit t ON t.codditt = p.codditt AND t.tb_codcrit = p.rt_codcrit" &
                             " LEFT JOIN anagra a ON a.codditt = p.codditt AND a.an_conto = p.rt_conto" &
                             " WHERE p.codditt = @p0 AND p.rtp_7annoc = @p1 AND p.rtp_tipomov <> 'N'" &
                             " ORDER BY p.rt_conto, tb_caus770, p.rtp_progr, p.rtp_numrata", strDitta, nAnno)
    End Function

    ''' <summary>Writes one row of CURIGHE: the column names are the keys, their values go as parameters.</summary>
    Public Function InserisciCURIGHE(ByVal dicValori As Dictionary(Of String, Object)) As Integer
        Dim strParam As String = String.Join(", ", Enumerable.Range(0, dicValori.Count).Select(Function(i) "@p" & i))
        Return Execute("INSERT INTO curighe (" & String.Join(", ", dicValori.Keys) & ") VALUES (" & strParam & ")", dicValori.Values.ToArray)
    End Function
End Class
