''' <summary>Data access of the telematic file: the income rows of a payee, the payees of a certification, the company's e-mail.</summary>
Partial Public Class CLDPEM770

    ''' <summary>The income rows of one payee of a certification, in row order.</summary>
    Public Function RitornaCURIGHE_Righe(ByVal strDitta As String, ByVal lIDElab As Integer, ByVal lDprogr As Integer) As DataTable
        Dim dtt As DataTable = OpenRecordset("SELECT * FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1 AND cu_dprogr = @p2 ORDER BY cu_riga",
                                             strDitta, lIDElab, lDprogr)
        ' The amounts come with the four decimals of the host's money columns: the H record
        ' writers drop the last two of them.
        For Each dc As DataColumn In dtt.Columns
            If dc.DataType Is GetType(Decimal) Then
                For Each dtr As DataRow In dtt.Rows
                    If Not IsDBNull(dtr(dc)) Then dtr(dc) = CDec(dtr(dc)) + New Decimal(0, 0, 0, False, 4)
                Next
            End If
        Next
        dtt.AcceptChanges()
        Return dtt
    End Function

    ''' <summary>The number of payees of a certification.</summary>
    Public Function RitornaNumeroComunicazioni(ByVal strDitta As String, ByVal lIDElab As Integer) As Integer
        Return NTSCInt(ExecuteScalar("SELECT COUNT(DISTINCT cu_dprogr) FROM curighe WHERE codditt = @p0 AND cu_idelab = @p1", strDitta, lIDElab))
    End Function

    ''' <summary>The company's e-mail address.</summary>
    Public Function RitornaEmailDitta(ByVal strDitta As String) As String
        Return NTSCStr(ExecuteScalar("SELECT tb_azemail FROM tabanaz WHERE codditt = @p0", strDitta))
    End Function
End Class
