''' <summary>Data access of the rows window: payees and income rows of a certification in CURIGHE, ANAGRA, PAGCOMP.</summary>
Partial Public Class CLDPEM770

    ''' <summary>The payee columns of CURIGHE: the same on every row of a payee (cu_dprogr).</summary>
    Public Shared ReadOnly strCampiPerc() As String = {"cu_dprogr", "cu_didinviosost", "cu_dprotsost", "cu_dtiposost", "cu_dconto",
        "cu_dcodfisdip", "cu_dcognomedip", "cu_dnomedip", "cu_dsesso", "cu_ddatnasc", "cu_dcitnasc", "cu_dpronasc", "cu_dcateg",
        "cu_deventi", "cu_dcomune14", "cu_dprov14", "cu_dcodcomu14", "cu_dcomune15", "cu_dprov15", "cu_dcodcomu15", "cu_dcodfisrapp",
        "cu_dcodfisest", "cu_dcitest", "cu_dindirest", "cu_dcodstatest", "cu_dflag", "cu_dschumacker"}

    ''' <summary>The payees of a certification, one row per distinct payee data, with the grid-only columns.</summary>
    Public Function LeggiPercipienti(ByVal strDitta As String, ByVal lIDElab As Integer) As DataTable
        Return OpenRecordset("SELECT DISTINCT 'N' AS xx_seleziona, c." & String.Join(", c.", strCampiPerc) &
                             ", COALESCE(a.an_descr1, '') AS xx_dconto" &
                             " FROM curighe c LEFT JOIN anagra a ON a.codditt = c.codditt AND a.an_conto = c.cu_dconto" &
                             " WHERE c.codditt = @p0 AND c.cu_idelab = @p1 ORDER BY c.cu_dprogr", strDitta, lIDElab)
    End Function

    ''' <summary>The income rows of a payee.</summary>
    Public Function LeggiRighe(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1 AND cu_dprogr = @p2 ORDER BY cu_riga",
                             strDitta, lIDElab, nProgr)
    End Function

    ''' <summary>A row to copy a new row from: one of the payee when it has any, else any row of the certification.</summary>
    Public Function LeggiRigaModello(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1" &
                             " ORDER BY CASE WHEN cu_dprogr = @p2 THEN 0 ELSE 1 END, cu_dprogr, cu_riga LIMIT 1", strDitta, lIDElab, nProgr)
    End Function

    Public Function UltimoProgressivo(ByVal strDitta As String, ByVal lIDElab As Integer) As Integer
        Return CLN__STD.NTSCInt(ExecuteScalar("SELECT COALESCE(MAX(cu_dprogr), 0) FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1", strDitta, lIDElab))
    End Function

    Public Function UltimaRiga(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer) As Integer
        Return CLN__STD.NTSCInt(ExecuteScalar("SELECT COALESCE(MAX(cu_riga), 0) FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1 AND cu_dprogr = @p2",
                                              strDitta, lIDElab, nProgr))
    End Function

    ''' <summary>Inserts a row of CURIGHE with the columns and values given.</summary>
    Public Function InserisciRiga(ByVal strCampi() As String, ByVal oValori() As Object) As Integer
        Dim strPar(strCampi.Length - 1) As String
        For i As Integer = 0 To strCampi.Length - 1
            strPar(i) = "@p" & i
        Next
        Return Execute("INSERT INTO curighe (" & String.Join(", ", strCampi) & ") VALUES (" & String.Join(", ", strPar) & ")", oValori)
    End Function

    ''' <summary>Writes the columns given onto every row of a payee (nRiga -1) or onto one of its rows.</summary>
    Public Function AggiornaRighe(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer, ByVal nRiga As Integer,
                                  ByVal strCampi() As String, ByVal oValori() As Object) As Integer
        Dim strSet(strCampi.Length - 1) As String
        Dim oPar As New List(Of Object)(oValori)
        For i As Integer = 0 To strCampi.Length - 1
            strSet(i) = strCampi(i) & " = @p" & i
        Next
        Dim n As Integer = strCampi.Length
        oPar.AddRange(New Object() {strDitta, lIDElab, nProgr, nRiga})
        Return Execute("UPDATE curighe SET " & String.Join(", ", strSet) & " WHERE codditt = @p" & n & " AND cu_idelab = @p" & (n + 1) &
                       " AND cu_dprogr = @p" & (n + 2) & " AND (@p" & (n + 3) & " = -1 OR cu_riga = @p" & (n + 3) & ")", oPar.ToArray)
    End Function

    ''' <summary>Deletes every row of a payee (nRiga -1) or one of its rows.</summary>
    Public Function CancellaRighe(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer, ByVal nRiga As Integer) As Integer
        Return Execute("DELETE FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1 AND cu_dprogr = @p2 AND (@p3 = -1 OR cu_riga = @p3)",
                       strDitta, lIDElab, nProgr, nRiga)
    End Function

    ''' <summary>Sets the code of the rows of a payee that carry other non-subject sums.</summary>
    Public Function AggiornaCodiceAltriNonSogg(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal nProgr As Integer, ByVal nCodice As Integer) As Integer
        Return Execute("UPDATE curighe SET cu_hcodice = @p0 WHERE codditt = @p1 AND cu_idelab = @p2 AND cu_dprogr = @p3 AND cu_haltrinonsogg <> 0",
                       nCodice, strDitta, lIDElab, nProgr)
    End Function

    Public Function LeggiAnagra(ByVal strDitta As String, ByVal nConto As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM anagra WHERE codditt = @p0 AND an_conto = @p1", strDitta, nConto)
    End Function

    ''' <summary>The payments of a supplier certified in a year (all causali when strCausale is empty), movements 'N' excluded.</summary>
    Public Function LeggiMovimenti(ByVal strDitta As String, ByVal nConto As Integer, ByVal nAnno As Integer, ByVal strCausale As String) As DataTable
        Return OpenRecordset("SELECT p.* FROM pagcomp p LEFT JOIN tabcrit t ON t.codditt = p.codditt AND t.tb_codcrit = p.rt_codcrit" &
                             " WHERE p.codditt = @p0 AND p.rt_conto = @p1 AND p.rtp_7annoc = @p2 AND p.rtp_tipomov <> 'N'" &
                             " AND (@p3 = '' OR t.tb_caus770 = @p3) ORDER BY p.rtp_datpag, p.rtp_progr, p.rtp_numrata",
                             strDitta, nConto, nAnno, strCausale)
    End Function
End Class
