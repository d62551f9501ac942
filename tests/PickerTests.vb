' The code pickers, each through its own Init, InitEntity, Load, ActivatedFirst and confirm or
' cancel, as the rows window opens them.
Public Class PickerTests

    ''' <summary>Opens a picker on the entity as the rows window does; the form is shown (Load and ActivatedFirst run).</summary>
    Private Shared Function Open(ByVal h As TestHost, ByVal cle As CLEPEM770, ByVal frm As Object) As Object
        frm.Init(h.Menu, Nothing, "")
        frm.InitEntity(cle)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Codi_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.nCodiCodice = 8
            Dim f As FRMPECODI = Open(h, cle, New FRMPECODI)
            f.op2.Checked = True
            f.cmdOk_Click(f, EventArgs.Empty)
            Assert.Equal(3, cle.nCodiCodice)
            Assert.False(cle.bCodiAnnullato)
            f = Open(h, cle, New FRMPECODI)
            f.cmdAnnulla_Click(f, EventArgs.Empty)
            Assert.True(cle.bCodiAnnullato)
            Assert.Equal(3, cle.nCodiCodice)
        End Using
    End Sub
End Class
