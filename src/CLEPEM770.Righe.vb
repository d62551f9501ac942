''' <summary>Entity members of the rows window: payees and income rows of a certification.</summary>
Partial Public Class CLEPEM770

    ''' <summary>Name of the table of the rows in the DataSets.</summary>
    Public strRigh As String = "CURIGHE"
    ''' <summary>The payees of the open certification; the rows window binds the same DataSet.</summary>
    Public dsPercShared As DataSet
    ''' <summary>The income rows of the payee nRighProgr; the rows window binds the same DataSet.</summary>
    Public dsRighShared As DataSet
    Public strRighDitta As String = ""
    Public lRighIDElab As Integer
    Public nRighProgr As Integer

    ''' <summary>Loads the payees of a certification into ds (table strRigh) and keeps ds as dsPercShared.</summary>
    Public Function PercApri(ByVal strDitta As String, ByVal lIDElab As Integer, ByRef ds As DataSet) As Boolean
        strRighDitta = strDitta
        lRighIDElab = lIDElab
        Dim dt As DataTable = oCldM770.LeggiPercipienti(strDitta, lIDElab)
        ImpostaValoriDefault(dt)
        dt.Columns("xx_seleziona").DefaultValue = "N"
        dt.Columns("cu_dtiposost").DefaultValue = " "
        dt.Columns("cu_dflag").DefaultValue = "0"
        AddHandler dt.ColumnChanged, AddressOf PercColumnChanged
        SostituisciTabella(ds, dt)
        dsPercShared = ds
        Return dt.Rows.Count > 0
    End Function

    ''' <summary>Loads the income rows of the payee nProgr into ds (table strRigh) and keeps ds as dsRighShared.</summary>
    Public Function RighApri(ByVal nProgr As Integer, ByRef ds As DataSet) As Boolean
        nRighProgr = nProgr
        Dim dt As DataTable = oCldM770.LeggiRighe(strRighDitta, lRighIDElab, nProgr)
        ImpostaValoriDefault(dt)
        SostituisciTabella(ds, dt)
        dsRighShared = ds
        Return dt.Rows.Count > 0
    End Function

    Private Sub SostituisciTabella(ByVal ds As DataSet, ByVal dt As DataTable)
        dt.TableName = strRigh
        dt.AcceptChanges()
        If ds.Tables.Contains(strRigh) Then ds.Tables.Remove(strRigh)
        ds.Tables.Add(dt)
    End Sub

    ''' <summary>New rows start with the values the table's columns default to (empty text, zero), dates empty.</summary>
    Private Shared Sub ImpostaValoriDefault(ByVal dt As DataTable)
        For Each dc As DataColumn In dt.Columns
            If dc.DataType Is GetType(String) Then
                dc.DefaultValue = ""
            ElseIf dc.DataType Is GetType(Decimal) OrElse dc.DataType Is GetType(Long) OrElse dc.DataType Is GetType(Integer) OrElse dc.DataType Is GetType(Double) Then
                dc.DefaultValue = Convert.ChangeType(0, dc.DataType)
            End If
        Next
    End Sub

    ''' <summary>Setting the account of a payee fills its data from ANAGRA (the tax code not while bInInserimentoConto).</summary>
    Private Sub PercColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If e.Column.ColumnName <> "cu_dconto" Then Return
        Dim dtAna As DataTable = oCldM770.LeggiAnagra(strRighDitta, CLN__STD.NTSCInt(e.Row!cu_dconto))
        If dtAna.Rows.Count = 0 Then
            e.Row!xx_dconto = ""
            Return
        End If
        AssegnaDatiAnagra(e.Row, dtAna.Rows(0), Not bInInserimentoConto)
    End Sub

    Private Sub AssegnaDatiAnagra(ByVal dr As DataRow, ByVal drAna As DataRow, ByVal bCodFis As Boolean)
        Dim bPersona As Boolean = CLN__STD.NTSCStr(drAna!an_persfg) = "F"
        Dim bEstero As Boolean = CLN__STD.NTSCInt(drAna!an_stato) <> 0
        dr!xx_dconto = drAna!an_descr1
        If bCodFis Then
            dr!cu_dcodfisdip = If(CLN__STD.NTSCStr(drAna!an_codfis).Trim <> "", drAna!an_codfis, drAna!an_pariva)
        End If
        If bPersona Then
            dr!cu_dcognomedip = drAna!an_cognome
            dr!cu_dnomedip = drAna!an_nome
            dr!cu_dsesso = drAna!an_sesso
            dr!cu_ddatnasc = drAna!an_datnasc
            dr!cu_dcitnasc = drAna!an_citnasc
            dr!cu_dpronasc = drAna!an_pronasc
        Else
            dr!cu_dcognomedip = (CLN__STD.NTSCStr(drAna!an_descr1) & " " & CLN__STD.NTSCStr(drAna!an_descr2)).Trim
            dr!cu_dnomedip = ""
            dr!cu_dsesso = "S"
            dr!cu_ddatnasc = DBNull.Value
            dr!cu_dcitnasc = ""
            dr!cu_dpronasc = ""
        End If
        ' Domicile at the start of the year and of the next one: the address of the supplier, in
        ' Italy or abroad.
        For Each strAnno As String In New String() {"14", "15"}
            dr("cu_dcomune" & strAnno) = If(bEstero, "", drAna!an_citta)
            dr("cu_dprov" & strAnno) = If(bEstero, "", drAna!an_prov)
            dr("cu_dcodcomu" & strAnno) = If(bEstero, "", drAna!an_codcomu)
        Next
        dr!cu_dcodfisest = If(bEstero, drAna!an_codfisest, "")
        dr!cu_dcitest = If(bEstero, drAna!an_citta, "")
        dr!cu_dindirest = If(bEstero, drAna!an_indir, "")
        dr!cu_dcodstatest = If(bEstero, drAna!an_stato, 0)
    End Sub

    ''' <summary>Reads again from ANAGRA the personal data of the selected payees (xx_seleziona 'S'); PercSalva saves them.</summary>
    Public Function AggiornaDatiAnagrafici(ByVal dtPerc As DataTable) As Boolean
        For Each dr As DataRow In dtPerc.Select("xx_seleziona = 'S'")
            Dim dtAna As DataTable = oCldM770.LeggiAnagra(strRighDitta, CLN__STD.NTSCInt(dr!cu_dconto))
            If dtAna.Rows.Count > 0 Then AssegnaDatiAnagra(dr, dtAna.Rows(0), True)
        Next
        Return True
    End Function

    ''' <summary>Saves the pending changes of the payees: their data onto every row of each, a new payee with its first income row.</summary>
    Public Function PercSalva(ByVal bDelete As Boolean) As Boolean
        Dim dt As DataTable = dsPercShared.Tables(strRigh)
        Dim strCampi As List(Of String) = CLDPEM770.strCampiPerc.Where(Function(s) s <> "cu_dprogr").ToList
        oCldM770.BeginTrans()
        Try
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.Deleted)
                oCldM770.CancellaRighe(strRighDitta, lRighIDElab, CLN__STD.NTSCInt(dr("cu_dprogr", DataRowVersion.Original)), -1)
            Next
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.ModifiedCurrent)
                oCldM770.AggiornaRighe(strRighDitta, lRighIDElab, CLN__STD.NTSCInt(dr("cu_dprogr", DataRowVersion.Original)), -1,
                                       strCampi.ToArray, strCampi.Select(Function(s) dr(s)).ToArray)
            Next
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.Added)
                dr!cu_dprogr = oCldM770.UltimoProgressivo(strRighDitta, lRighIDElab) + 1
                Dim oRiga As Dictionary(Of String, Object) = NuovaRiga(CLN__STD.NTSCInt(dr!cu_dprogr), 1)
                For Each s As String In strCampi
                    oRiga(s) = dr(s)
                Next
                oCldM770.InserisciRiga(oRiga.Keys.ToArray, oRiga.Values.ToArray)
            Next
            oCldM770.CommitTrans()
        Catch
            oCldM770.RollbackTrans()
            Throw
        End Try
        dt.AcceptChanges()
        Return True
    End Function

    ''' <summary>Saves the pending changes of the income rows of the payee nRighProgr.</summary>
    Public Function RighSalva(ByVal bDelete As Boolean) As Boolean
        Dim dt As DataTable = dsRighShared.Tables(strRigh)
        Dim strCampi As List(Of String) = (From dc As DataColumn In dt.Columns Where dc.ColumnName.StartsWith("cu_h") Select dc.ColumnName).ToList
        oCldM770.BeginTrans()
        Try
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.Deleted)
                oCldM770.CancellaRighe(strRighDitta, lRighIDElab, nRighProgr, CLN__STD.NTSCInt(dr("cu_riga", DataRowVersion.Original)))
            Next
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.ModifiedCurrent)
                oCldM770.AggiornaRighe(strRighDitta, lRighIDElab, nRighProgr, CLN__STD.NTSCInt(dr("cu_riga", DataRowVersion.Original)),
                                       strCampi.ToArray, strCampi.Select(Function(s) dr(s)).ToArray)
            Next
            For Each dr As DataRow In dt.Select("", "", DataViewRowState.Added)
                dr!cu_dprogr = nRighProgr
                dr!cu_riga = oCldM770.UltimaRiga(strRighDitta, lRighIDElab, nRighProgr) + 1
                Dim oRiga As Dictionary(Of String, Object) = NuovaRiga(nRighProgr, CLN__STD.NTSCInt(dr!cu_riga))
                For Each s As String In strCampi
                    oRiga(s) = dr(s)
                Next
                If oRiga.ContainsKey("cu_anno") Then dr!cu_anno = oRiga("cu_anno")
                oCldM770.InserisciRiga(oRiga.Keys.ToArray, oRiga.Values.ToArray)
            Next
            oCldM770.CommitTrans()
        Catch
            oCldM770.RollbackTrans()
            Throw
        End Try
        dt.AcceptChanges()
        Return True
    End Function

    ''' <summary>
    ''' The values of a new row: copied from a row of the payee (else of the certification), the
    ''' income amounts cleared; the payee's data taken from dsPercShared when it is there.
    ''' </summary>
    Private Function NuovaRiga(ByVal nProgr As Integer, ByVal nRiga As Integer) As Dictionary(Of String, Object)
        Dim oRiga As New Dictionary(Of String, Object)
        Dim dtMod As DataTable = oCldM770.LeggiRigaModello(strRighDitta, lRighIDElab, nProgr)
        If dtMod.Rows.Count > 0 Then
            For Each dc As DataColumn In dtMod.Columns
                If dc.ColumnName.StartsWith("cu_h") Then
                    oRiga(dc.ColumnName) = If(dc.DataType Is GetType(String), CObj(""), CObj(0))
                Else
                    oRiga(dc.ColumnName) = dtMod.Rows(0)(dc)
                End If
            Next
        Else
            oRiga("cu_anno") = nRighAnno
        End If
        oRiga("codditt") = strRighDitta
        oRiga("cu_idelab") = lRighIDElab
        oRiga("cu_dprogr") = nProgr
        oRiga("cu_riga") = nRiga
        If dsPercShared IsNot Nothing AndAlso dsPercShared.Tables.Contains(strRigh) Then
            Dim drPerc() As DataRow = dsPercShared.Tables(strRigh).Select("cu_dprogr = " & nProgr)
            If drPerc.Length > 0 Then
                For Each s As String In CLDPEM770.strCampiPerc
                    oRiga(s) = drPerc(0)(s)
                Next
            End If
        End If
        Return oRiga
    End Function

    Public Function PercRipristina(ByVal nPosition As Integer, ByVal strFilter As String) As Boolean
        Return Ripristina(dsPercShared, nPosition, strFilter)
    End Function

    Public Function RighRipristina(ByVal nPosition As Integer, ByVal strFilter As String) As Boolean
        Return Ripristina(dsRighShared, nPosition, strFilter)
    End Function

    ''' <summary>Gives back to the row at nPosition of the filtered rows its saved values (a new row goes away).</summary>
    Private Function Ripristina(ByVal ds As DataSet, ByVal nPosition As Integer, ByVal strFilter As String) As Boolean
        Dim dv As New DataView(ds.Tables(strRigh), If(strFilter, ""), "", DataViewRowState.CurrentRows)
        If nPosition < 0 OrElse nPosition >= dv.Count Then Return False
        dv(nPosition).Row.RejectChanges()
        Return True
    End Function

    ''' <summary>Deletes every row of the selected payees (xx_seleziona 'S').</summary>
    Public Function CancellaRigheSelezionate(ByVal dtPerc As DataTable) As Boolean
        oCldM770.BeginTrans()
        Try
            For Each dr As DataRow In dtPerc.Select("xx_seleziona = 'S'")
                oCldM770.CancellaRighe(strRighDitta, lRighIDElab, CLN__STD.NTSCInt(dr!cu_dprogr), -1)
            Next
            oCldM770.CommitTrans()
        Catch
            oCldM770.RollbackTrans()
            Throw
        End Try
        Return True
    End Function

    ''' <summary>Writes a code into cu_hcodice of the rows of the selected payees that carry other non-subject sums.</summary>
    Public Function AggiornaCodiceAltriNonSoggetti(ByVal dtPerc As DataTable, ByVal nCodice As Integer) As Boolean
        oCldM770.BeginTrans()
        Try
            For Each dr As DataRow In dtPerc.Select("xx_seleziona = 'S'")
                oCldM770.AggiornaCodiceAltriNonSogg(strRighDitta, lRighIDElab, CLN__STD.NTSCInt(dr!cu_dprogr), nCodice)
            Next
            oCldM770.CommitTrans()
        Catch
            oCldM770.RollbackTrans()
            Throw
        End Try
        Return True
    End Function

    ''' <summary>Fills table "PAGCOMP" of ds with the payments of a supplier certified in a year (of a causale, or all).</summary>
    Public Function CaricaMovimenti(ByVal nConto As Integer, ByVal nAnno As Integer, ByVal strCausale As String, ByRef ds As DataSet) As Boolean
        Dim dt As DataTable = oCldM770.LeggiMovimenti(strRighDitta, nConto, nAnno, strCausale.Trim)
        dt.TableName = "PAGCOMP"
        If ds.Tables.Contains("PAGCOMP") Then ds.Tables.Remove("PAGCOMP")
        ds.Tables.Add(dt)
        Return dt.Rows.Count > 0
    End Function
End Class
