''' <summary>Data access of the Certificazione Unica: all its SQL, values as parameters.</summary>
Partial Public Class CLDPEM770
    Inherits CLD__BASE

    ''' <summary>The company's row of TABANAZ (empty when the company does not exist).</summary>
    Public Function LeggiDitta(ByVal strDitta As String) As DataTable
        Return OpenRecordset("SELECT * FROM tabanaz WHERE codditt = @p0", strDitta)
    End Function

    ''' <summary>
    ''' One row per certification of the company: ID, description, date. strDescriz is a LIKE
    ''' pattern ("" for any), nAnno the year (0 for any).
    ''' </summary>
    Public Function SelezionaCertificazioni(ByVal strDitta As String, ByVal strDescriz As String, ByVal nAnno As Integer) As DataTable
        Return OpenRecordset("SELECT cu_idelab, cu_descriz, cu_dataelab FROM curighe" &
                             " WHERE codditt = @p0 AND (@p1 = '' OR cu_descriz LIKE @p1) AND (@p2 = 0 OR cu_anno = @p2)" &
                             " GROUP BY cu_idelab ORDER BY cu_idelab", strDitta, strDescriz, nAnno)
    End Function

    ''' <summary>Description and year of a certification (no row when the ID does not exist).</summary>
    Public Function LeggiTestataCertificazione(ByVal strDitta As String, ByVal lIDElab As Integer) As DataTable
        Return OpenRecordset("SELECT cu_descriz, cu_anno, cu_dataelab FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1" &
                             " ORDER BY cu_dprogr, cu_riga LIMIT 1", strDitta, lIDElab)
    End Function

    Public Function EsisteCURIGHEPerAnno(ByVal strDitta As String, ByVal nAnno As Integer) As Boolean
        Return NTSCInt(ExecuteScalar("SELECT COUNT(*) FROM curighe WHERE codditt = @p0 AND cu_anno = @p1", strDitta, nAnno)) > 0
    End Function

    ''' <summary>Deletes the rows of one certification of the year, or of all of them when lIDElab is 0; returns the rows deleted.</summary>
    Public Function CancellaCURIGHE(ByVal strDitta As String, ByVal nAnno As Integer, ByVal lIDElab As Integer) As Integer
        Return Execute("DELETE FROM curighe WHERE codditt = @p0 AND cu_anno = @p1 AND (@p2 = 0 OR cu_idelab = @p2)", strDitta, nAnno, lIDElab)
    End Function

    ''' <summary>The next free certification ID of the company.</summary>
    Public Function NuovoIDElab(ByVal strDitta As String) As Integer
        Return NTSCInt(ExecuteScalar("SELECT COALESCE(MAX(cu_idelab), 0) + 1 FROM curighe WHERE codditt = @p0", strDitta))
    End Function

    ''' <summary>Copies every row of a certification under a new ID; returns the rows copied.</summary>
    Public Function DuplicaCURIGHE(ByVal strDitta As String, ByVal lIDElabOrig As Integer, ByVal lIDElabNuovo As Integer) As Integer
        Dim strCampi As String = String.Join(", ", OpenRecordset("SELECT * FROM curighe WHERE 1 = 0").Columns.Cast(Of DataColumn).
                                                   Where(Function(c) c.ColumnName.ToLower <> "cu_idelab").Select(Function(c) c.ColumnName))
        Return Execute("INSERT INTO curighe (cu_idelab, " & strCampi & ") SELECT @p2, " & strCampi &
                       " FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1", strDitta, lIDElabOrig, lIDElabNuovo)
    End Function

    Public Function AggiornaDescrizione(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal strDescriz As String) As Integer
        Return Execute("UPDATE curighe SET cu_descriz = @p2 WHERE codditt = @p0 AND cu_idelab = @p1", strDitta, lIDElab, strDescriz)
    End Function

    Public Function EsisteRitenuta(ByVal strDitta As String, ByVal lProgr As Integer) As Boolean
        Return NTSCInt(ExecuteScalar("SELECT COUNT(*) FROM pagcomp WHERE codditt = @p0 AND rtp_progr = @p1", strDitta, lProgr)) > 0
    End Function

    ''' <summary>The text column of ANAGRA of that name, in the table's own spelling ("" when there is none).</summary>
    Public Function CampoTestoAnagra(ByVal strCampo As String) As String
        For Each c As DataColumn In OpenRecordset("SELECT * FROM anagra WHERE 1 = 0").Columns
            If String.Equals(c.ColumnName, strCampo.Trim, StringComparison.OrdinalIgnoreCase) AndAlso c.DataType Is GetType(String) Then Return c.ColumnName
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The first supplier of the company whose column strCampo (a real column of ANAGRA, see
    ''' CampoTestoAnagra) holds the value; 0 when there is none.
    ''' </summary>
    Public Function CercaContoFornitore(ByVal strDitta As String, ByVal strCampo As String, ByVal strValore As String) As Integer
        Return NTSCInt(ExecuteScalar("SELECT an_conto FROM anagra WHERE codditt = @p0 AND an_tipo = 'F' AND " & strCampo & " = @p1" &
                                     " ORDER BY an_conto LIMIT 1", strDitta, strValore))
    End Function
End Class
