''' <summary>Entity members of the telematic file: its rows, the printed model and the e-mail.</summary>
Partial Public Class CLEPEM770

    Public Function RitornaCURIGHE_Righe(ByVal lIDElab As Integer, ByVal dtrPerc As DataRow, ByRef dtt As DataTable) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function RitornaNumeroComunicazioni(ByVal lIDElab As Integer) As Integer
        Throw New NotImplementedException
    End Function

    Public Function GeneraPdf(ByVal lIDElab As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function InviaEmail(ByVal strOggetto As String, ByVal strMessaggio As String, ByRef strRagione As String) As Boolean
        Throw New NotImplementedException
    End Function
End Class
