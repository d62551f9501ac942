' The code pickers, each opened as the rows window opens them (Init, InitEntity, ShowDialog):
' the stored code is shown, the chosen one returned on confirm (button or Enter), and a cancel
' reported through the picker's b...Annullato flag.
Public Class PickerTests

    ''' <summary>Shows the picker modally on the entity; the answer runs on it once it is shown.</summary>
    Private Shared Sub Pick(ByVal h As TestHost, ByVal cle As CLEPEM770, ByVal frm As Object, ByVal answer As Action(Of Object))
        ' frm is typed Object, so Init, InitEntity and ShowDialog bind late and any picker class
        ' can be passed. The company code is empty.
        frm.Init(h.Menu, Nothing, "")
        frm.InitEntity(cle)
        ' The answer is registered under the form's name before ShowDialog blocks, so it runs on
        ' the shown dialog. Each test's typed lambda receives that form.
        FRM__CHIL.AnswerModal(frm.Name, Sub(f) answer(f))
        frm.ShowDialog()
    End Sub

    ''' <summary>Enter pressed on the picker: its own KeyDown handler.</summary>
    Private Shared Sub Enter(ByVal f As Form)
        ' Calls the handler named after the form plus "_KeyDown", passing the form as sender and
        ' an Enter key. Renaming that handler breaks every test that uses this helper.
        CallByName(f, f.Name & "_KeyDown", CallType.Method, f, New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub Cate_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            ' The stored " t1", with a leading blank and in lower case, still selects opT1.
            cle.strCateCateg = " t1"
            Pick(h, cle, New FRMPECATE, Sub(f As FRMPECATE)
                                           Assert.True(f.opT1.Checked)
                                           f.opV.Checked = True
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                       End Sub)
            ' OK stores 'V' and clears the cancelled flag.
            Assert.Equal("V", cle.strCateCateg)
            Assert.False(cle.bCateAnnullato)
            ' Cancel sets bCateAnnullato and leaves the code from the previous pick, 'V'.
            Pick(h, cle, New FRMPECATE, Sub(f As FRMPECATE) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bCateAnnullato)
            Assert.Equal("V", cle.strCateCateg)
        End Using
    End Sub

    <Fact>
    Public Sub Caus_TabFollowsStoredCodeAndM2V2OnlyAfter2014()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.strCausCausale = "V2"
            ' nAnno770 is set in the initializer, before Pick runs Init.
            Dim f2015 As New FRMPECAUS With {.nAnno770 = 2015}
            Pick(h, cle, f2015, Sub(f As FRMPECAUS)
                                    ' V2 sits on the second tab, index 1, and the picker opens on
                                    ' the tab of the stored code.
                                    Assert.Equal(1, f.tsCauc.SelectedTabPageIndex)
                                    Assert.True(f.opV2.Checked)
                                    f.opV1.Checked = True
                                    ' Enter confirms just as OK does, and V1 is stored.
                                    Enter(f)
                                End Sub)
            Assert.Equal("V1", cle.strCausCausale)
            Assert.False(cle.bCausAnnullato)

            cle.strCausCausale = "M2"
            Dim f2014 As New FRMPECAUS With {.nAnno770 = 2014}
            Pick(h, cle, f2014, Sub(f As FRMPECAUS)
                                    ' For 2014 the picker opens on the first tab, and the stored
                                    ' M2 is neither enabled nor checked.
                                    Assert.Equal(0, f.tsCauc.SelectedTabPageIndex)
                                    Assert.False(f.opM2.Enabled)
                                    Assert.False(f.opV2.Enabled)
                                    Assert.False(f.opM2.Checked)
                                    f.cmdAnnulla_Click(f, EventArgs.Empty)
                                End Sub)
            Assert.True(cle.bCausAnnullato)
            ' Cancel keeps M2 in the entity even though the picker could not show it.
            Assert.Equal("M2", cle.strCausCausale)
        End Using
    End Sub

    <Fact>
    Public Sub Caus_OptionsOfBothTabsAreOneChoice()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.strCausCausale = "V1"
            Pick(h, cle, New FRMPECAUS With {.nAnno770 = 2015}, Sub(f As FRMPECAUS)
                                                                  ' The stored V1 is on one tab and C is chosen on the
                                                                  ' other; the result is C alone, so both tabs form a
                                                                  ' single choice.
                                                                  f.opC.Checked = True
                                                                  Enter(f)
                                                              End Sub)
            Assert.Equal("C", cle.strCausCausale)
        End Using
    End Sub

    <Fact>
    Public Sub Cape_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.strCapeCodice = "T"
            Pick(h, cle, New FRMPECAPE, Sub(f As FRMPECAPE)
                                           ' The stored T is shown checked before Q replaces it.
                                           Assert.True(f.opT.Checked)
                                           f.opQ.Checked = True
                                           Enter(f)
                                       End Sub)
            Assert.Equal("Q", cle.strCapeCodice)
            Assert.False(cle.bCapeAnnullato)
            Pick(h, cle, New FRMPECAPE, Sub(f As FRMPECAPE) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bCapeAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Cape_ConfirmsTheOptionShown()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.strCapeCodice = "O"
            Pick(h, cle, New FRMPECAPE, Sub(f As FRMPECAPE)
                                           ' opP is looked up by name among the form's controls,
                                           ' nested containers included. Confirming it with Enter
                                           ' stores P over the stored O.
                                           CType(f.Controls.Find("opP", True)(0), RadioButton).Checked = True
                                           Enter(f)
                                       End Sub)
            Assert.Equal("P", cle.strCapeCodice)
        End Using
    End Sub

    <Fact>
    Public Sub Coep_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.strCoepCodice = "4"
            Pick(h, cle, New FRMPECOEP, Sub(f As FRMPECOEP)
                                           ' The stored "4" checks op4; OK then stores A.
                                           Assert.True(f.op4.Checked)
                                           f.opA.Checked = True
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                       End Sub)
            Assert.Equal("A", cle.strCoepCodice)
            Assert.False(cle.bCoepAnnullato)
            Pick(h, cle, New FRMPECOEP, Sub(f As FRMPECOEP) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bCoepAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Even_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.nEvenEventi = 8
            Pick(h, cle, New FRMPEEVEN, Sub(f As FRMPEEVEN)
                                           ' nEvenEventi is numeric: op8 stands for 8 and op3 for
                                           ' 3.
                                           Assert.True(f.op8.Checked)
                                           f.op3.Checked = True
                                           Enter(f)
                                       End Sub)
            Assert.Equal(3, cle.nEvenEventi)
            Assert.False(cle.bEvenAnnullato)
            Pick(h, cle, New FRMPEEVEN, Sub(f As FRMPEEVEN) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bEvenAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Hcod_RestoresChoosesAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            cle.nHcodCodice = 2
            Pick(h, cle, New FRMPEHCOD, Sub(f As FRMPEHCOD)
                                           ' The stored 2 checks op2, and op1 with OK gives 1.
                                           Assert.True(f.op2.Checked)
                                           f.op1.Checked = True
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                       End Sub)
            Assert.Equal(1, cle.nHcodCodice)
            Assert.False(cle.bHcodAnnullato)
            Pick(h, cle, New FRMPEHCOD, Sub(f As FRMPEHCOD) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bHcodAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Codi_ChoosesByEnterAndCancels()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            Pick(h, cle, New FRMPECODI, Sub(f As FRMPECODI)
                                           ' Nothing is stored beforehand, and option op2 is
                                           ' asserted to give code 3, not 2.
                                           f.op2.Checked = True
                                           Enter(f)
                                       End Sub)
            Assert.Equal(3, cle.nCodiCodice)
            Assert.False(cle.bCodiAnnullato)
            Pick(h, cle, New FRMPECODI, Sub(f As FRMPECODI) f.cmdAnnulla_Click(f, EventArgs.Empty))
            Assert.True(cle.bCodiAnnullato)
            ' Cancel leaves the 3 from the previous pick.
            Assert.Equal(3, cle.nCodiCodice)
        End Using
    End Sub

    <Fact>
    Public Sub Asse_AssignsProtocolAndOperationType()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            Pick(h, cle, New FRMPEASSE, Sub(f As FRMPEASSE)
                                           ' On Enter, the protocol text and the type "S" are both
                                           ' copied to the entity.
                                           f.edIdinviosost.Text = "12345"
                                           f.cbTiposost.SelectedValue = "S"
                                           Enter(f)
                                       End Sub)
            Assert.Equal("12345", cle.strAsseIdinviosost)
            Assert.Equal("S", cle.strAsseTiposost)
            Assert.False(cle.bAsseAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Asse_RefusesEmptyNonNumericOutOfRangeAndUnconfirmedZero()
        Using h As New TestHost
            Dim cle = h.NewEntity()
            ' The single No answers the question about a zero protocol, which is the last of the
            ' four messages.
            h.App.QueueAnswers(DialogResult.No)
            Pick(h, cle, New FRMPEASSE, Sub(f As FRMPEASSE)
                                           ' Each bad value is refused in turn: empty, not numeric
                                           ' ("12A"), 18 digits and out of range, then zero with
                                           ' type A left unconfirmed.
                                           f.edIdinviosost.Text = ""
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                           f.edIdinviosost.Text = "12A"
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                           f.edIdinviosost.Text = "100000000000000000"
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                           f.edIdinviosost.Text = "0"
                                           f.cbTiposost.SelectedValue = "A"
                                           f.cmdOk_Click(f, EventArgs.Empty)
                                           ' After four refusals the dialog is still open; only
                                           ' cancel closes it.
                                           Assert.True(f.Visible)
                                           f.cmdAnnulla_Click(f, EventArgs.Empty)
                                       End Sub)
            Assert.True(cle.bAsseAnnullato)
            ' Nothing was stored, so the protocol stays empty.
            Assert.Equal("", cle.strAsseIdinviosost)
            Dim msgs = h.App.MessagesShown
            Assert.Equal(4, msgs.Count)
            ' The messages come in the same order as the four refused attempts.
            Assert.Contains("Non è stata indicata", msgs(0))
            Assert.Contains("deve essere un numero", msgs(1))
            Assert.Contains("deve essere compreso", msgs(2))
            Assert.Contains("a zero?", msgs(3))
        End Using
    End Sub
End Class
