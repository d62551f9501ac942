Partial Public Class FRMPERIGH

    ''' <summary>Loads the payees of the certification oCleM770.lSeceIDElab; False when there is nothing to show.</summary>
    Public Overridable Function ApriPerc() As Boolean
        Throw New NotImplementedException
    End Function

    ''' <summary>Loads the income rows of the current payee.</summary>
    Public Overridable Function ApriRighe() As Boolean
        Throw New NotImplementedException
    End Function

    Public Overridable Function SalvaRigaPerc(ByVal bDelete As Boolean) As Boolean
        Throw New NotImplementedException
    End Function

    Public Overridable Function SalvaRigaRigh(ByVal bDelete As Boolean) As Boolean
        Throw New NotImplementedException
    End Function

    Public Overridable Sub VisualizzaNascondiColonne2016()
        Throw New NotImplementedException
    End Sub

    Public Overridable Sub grvPerc_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvPerc.NTSFocusedRowChanged
        Throw New NotImplementedException
    End Sub
End Class
