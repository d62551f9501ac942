' The entity's data jobs and the search, movements and import dialogs, on a database each test
' builds.
Public Class DataTests

    ''' <summary>Rows of certification lIDElab of the year: one row per payee progressive given.</summary>
    Private Shared Sub Certificazione(ByVal h As TestHost, ByVal lIDElab As Integer, ByVal nAnno As Integer, ByVal strDescriz As String, ByVal ParamArray progr() As Integer)
        For Each p As Integer In progr
            h.Sql("INSERT INTO curighe (codditt, cu_idelab, cu_dprogr, cu_riga, cu_descriz, cu_dataelab, cu_anno, cu_dcognome) VALUES (@p0, @p1, @p2, 1, @p3, @p4, @p5, @p6)",
                  "PROVA", lIDElab, p, strDescriz, New Date(nAnno + 1, 2, 10), nAnno, "COGNOME " & p)
        Next
    End Sub

    Private Shared Function Conta(ByVal h As TestHost, ByVal lIDElab As Integer) As Integer
        Return NTSCInt(h.Sql("SELECT COUNT(*) AS n FROM curighe WHERE codditt = 'PROVA' AND cu_idelab = @p0", lIDElab).Rows(0)!n)
    End Function

    <Fact>
    Public Sub Entity_DuplicatesDeletesAndDecodes()
        Using h As New TestHost(True)
            Certificazione(h, 1, 2014, "CU 2014", 1, 2)
            Certificazione(h, 2, 2015, "CU 2015 PROFESSIONISTI", 1, 2, 3)
            Certificazione(h, 3, 2015, "CU 2015 AGENTI", 4)
            Dim cle = h.NewEntity()
            Assert.True(cle.LeggiDatiDitta("PROVA"))

            Dim strDesc As String = ""
            Assert.True(cle.DecodificaIDElab(2, strDesc))
            Assert.Equal("CU 2015 PROFESSIONISTI", strDesc)
            cle.lSeceIDElab = 1
            Assert.Equal(2014, cle.RitornaAnno())
            Assert.Equal(2015, cle.RitornaAnnoIDElaborazione(3))

            Dim lNuovo As Integer
            Assert.True(cle.DuplicaCertificazioneUnica(2, lNuovo))
            Assert.Equal(4, lNuovo)
            Assert.Equal(3, Conta(h, 4))
            Assert.Equal(3, Conta(h, 2))
            Assert.Equal("COGNOME 3", h.Sql("SELECT cu_dcognome FROM curighe WHERE cu_idelab = 4 AND cu_dprogr = 3").Rows(0)(0))
            Assert.True(cle.AssegnaDescrizione(4, "COPIA"))
            Assert.True(cle.DecodificaIDElab(4, strDesc))
            Assert.Equal("COPIA", strDesc)

            ' One certification of the year, then all of it; the other year stays.
            Assert.True(cle.CancellazioneCURIGHEPerAnno(2015, 3))
            Assert.Equal(0, Conta(h, 3))
            Assert.Equal(3, Conta(h, 2))
            Assert.True(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            Assert.True(cle.CancellazioneCURIGHEPerAnno(2015, 0))
            Assert.False(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            Assert.Equal(2, Conta(h, 1))
        End Using
    End Sub

    <Fact>
    Public Sub Entity_ErrorPaths()
        Using h As New TestHost(True)
            Certificazione(h, 1, 2014, "CU 2014", 1)
            Dim cle = h.NewEntity()
            Assert.False(cle.LeggiDatiDitta("NESSUNA"))
            Assert.True(cle.LeggiDatiDitta("PROVA"))

            ' Unknown ID: no description, no year, nothing to duplicate.
            Dim strDesc As String = "vecchia"
            Assert.False(cle.DecodificaIDElab(9, strDesc))
            Assert.Equal("", strDesc)
            Assert.Equal(0, cle.RitornaAnnoIDElaborazione(9))
            Dim lNuovo As Integer = 0
            Assert.False(cle.DuplicaCertificazioneUnica(9, lNuovo))
            Assert.Equal(0, lNuovo)

            ' A year with nothing to delete, and an ID of another year: nothing is deleted.
            h.App.MessagesShown.Clear()
            Assert.False(cle.CheckEsistenzaCURIGHEPerAnno(2015))
            Assert.False(cle.CancellazioneCURIGHEPerAnno(2015, 0))
            Assert.False(cle.CancellazioneCURIGHEPerAnno(2015, 1))
            Assert.Equal(2, h.App.MessagesShown.Count)
            Assert.Equal(1, Conta(h, 1))

            ' Another company's certification is not seen.
            h.Sql("INSERT INTO tabanaz (codditt) VALUES ('ALTRA')")
            Assert.True(cle.LeggiDatiDitta("ALTRA"))
            Assert.False(cle.DecodificaIDElab(1, strDesc))
        End Using
    End Sub

    <Fact>
    Public Sub Entity_FindsSupplierAndChecksAnagraField()
        Using h As New TestHost(True)
            Dim cle = h.NewEntity()
            Assert.Equal(40010002, cle.CercaContoFornitoreDaCodiceFiscale("PROVA", "BNCLRA75B42F205N"))
            Assert.Equal(40010001, cle.CercaContoFornitoreDaPartitaIVA("PROVA", "12345678903"))
            Assert.Equal(40010003, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "V003", "an_contatt"))
            Assert.Equal(40010004, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "neri@esempio.test", "AN_EMAIL"))
            Assert.Equal(0, cle.CercaContoFornitoreDaCodiceFiscale("ALTRA", "BNCLRA75B42F205N"))
            Assert.Equal(0, cle.CercaContoFornitoreDaCodiceRiferimento("PROVA", "V003", "an_contatt = an_contatt OR 1"))
            Assert.True(cle.VerificaCampoAnagra("an_contatt"))
            Assert.False(cle.VerificaCampoAnagra("an_conto"))
            Assert.False(cle.VerificaCampoAnagra("an_nessuno"))
            Assert.True(cle.CheckEsistenzaRitenut(7))
            Assert.False(cle.CheckEsistenzaRitenut(99))
        End Using
    End Sub
End Class
