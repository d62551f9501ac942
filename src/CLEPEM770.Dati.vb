''' <summary>Entity members of the header of the file (FRMPEDATI): read and write the header rows.</summary>
Partial Public Class CLEPEM770

    Public Function RitornaCURIGHE_Raggr(ByVal lIDElab As Integer, ByRef bTiposostA As Boolean, ByRef bTiposostS As Boolean, ByRef dtt As DataTable) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function RitornaCURIGHE_D(ByVal dtrT As DataRow, ByRef dtT As DataTable) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function AggiornaFrontespizio(ByVal bPersonaFisica As Boolean, ByVal strBcodfis As String, ByVal strBcognome As String, ByVal strBnome As String,
                                         ByVal strDcomune As String, ByVal strDprov As String, ByVal strDcap As String, ByVal strDindir As String,
                                         ByVal strDcodatt As String, ByVal strBtel As String, ByVal strBemail As String, ByVal strBcodfisappr As String,
                                         ByVal nBcodcarrappr As Integer, ByVal strBcodfisentedich As String, ByVal strBcognrappr As String,
                                         ByVal strBnomerappr As String, ByVal bBfirma As Boolean, ByVal strDdatfirm As String,
                                         ByVal strBcodfisinter As String, ByVal bBimpinter As Boolean, ByVal strBdatimp As String,
                                         ByVal bBfirmaimp As Boolean) As Boolean
        Throw New NotImplementedException
    End Function
End Class
