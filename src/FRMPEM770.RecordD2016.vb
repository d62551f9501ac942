Imports SytaVan.CLN__STD

Partial Public Class FRMPEM770
    Inherits FRM__CHIL

#Region " Dati Membro Classe "

#End Region

#Region " Creazione Tracciati "
#Region " D... "

    '    ***********************************************************
    '    '* 770 - Semplificato: Frontespizio
    '    '    DA001001|    1-16|    Codice fiscale del soggetto obbligato|STRINGA
    '    '    DA001002|    1-20|    Cognome della persona fisica|STRINGA
    '    '    DA001003|    1-20|    Nome della persona fisica|STRINGA
    '    '    DA001004|    1-20|    Comune della sede legale/luogo di residenza|STRINGA
    '    '    DA001005|    1-2|    Sigla della provincia della sede legale/luogo di residenza|STRINGA
    '    '    DA001006|    1-5|    CAP della sede legale/luogo di residenza|STRINGA
    '    '    DA001007|    1-20|    Indirizzo della sede legale/luogo di residenza|STRINGA
    '    '    DA001008|    1-12|    Numero di telefono|NUMERICO
    '    '    DA001009|    1-50|    Indirizzo di posta elettronica in cui si vuole ricevere comunicazioni|STRINGA
    '    '    DA001010|    1-16|    Codice Attività ATECO||STRINGA
    '    '    DA002001|    1-16|    Codice fiscale del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002002|    1-60|    Cognome del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002003|    1-56|    Nome del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002004|    1-2|    Sesso maschile (M) o femminile (F)|STRINGA
    '    '    DA002005|    1-16|    Data di nascita del soggetto che effettua l’invio o del dichiarante|DATA
    '    '    DA002006|    1-30|    Comune di nascita del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002007|    1-2|    Sigla della provincia di nascita del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002008|    1-16|    Carica o qualifica rivestita dal soggetto che effettua l’invio o dal dichiarante|STRINGA
    '    '    DA002020|    1-26|    Comune di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002021|    1-2|    Sigla della provincia di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002022|    1-5|    Codice del comune di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '     DA002023|    1-26|    Comune di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '     DA002024|    1-2|    Sigla della provincia di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '     DA002025|    1-5|    Codice del comune di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante|STRINGA
    '    '    DA002030|    1-16|    Codice fiscale del soggetto che firma per conto del dichiarante|STRINGA
    '    '    DA002040|    1-16|    Codice fiscale dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)|STRINGA
    '    '    DA002041|    1-60|    Denominazione dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)|STRINGA
    '    '    DA002042|    1-20|    Città della sede dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)|STRINGA
    '    '    DA002043|    1-1|    Invio effettuato tramite un intermediario con obbligo di cui all’art. 3, commi 2-bis e 3, del DPR 322/98 adempiuto|STRINGA
    '    '    DA002044|    1-16|    Se l’invio è effettuato tramite un intermediario ed il visto di conformità non è apposto, indicare la causa valida di sollevamento dell’obbligo secondo le istruzioni di pagina 4|NUMERICO
    '    '    DA003001|    1-16|    Data impegno|DATA
    '    '    DA003002|    1-16|    Firma del soggetto diverso dal dichiarante o dall’intermediario|STRINGA

    Public Overridable Sub ScriviRigaD_2016_SINTETICA(ByVal dtrT As DataRow, ByVal strCodfis As String)
        ' Builds one D record for a declarant from the data returned by RitornaCURIGHE_D. The
        ' record holds a fixed header, then code+value blocks only for the fields that have data,
        ' then padding. It is written through ScriviRigaInFile.
        Dim strRet As String
        '----------------------------------------------------------------------------
        Dim i As Integer = 0
        Dim nEventi As Integer = 0
        Dim strCodStatEst As String = ""
        Dim dtT As New DataTable
        '----------------------------------------------------------------------------
        Try

            '*-
            If Not oCleM770.RitornaCURIGHE_D(dtrT, dtT) Then
                ' When no data is returned, nothing is written and neither counter changes. The
                ' Finally block still disposes dtT.
                Exit Sub
            End If

            'incremento il numero progressivo di record
            lProgrCertif += 1

            Dim dtrCur As DataRow
            ' Only the first returned row is used for the record.
            dtrCur = dtT.Rows(0)

            '----------------------------------------------------------------------------
            strRiga = "D"

            'Codice fiscale del soggetto obbligato
            strRiga = strRiga & Left(strCodfis.Trim & "".PadLeft(16), 16)
            'Progressivo soggetto obbligato
            strRiga = strRiga & Right("".PadLeft(8, "0") & "1", 8)
            'Codice fiscale del dichiarante
            strRiga = strRiga & Left(NTSCStr(dtrCur("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)
            'Numero progressivo di record
            strRiga = strRiga & Right("".PadLeft(5, "0") & NTSCStr(lProgrCertif), 5)
            ' Right keeps the last 17 characters, so a longer value loses its leading characters
            ' rather than failing.
            strRiga = strRiga & Right("".PadLeft(17, "0") & NTSCStr(dtrCur("cu_didinviosost")), 17)
            strRiga = strRiga & Right("".PadLeft(6, "0") & NTSCStr(dtrCur("cu_dprotsost")), 6)
            '----------------------------------------------------------------------------
            'BLANK 14
            strRiga = strRiga & "".PadLeft(14)
            '----------------------------------------------------------------------------
            strRiga = strRiga & NTSCStr(dtrCur("cu_dtiposost"))
            '----------------------------------------------------------------------------
            'BLANK 4
            strRiga = strRiga & "".PadLeft(4)
            strRiga = strRiga & NTSCStr(dtrCur("cu_dflag"))
            '----------------------------------------------------------------------------


            'DA001001  Codice fiscale del soggetto obbligato
            'STRINGA
            If strCodfis.Trim <> "" Then
                ' Every field block is an 8-character code followed by a 16-character value, so
                ' each block is 24 characters regardless of the field's own maximum. A 2-letter
                ' province still takes 16 characters, left-aligned and blank-filled.
                strRiga = strRiga & "DA001001" & Left(strCodfis & "".PadLeft(16), 16)
            End If

            'DA001002  Cognome della persona fisica
            If NTSCStr(dtrCur("cu_dcognome")).Trim <> "" Then
                ' Long text is split into the entries of strRigaD, and each non-blank entry
                ' repeats the same field code. Empty entries are skipped, and the first
                ' whitespace-only entry ends the field. Only indexes 1 to 20 are read.
                RiempiVettore(NTSCStr(dtrCur("cu_dcognome")).Trim)
                For i = 1 To 20
                    If strRigaD(i) <> "" Then
                        If strRigaD(i).Trim() <> "" Then
                            strRiga = strRiga & "DA001002" & strRigaD(i)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'DA001003  Nome della persona fisica
            If NTSCStr(dtrCur("cu_dnome")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dnome")).Trim)
                For i = 1 To 20
                    If strRigaD(i) <> "" Then
                        If strRigaD(i).Trim() <> "" Then
                            strRiga = strRiga & "DA001003" & strRigaD(i)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'DA001004  Comune della sede legale/luogo di residenza                             
            If NTSCStr(dtrCur("cu_dcomune")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dcomune")).Trim)
                For i = 1 To 20
                    If strRigaD(i) <> "" Then
                        If strRigaD(i).Trim() <> "" Then
                            strRiga = strRiga & "DA001004" & strRigaD(i)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'DA001005  Sigla della provincia della sede legale/luogo di residenza              
            If NTSCStr(dtrCur("cu_dprov")).Trim <> "" Then
                strRiga = strRiga & "DA001005" & Left(NTSCStr(dtrCur("cu_dprov")).Trim & "".PadLeft(16), 16)
            End If

            'DA001006  CAP della sede legale/luogo di residenza
            If NTSCStr(dtrCur("cu_dcap")).Trim <> "" Then
                strRiga = strRiga & "DA001006" & Left(NTSCStr(dtrCur("cu_dcap")).Trim & "".PadLeft(16), 16)
            End If

            'DA001007  Indirizzo della sede legale/luogo di residenza  
            If NTSCStr(dtrCur("cu_dindir")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dindir")).Trim)
                For i = 1 To 20
                    If strRigaD(i) <> "" Then
                        If strRigaD(i).Trim() <> "" Then
                            strRiga = strRiga & "DA001007" & strRigaD(i)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'DA001008  Numero di telefono   
            If NTSCStr(dtrCur("cu_dtelef")).Trim <> "" Then
                strRiga = strRiga & "DA001008" & Left(NTSCStr(dtrCur("cu_dtelef")).Trim & "".PadLeft(16), 16)
            End If

            'DA001009  Indirizzo di posta elettronica in cui si vuole ricevere comunicazioni  
            If NTSCStr(dtrCur("cu_demail")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_demail")).Trim)
                For i = 1 To 20
                    If strRigaD(i) <> "" Then
                        If strRigaD(i).Trim() <> "" Then
                            strRiga = strRiga & "DA001009" & strRigaD(i)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'DA001010    Codice Attività ATECO              
            If NTSCStr(dtrCur("cu_dcodatt")).Trim <> "" Then
                strRiga = strRiga & "DA001010" & Left(NTSCStr(dtrCur("cu_dcodatt")).Trim & "".PadLeft(16), 16)
            End If


            If NTSCStr(dtrCur("cu_dsede")).Trim <> "" Then
            End If

            'DA002001 Codice fiscale del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcodfisdip")).Trim <> "" Then
                strRiga = strRiga & "DA002001" & Left(NTSCStr(dtrCur("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)
            End If

            'DA002002 Cognome del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcognomedip")).Trim <> "" Then
                ' Unlike the DA001 loops, this loop calls Trim on every entry without first
                ' checking for an empty string. It still stops at the first blank entry.
                RiempiVettore(NTSCStr(dtrCur("cu_dcognomedip")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002002" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002003 Nome del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dnomedip")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dnomedip")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002003" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002004 Sesso maschile (M) o femminile (F)
            If NTSCStr(dtrCur("an_persfg")) = "F" Then
                ' This field is written only when an_persfg is "F". For any other value, the field
                ' is omitted, whatever cu_dsesso holds.
                strRiga = strRiga & "DA002004" & Left(NTSCStr(dtrCur("cu_dsesso")).Trim & "".PadLeft(16), 16)
            End If

            'DA002005 Data di nascita del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_ddatnasc")).Trim <> "" Then
                ' Dates are written as DDMMYYYY and right-aligned in 16 characters. For example, 5
                ' March 1970 becomes 8 blanks followed by "05031970".
                strRiga = strRiga & "DA002005" & Right("".PadLeft(16) & Right("0" & NTSCDate(dtrCur("cu_ddatnasc")).Day, 2) & _
                                                                        Right("0" & NTSCDate(dtrCur("cu_ddatnasc")).Month, 2) & _
                                                                        NTSCDate(dtrCur("cu_ddatnasc")).Year.ToString(), 16)
            End If

            'DA002006 Comune di nascita del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcitnasc")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dcitnasc")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002006" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002007 Sigla della provincia di nascita del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dpronasc")).Trim <> "" Then
                strRiga = strRiga & "DA002007" & Left(NTSCStr(dtrCur("cu_dpronasc")).Trim & "".PadLeft(16), 16)
            End If

            'DA002008 Carica o qualifica rivestita dal soggetto che effettua l’invio o dal dichiarante
            If NTSCStr(dtrCur("cu_dcateg")).Trim <> "" Then
                strRiga = strRiga & "DA002008" & Left(NTSCStr(dtrCur("cu_dcateg")).Trim & "".PadLeft(16), 16)
            End If

            'DA002009 Evento Eccezionale  
            If NTSCInt(dtrCur("cu_deventi")) <> 0 Then
                '8) EVENTO ECCEZIONALE : Se l’eccedenza è rimborsata dall’INPS o dall’INAIL, indicare 4;
                nEventi = NTSCInt(dtrCur("cu_deventi"))
                If nEventi = 8 Then
                    nEventi = 4
                End If
                ' The code is right-aligned in 16 characters without zero padding. A stored 8 is
                ' written as 15 blanks and "4", and every other nonzero value passes through
                ' unchanged.
                strRiga = strRiga & "DA002009" & Right("".PadLeft(16) & NTSCStr(nEventi), 16)
            End If

            'DA002020    Comune di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcomune14")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dcomune14")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002020" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002021   Sigla della provincia di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dprov14")).Trim <> "" Then
                strRiga = strRiga & "DA002021" & Left(NTSCStr(dtrCur("cu_dprov14")).Trim & "".PadLeft(16), 16)
            End If

            'DA002022 Codice del comune di domicilio al 4 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcodcomu14")).Trim <> "" Then
                strRiga = strRiga & "DA002022" & Left(NTSCStr(dtrCur("cu_dcodcomu14")).Trim & "".PadLeft(16), 16)
            End If

            'DA002023 Comune di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcomune15")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dcomune15")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002023" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002024 Sigla della provincia di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dprov15")).Trim <> "" Then
                strRiga = strRiga & "DA002024" & Left(NTSCStr(dtrCur("cu_dprov15")).Trim & "".PadLeft(16), 16)
            End If

            'DA002025 Codice del comune di domicilio al 23 agosto 2010 del soggetto che effettua l’invio o del dichiarante
            If NTSCStr(dtrCur("cu_dcodcomu15")).Trim <> "" Then
                strRiga = strRiga & "DA002025" & Left(NTSCStr(dtrCur("cu_dcodcomu15")).Trim & "".PadLeft(16), 16)
            End If



            'DA002030 Codice fiscale del soggetto che firma per conto del dichiarante
            If NTSCStr(dtrCur("cu_dcodfisrapp")).Trim <> "" Then
                strRiga = strRiga & "DA002030" & Left(NTSCStr(dtrCur("cu_dcodfisrapp")).Trim & "".PadLeft(16), 16)
            End If

            'DA002040 Codice fiscale dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)
            If NTSCStr(dtrCur("cu_dcodfisest")).Trim <> "" Then
                strRiga = strRiga & "DA002040" & Left(NTSCStr(dtrCur("cu_dcodfisest")).Trim & "".PadLeft(16), 16)
            End If

            'DA002041 Denominazione dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)
            If NTSCStr(dtrCur("cu_dcitest")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dcitest")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002041" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If

            'DA002042 Città della sede dell’intermediario o dell’Ufficio presso il quale è stato rilasciato il visto di conformità (se apposto)
            'STRINGA
            If NTSCStr(dtrCur("cu_dindirest")).Trim <> "" Then
                RiempiVettore(NTSCStr(dtrCur("cu_dindirest")).Trim)
                For i = 1 To 20
                    If strRigaD(i).Trim() <> "" Then
                        strRiga = strRiga & "DA002042" & strRigaD(i)
                    Else
                        Exit For
                    End If
                Next
            End If
            'DA002043 Invio effettuato tramite un intermediario con obbligo di cui all’art. 3, commi 2-bis 
            'e 3, del DPR 322/98 adempiuto
            If NTSCStr(dtrCur("cu_dschumacker")) = "S" Then
                ' Only the exact value "S" emits the field, written as "1". Any other value,
                ' including a lowercase "s", omits it.
                strRiga = strRiga & "DA002043" & Right("".PadLeft(16) & "1", 16)
            End If

            'DA002044 Se l’invio è effettuato tramite un intermediario ed il visto di conformità non è apposto, 
            'indicare la causa valida di sollevamento dell’obbligo secondo le istruzioni di pagina 4
            'NUMERICO
            If NTSCInt(dtrCur("cu_dcodstatest")) <> 0 Then
                ' The value is first zero-padded to 3 digits, then right-aligned in 16 characters.
                ' For example, 7 becomes 13 blanks and "007". A zero value omits the field.
                strCodStatEst = Right("".PadLeft(3, "0") & NTSCStr(dtrCur("cu_dcodstatest")).Trim, 3)
                strRiga = strRiga & "DA002044" & Right("".PadLeft(16) & strCodStatEst, 16)
            End If

            'DA003001 Data impegno
            'DATA
            If NTSCStr(dtrCur("cu_ddatfirm")).Trim <> "" Then
                strRiga = strRiga & "DA003001" & Right("".PadLeft(16) & Right("0" & NTSCDate(dtrCur("cu_ddatfirm")).Day, 2) & _
                                                                        Right("0" & NTSCDate(dtrCur("cu_ddatfirm")).Month, 2) & _
                                                                        NTSCDate(dtrCur("cu_ddatfirm")).Year.ToString(), 16)
            End If

            'DA003002 Firma del soggetto diverso dal dichiarante o dall’intermediario
            strRiga = strRiga & "DA003002" & Right("".PadLeft(16) & NTSCStr(dtrCur("cu_bfirma")), 16)
            '-----------------------------
            'lo riempio fino a 1889 e la sezione Controlli riempie in coda
            If strRiga.Length <= 1889 Then
                ' The record is padded with blanks up to 1889 characters, then 8 blanks and the
                ' cycle letter "A" follow, so a record whose fields fit is 1898 characters long.
                ' If the field blocks already run past 1889, nothing is padded and the trailing 9
                ' characters start later.
                strRiga = strRiga & "".PadLeft(1889 - strRiga.Length)
            End If

            'blank
            strRiga = strRiga & "".PadLeft(8)
            'ciclo di lavorazione
            strRiga = strRiga & "A"

            '----------------------------------------------------------------------------
            dtrCur = Nothing
            '----------------------------------------------------------------------------
            ScriviRigaInFile()
            ' This counts only records that reached ScriviRigaInFile without an exception, so it
            ' can be lower than lProgrCertif.
            lCountRecordD = lCountRecordD + 1
            '----------------------------------------------------------------------------

        Catch ex As Exception
            ' The exception is handed to GestError and is not rethrown from this method.
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' This runs on every path, including the early Exit Sub and the Catch.
            dtT.Clear()
            dtT.Dispose()
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Picks the H record layout from nAnno, where each layout is named after the year following
    ''' nAnno. Years other than 2014 and 2015 write nothing.
    ''' </summary>
    Public Overridable Sub ScriviRigaH(ByVal strCodfis As String, ByVal dtrT As DataRow, ByVal nIndex As Integer, ByVal nAnno As Integer)
        Dim strRet As String

        Try
            Select Case nAnno
                Case 2014
                    ScriviRigaH_2015(strCodfis, dtrT, nIndex)

                Case 2015
                    ScriviRigaH_2016_SINTETICA(strCodfis, dtrT, nIndex)

                ' Unlisted years fall through silently, with no record and no error.
                Case Else
            End Select

        Catch ex As Exception
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
