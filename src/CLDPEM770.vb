''' <summary>Data access of the Certificazione Unica: all its SQL, values as parameters.</summary>
Partial Public Class CLDPEM770
    Inherits CLD__BASE
End Class
