' Imports a fixed-width text file of 992-character records into dsPerc and its dsRigh rows, or,
' when bImportaFile is False, only checks the file and logs the results. Each line is cut field by
' field from the front of a string that shrinks as it is read. The record's identifiers are turned
' into a conto number through three oCleM770 lookups. A bad value either falls back to a default
' and logs a warning, or discards the record and logs an error. Accepted records update an
' existing dsPerc row and its causale totals or add new rows, saved through SalvaRigaPerc and
' SalvaRigaRigh. Both logs are written to per-user files at the end, and oCleM770.bInImportAscii
' stays True for the whole run.
Imports System.IO
Imports System.Text
Imports SytaVan.CLN__STD

Partial Public Class FRMPERIGH
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns True when no record produced an error. Returns False when at least one record did,
    ''' or when an exception reached the outer Catch; that path has no Return, so the function
    ''' yields the Boolean default. With bImportaFile False every check and log still runs, but
    ''' dsPerc and dsRigh are left unchanged. strCampoRif is used only by the lookup by reference
    ''' code.
    ''' </summary>
    Public Overridable Function ImportaFile(ByVal strFile As String, ByVal bImportaFile As Boolean, ByVal strCampoRif As String) As Boolean

        Dim strRec As String
        Dim strLine As String
        Dim strMyTesto As String
        ' Set to Nothing before the Try so the outer Catch can tell whether the file was ever
        ' opened.
        Dim sr As StreamReader
        ' Both writers start as Nothing so the Catch block closes only the ones that were actually
        ' created.
        Dim swErrori As StreamWriter = Nothing
        Dim swAvvisi As StreamWriter = Nothing
        Dim nCounter As Integer
        ' strErrori collects messages for discarded records, and strAvvisi for records kept with a
        ' substituted value. Neither reaches disk until the loop has finished.
        Dim strErrori As New StringBuilder
        Dim strAvvisi As New StringBuilder
        ' These flags go with every WriteLogImport call for their own log and are reset at the
        ' start of each record, so their state never carries over from one line to the next.
        Dim bIntestazioneErrori As Boolean
        Dim bIntestazioneAvvisi As Boolean
        ' Reused for every message; each message is built just before its WriteLogImport call.
        Dim strMessaggio As String

        sr = Nothing
        bIntestazioneErrori = False
        bIntestazioneAvvisi = False
        ' nCounter becomes the 1-based physical line number and also counts rejected lines, so the
        ' numbers in the logs match the file.
        nCounter = 0
        Try

            ' Raised before the file is opened and lowered only in the Finally block, so it stays
            ' True exactly while the import runs, even if an exception escapes.
            oCleM770.bInImportAscii = True

            ' The reader opens the file with the StreamReader default encoding handling, so the
            ' length check below counts decoded characters.
            sr = New StreamReader(strFile)

            Do
                ' ReadLine returns Nothing at end of file. That is the only way out of the loop,
                ' because strRec is otherwise assigned only substrings or an empty string.
                strRec = sr.ReadLine
                If strRec Is Nothing Then
                    Exit Do
                Else
                    ' strLine keeps the untouched line for the log messages, because strRec is
                    ' shortened after every field.
                    strLine = strRec
                    ' Incremented before any check, so a rejected line still uses up its number.
                    nCounter += 1
                    bIntestazioneErrori = False
                    bIntestazioneAvvisi = False
                End If

                ' The field widths cut below add up to exactly 992: 78 for type and identifiers,
                ' 526 for fields 5 to 19, 7 for causale, anno and anticipazione, 40 for the first
                ' two amounts, 1 for codice and 17 amounts of 20 each (340). A line of any other
                ' length is discarded before any field is read.
                If strRec.Length <> 992 Then
                    strMessaggio = "Il record ha una lunghezza (" & strLine.Length & ") non corrispondente a quella richiesta da tracciato (992). Verrà scartato."
                    WriteLogImport(strErrori, bIntestazioneErrori, nCounter, strLine, strMessaggio)
                    Continue Do
                End If

                '1)CR_TipoImportazione
                Dim strCr_TipoImportazione As String
                ' The first character is neither upper-cased nor trimmed, so a lowercase "a" or
                ' "i" is rejected: it logs a warning and is treated as " ".
                strCr_TipoImportazione = strRec.Substring(0, 1)
                Select Case strCr_TipoImportazione
                    Case " ", "I", "A"
                    Case Else
                        strMessaggio = "Il record ha nel campo Tipo Importazione un valore non valido '" & strCr_TipoImportazione & "', il record verrà comunque valutato utilizzando come Tipo Importazione=' '."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strCr_TipoImportazione = " "
                End Select
                ' Every field is read at offset 0 and then cut off the front of strRec. Order and
                ' widths must match the layout exactly; changing one width shifts every later
                ' field.
                strRec = strRec.Substring(1)

                '2)DP_CodiceFiscaleDip
                Dim strDp_CodiceFiscaleDip As String
                ' Upper-cased and trimmed, so an all-blank field becomes "" and skips the
                ' fiscal-code lookup.
                strDp_CodiceFiscaleDip = strRec.Substring(0, 16).ToUpper.Trim
                strRec = strRec.Substring(16)

                '3)DP_PartitaIVADip
                Dim strDp_PartitaIVADip As String
                strDp_PartitaIVADip = strRec.Substring(0, 11).ToUpper.Trim
                strRec = strRec.Substring(11)

                '4)DP_CodiceRiferimento
                Dim strDp_CodiceRiferimento As String
                ' The reference code keeps its original case, unlike the two fields before it.
                strDp_CodiceRiferimento = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                ' The lookups cascade, and 0 means not found. Fiscal code comes first, partita IVA
                ' only if that gave 0 or was blank, then the reference code with strCampoRif.
                ' Example: blank fiscal code plus a partita IVA that is found gives that conto,
                ' and the reference code is never consulted.
                Dim nDConto As Integer
                nDConto = 0
                If strDp_CodiceFiscaleDip <> "" Then
                    nDConto = oCleM770.CercaContoFornitoreDaCodiceFiscale(DittaCorrente, strDp_CodiceFiscaleDip)
                End If
                If nDConto = 0 Then
                    If strDp_PartitaIVADip <> "" Then
                        nDConto = oCleM770.CercaContoFornitoreDaPartitaIVA(DittaCorrente, strDp_PartitaIVADip)
                    End If
                End If
                If nDConto = 0 Then
                    If strDp_CodiceRiferimento <> "" Then
                        nDConto = oCleM770.CercaContoFornitoreDaCodiceRiferimento(DittaCorrente, strDp_CodiceRiferimento, strCampoRif)
                    End If
                End If
                ' No lookup matched. The record is discarded before fields 5 onward are parsed, so
                ' it logs no warnings for those fields.
                If nDConto = 0 Then
                    strMessaggio = "Non è stata trovata alcuna anagrafica fornitore con i campi Codice Fiscale, Partita IVA e Codice Riferimento indicati sul record. Verrà scartato."
                    WriteLogImport(strErrori, bIntestazioneErrori, nCounter, strLine, strMessaggio)
                    Continue Do
                End If

                '5)DP_CognomeDip
                Dim strDp_CognomeDip As String
                ' Names are only trimmed; an empty result later means the existing value is kept.
                strDp_CognomeDip = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                '6)DP_NomeDip
                Dim strDp_NomeDip As String
                strDp_NomeDip = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                '7)CX_Sesso
                Dim strCX_Sesso As String
                ' Upper-cased and trimmed. A blank is accepted silently as "", while any other
                ' letter outside the list logs a warning and becomes "".
                strCX_Sesso = strRec.Substring(0, 1).ToUpper.Trim
                strRec = strRec.Substring(1)
                Select Case strCX_Sesso
                    Case "S", "M", "F", ""
                    Case Else
                        strMessaggio = "Il record ha nel campo Sesso un valore non valido '" & strCX_Sesso & "', il record verrà comunque valutato utilizzando come Sesso=' '."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strCX_Sesso = ""
                End Select

                '8)CX_DataNascita
                Dim dCX_DataNascita As Date = Nothing
                Try
                    ' The 10 characters are trimmed, then day is read from positions 0-1, month
                    ' from 3-4 and year from 6-9; the characters at 2 and 5 are not checked.
                    ' Example: "25/12/1980" gives New Date(1980, 12, 25). "31/02/2000" fails in
                    ' the Date constructor. A blank field fails in Substring(6, 4) after trimming,
                    ' so an empty date always logs a warning.
                    dCX_DataNascita = New Date(NTSCInt(strRec.Substring(0, 10).Trim.Substring(6, 4)), NTSCInt(strRec.Substring(0, 10).Trim.Substring(3, 2)), NTSCInt(strRec.Substring(0, 10).Trim.Substring(0, 2)))
                Catch ex As Exception
                    strMessaggio = "Il record ha nel campo Data nascita un valore non valido '" & strRec.Substring(0, 10) & "', il record verrà comunque valutato utilizzando come Data Nascita='          '."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                    ' Nothing for a Date is its default value. The write code compares against
                    ' that default to leave cu_ddatnasc unchanged.
                    dCX_DataNascita = Nothing
                End Try
                strRec = strRec.Substring(10)

                '9)CX_LuogoNascita
                Dim strCX_LuogoNascita As String
                strCX_LuogoNascita = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                '-)CX_ProvinciaNascita
                Dim strCX_ProvinciaNascita As String
                ' Province codes are upper-cased and trimmed but not checked against any list.
                strCX_ProvinciaNascita = strRec.Substring(0, 2).ToUpper.Trim
                strRec = strRec.Substring(2)

                '10)CX_Categoria
                Dim strCX_Categoria As String
                strCX_Categoria = strRec.Substring(0, 2).ToUpper.Trim
                strRec = strRec.Substring(2)
                Select Case strCX_Categoria
                    ' The two-character field is trimmed first, so "A " matches "A"; a blank is
                    ' accepted silently as "".
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "K", "L", "M", "N", "P", "Q", "R", "S", "T", "T1", "T2", "T3", "T4", "U", "V", "W", "Y", "Z", "Z2", ""
                    Case Else
                        strMessaggio = "Il record ha nel campo Categoria un valore non valido '" & strCX_Categoria & "', il record verrà comunque valutato utilizzando come Categoria='  '."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strCX_Categoria = ""
                End Select

                '11)CX_Variazioni
                Dim strCX_Variazioni As String
                ' Not trimmed. A single space becomes "0" with no warning, and any other value
                ' outside the list becomes "0" with a warning. The value is therefore never empty
                ' after this Select.
                strCX_Variazioni = strRec.Substring(0, 1)
                Select Case strCX_Variazioni
                    Case "0", "1", "3", "8"
                    Case " "
                        strCX_Variazioni = "0"
                    Case Else
                        strMessaggio = "Il record ha nel campo Eventi eccez. un valore non valido '" & strCX_Variazioni & "', il record verrà comunque valutato utilizzando come Eventi eccez.='0'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strCX_Variazioni = "0"
                End Select
                strRec = strRec.Substring(1)

                '12)PS_LocalitaStabileOrg
                Dim strPS_LocalitaStabileOrg As String
                strPS_LocalitaStabileOrg = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                '-)PS_ProvinciaStabileOrg
                Dim strPS_ProvinciaStabileOrg As String
                strPS_ProvinciaStabileOrg = strRec.Substring(0, 2).ToUpper.Trim
                strRec = strRec.Substring(2)

                '-)PS_CodiceComuneStabileOrg
                Dim strPS_CodiceComuneStabileOrg As String
                ' The five-character comune code is upper-cased and trimmed with no further check;
                ' the same holds for the residence code below.
                strPS_CodiceComuneStabileOrg = strRec.Substring(0, 5).ToUpper.Trim
                strRec = strRec.Substring(5)

                '13)PS_LocalitaResidenza
                Dim strPS_LocalitaResidenza As String
                strPS_LocalitaResidenza = strRec.Substring(0, 50).Trim
                strRec = strRec.Substring(50)

                '-)PS_ProvinciaResidenza
                Dim strPS_ProvinciaResidenza As String
                strPS_ProvinciaResidenza = strRec.Substring(0, 2).ToUpper.Trim
                strRec = strRec.Substring(2)

                '-)PS_CodiceComuneResidenza
                Dim strPS_CodiceComuneResidenza As String
                strPS_CodiceComuneResidenza = strRec.Substring(0, 5).ToUpper.Trim
                strRec = strRec.Substring(5)

                '14)PS_CodiceFiscaleRappresentante
                Dim strPS_CodiceFiscaleRappresentante As String
                ' Unlike the earlier fiscal code, this one is trimmed but not upper-cased.
                strPS_CodiceFiscaleRappresentante = strRec.Substring(0, 16).Trim
                strRec = strRec.Substring(16)

                '15)PS_CodiceFiscaleEstero
                Dim strPS_CodiceFiscaleEstero As String
                ' Foreign fiscal code, address and city are kept as trimmed text with their
                ' original case.
                strPS_CodiceFiscaleEstero = strRec.Substring(0, 25).Trim
                strRec = strRec.Substring(25)

                '16)PS_IndirizzoEstero
                Dim strPs_IndirizzoEstero As String
                strPs_IndirizzoEstero = strRec.Substring(0, 100).Trim
                strRec = strRec.Substring(100)

                '17)PS_CittaEstero
                Dim strPS_CittaEstero As String
                strPS_CittaEstero = strRec.Substring(0, 100).Trim
                strRec = strRec.Substring(100)

                '18)PS_CodiceStatoEstero
                Dim nPS_CodiceStatoEstero As Integer
                nPS_CodiceStatoEstero = 0
                Try
                    ' A non-numeric value makes CInt throw and lands in the Catch with the same
                    ' warning. A negative value such as "-12" converts but fails the 0..9999 range
                    ' check. A blank skips the check and goes to NTSCInt. Both failure paths leave
                    ' 0, which the write code treats as "do not change".
                    If (strRec.Substring(0, 4).Trim <> "") AndAlso Not (CInt(strRec.Substring(0, 4).Trim) >= 0 And CInt(strRec.Substring(0, 4).Trim) <= 9999) Then
                        strMessaggio = "Il record ha nel campo Cod. stato estero un valore non valido '" & strRec.Substring(0, 4) & "', il record verrà comunque valutato utilizzando come Cod. stato estero='0'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        nPS_CodiceStatoEstero = 0
                    Else
                        nPS_CodiceStatoEstero = NTSCInt(strRec.Substring(0, 4).Trim)
                    End If
                Catch ex As Exception
                    strMessaggio = "Il record ha nel campo Cod. stato estero un valore non valido '" & strRec.Substring(0, 4) & "', il record verrà comunque valutato utilizzando come Cod. stato estero='0'."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                    nPS_CodiceStatoEstero = 0
                End Try
                ' The cut stays outside the Try, so the four characters are consumed whichever
                ' branch ran.
                strRec = strRec.Substring(4)

                '19)PS_FlagConfermaDati
                Dim strPS_FlagConfermaDati As String
                ' Trimmed and not upper-cased: a blank becomes "" and, like a lowercase "s", logs
                ' a warning and is set to "N".
                strPS_FlagConfermaDati = strRec.Substring(0, 1).Trim
                strRec = strRec.Substring(1)
                Select Case strPS_FlagConfermaDati
                    Case "S", "N"
                    Case Else
                        strMessaggio = "Il record ha nel campo Flag conferma un valore non valido '" & strPS_FlagConfermaDati & "', il record verrà comunque valutato utilizzando come Flag conferma='N'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strPS_FlagConfermaDati = "N"
                End Select

                '20)RHCausale
                Dim strRHCausale As String
                ' The causale is the one required field checked after the lookup. A blank or
                ' unknown code discards the record. Warnings already logged for earlier fields of
                ' this record stay in strAvvisi.
                strRHCausale = strRec.Substring(0, 2).ToUpper.Trim
                strRec = strRec.Substring(2)
                Select Case strRHCausale
                    Case "A", "B", "C", "D", "E", "G", "H", "I", "L", "L1", "M", "M1", "N", "O", "O1", "P", "Q", "R", "S", "T", "U", "V", "V1", "W", "X", "Y", "Z"
                    Case Else
                        strMessaggio = "Nel record non è stata indicata una Causale valida. Verrà scartato."
                        WriteLogImport(strErrori, bIntestazioneErrori, nCounter, strLine, strMessaggio)
                        Continue Do
                End Select

                '21)RHAnno
                Dim nRHAnno As Integer
                nRHAnno = 0
                Try
                    ' Same rules as the foreign state code: non-numeric or out-of-range values log
                    ' a warning and leave 0.
                    If (strRec.Substring(0, 4).Trim <> "") AndAlso Not (CInt(strRec.Substring(0, 4).Trim) >= 0 And CInt(strRec.Substring(0, 4).Trim) <= 9999) Then
                        strMessaggio = "Il record ha nel campo Anno un valore non valido '" & strRec.Substring(0, 4) & "', il record verrà comunque valutato utilizzando come Anno='0'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        nRHAnno = 0
                    Else
                        nRHAnno = NTSCInt(strRec.Substring(0, 4).Trim)
                    End If
                Catch ex As Exception
                    strMessaggio = "Il record ha nel campo Anno un valore non valido '" & strRec.Substring(0, 4) & "', il record verrà comunque valutato utilizzando come Anno='0'."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                    nRHAnno = 0
                End Try
                strRec = strRec.Substring(4)

                '22)RHAnticipazione
                Dim strRHAnticipazione As String
                ' Like the confirmation flag, a blank or lowercase value logs a warning and
                ' becomes "N".
                strRHAnticipazione = strRec.Substring(0, 1).Trim
                strRec = strRec.Substring(1)
                Select Case strRHAnticipazione
                    Case "S", "N"
                    Case Else
                        strMessaggio = "Il record ha nel campo Anticipazione un valore non valido '" & strRHAnticipazione & "', il record verrà comunque valutato utilizzando come Anticipazione='N'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strRHAnticipazione = "N"
                End Select

                '23)RHTotLordo
                Dim curRHTotlordo As Decimal
                curRHTotlordo = 0
                ' GetImporto reports whether the 20 characters could be read as an amount. The
                ' variable is preset to 0 before the call, and the message tells the user 0 is
                ' used.
                If Not GetImporto(strRec.Substring(0, 20), curRHTotlordo) Then
                    strMessaggio = "Il record ha nel campo Lordo corrisposto un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '24)RHNonSogg
                Dim curRHNonSogg As Decimal = 0
                ' Every amount field from here to the end repeats this pattern: preset to 0, parse
                ' 20 characters, warn on failure, then cut 20 characters.
                If Not GetImporto(strRec.Substring(0, 20), curRHNonSogg) Then
                    strMessaggio = "Il record ha nel campo Non sogg. reg. conv. un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '25)RHCodice
                Dim strRHCodice As String
                ' Same handling as the variazioni field: a single space becomes "0" silently, and
                ' any other value outside 0-3 becomes "0" with a warning.
                strRHCodice = strRec.Substring(0, 1)
                Select Case strRHCodice
                    Case "0", "1", "2", "3"
                    Case " "
                        strRHCodice = "0"
                    Case Else
                        strMessaggio = "Il record ha nel campo Codice un valore non valido '" & strRHCodice & "', il record verrà comunque valutato utilizzando come Codice='0'."
                        WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                        strRHCodice = "0"
                End Select
                strRec = strRec.Substring(1)

                '26)RHAltriNonSogg
                Dim curRHAltriNonSogg As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAltriNonSogg) Then
                    strMessaggio = "Il record ha nel campo Altri non soggetti un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '27)RHImponibile
                Dim curRHImponibile As Decimal = 0
                ' A failed amount never discards the record; only the missing conto, a bad causale
                ' or a wrong length does.
                If Not GetImporto(strRec.Substring(0, 20), curRHImponibile) Then
                    strMessaggio = "Il record ha nel campo Imponibile un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '28)RHRitenutaAcconto
                Dim curRHRitenutaAcconto As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHRitenutaAcconto) Then
                    strMessaggio = "Il record ha nel campo Riten. a titolo di acconto un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '29)RHRitenutaImposta
                Dim curRHRitenutaImposta As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHRitenutaImposta) Then
                    strMessaggio = "Il record ha nel campo Riten. a titolo di imposta un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '30)RHRitenutaSospesa
                Dim curRHRitenutaSospesa As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHRitenutaSospesa) Then
                    strMessaggio = "Il record ha nel campo Ritenute sospese un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '31)RHAddizRegAcconto
                Dim curRHAddizRegAcconto As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizRegAcconto) Then
                    strMessaggio = "Il record ha nel campo Addiz. reg. titolo acconto un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '32)RHAddizRegImposta
                Dim curRHAddizRegImposta As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizRegImposta) Then
                    strMessaggio = "Il record ha nel campo Addiz. reg. titolo imposta un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '33)RHAddizRegSospesa
                Dim curRHAddizRegSospesa As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizRegSospesa) Then
                    strMessaggio = "Il record ha nel campo Addiz. reg. sospesa un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '34)RHAddizComAcconto
                Dim curRHAddizComAcconto As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizComAcconto) Then
                    strMessaggio = "Il record ha nel campo Addiz. comun. titolo acconto un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '35)RHAddizComImposta
                Dim curRHAddizComImposta As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizComImposta) Then
                    strMessaggio = "Il record ha nel campo Addiz. comun. titolo imposta un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '36)RHAddizComSospesa
                Dim curRHAddizComSospesa As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHAddizComSospesa) Then
                    strMessaggio = "Il record ha nel campo Addiz. comun. sospesa un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '37)RHImponibileAP
                Dim curRHImponibileAP As Decimal = 0
                ' The two prior-year amounts are also copied into the new dsRigh row created for
                ' tipo "A" further down.
                If Not GetImporto(strRec.Substring(0, 20), curRHImponibileAP) Then
                    strMessaggio = "Il record ha nel campo Imponibile anni prec. un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '38)RHRitenuteAP
                Dim curRHRitenuteAP As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curRHRitenuteAP) Then
                    strMessaggio = "Il record ha nel campo Ritenute anni prec. un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '39)PRRitenutaDitta
                Dim curPRRitenutaDitta As Decimal = 0
                ' The last four amounts are only added in the tipo " " update path and only
                ' assigned in the new-row path.
                If Not GetImporto(strRec.Substring(0, 20), curPRRitenutaDitta) Then
                    strMessaggio = "Il record ha nel campo Riten. previdenz. carico ditta un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '40)PRRitenutaPercipiente
                Dim curPRRitenutaPercipiente As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curPRRitenutaPercipiente) Then
                    strMessaggio = "Il record ha nel campo Riten. prev. carico percip. un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '41)PRSpeseImborsate
                Dim curPRSpeseImborsate As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curPRSpeseImborsate) Then
                    strMessaggio = "Il record ha nel campo Spese rimborsate un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                strRec = strRec.Substring(20)

                '42)PRRitenuteRimborsate
                Dim curPRRitenuteRimborsate As Decimal = 0
                If Not GetImporto(strRec.Substring(0, 20), curPRRitenuteRimborsate) Then
                    strMessaggio = "Il record ha nel campo Ritenute rimborsate un valore non valido '" & strRec.Substring(0, 20) & "', il record verrà valutato utilizzando per il campo il valore 0."
                    WriteLogImport(strAvvisi, bIntestazioneAvvisi, nCounter, strLine, strMessaggio)
                End If
                ' The last amount fills the final 20 characters, so nothing remains. An empty
                ' string rather than Nothing keeps the Loop While condition true.
                strRec = ""

                'Scrittura dei dati nel database
                If bImportaFile = False Then Continue Do

                ' From here on the record changes data; in a check-only run the Continue Do above
                ' has already skipped it. bScritto records whether an existing dsPerc row took the
                ' record.
                Dim bScritto As Boolean
                bScritto = False

                ' The update path needs tipo " " or "A" and a dsPerc row with this conto; tipo "I"
                ' always goes to the insertion below.
                If (strCr_TipoImportazione = " " Or strCr_TipoImportazione = "A") AndAlso dsPerc.Tables(0).Select("cu_dconto=" & nDConto).Length > 0 Then
                    'Ricerco se esiste già il soggetto con quel conto
                    For i As Integer = dsPerc.Tables(0).Rows.Count - 1 To 0 Step -1
                        ' The loop runs backwards, so among rows sharing the conto the one with
                        ' the highest index is tried first. A row without the causale does not
                        ' stop the search; earlier rows are still tried.
                        If NTSCInt(dsPerc.Tables(0).Rows(i).Item("cu_dconto")) = nDConto Then
                            ' The position moves before dsRigh is queried, so the causale lookup
                            ' runs with this row current.
                            dcPerc.Position = i
                            ' CStrSQL turns the causale into a quoted literal for the DataTable
                            ' filter expression.
                            If dsRigh.Tables(0).Select("cu_hcausale=" & CStrSQL(strRHCausale)).Length > 0 Then
                                bScritto = True
                                With dsPerc.Tables(0).Rows(i)
                                    ' Only non-empty values overwrite, so blank fields in the file
                                    ' keep the data already on the row.
                                    If strDp_CognomeDip <> "" Then
                                        .Item("cu_dcognomedip") = strDp_CognomeDip
                                    End If
                                    If strDp_NomeDip <> "" Then
                                        .Item("cu_dnomedip") = strDp_NomeDip
                                    End If
                                    If strCX_Sesso <> "" Then
                                        .Item("cu_dsesso") = strCX_Sesso
                                    End If
                                    ' Skips the write when the date is the default, whether the
                                    ' field was blank or invalid.
                                    If dCX_DataNascita <> Nothing Then
                                        .Item("cu_ddatnasc") = dCX_DataNascita
                                    End If
                                    If strCX_LuogoNascita <> "" Then
                                        .Item("cu_dcitnasc") = strCX_LuogoNascita
                                    End If
                                    If strCX_ProvinciaNascita <> "" Then
                                        .Item("cu_dpronasc") = strCX_ProvinciaNascita
                                    End If
                                    If strCX_Categoria <> "" Then
                                        .Item("cu_dcateg") = strCX_Categoria
                                    End If
                                    ' The variazioni value is never "" at this point, so
                                    ' cu_deventi is always written.
                                    If strCX_Variazioni <> "" Then
                                        .Item("cu_deventi") = strCX_Variazioni
                                    End If
                                    If strPS_LocalitaStabileOrg <> "" Then
                                        .Item("cu_dcomune14") = strPS_LocalitaStabileOrg
                                    End If
                                    If strPS_ProvinciaStabileOrg <> "" Then
                                        .Item("cu_dprov14") = strPS_ProvinciaStabileOrg
                                    End If
                                    If strPS_CodiceComuneStabileOrg <> "" Then
                                        .Item("cu_dcodcomu14") = strPS_CodiceComuneStabileOrg
                                    End If
                                    If strPS_LocalitaResidenza <> "" Then
                                        .Item("cu_dcomune15") = strPS_LocalitaResidenza
                                    End If
                                    If strPS_ProvinciaResidenza <> "" Then
                                        .Item("cu_dprov15") = strPS_ProvinciaResidenza
                                    End If
                                    If strPS_CodiceComuneResidenza <> "" Then
                                        .Item("cu_dcodcomu15") = strPS_CodiceComuneResidenza
                                    End If
                                    If strPS_CodiceFiscaleRappresentante <> "" Then
                                        .Item("cu_dcodfisrapp") = strPS_CodiceFiscaleRappresentante
                                    End If
                                    If strPS_CodiceFiscaleEstero <> "" Then
                                        .Item("cu_dcodfisest") = strPS_CodiceFiscaleEstero
                                    End If
                                    If strPs_IndirizzoEstero <> "" Then
                                        .Item("cu_dindirest") = strPs_IndirizzoEstero
                                    End If
                                    If strPS_CittaEstero <> "" Then
                                        .Item("cu_dcitest") = strPS_CittaEstero
                                    End If
                                    ' 0 stands for "not supplied", so a state code of 0 in the
                                    ' file cannot clear an existing one.
                                    If nPS_CodiceStatoEstero <> 0 Then
                                        .Item("cu_dcodstatest") = nPS_CodiceStatoEstero
                                    End If
                                    ' Only "S" sets the flag to "1"; "N" leaves whatever the row
                                    ' already holds.
                                    If strPS_FlagConfermaDati = "S" Then
                                        .Item("cu_dflag") = "1"
                                    End If
                                End With

                                ' Tipo " " adds each amount to the first dsRigh row for the
                                ' causale. Example: a stored cu_himpon of 1000.00 plus 250.00 from
                                ' the file gives 1250.00. Anno, anticipazione and codice are left
                                ' unchanged on this path.
                                If strCr_TipoImportazione = " " Then
                                    With dsRigh.Tables(0).Select("cu_hcausale=" & CStrSQL(strRHCausale))(0)
                                        .Item("cu_htotlordo") = NTSCDec(.Item("cu_htotlordo")) + curRHTotlordo
                                        .Item("cu_hnonsogg") = NTSCDec(.Item("cu_hnonsogg")) + curRHNonSogg
                                        .Item("cu_haltrinonsogg") = NTSCDec(.Item("cu_haltrinonsogg")) + curRHAltriNonSogg
                                        .Item("cu_himpon") = NTSCDec(.Item("cu_himpon")) + curRHImponibile
                                        .Item("cu_hritacc") = NTSCDec(.Item("cu_hritacc")) + curRHRitenutaAcconto
                                        .Item("cu_hritimp") = NTSCDec(.Item("cu_hritimp")) + curRHRitenutaImposta
                                        .Item("cu_hritsosp") = NTSCDec(.Item("cu_hritsosp")) + curRHRitenutaSospesa
                                        .Item("cu_haddregacc") = NTSCDec(.Item("cu_haddregacc")) + curRHAddizRegAcconto
                                        .Item("cu_haddregimp") = NTSCDec(.Item("cu_haddregimp")) + curRHAddizRegImposta
                                        .Item("cu_haddregsosp") = NTSCDec(.Item("cu_haddregsosp")) + curRHAddizRegSospesa
                                        .Item("cu_haddcomacc") = NTSCDec(.Item("cu_haddcomacc")) + curRHAddizComAcconto
                                        .Item("cu_haddcomimp") = NTSCDec(.Item("cu_haddcomimp")) + curRHAddizComImposta
                                        .Item("cu_haddcomsosp") = NTSCDec(.Item("cu_haddcomsosp")) + curRHAddizComSospesa
                                        .Item("cu_himponprec") = NTSCDec(.Item("cu_himponprec")) + curRHImponibileAP
                                        .Item("cu_hritprec") = NTSCDec(.Item("cu_hritprec")) + curRHRitenuteAP
                                        .Item("cu_hprritenutdit") = NTSCDec(.Item("cu_hprritenutdit")) + curPRRitenutaDitta
                                        .Item("cu_hprritenutper") = NTSCDec(.Item("cu_hprritenutper")) + curPRRitenutaPercipiente
                                        .Item("cu_hsperimb") = NTSCDec(.Item("cu_hsperimb")) + curPRSpeseImborsate
                                        .Item("cu_hritrimb") = NTSCDec(.Item("cu_hritrimb")) + curPRRitenuteRimborsate
                                    End With
                                Else
                                    ' Tipo "A" appends a new dsRigh row and moves dcRigh to it.
                                    ' Only anno, anticipazione, codice and three amounts are
                                    ' assigned to it in this branch.
                                    grvRigh.Focus()
                                    grvRigh.NTSNuovo("")
                                    dsRigh.Tables(0).Rows.Add()
                                    dcRigh.Position = dsRigh.Tables(0).Rows.Count - 1
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_hanno") = nRHAnno
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_hanticip") = strRHAnticipazione
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_hcodice") = strRHCodice
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_haltrinonsogg") = curRHAltriNonSogg
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_himponprec") = curRHImponibileAP
                                    dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_hritprec") = curRHRitenuteAP
                                End If
                                ' Saves the current dsRigh row for both tipo branches.
                                SalvaRigaRigh(False)

                                ' One matching row takes the record; the remaining rows are not
                                ' examined.
                                Exit For
                            End If
                        End If
                    Next
                End If

                ' Reached when the conto is missing from dsPerc, when none of its rows has the
                ' causale, or when tipo is "I". A tipo " " record whose conto exists but lacks the
                ' causale therefore adds a new dsPerc row with the same cu_dconto.
                If Not bScritto Then
                    If strCr_TipoImportazione <> "A" Then
                        grvPerc.Focus()
                        grvPerc.NTSNuovo("")
                        dsPerc.Tables(0).Rows.Add()
                        ' cu_dconto is assigned first, and the check below fills cu_dcodfisdip
                        ' only if it is still blank after that assignment.
                        dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1).Item("cu_dconto") = nDConto
                        If NTSCStr(dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1).Item("cu_dcodfisdip")).Trim = "" Then
                            ' The oCleM770 flag is raised only around the cu_dcodfisdip assignment
                            ' and lowered straight after it.
                            oCleM770.bInInserimentoConto = True
                            ' The fallback order is fiscal code, then partita IVA, then the
                            ' literal "da compilare". A conto found only through the reference
                            ' code with both identifiers blank gets the literal.
                            If strDp_CodiceFiscaleDip.Trim <> "" Then
                                dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1).Item("cu_dcodfisdip") = strDp_CodiceFiscaleDip
                            Else
                                If strDp_PartitaIVADip.Trim <> "" Then
                                    dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1).Item("cu_dcodfisdip") = strDp_PartitaIVADip
                                Else
                                    dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1).Item("cu_dcodfisdip") = "da compilare"
                                End If
                            End If
                            oCleM770.bInInserimentoConto = False
                        End If
                        ' dcPerc moves to the new row before its fields are filled and saved.
                        dcPerc.Position = dsPerc.Tables(0).Rows.Count - 1
                        ' Same rule as the update path: only non-empty values are written.
                        With dsPerc.Tables(0).Rows(dsPerc.Tables(0).Rows.Count - 1)
                            If strDp_CognomeDip <> "" Then
                                .Item("cu_dcognomedip") = strDp_CognomeDip
                            End If
                            If strDp_NomeDip <> "" Then
                                .Item("cu_dnomedip") = strDp_NomeDip
                            End If
                            If strCX_Sesso <> "" Then
                                .Item("cu_dsesso") = strCX_Sesso
                            End If
                            If dCX_DataNascita <> Nothing Then
                                .Item("cu_ddatnasc") = dCX_DataNascita
                            End If
                            If strCX_LuogoNascita <> "" Then
                                .Item("cu_dcitnasc") = strCX_LuogoNascita
                            End If
                            If strCX_ProvinciaNascita <> "" Then
                                .Item("cu_dpronasc") = strCX_ProvinciaNascita
                            End If
                            If strCX_Categoria <> "" Then
                                .Item("cu_dcateg") = strCX_Categoria
                            End If
                            If strCX_Variazioni <> "" Then
                                .Item("cu_deventi") = strCX_Variazioni
                            End If
                            If strPS_LocalitaStabileOrg <> "" Then
                                .Item("cu_dcomune14") = strPS_LocalitaStabileOrg
                            End If
                            If strPS_ProvinciaStabileOrg <> "" Then
                                .Item("cu_dprov14") = strPS_ProvinciaStabileOrg
                            End If
                            If strPS_CodiceComuneStabileOrg <> "" Then
                                .Item("cu_dcodcomu14") = strPS_CodiceComuneStabileOrg
                            End If
                            If strPS_LocalitaResidenza <> "" Then
                                .Item("cu_dcomune15") = strPS_LocalitaResidenza
                            End If
                            If strPS_ProvinciaResidenza <> "" Then
                                .Item("cu_dprov15") = strPS_ProvinciaResidenza
                            End If
                            If strPS_CodiceComuneResidenza <> "" Then
                                .Item("cu_dcodcomu15") = strPS_CodiceComuneResidenza
                            End If
                            If strPS_CodiceFiscaleRappresentante <> "" Then
                                .Item("cu_dcodfisrapp") = strPS_CodiceFiscaleRappresentante
                            End If
                            If strPS_CodiceFiscaleEstero <> "" Then
                                .Item("cu_dcodfisest") = strPS_CodiceFiscaleEstero
                            End If
                            If strPs_IndirizzoEstero <> "" Then
                                .Item("cu_dindirest") = strPs_IndirizzoEstero
                            End If
                            If strPS_CittaEstero <> "" Then
                                .Item("cu_dcitest") = strPS_CittaEstero
                            End If
                            If nPS_CodiceStatoEstero <> 0 Then
                                .Item("cu_dcodstatest") = nPS_CodiceStatoEstero
                            End If
                            If strPS_FlagConfermaDati = "S" Then
                                .Item("cu_dflag") = "1"
                            End If
                        End With

                        ' No dsRigh row is added here. The following lines write into whatever row
                        ' is last in dsRigh after SalvaRigaPerc; if that table is empty, Rows(-1)
                        ' throws and the outer Catch ends the whole import.
                        SalvaRigaPerc(False)

                        grvRigh.Focus()
                        ' Unlike the tipo " " path, every amount is assigned directly rather than
                        ' summed.
                        dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1).Item("cu_hcausale") = strRHCausale
                        With dsRigh.Tables(0).Rows(dsRigh.Tables(0).Rows.Count - 1)
                            .Item("cu_hanno") = nRHAnno
                            .Item("cu_hanticip") = strRHAnticipazione
                            .Item("cu_hcodice") = strRHCodice
                            .Item("cu_htotlordo") = curRHTotlordo
                            .Item("cu_hnonsogg") = curRHNonSogg
                            .Item("cu_haltrinonsogg") = curRHAltriNonSogg
                            .Item("cu_himpon") = curRHImponibile
                            .Item("cu_hritacc") = curRHRitenutaAcconto
                            .Item("cu_hritimp") = curRHRitenutaImposta
                            .Item("cu_hritsosp") = curRHRitenutaSospesa
                            .Item("cu_haddregacc") = curRHAddizRegAcconto
                            .Item("cu_haddregimp") = curRHAddizRegImposta
                            .Item("cu_haddregsosp") = curRHAddizRegSospesa
                            .Item("cu_haddcomacc") = curRHAddizComAcconto
                            .Item("cu_haddcomimp") = curRHAddizComImposta
                            .Item("cu_haddcomsosp") = curRHAddizComSospesa
                            .Item("cu_himponprec") = curRHImponibileAP
                            .Item("cu_hritprec") = curRHRitenuteAP
                            .Item("cu_hprritenutdit") = curPRRitenutaDitta
                            .Item("cu_hprritenutper") = curPRRitenutaPercipiente
                            .Item("cu_hsperimb") = curPRSpeseImborsate
                            .Item("cu_hritrimb") = curPRRitenuteRimborsate
                        End With
                        ' Saves the new causale row just filled in.
                        SalvaRigaRigh(False)
                    Else
                        ' Tipo "A" only adds to a conto and causale that already exist, so with no
                        ' match the record is discarded as an error.
                        strMessaggio = "Nel record è indicato Tipo Importazione='A' da aggiungere ad una specifica causale che però non è stata trovata. Verrà scartato."
                        WriteLogImport(strErrori, bIntestazioneErrori, nCounter, strLine, strMessaggio)
                    End If
                End If

            Loop While Not strRec Is Nothing

            ' Closed before the logs are written.
            sr.Close()

            ' Leaves the grid on its first row once all records are processed.
            grvPerc.Focus()
            dcPerc.Position = 0

            If strAvvisi.Length > 0 Then
                ' The path is oApp.Dir plus a fixed prefix, the user's name and ".log". With
                ' append False, each import overwrites that user's previous log. The text is
                ' strFile followed directly by the collected messages.
                swAvvisi = New StreamWriter(oApp.Dir & "\" & "BNPEM770_Avvisi_Import_" & oApp.User.Nome & ".log", False)
                swAvvisi.WriteLine(strFile & strAvvisi.ToString)
                swAvvisi.Flush()
                swAvvisi.Close()
                ' The log is opened in Notepad so the user sees it at once.
                NTSProcessStart("notepad", oApp.Dir & "\" & "BNPEM770_Avvisi_Import_" & oApp.User.Nome & ".log")
            End If

            ' Only errors decide the result: a run with warnings but no errors still returns True.
            If strErrori.Length > 0 Then
                swErrori = New StreamWriter(oApp.Dir & "\" & "BNPEM770_Errori_Import_" & oApp.User.Nome & ".log", False)
                swErrori.WriteLine(strFile & strErrori.ToString)
                swErrori.Flush()
                swErrori.Close()
                NTSProcessStart("notepad", oApp.Dir & "\" & "BNPEM770_Errori_Import_" & oApp.User.Nome & ".log")
                ' False tells the caller that at least one record was discarded; the records that
                ' were accepted have already been saved.
                Return False
            Else
                Return True
            End If

        Catch exIn As Exception

            ' Each close has its own Try, so a failure closing one stream neither skips the others
            ' nor replaces the exception being reported.
            Try
                If sr IsNot Nothing Then sr.Close()
            Catch exInCloseFile As Exception

            End Try
            Try
                If swErrori IsNot Nothing Then swErrori.Close()
            Catch exErr As Exception

            End Try
            Try
                If swAvvisi IsNot Nothing Then swAvvisi.Close()
            Catch exAvvis As Exception

            End Try
            ' GestError reports the original exception; the function then ends without a Return
            ' and so yields False.
            strMyTesto = CLN__STD.GestError(exIn, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

            ' Finally also runs on both Return paths, so the flag is cleared however the import
            ' ends.
            oCleM770.bInImportAscii = False

        End Try
    End Function

End Class
