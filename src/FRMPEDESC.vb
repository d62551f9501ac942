''' <summary>Description of a new certification, asked by Nuovo before the extraction.</summary>
Partial Public Class FRMPEDESC
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleM770 As CLEPEM770

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Throw New NotImplementedException
    End Function

    Public Overridable Sub InitEntity(ByRef cleM770 As CLEPEM770)
        Throw New NotImplementedException
    End Sub
End Class
