''' <summary>Entity members of the extraction of a new certification.</summary>
Partial Public Class CLEPEM770

    Public Function CheckCausaliRicorrentiNonValide(ByVal nAnno As Integer) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function EstrazioneDatiCertificazioneUnica(ByVal nAnno As Integer, ByVal bAgenti As Boolean, ByVal bProfess As Boolean) As Boolean
        Throw New NotImplementedException
    End Function
End Class
