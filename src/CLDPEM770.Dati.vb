''' <summary>Data access of the header of the file (FRMPEDATI) and of the payees the telematic file reads.</summary>
Partial Public Class CLDPEM770

    ''' <summary>One row per payee (cu_dprogr) of the certification: its first row, with every column.</summary>
    Public Function RitornaCURIGHE_Raggr(ByVal strDitta As String, ByVal lIDElab As Integer) As DataTable
        ' The correlated subquery keeps, for each cu_dprogr, only the row whose cu_riga is that
        ' payee's smallest. A payee with rows 1 and 2 therefore shows up once, through row 1. This
        ' works because the payee columns hold the same values on every row of a payee. A
        ' certification with no rows gives an empty table.
        Return OpenRecordset("SELECT * FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1" &
                             " AND cu_riga = (SELECT MIN(c2.cu_riga) FROM curighe c2 WHERE c2.codditt = curighe.codditt" &
                             " AND c2.cu_idelab = curighe.cu_idelab AND c2.cu_dprogr = curighe.cu_dprogr)" &
                             " ORDER BY cu_dprogr", strDitta, lIDElab)
    End Function

    ''' <summary>The D data of one payee (its first row) with the supplier's an_persfg.</summary>
    Public Function RitornaCURIGHE_D(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal lDprogr As Integer) As DataTable
        ' The LEFT JOIN on cu_dconto keeps the payee row even when the supplier is missing from
        ' anagra; an_persfg is then NULL. The same MIN(cu_riga) subquery picks the payee's first
        ' row, the same row that RitornaCURIGHE_Raggr returns for that payee.
        Return OpenRecordset("SELECT curighe.*, anagra.an_persfg FROM curighe" &
                             " LEFT JOIN anagra ON anagra.codditt = curighe.codditt AND anagra.an_conto = curighe.cu_dconto" &
                             " WHERE curighe.codditt = @p0 AND curighe.cu_idelab = @p1 AND curighe.cu_dprogr = @p2" &
                             " AND curighe.cu_riga = (SELECT MIN(c2.cu_riga) FROM curighe c2 WHERE c2.codditt = curighe.codditt" &
                             " AND c2.cu_idelab = curighe.cu_idelab AND c2.cu_dprogr = curighe.cu_dprogr)", strDitta, lIDElab, lDprogr)
    End Function

    ''' <summary>Writes the header onto every row of the certification; returns the rows written.</summary>
    Public Function AggiornaFrontespizio(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal strBcodfis As String,
                                                     ByVal strBcognome As String, ByVal strBnome As String, ByVal strBdenom As String,
                                                     ByVal strDcognome As String, ByVal strDnome As String,
                                                     ByVal strDcomune As String, ByVal strDprov As String, ByVal strDcap As String,
                                                     ByVal strDindir As String, ByVal strDcodatt As String, ByVal strBtel As String,
                                                     ByVal strBemail As String, ByVal strBcodfisappr As String, ByVal strBcodcarrappr As String,
                                                     ByVal strBcodfisentedich As String, ByVal strBcognrappr As String, ByVal strBnomerappr As String,
                                                     ByVal strBfirma As String, ByVal oDdatfirm As Object, ByVal strBcodfisinter As String,
                                                     ByVal strBimpinter As String, ByVal oBdatimp As Object, ByVal strBfirmaimp As String) As Integer
        ' The values bind by position as @p0 to @p25, so the argument order must follow the
        ' placeholders, with company and ID last as @p24 and @p25. @p11 and @p12 each fill two
        ' columns, so the B and D records always get the same phone and e-mail. The WHERE has no
        ' payee or row filter, so a certification of 3 payees with 2 rows each gets all 6 rows
        ' rewritten.
        Return Execute("UPDATE curighe SET cu_bcodfis = @p0, cu_bcognome = @p1, cu_bnome = @p2, cu_bdenom = @p3," &
                       " cu_dcognome = @p4, cu_dnome = @p5, cu_dcomune = @p6, cu_dprov = @p7, cu_dcap = @p8, cu_dindir = @p9," &
                       " cu_dcodatt = @p10, cu_btel = @p11, cu_dtelef = @p11, cu_bemail = @p12, cu_demail = @p12," &
                       " cu_bcodfisappr = @p13, cu_bcodcarrappr = @p14, cu_bcodfisentedich = @p15, cu_bcognrappr = @p16," &
                       " cu_bnomerappr = @p17, cu_bfirma = @p18, cu_ddatfirm = @p19, cu_bcodfisinter = @p20, cu_bimpinter = @p21," &
                       " cu_bdatimp = @p22, cu_bfirmaimp = @p23 WHERE codditt = @p24 AND cu_idelab = @p25",
                       strBcodfis, strBcognome, strBnome, strBdenom, strDcognome, strDnome, strDcomune, strDprov, strDcap,
                       strDindir, strDcodatt, strBtel, strBemail, strBcodfisappr, strBcodcarrappr, strBcodfisentedich,
                       strBcognrappr, strBnomerappr, strBfirma, oDdatfirm, strBcodfisinter, strBimpinter, oBdatimp,
                       strBfirmaimp, strDitta, lIDElab)
    End Function

End Class
