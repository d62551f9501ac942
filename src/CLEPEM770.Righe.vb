''' <summary>Entity members of the rows window: payees and income rows of a certification.</summary>
Partial Public Class CLEPEM770

    ''' <summary>Name of the table of the rows in the DataSets.</summary>
    Public strRigh As String = "CURIGHE"
    ''' <summary>The payees of the open certification; the rows window binds the same DataSet.</summary>
    Public dsPercShared As DataSet

    Public Function PercSalva(ByVal bDelete As Boolean) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function RighSalva(ByVal bDelete As Boolean) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function PercRipristina(ByVal nPosition As Integer, ByVal strFilter As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function RighRipristina(ByVal nPosition As Integer, ByVal strFilter As String) As Boolean
        Throw New NotImplementedException
    End Function

    Public Function CancellaRigheSelezionate(ByVal dtPerc As DataTable) As Boolean
        Throw New NotImplementedException
    End Function
End Class
