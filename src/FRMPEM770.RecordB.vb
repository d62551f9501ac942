Imports SytaVan.CLN__STD
Partial Public Class FRMPEM770
    Inherits FRM__CHIL
    ''' <summary>
    ''' Builds record B, the header line of the file, from the first row of dttCURIGHE_Raggr and
    ''' leaves it in strRiga for ScriviRigaInFile. The fixed-width fields add up to 1898 characters;
    ''' cu_bfirma, cu_bimpinter (or "0") and cu_bfirmaimp take one character each, "0" when blank,
    ''' since any other length shifts every later field, including the closing "A".
    ''' </summary>
    Public Overridable Sub ScriviRigaB_2015()
        '-------------------------------------------------------------------
        Dim nNumPercipPerCodFis As Integer = oCleM770.RitornaNumeroComunicazioni(NTSCInt(edIdelab.Text))
        ' The recipient count is read before this Try, so a failure in RitornaNumeroComunicazioni
        ' reaches the caller rather than GestError. The count goes into an 8-character zero-filled
        ' field that keeps the rightmost digits: 37 becomes "00000037", and a count above 99999999
        ' loses its leading digits. The fixed sequence field is built the same way and gives
        ' "00000001", eight characters.
        Try
            ' Only Rows(0) is read. On an empty table that access throws, GestError handles it,
            ' and no B line is written.
            Dim dtrT As System.Data.DataRow
            '
            dtrT = dttCURIGHE_Raggr.Rows(0)

            ' Assigning rather than appending discards whatever strRiga held from the previous
            ' record. The line reaches ScriviRigaInFile only through this shared field, so it must
            ' be complete before that call.
            strRiga = "B" 'Record B 

            'Identificazione soggetto che effettua la comunicazione
            'Codice fiscale soggetto che effettua la comunicazione 
            strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfis")).Trim & "".PadLeft(16), 16)
            'Numero fisso "000000001" 
            strRiga = strRiga & Strings.Right("".PadLeft(8, "0") & "1", 8)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)

            '[Soggetti diversi dagli intermediari indicati dall'art. 3, commi 3, 3-bis e 4 del D.P.R. n. 322 del 1998] 
            ' nella richiesta si deve prevedere di inserire il codice scarto 78 "Soggetto obbligato ad utilizzare il 
            ' canale telematico Entratel (art. 3, comma 2, D.P.R. n. 322/1998)" 

            '-------------------------------------------
            ' Per ora lasciamo a vuoto
            '-------------------------------------------
            'Estremi della delega a presentare la comunicazione, di cui all?art. 3, commi 3, 3-bis e 4 
            strRiga = strRiga & "".PadLeft(8)
            '-------------------------------------------
            ' NON USATI
            '-------------------------------------------
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(25)
            'Compilazione a cura degli intermediari indicati al comma 3, dell?art. 3 
            'Codice fiscale dell?intermediario che effettua l'impegno alla trasmissione 
            strRiga = strRiga & "".PadLeft(14)
            '-------------------------------------------
            '-------------------------------------------
            'Compilazione a cura degli intermediari indicati al comma 5, dell?art. 3 
            'Codice fiscale dell?intermediario 
            strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfissw")).Trim & "".PadLeft(16), 16)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)
            'Presenza di situazioni particolari 
            strRiga = strRiga & IIf(bTiposostA, "1", "0").ToString()
            ' The two flags take one character each, "1" or "0", in the order A then S. IIf
            ' returns Object, hence ToString.
            strRiga = strRiga & IIf(bTiposostS, "1", "0").ToString()
            '-------------------------------------------
            'Dati anagrafici del soggetto che effettua la comunicazione persona fisica 
            'Cognome  
            If CLN__STD.NTSCStr(dtrT("cu_bcognome")).Trim <> "" Then
                ' Left of the trimmed value followed by 24 blanks pads on the right and cuts
                ' anything longer. "ROSSI" becomes "ROSSI" plus 19 blanks, and a 30-character
                ' surname keeps its first 24. Every text field below uses this pattern with its
                ' own width.
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcognome")).Trim & "".PadLeft(24), 24)
            Else
                ' For an empty value both branches give the same 24 blanks, so the field width
                ' holds either way.
                strRiga = strRiga & "".PadLeft(24)
            End If
            'Nome  
            If CLN__STD.NTSCStr(dtrT("cu_bnome")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bnome")).Trim & "".PadLeft(20), 20)
            Else
                strRiga = strRiga & "".PadLeft(20)
            End If
            '-------------------------------------------
            '-------------------------------------------
            'Dati anagrafici del soggetto che effettua la comunicazione persona non fisica 
            'Denominazione 
            If CLN__STD.NTSCStr(dtrT("cu_bdenom")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bdenom")).Trim & "".PadLeft(60), 60)
            Else
                strRiga = strRiga & "".PadLeft(60)
            End If
            '-------------------------------------------
            '-------------------------------------------
            'Variazioni rispetto allo scorso anno 
            'Indirizzo posta elettronica (mail) 
            If CLN__STD.NTSCStr(dtrT("cu_bemail")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bemail")).Trim & "".PadLeft(100), 100)
            Else
                strRiga = strRiga & "".PadLeft(100)
            End If
            'Telefono 
            If CLN__STD.NTSCStr(dtrT("cu_btel")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_btel")).Trim & "".PadLeft(12), 12)
            Else
                strRiga = strRiga & "".PadLeft(12)
            End If
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(12)
            '-------------------------------------------
            'Dati relativi alla nomina del professionista 
            'Codice fiscale del professionista 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfisappr")).Trim & "".PadLeft(16), 16)
            Else
                strRiga = strRiga & "".PadLeft(16)
            End If
            'Carica del professionista 
            strRiga = strRiga & Strings.Right("".PadLeft(2, "0") & CLN__STD.NTSCStr(dtrT("cu_bcodcarrappr")), 2)
            'Cognome 
            If CLN__STD.NTSCStr(dtrT("cu_bcognrappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcognrappr")).Trim & "".PadLeft(24), 24)
            Else
                strRiga = strRiga & "".PadLeft(24)
            End If
            'Nome 
            If CLN__STD.NTSCStr(dtrT("cu_bnomerappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bnomerappr")).Trim & "".PadLeft(20), 20)
            Else
                strRiga = strRiga & "".PadLeft(20)
            End If
            'Codice fiscale dell?incaricato alla trasmissione 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisentedich")).Trim <> "" Then
                ' Unlike the text fields, this one is zero-filled on the left and cut from the
                ' left. A shorter value gets leading zeros, and a 16-character value keeps only
                ' its last 11 characters.
                strRiga = strRiga & Strings.Right("".PadLeft(11, "0") & CLN__STD.NTSCStr(dtrT("cu_bcodfisentedich")).Trim, 11)
            Else
                ' Eleven zeros, not blanks, when no value is present.
                strRiga = strRiga & "".PadLeft(11, "0")
            End If
            'Data di impegno alla presentazione 
            strRiga = strRiga & "".PadLeft(8, "0")
            '-------------------------------------------
            'Numero dei percipienti contenuti nell?intero file
            '2016   
            strRiga = strRiga & Strings.Right("".PadLeft(8, "0") & nNumPercipPerCodFis.ToString(), 8)
            '-------------------------------------------
            'Totale generale delle ritenute operate 
            'Segno 
            strRiga = strRiga & "".PadLeft(1, "0")
            'Modalit? di firma della comunicazione 
            strRiga = strRiga & Strings.Right("0" & CLN__STD.NTSCStr(dtrT("cu_bfirma")).Trim, 1)
            'Codice fiscale della societ? diversa da quella che effettua la trasmissione partecipante all?adempimento in forma aggregata 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim <> "" Then
                ' This tax code also decides the interest amount field that follows: when it is
                ' blank, "0" is written whatever cu_bimpinter holds. IIf evaluates both arguments,
                ' so cu_bimpinter is read even then.
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim & "".PadLeft(16), 16)
            Else
                strRiga = strRiga & "".PadLeft(16)
            End If
            'Importo degli interessi partecipati 
            strRiga = strRiga & Strings.Right("0" & IIf(CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim <> "", CLN__STD.NTSCStr(dtrT("cu_bimpinter")), "0").ToString().Trim, 1)
            'Data di assunzione dell'impegno alla trasmissione. 
            If CLN__STD.NTSCStr(dtrT("cu_bdatimp")).Trim <> "" Then
                ' Day and month are zero-filled to two digits and the year is written as is,
                ' giving DDMMYYYY: 5 March 2016 gives "05032016". A year below 1000 would shorten
                ' the field.
                strRiga = strRiga & Strings.Right("0" & NTSCDate(dtrT("cu_bdatimp")).Day, 2) & Strings.Right("0" & NTSCDate(dtrT("cu_bdatimp")).Month, 2) & NTSCDate(dtrT("cu_bdatimp")).Year.ToString()
            Else
                ' A blank date becomes eight zeros, the same filler used for the presentation date
                ' above.
                strRiga = strRiga & "".PadLeft(8, "0")
            End If
            '-------------------------------------------
            'Modalit? di firma della societ? diversa da quella che effettua la trasmissione partecipante all?adempimento in forma aggregata 
            strRiga = strRiga & Strings.Right("0" & CLN__STD.NTSCStr(dtrT("cu_bfirmaimp")).Trim, 1)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)
            'Ulteriori informazioni 
            strRiga = strRiga & "".PadLeft(40)
            'Tipo di comunicazione 
            strRiga = strRiga & "".PadLeft(2)
            'Campo utilizzato per specificare il provvedimento di esonero 
            strRiga = strRiga & "".PadLeft(5)
            'Estremi dell'atto con il quale le societ? controllanti italiane esercentie opzione per la tassazione di gruppo 
            strRiga = strRiga & "".PadLeft(35)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(6)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(3)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(8)
            'Transazione all'estero di cui all'articolo 13, comma 4 del D.Lgs. n. 2 del 1997 
            strRiga = strRiga & "".PadLeft(1)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1305)
            'Codice carica 
            strRiga = strRiga & "".PadLeft(20)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(7)
            'Codice richiedente 
            strRiga = strRiga & "".PadLeft(3)
            'Per i Consorzi di societ? cooperative di cui all?articolo 4 1-quinquies, del D.P.R. 22 luglio 1998, n. 322 
            strRiga = strRiga & "".PadLeft(3)
            'Codice Carica su redditi cumulati 
            strRiga = strRiga & "".PadLeft(1)
            'Dato cumulato di areeA1 e dei redditi di C 31 
            strRiga = strRiga & "".PadLeft(1)
            'Credito non cumulabile 
            strRiga = strRiga & "".PadLeft(1)
            'Rigurgiti maturati in societ? o associazioni partecipate 
            strRiga = strRiga & "".PadLeft(1)
            'Rigurgiti eccendenti il reddito del socio o associato 
            strRiga = strRiga & "".PadLeft(1)
            'Aree inserite nei precedenti modelli 770 
            strRiga = strRiga & "".PadLeft(1)
            'Aree riepilogative 
            strRiga = strRiga & "".PadLeft(15)
            'Marca finale ?A? 
            strRiga = strRiga & "A"
            '
            dtrT = Nothing
            '
            ScriviRigaInFile()
            '
        Catch ex As System.Exception
            ' ScriviRigaInFile is the last step of the Try, so after any exception the partly
            ' built strRiga is not written.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' The body is identical to ScriviRigaB_2015, field by field and width by width. A layout
    ''' change made in one does not reach the other.
    ''' </summary>
    Public Overridable Sub ScriviRigaB_2016_SINTETICA()
        '-------------------------------------------------------------------
        Dim nNumPercipPerCodFis As Integer = oCleM770.RitornaNumeroComunicazioni(NTSCInt(edIdelab.Text))
        ' As in ScriviRigaB_2015, a failure while reading the count is not handled by this Try.
        Try
            Dim dtrT As System.Data.DataRow
            '
            dtrT = dttCURIGHE_Raggr.Rows(0)
            '
            strRiga = "B" 'Record B 
            '
            'Identificazione soggetto che effettua la comunicazione
            'Codice fiscale soggetto che effettua la comunicazione 
            strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfis")).Trim & "".PadLeft(16), 16)
            'Numero fisso "000000001" 
            strRiga = strRiga & Strings.Right("".PadLeft(8, "0") & "1", 8)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)

            '[Soggetti diversi dagli intermediari indicati dall'art. 3, commi 3, 3-bis e 4 del D.P.R. n. 322 del 1998] 
            ' nella richiesta si deve prevedere di inserire il codice scarto 78 "Soggetto obbligato ad utilizzare il 
            ' canale telematico Entratel (art. 3, comma 2, D.P.R. n. 322/1998)" 

            '-------------------------------------------
            ' Per ora lasciamo a vuoto
            '-------------------------------------------
            'Estremi della delega a presentare la comunicazione, di cui all?art. 3, commi 3, 3-bis e 4 
            strRiga = strRiga & "".PadLeft(8)
            '-------------------------------------------
            ' NON USATI
            '-------------------------------------------
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(25)
            'Compilazione a cura degli intermediari indicati al comma 3, dell?art. 3 
            'Codice fiscale dell?intermediario che effettua l'impegno alla trasmissione 
            strRiga = strRiga & "".PadLeft(14)
            '-------------------------------------------
            '-------------------------------------------
            'Compilazione a cura degli intermediari indicati al comma 5, dell?art. 3 
            'Codice fiscale dell?intermediario 
            strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfissw")).Trim & "".PadLeft(16), 16)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)
            'Presenza di situazioni particolari 
            strRiga = strRiga & IIf(bTiposostA, "1", "0").ToString()
            strRiga = strRiga & IIf(bTiposostS, "1", "0").ToString()
            '-------------------------------------------
            'Dati anagrafici del soggetto che effettua la comunicazione persona fisica 
            'Cognome  
            If CLN__STD.NTSCStr(dtrT("cu_bcognome")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcognome")).Trim & "".PadLeft(24), 24)
            Else
                strRiga = strRiga & "".PadLeft(24)
            End If
            'Nome  
            If CLN__STD.NTSCStr(dtrT("cu_bnome")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bnome")).Trim & "".PadLeft(20), 20)
            Else
                strRiga = strRiga & "".PadLeft(20)
            End If
            '-------------------------------------------
            '-------------------------------------------
            'Dati anagrafici del soggetto che effettua la comunicazione persona non fisica 
            'Denominazione 
            If CLN__STD.NTSCStr(dtrT("cu_bdenom")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bdenom")).Trim & "".PadLeft(60), 60)
            Else
                strRiga = strRiga & "".PadLeft(60)
            End If
            '-------------------------------------------
            '-------------------------------------------
            'Variazioni rispetto allo scorso anno 
            'Indirizzo posta elettronica (mail) 
            If CLN__STD.NTSCStr(dtrT("cu_bemail")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bemail")).Trim & "".PadLeft(100), 100)
            Else
                strRiga = strRiga & "".PadLeft(100)
            End If
            'Telefono 
            If CLN__STD.NTSCStr(dtrT("cu_btel")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_btel")).Trim & "".PadLeft(12), 12)
            Else
                strRiga = strRiga & "".PadLeft(12)
            End If
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(12)
            '-------------------------------------------
            'Dati relativi alla nomina del professionista 
            'Codice fiscale del professionista 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfisappr")).Trim & "".PadLeft(16), 16)
            Else
                strRiga = strRiga & "".PadLeft(16)
            End If
            'Carica del professionista 
            strRiga = strRiga & Strings.Right("".PadLeft(2, "0") & CLN__STD.NTSCStr(dtrT("cu_bcodcarrappr")), 2)
            'Cognome 
            If CLN__STD.NTSCStr(dtrT("cu_bcognrappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcognrappr")).Trim & "".PadLeft(24), 24)
            Else
                strRiga = strRiga & "".PadLeft(24)
            End If
            'Nome 
            If CLN__STD.NTSCStr(dtrT("cu_bnomerappr")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bnomerappr")).Trim & "".PadLeft(20), 20)
            Else
                strRiga = strRiga & "".PadLeft(20)
            End If
            'Codice fiscale dell?incaricato alla trasmissione 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisentedich")).Trim <> "" Then
                strRiga = strRiga & Strings.Right("".PadLeft(11, "0") & CLN__STD.NTSCStr(dtrT("cu_bcodfisentedich")).Trim, 11)
            Else
                strRiga = strRiga & "".PadLeft(11, "0")
            End If
            'Data di impegno alla presentazione 
            strRiga = strRiga & "".PadLeft(8, "0")
            '-------------------------------------------
            'Numero dei percipienti contenuti nell?intero file
            '2016   
            strRiga = strRiga & Strings.Right("".PadLeft(8, "0") & nNumPercipPerCodFis.ToString(), 8)
            '-------------------------------------------
            'Totale generale delle ritenute operate 
            'Segno 
            strRiga = strRiga & "".PadLeft(1, "0")
            'Modalit? di firma della comunicazione 
            strRiga = strRiga & Strings.Right("0" & CLN__STD.NTSCStr(dtrT("cu_bfirma")).Trim, 1)
            'Codice fiscale della societ? diversa da quella che effettua la trasmissione partecipante all?adempimento in forma aggregata 
            If CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim <> "" Then
                strRiga = strRiga & Strings.Left(CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim & "".PadLeft(16), 16)
            Else
                strRiga = strRiga & "".PadLeft(16)
            End If
            'Importo degli interessi partecipati 
            strRiga = strRiga & Strings.Right("0" & IIf(CLN__STD.NTSCStr(dtrT("cu_bcodfisinter")).Trim <> "", CLN__STD.NTSCStr(dtrT("cu_bimpinter")), "0").ToString().Trim, 1)
            'Data di assunzione dell'impegno alla trasmissione. 
            If CLN__STD.NTSCStr(dtrT("cu_bdatimp")).Trim <> "" Then
                strRiga = strRiga & Strings.Right("0" & NTSCDate(dtrT("cu_bdatimp")).Day, 2) & Strings.Right("0" & NTSCDate(dtrT("cu_bdatimp")).Month, 2) & NTSCDate(dtrT("cu_bdatimp")).Year.ToString()
            Else
                strRiga = strRiga & "".PadLeft(8, "0")
            End If
            '-------------------------------------------
            'Modalit? di firma della societ? diversa da quella che effettua la trasmissione partecipante all?adempimento in forma aggregata 
            strRiga = strRiga & Strings.Right("0" & CLN__STD.NTSCStr(dtrT("cu_bfirmaimp")).Trim, 1)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1)
            'Ulteriori informazioni 
            strRiga = strRiga & "".PadLeft(40)
            'Tipo di comunicazione 
            strRiga = strRiga & "".PadLeft(2)
            'Campo utilizzato per specificare il provvedimento di esonero 
            strRiga = strRiga & "".PadLeft(5)
            'Estremi dell'atto con il quale le societ? controllanti italiane esercentie opzione per la tassazione di gruppo 
            strRiga = strRiga & "".PadLeft(35)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(6)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(3)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(8)
            'Transazione all'estero di cui all'articolo 13, comma 4 del D.Lgs. n. 2 del 1997 
            strRiga = strRiga & "".PadLeft(1)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(1305)
            'Codice carica 
            strRiga = strRiga & "".PadLeft(20)
            'Filler ? campo a vuoto poich? non utilizzato 
            strRiga = strRiga & "".PadLeft(7)
            'Codice richiedente 
            strRiga = strRiga & "".PadLeft(3)
            'Per i Consorzi di societ? cooperative di cui all?articolo 4 1-quinquies, del D.P.R. 22 luglio 1998, n. 322 
            strRiga = strRiga & "".PadLeft(3)
            'Codice Carica su redditi cumulati 
            strRiga = strRiga & "".PadLeft(1)
            'Dato cumulato di areeA1 e dei redditi di C 31 
            strRiga = strRiga & "".PadLeft(1)
            'Credito non cumulabile 
            strRiga = strRiga & "".PadLeft(1)
            'Rigurgiti maturati in societ? o associazioni partecipate 
            strRiga = strRiga & "".PadLeft(1)
            'Rigurgiti eccendenti il reddito del socio o associato 
            strRiga = strRiga & "".PadLeft(1)
            'Aree inserite nei precedenti modelli 770 
            strRiga = strRiga & "".PadLeft(1)
            'Aree riepilogative 
            strRiga = strRiga & "".PadLeft(15)
            'Marca finale ?A? 
            strRiga = strRiga & "A"
            '
            dtrT = Nothing
            '
            ScriviRigaInFile()
            '
        Catch ex As System.Exception
            ' ScriviRigaInFile is the last step of the Try, so after any exception the partly
            ' built strRiga is not written.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a detail record D with the writer matching the tax year.
    ''' </summary>
    Public Overridable Sub ScriviRigaD(ByVal dtrT As System.Data.DataRow, ByVal strCodfis As String, ByVal nAnno As Integer)
        '-------------------------------------------------------------------
        Try
            ' nAnno is the payment year, as in ScriviRigaH: 2014 has the 2015 writer and 2015 the
            ' 2016 one. Any other year matches no Case, so nothing is written and no error is raised.
            Select Case nAnno
                Case 2014
                    ScriviRigaD_2015(dtrT, strCodfis)
                Case 2015
                    ScriviRigaD_2016_SINTETICA(dtrT, strCodfis)
            End Select
        Catch ex As System.Exception
            ' Errors the chosen writer lets through end here.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
