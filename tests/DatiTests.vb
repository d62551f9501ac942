' The header dialog FRMPEDATI on a certification, opened as the rows window opens it, and the
' entity members that read and write the header.
Public Class DatiTests

    ''' <summary>Certification 1: payee 1 with two rows, payee 2 (type "A") with one; certification 2 apart.</summary>
    Private Shared Sub Certificazione(ByVal h As TestHost)
        ' Certification 1 holds three rows for two payees (cu_dprogr 1 and 2), so a header saved
        ' once has to reach every row. Certification 2 has the same payee and year and is the
        ' check that writes stay within cu_idelab 1. Only payee 2 carries substitution type 'A'.
        h.Sql("INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_anno, cu_dconto, cu_dtiposost) VALUES" &
              " ('PROVA', 1, 1, 1, 2015, 40010001, ''), ('PROVA', 1, 1, 2, 2015, 40010001, '')," &
              " ('PROVA', 1, 2, 1, 2015, 40010002, 'A'), ('PROVA', 2, 1, 1, 2015, 40010001, '')")
    End Sub

    Private Shared Function Entity(ByVal h As TestHost) As CLEPEM770
        Dim cle = h.NewEntity()
        ' The certification ID that the dialog and the RitornaCURIGHE members read and write;
        ' every test in this class works on ID 1.
        cle.lSeceIDElab = 1
        Return cle
    End Function

    ''' <summary>Opens the dialog on the entity as the rows window does; Load and ActivatedFirst run.</summary>
    Private Shared Function Apri(ByVal h As TestHost, ByVal cle As CLEPEM770) As FRMPEDATI
        Dim f As New FRMPEDATI
        ' Init and InitEntity both come before Show, so the entity is attached by the time Load
        ' runs. No parent form is passed.
        f.Init(h.Menu, Nothing, "PROVA")
        f.InitEntity(cle)
        f.Show()
        ' Pumps pending window messages so that Load and the first activation have run before the
        ' test reads any field.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The representative the company (not a natural person) must give to save.</summary>
    Private Shared Sub Rappresentante(ByVal f As FRMPEDATI)
        ' The save and generate tests call this before pressing their button, because the header
        ' here belongs to a company.
        f.edBcodfisappr.Text = "RSSMRA70A01H501S"
        f.cbBcodcarrappr.SelectedValue = "01"
        f.edBcognrappr.Text = "ROSSI"
        f.edBnomerappr.Text = "MARIO"
    End Sub

    ''' <summary>The user types into the field and leaves it: its Validated handler runs.</summary>
    Private Shared Sub Valida(ByVal f As FRMPEDATI, ByVal ed As NTSTextBoxStr, ByVal strText As String)
        ' The field takes focus first, as a user entering it would, and the assert stops the test
        ' if focus fails. ValidaLastControl then runs the Validated handler of the field being
        ' left.
        Assert.True(ed.Focus())
        ed.Text = strText
        f.ValidaLastControl()
    End Sub

    <Fact>
    Public Sub Load_FillsFromCompanyWithoutHeader_ThenFromHeader()
        Using h As New TestHost(True)
            Certificazione(h)
            ' Path and ZipFile are stored under the RECENT section before the dialog opens, so the
            ' first load can show them. The value "-1" reads as checked, as the ckZipFile assert
            ' below shows.
            h.Menu.SaveSettingBus("BSPEM770", "RECENT", ".", "Path", h.Dir, " ", "NS.", "SSS", "...")
            h.Menu.SaveSettingBus("BSPEM770", "RECENT", ".", "ZipFile", "-1", " ", "NS.", "SSS", "...")
            Dim f = Apri(h, Entity(h))
            ' The rows carry no header yet, so code, name, town and activity code come from the
            ' company data the host set up. The import date stays empty.
            Assert.Equal("01234567897", f.edBcodfis.Text)
            Assert.Equal("ESEMPIO SRL", f.edBcognome.Text)
            Assert.Equal("MILANO", f.edDcomune.Text)
            Assert.Equal("620100", f.edDcodatt.Text)
            Assert.Equal("", f.edBdatimp.Text)
            Assert.False(f.bPersonaFisica)
            ' This matches the two payees of certification 1; the third row is only a second line
            ' for payee 1.
            Assert.Equal("2", f.edNumero.Text)
            Assert.Equal(h.Dir, f.edPath.Text)
            Assert.True(f.ckZipFile.Checked)
            Assert.False(f.ckInviaEmail.Checked)
            ' The loading flag must be cleared once Load has ended.
            Assert.False(f.bOnLoading)
            f.Close()

            ' The rows now carry a header, and a second open takes it in preference to company
            ' data. Stored dates come back as dd/MM/yyyy text, and cu_bimpinter '2' selects the
            ' second option.
            h.Sql("UPDATE curighe SET cu_bcodfis = '12345678903', cu_bdenom = 'STUDIO SRL', cu_bcodcarrappr = '07'," &
                  " cu_bimpinter = '2', cu_bdatimp = '2016-02-10 00:00:00', cu_bfirma = '1', cu_dcomune = 'ROMA'," &
                  " cu_ddatfirm = '2016-02-20 00:00:00' WHERE cu_idelab = 1")
            f = Apri(h, Entity(h))
            Assert.Equal("12345678903", f.edBcodfis.Text)
            Assert.Equal("STUDIO SRL", f.edBcognome.Text)
            Assert.Equal("ROMA", f.edDcomune.Text)
            Assert.Equal("07", f.cbBcodcarrappr.SelectedValue)
            Assert.True(f.opBimpinter_2.Checked)
            Assert.True(f.ckBfirma.Checked)
            Assert.Equal("10/02/2016", f.edBdatimp.Text)
            Assert.Equal("20/02/2016", f.edDdatfirm.Text)
            Assert.Empty(h.App.MessagesShown)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Salva_WritesHeaderOnAllRowsOfTheCertification()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim cle = Entity(h)
            Dim f = Apri(h, cle)
            Rappresentante(f)
            f.edDdatfirm.Text = "28/02/2016"
            ' The name is typed in lower case; the rows below hold it upper-cased in both
            ' cu_bdenom and cu_dcognome.
            f.edBcognome.Text = "esempio srl"
            f.cmdSalva_Click(f, EventArgs.Empty)
            ' Save hides the dialog and clears both the cancelled flag and the generate flag, so
            ' the caller sees a plain save.
            Assert.False(f.Visible)
            Assert.False(cle.bDatiAnnullato)
            Assert.False(cle.bDatiGenera)

            Dim dt = h.Sql("SELECT * FROM curighe WHERE cu_idelab = 1")
            Assert.Equal(3, dt.Rows.Count)
            For Each r As DataRow In dt.Rows
                Assert.Equal("01234567897", r("cu_bcodfis"))
                Assert.Equal("ESEMPIO SRL", r("cu_bdenom"))
                ' For a company, cu_bcognome stays empty while the name goes to cu_bdenom.
                ' Untouched controls save cu_bfirma '0' and cu_bimpinter '1', and an empty import
                ' date is stored as NULL.
                Assert.Equal("", r("cu_bcognome"))
                Assert.Equal("ESEMPIO SRL", r("cu_dcognome"))
                Assert.Equal("MILANO", r("cu_dcomune"))
                Assert.Equal("0212345678", r("cu_dtelef"))
                Assert.Equal("01", r("cu_bcodcarrappr"))
                Assert.Equal("0", r("cu_bfirma"))
                Assert.Equal("1", r("cu_bimpinter"))
                Assert.Equal(New Date(2016, 2, 28), CDate(r("cu_ddatfirm")))
                Assert.True(IsDBNull(r("cu_bdatimp")))
            Next
            ' The row of certification 2 keeps its empty tax code.
            Assert.Equal("", h.Sql("SELECT cu_bcodfis FROM curighe WHERE cu_idelab = 2").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub Genera_WritesHeaderAndAsksForTheFile()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim cle = Entity(h)
            Dim f = Apri(h, cle)
            Rappresentante(f)
            f.edPath.Text = h.Dir
            ' With the signature box checked, DISTINCT returns the single value '1' across all
            ' three rows.
            f.ckBfirma.Checked = True
            f.cmdGenera_Click(f, EventArgs.Empty)
            Assert.True(cle.bDatiGenera)
            Assert.False(cle.bDatiAnnullato)
            ' lDatiNumero is the payee count, 2. strDatiPath gets a trailing backslash added to
            ' the typed folder, while the RECENT setting keeps the folder exactly as typed.
            Assert.Equal(2, cle.lDatiNumero)
            Assert.Equal(h.Dir & "\", cle.strDatiPath)
            Assert.Equal("1", h.Sql("SELECT DISTINCT cu_bfirma FROM curighe WHERE cu_idelab = 1").Rows(0)(0))
            Assert.Equal(h.Dir, h.Menu.GetSettingBus("BSPEM770", "RECENT", ".", "Path", "", " ", ""))
        End Using
    End Sub

    <Fact>
    Public Sub Validated_UpperCasesAndRefusesWrongTaxCode()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim cle = Entity(h)
            Dim f = Apri(h, cle)
            ' Each field is upper-cased when it is left, the e-mail address included.
            Valida(f, f.edBnome, "mario")
            Valida(f, f.edDindir, "via roma 1")
            Valida(f, f.edDprov, "mi")
            Valida(f, f.edBemail, "a@b.it")
            Assert.Equal("MARIO", f.edBnome.Text)
            Assert.Equal("VIA ROMA 1", f.edDindir.Text)
            Assert.Equal("MI", f.edDprov.Text)
            Assert.Equal("A@B.IT", f.edBemail.Text)

            Valida(f, f.edBcodfis, "rssmra70a01h501s")
            Assert.Equal("RSSMRA70A01H501S", f.edBcodfis.Text)
            Assert.Empty(h.App.MessagesShown)
            ' A code that differs from the accepted one only in its last character is refused with
            ' a single message naming the tax code. The field then goes back to the last valid
            ' value.
            Valida(f, f.edBcodfis, "RSSMRA70A01H501X")
            Assert.Equal("RSSMRA70A01H501S", f.edBcodfis.Text)
            Assert.Contains("Codice Fiscale", Assert.Single(h.App.MessagesShown))

            ' Annulla: nothing written, the dialog reported as cancelled.
            f.cmdAnnulla_Click(f, EventArgs.Empty)
            ' The tax code validated above never reaches the rows.
            Assert.True(cle.bDatiAnnullato)
            Assert.Equal("", h.Sql("SELECT cu_bcodfis FROM curighe WHERE cu_idelab = 1").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub Entity_PayeesWithTypesAndSupplierData()
        Using h As New TestHost(True)
            Certificazione(h)
            Dim cle = Entity(h)
            Dim bTiposostA, bTiposostS As Boolean
            Dim dtt As DataTable = Nothing
            ' Groups certification 1 by payee, giving two groups. bTiposostA is raised by payee
            ' 2's 'A', and no row raises bTiposostS.
            Assert.True(cle.RitornaCURIGHE_Raggr(1, bTiposostA, bTiposostS, dtt))
            Assert.Equal(2, dtt.Rows.Count)
            Assert.True(bTiposostA)
            Assert.False(bTiposostS)
            Dim dtD As DataTable = Nothing
            ' The detail of the second group gives account 40010002 together with the payee's
            ' an_persfg, which is 'F'.
            Assert.True(cle.RitornaCURIGHE_D(dtt.Rows(1), dtD))
            Assert.Equal(40010002, CInt(dtD.Rows(0)("cu_dconto")))
            Assert.Equal("F", dtD.Rows(0)("an_persfg"))
            ' An ID with no rows returns False and resets bTiposostA, even though the previous
            ' call had set it to True.
            Assert.False(cle.RitornaCURIGHE_Raggr(99, bTiposostA, bTiposostS, dtt))
            Assert.False(bTiposostA)
        End Using
    End Sub
End Class
