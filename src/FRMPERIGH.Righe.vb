Partial Public Class FRMPERIGH

    ''' <summary>Loads the payees of the certification oCleM770.lSeceIDElab; False when there is nothing to show.</summary>
    Public Overridable Function ApriPerc() As Boolean
        Try
            bOnLoadingRighe = True
            oCleM770.PercApri(DittaCorrente, oCleM770.lSeceIDElab, dsPerc)
            dcPerc.DataSource = dsPerc.Tables(oCleM770.strRigh)
            grPerc.DataSource = dcPerc
            bOnLoadingRighe = False
            ApriRighe()
            Return dsPerc.Tables(oCleM770.strRigh).Rows.Count > 0
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False
        Finally
            bOnLoadingRighe = False
        End Try
    End Function

    ''' <summary>Loads the income rows of the current payee (none on a payee not saved yet).</summary>
    Public Overridable Function ApriRighe() As Boolean
        Try
            Dim drPerc As DataRow = grvPerc.NTSGetCurrentDataRow()
            Dim nProgr As Integer = -1
            If drPerc IsNot Nothing AndAlso drPerc.RowState <> DataRowState.Added Then nProgr = NTSCInt(drPerc!cu_dprogr)
            bOnLoadingRighe = True
            oCleM770.RighApri(nProgr, dsRigh)
            dcRigh.DataSource = dsRigh.Tables(oCleM770.strRigh)
            grRigh.DataSource = dcRigh
            Return True
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False
        Finally
            bOnLoadingRighe = False
        End Try
    End Function

    ''' <summary>Saves the pending changes of the payees; a new payee gets its first income row, shown below.</summary>
    Public Overridable Function SalvaRigaPerc(ByVal bDelete As Boolean) As Boolean
        Try
            If Not dsPerc.Tables.Contains(oCleM770.strRigh) Then Return True
            dcPerc.EndEdit()
            If dsPerc.Tables(oCleM770.strRigh).GetChanges() Is Nothing Then Return True
            Dim bNuovo As Boolean = dsPerc.Tables(oCleM770.strRigh).Select("", "", DataViewRowState.Added).Length > 0
            If Not oCleM770.PercSalva(bDelete) Then Return False
            If bNuovo Then ApriRighe()
            Return True
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False
        End Try
    End Function

    Public Overridable Function SalvaRigaRigh(ByVal bDelete As Boolean) As Boolean
        Try
            If Not dsRigh.Tables.Contains(oCleM770.strRigh) Then Return True
            dcRigh.EndEdit()
            If dsRigh.Tables(oCleM770.strRigh).GetChanges() Is Nothing Then Return True
            Return oCleM770.RighSalva(bDelete)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The columns only the 2016 layout writes are shown for a year after 2014; the two
    ''' contribution columns take their captions from the Tags Load sets for the year.
    ''' </summary>
    Public Overridable Sub VisualizzaNascondiColonne2016()
        Try
            Dim bVisibile As Boolean = nAnno770 > 2014
            For Each col As NTSGridColumn In New NTSGridColumn() {cu_hcfentreprev, cu_hentreprev, cu_hcodenteprev, cu_hcodiceazienda,
                    cu_hcategoria, cu_haltricontrib, cu_himpaltricontrib, cu_hcontribdovuti, cu_hcontribversati,
                    cu_hcfdebitoreprinc1, cu_hsommeerogate1, cu_hritenuteoperate1, cu_hritnonoperate1,
                    cu_hcfdebitoreprinc2, cu_hsommeerogate2, cu_hritenuteoperate2, cu_hritnonoperate2,
                    cu_hsommecorrespr, cu_hritenoperespr, cu_hindensommecorr, cu_hindenritenutop,
                    cu_hindenessomme, cu_hindenesritenute, cu_haltreindennsomme, cu_haltreindennritenute, cu_dschumacker}
                col.Visible = bVisibile
            Next
            cu_hprritenutdit.Caption = NTSCStr(cu_hprritenutdit.Tag)
            cu_hprritenutper.Caption = NTSCStr(cu_hprritenutper.Tag)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>The lower grid follows the payee: the pending rows are saved, then the new payee's rows loaded.</summary>
    Public Overridable Sub grvPerc_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvPerc.NTSFocusedRowChanged
        Try
            If bOnLoadingRighe Then Exit Sub
            SalvaRigaRigh(False)
            SalvaRigaPerc(False)
            ApriRighe()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
