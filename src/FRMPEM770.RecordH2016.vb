' Builds one fixed-layout record line starting with "H" from a single data row and passes it on by
' calling ScriviRigaInFile. The line is assembled in the shared strRiga field. It starts with an
' 89-character fixed header, followed by a run of 24-character fields. Each field is an
' 8-character code such as AU001004 plus a 16-character value, written only for columns holding a
' non-blank text or a non-zero amount. Longer texts are first split by RiempiVettore into the
' shared strRigaD array and emitted as repeated fields, and after padding and a 9-character tail
' the line is written and lCountRecordH is advanced.
Partial Public Class FRMPEM770
    Inherits FRM__CHIL

    ''' <summary>
    ''' strCodfis fills the first 16-character slot and nIndex the 8-digit slot after it, while dtrT
    ''' supplies every other value. lProgrCertif is read from the class and is not changed here. Any
    ''' exception, such as DataRow.Item failing on a column dtrT lacks, leaves the line unwritten
    ''' and the counter unchanged.
    ''' </summary>
    Public Overridable Sub ScriviRigaH_2016_SINTETICA(ByVal strCodfis As String, ByVal dtrT As DataRow, ByVal nIndex As Integer)
        Dim CampoDiTest As String = ""
        Dim soggettoAnnullato As Boolean = False
        Dim bDatiPrevidenziali As Boolean = False

        ' Reused by every amount field below and always reassigned just before it is appended, so
        ' a value never carries over from one field to the next.
        Dim strImporto As String = ""
        ' Loop index shared by both splitting loops; each loop restarts it at 1.
        Dim nProgrF As Integer = 0


        Try


            ' A row whose cu_bannull is "S" after trimming and upper-casing ends the method at
            ' once. strRiga is not rebuilt, nothing is written and lCountRecordH stays the same.
            soggettoAnnullato = (CLN__STD.NTSCStr(dtrT("cu_bannull")).Trim.ToUpper = "S")
            If soggettoAnnullato Then Exit Sub

            With dtrT
                ' Assigning rather than appending discards whatever the previous call left in
                ' strRiga, so each call starts a fresh line.
                strRiga = "H"

                ' Appending 16 spaces and then taking Left both pads and truncates: "ABC" becomes
                ' "ABC" plus 13 spaces, and a 20-character value keeps only its first 16. Every
                ' left-aligned text below uses the same pattern.
                strRiga += Left(strCodfis.Trim & "".PadLeft(16), 16)

                ' Zero-fills nIndex to 8 digits, so 42 gives "00000042". Right keeps the last 8
                ' characters, so a longer number loses its leading digits.
                strRiga += Right("".PadLeft(8, "0") & nIndex.ToString, 8)

                strRiga += Left(CLN__STD.NTSCStr(.Item("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)

                ' Same zero-fill on 5 digits: a value of 7 gives "00007".
                strRiga += Right("".PadLeft(5, "0") & CLN__STD.NTSCStr(lProgrCertif), 5)

                strRiga += "".PadLeft(17) 'riservato all'agenzia delle entrate-spazi
                strRiga += "".PadLeft(6) 'riservato all'agenzia delle entrate-spazi

                strRiga += "".PadLeft(14)

                strRiga += "".PadLeft(1)

                strRiga += "".PadLeft(4)

                ' This last blank closes the fixed header at 89 characters
                ' (1+16+8+16+5+17+6+14+1+4+1); every field appended after it is 8+16 = 24
                ' characters.
                strRiga += "".PadLeft(1)

                'dati relativi al CUD

                If CLN__STD.NTSCStr(.Item("cu_hcausale")).Trim <> "" Then strRiga += "AU001001" & Left(CLN__STD.NTSCStr(.Item("cu_hcausale")) & "".PadLeft(16), 16)

                ' Written only when the value converts to a non-zero integer, but the raw text is
                ' what goes in the field, right-aligned: a four-digit value becomes 12 spaces
                ' followed by its digits.
                If CLN__STD.NTSCInt(.Item("cu_hanno")) <> 0 Then strRiga += "AU001002" & Right("".PadLeft(16) & CLN__STD.NTSCStr(.Item("cu_hanno")), 16)
                ' The flag field appears whenever the column is non-blank. Its value is "1" only
                ' when the untrimmed text equals "S", and any other non-blank text gives "0",
                ' written as 15 spaces and the digit.
                If CLN__STD.NTSCStr(.Item("cu_hanticip")).Trim <> "" Then
                    strRiga += "AU001003"
                    strRiga += Right("".PadLeft(16) & IIf(CLN__STD.NTSCStr(.Item("cu_hanticip")) = "S", "1", "0").ToString, 16)
                End If

                ' Pattern for every amount field below: a zero amount is skipped. Otherwise each
                ' period in the text form becomes a comma, the last two characters are dropped,
                ' and the rest is right-aligned in 16. The length comes from the unreplaced text,
                ' which matches because Replace swaps one character for one; a 9-character text
                ' keeps its first 7, preceded by 9 spaces. Negative amounts are non-zero and are
                ' written too, and a kept part over 16 characters loses its leading characters to
                ' Right.
                If CLN__STD.NTSCDec(.Item("cu_htotlordo")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_htotlordo")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_htotlordo")).Length - 2)
                    strRiga += "AU001004" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hnonsogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hnonsogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hnonsogg")).Length - 2)
                    strRiga += "AU001005" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Like the year, this is tested as a non-zero integer but written as its raw text,
                ' right-aligned in 16.
                If CLN__STD.NTSCInt(.Item("cu_hcodice")) <> 0 Then
                    strRiga += "AU001006" & Right("".PadLeft(16) & CLN__STD.NTSCStr(.Item("cu_hcodice")), 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haltrinonsogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haltrinonsogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haltrinonsogg")).Length - 2)
                    strRiga += "AU001007" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Each amount from AU001008 to AU001021 is tested on its own, so any subset of
                ' them may appear in the line.
                If CLN__STD.NTSCDec(.Item("cu_himpon")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_himpon")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_himpon")).Length - 2)
                    strRiga += "AU001008" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritacc")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritacc")).Length - 2)
                    strRiga += "AU001009" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritimp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritimp")).Length - 2)
                    strRiga += "AU001010" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritsosp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritsosp")).Length - 2)
                    strRiga += "AU001011" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddregacc")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregacc")).Length - 2)
                    strRiga += "AU001012" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddregimp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregimp")).Length - 2)
                    strRiga += "AU001013" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddregsosp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregsosp")).Length - 2)
                    strRiga += "AU001014" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomacc")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomacc")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomacc")).Length - 2)
                    strRiga += "AU001015" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomimp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomimp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomimp")).Length - 2)
                    strRiga += "AU001016" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomsosp")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomsosp")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomsosp")).Length - 2)
                    strRiga += "AU001017" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_himponprec")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_himponprec")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_himponprec")).Length - 2)
                    strRiga += "AU001018" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritprec")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritprec")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritprec")).Length - 2)
                    strRiga += "AU001019" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hsperimb")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsperimb")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsperimb")).Length - 2)
                    strRiga += "AU001020" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' After this field the codes jump from AU001021 to AU001029; this method never
                ' emits the codes between them, and all fields go out in ascending code order.
                If CLN__STD.NTSCDec(.Item("cu_hritrimb")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritrimb")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritrimb")).Length - 2)
                    strRiga += "AU001021" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Pension-fund data are present when any of these text fields is non-blank or any
                ' of these amounts is non-zero. They control AU001031, AU001033 and AU001036.
                bDatiPrevidenziali = ((CLN__STD.NTSCStr(.Item("cu_hcfentreprev")).Trim <> "") _
                                       Or (CLN__STD.NTSCStr(.Item("cu_hentreprev")).Trim <> "") _
                                       Or (CLN__STD.NTSCStr(.Item("cu_hcodiceazienda")).Trim <> "") _
                                       Or CLN__STD.NTSCDec(.Item("cu_hprritenutdit")) <> 0 _
                                       Or CLN__STD.NTSCDec(.Item("cu_hprritenutper")) <> 0 _
                                       Or CLN__STD.NTSCDec(.Item("cu_himpaltricontrib")) <> 0 _
                                       Or CLN__STD.NTSCDec(.Item("cu_hcontribdovuti")) <> 0 _
                                       Or CLN__STD.NTSCDec(.Item("cu_hcontribversati")) <> 0)

                'Codice fiscale ente previdenziale
                CampoDiTest = CLN__STD.NTSCStr(.Item("cu_hcfentreprev")).Trim
                ' The code is trimmed before both the blank test and the padding, so leading
                ' spaces in the stored value do not reach the line.
                If CampoDiTest <> "" Then strRiga += "AU001029" & Left(CampoDiTest & "".PadLeft(16), 16)

                'Denominazione ente previdenziale
                If CLN__STD.NTSCStr(.Item("cu_hentreprev")).Trim <> "" Then
                    ' RiempiVettore receives the trimmed name, and the loop then reads strRigaD
                    ' from index 1. Each entry is appended as stored, with no padding or
                    ' truncation here.
                    RiempiVettore(CLN__STD.NTSCStr(.Item("cu_hentreprev")).Trim)

                    ' One AU001030 field per entry, stopping at the first blank entry or after
                    ' entry 20. Non-blank entries that follow a blank one are never written.
                    For nProgrF = 1 To 20
                        If strRigaD(nProgrF).Trim <> "" Then
                            strRiga += "AU001030" & strRigaD(nProgrF)
                        Else
                            Exit For
                        End If
                    Next
                End If

                'Codice ente previdenziale
                If bDatiPrevidenziali Then strRiga += "AU001031" & Left(CLN__STD.NTSCStr(.Item("cu_hcodenteprev")) & "".PadLeft(16), 16)

                'Codice ditta (datore di lavoro)
                If CLN__STD.NTSCStr(.Item("cu_hcodiceazienda")).Trim <> "" Then
                    ' Same split-and-loop as the name above, emitting AU001032 fields. This call
                    ' refills strRigaD, so each loop must read the array right after its own
                    ' RiempiVettore call.
                    RiempiVettore(CLN__STD.NTSCStr(.Item("cu_hcodiceazienda")).Trim)

                    For nProgrF = 1 To 20
                        If strRigaD(nProgrF).Trim <> "" Then
                            strRiga += "AU001032" & strRigaD(nProgrF)
                        Else
                            Exit For
                        End If
                    Next
                End If

                'Categoria di reddito
                If (CLN__STD.NTSCStr(.Item("cu_hcategoria")).Trim <> "") And bDatiPrevidenziali Then strRiga += "AU001033" & Left(CLN__STD.NTSCStr(.Item("cu_hcategoria")) & "".PadLeft(16), 16)

                ' AU001034 and AU001035 depend only on their own amounts, not on
                ' bDatiPrevidenziali, though a non-zero value in either also sets that flag.
                If CLN__STD.NTSCDec(.Item("cu_hprritenutdit")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hprritenutdit")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hprritenutdit")).Length - 2)
                    strRiga += "AU001034" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hprritenutper")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hprritenutper")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hprritenutper")).Length - 2)
                    strRiga += "AU001035" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Written whenever bDatiPrevidenziali is true, even when cu_haltricontrib is
                ' blank, in which case the value is "0". When the flag is false the field is left
                ' out whatever the column holds.
                If bDatiPrevidenziali Then strRiga += "AU001036" & Right("".PadLeft(16) & IIf(CLN__STD.NTSCStr(.Item("cu_haltricontrib")) = "S", "1", "0").ToString, 16)

                ' AU001037 to AU001039 are tested on their own amounts; each of them, when
                ' non-zero, has already made bDatiPrevidenziali true, so AU001031 and AU001036
                ' precede them in the line.
                If CLN__STD.NTSCDec(.Item("cu_himpaltricontrib")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_himpaltricontrib")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_himpaltricontrib")).Length - 2)
                    strRiga += "AU001037" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hcontribdovuti")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hcontribdovuti")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hcontribdovuti")).Length - 2)
                    strRiga += "AU001038" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hcontribversati")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hcontribversati")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hcontribversati")).Length - 2)
                    strRiga += "AU001039" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Codes AU001040 and AU001043 to AU001051 are not produced by this method.
                If CLN__STD.NTSCDec(.Item("cu_hsommefallimento")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsommefallimento")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsommefallimento")).Length - 2)
                    strRiga += "AU001041" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hsommecuratore")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsommecuratore")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsommecuratore")).Length - 2)
                    strRiga += "AU001042" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Trimmed first, so a value of spaces only counts as blank below.
                CampoDiTest = CLN__STD.NTSCStr(.Item("cu_hcfaltrisogg")).Trim

                ' An "N" in either letter case counts as no code, so AU001052 is omitted; any
                ' other non-blank text is written left-aligned in 16.
                If CampoDiTest.ToUpper = "N" Then CampoDiTest = ""
                If CampoDiTest <> "" Then strRiga += "AU001052" & Left(CampoDiTest & "".PadLeft(16), 16)

                ' Each amount from here to AU001062 is written on its own non-zero test, whether
                ' or not AU001052 was written.
                If CLN__STD.NTSCDec(.Item("cu_himponibaltrisogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_himponibaltrisogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_himponibaltrisogg")).Length - 2)
                    strRiga += "AU001053" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritaccaltrisogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritaccaltrisogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritaccaltrisogg")).Length - 2)
                    strRiga += "AU001054" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritimpaltrisogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritimpaltrisogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritimpaltrisogg")).Length - 2)
                    strRiga += "AU001055" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_hritsospaltrisogg")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritsospaltrisogg")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritsospaltrisogg")).Length - 2)
                    strRiga += "AU001056" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' AU001057 to AU001062 repeat the same zero-skip and two-character trim used for
                ' AU001012 to AU001017, reading the columns whose names end in "altri".
                If CLN__STD.NTSCDec(.Item("cu_haddregaccaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregaccaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregaccaltri")).Length - 2)
                    strRiga += "AU001057" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddregimpaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregimpaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregimpaltri")).Length - 2)
                    strRiga += "AU001058" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddregsospaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddregsospaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddregsospaltri")).Length - 2)
                    strRiga += "AU001059" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomaccaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomaccaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomaccaltri")).Length - 2)
                    strRiga += "AU001060" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomimpaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomimpaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomimpaltri")).Length - 2)
                    strRiga += "AU001061" & Right("".PadLeft(16) & strImporto, 16)
                End If

                If CLN__STD.NTSCDec(.Item("cu_haddcomsospaltri")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haddcomsospaltri")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haddcomsospaltri")).Length - 2)
                    strRiga += "AU001062" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Codice fiscale della Parte Autonoma
                If CLN__STD.NTSCStr(.Item("cu_hcfpartauton")).Trim <> "" Then strRiga += "AU001071" & Left(CLN__STD.NTSCStr(.Item("cu_hcfpartauton")) & "".PadLeft(16), 16)

                'Codice Fiscale del Pensionato della Parte Pressoterzi
                If CLN__STD.NTSCStr(.Item("cu_hcfpartpressoterzi")).Trim <> "" Then strRiga += "AU001072" & Left(CLN__STD.NTSCStr(.Item("cu_hcfpartpressoterzi")) & "".PadLeft(16), 16)

                'Codice Fiscale del Pensionato della Parte Propria
                If CLN__STD.NTSCStr(.Item("cu_hcfpartesproprio")).Trim <> "" Then strRiga += "AU001073" & Left(CLN__STD.NTSCStr(.Item("cu_hcfpartesproprio")) & "".PadLeft(16), 16)

                'Codice Fiscale del Debitore Principale1 
                If CLN__STD.NTSCStr(.Item("cu_hcfdebitoreprinc1")).Trim <> "" Then strRiga += "AU001101" & Left(CLN__STD.NTSCStr(.Item("cu_hcfdebitoreprinc1")) & "".PadLeft(16), 16)

                'Somme erogate 1
                If CLN__STD.NTSCDec(.Item("cu_hsommeerogate1")) <> 0 Then
                    ' The two debtor groups, AU001101 to AU001104 and AU001105 to AU001108, are
                    ' independent. Within each group the code, both amounts and the flag are
                    ' tested separately, so a group may appear only in part.
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsommeerogate1")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsommeerogate1")).Length - 2)
                    strRiga += "AU001102" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute operate1
                If CLN__STD.NTSCDec(.Item("cu_hritenuteoperate1")) <> 0 Then
                    ' Only a non-zero amount is written; the matching flag field after it depends
                    ' on its own column, not on this amount.
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritenuteoperate1")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritenuteoperate1")).Length - 2)
                    strRiga += "AU001103" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute non operate1
                If CLN__STD.NTSCStr(.Item("cu_hritnonoperate1")).Trim <> "" Then strRiga += "AU001104" & Right("".PadLeft(16) & IIf(CLN__STD.NTSCStr(.Item("cu_hritnonoperate1")) = "S", "1", "0").ToString, 16)

                'Codice Fiscale del Debitore Principale2
                If CLN__STD.NTSCStr(.Item("cu_hcfdebitoreprinc2")).Trim <> "" Then strRiga += "AU001105" & Left(CLN__STD.NTSCStr(.Item("cu_hcfdebitoreprinc2")) & "".PadLeft(16), 16)

                'Somme erogate2
                If CLN__STD.NTSCDec(.Item("cu_hsommeerogate2")) <> 0 Then
                    ' Same layout as AU001102, for the second debtor group.
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsommeerogate2")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsommeerogate2")).Length - 2)
                    strRiga += "AU001106" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute operate2
                If CLN__STD.NTSCDec(.Item("cu_hritenuteoperate2")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritenuteoperate2")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritenuteoperate2")).Length - 2)
                    strRiga += "AU001107" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Ritenute non operate2
                If CLN__STD.NTSCStr(.Item("cu_hritnonoperate2")).Trim <> "" Then strRiga += "AU001108" & Right("".PadLeft(16) & IIf(CLN__STD.NTSCStr(.Item("cu_hritnonoperate2")) = "S", "1", "0").ToString, 16)

                'Somme corrisposte (sezione par.6.14) -  Par.6.15 (sez. IX parte 'A' )
                If CLN__STD.NTSCDec(.Item("cu_hsommecorrespr")) <> 0 Then
                    ' AU001131 to AU001138 follow the same zero-skip, period-to-comma and
                    ' two-character trim as AU001004, each tested on its own column.
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hsommecorrespr")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hsommecorrespr")).Length - 2)
                    strRiga += "AU001131" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute operate (sezione par.6.14) - Par.6.16 (sez. IX parte 'A')
                If CLN__STD.NTSCDec(.Item("cu_hritenoperespr")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hritenoperespr")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hritenoperespr")).Length - 2)
                    strRiga += "AU001132" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Imponibile IVSS - Par.6.17 (sez. IX parte 'A')
                If CLN__STD.NTSCDec(.Item("cu_hindensommecorr")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hindensommecorr")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hindensommecorr")).Length - 2)
                    strRiga += "AU001133" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenuta IVSS - Par.6.18 (sez. IX parte 'A')
                If CLN__STD.NTSCDec(.Item("cu_hindenritenutop")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hindenritenutop")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hindenritenutop")).Length - 2)
                    strRiga += "AU001134" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Somme corrisposte - Par.6.19 (sez. IX parte 'B')
                If CLN__STD.NTSCDec(.Item("cu_hindenessomme")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hindenessomme")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hindenessomme")).Length - 2)
                    strRiga += "AU001135" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute - Par.6.20 (sez. IX parte 'B')
                If CLN__STD.NTSCDec(.Item("cu_hindenesritenute")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_hindenesritenute")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_hindenesritenute")).Length - 2)
                    strRiga += "AU001136" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Somme corrisposte - Par.6.21 (sez. IX parte 'B')
                If CLN__STD.NTSCDec(.Item("cu_haltreindennsomme")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haltreindennsomme")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haltreindennsomme")).Length - 2)
                    strRiga += "AU001137" & Right("".PadLeft(16) & strImporto, 16)
                End If

                'Ritenute - Par.6.22 (sez. IX parte 'B')
                If CLN__STD.NTSCDec(.Item("cu_haltreindennritenute")) <> 0 Then
                    strImporto = Mid(CLN__STD.NTSCStr(.Item("cu_haltreindennritenute")).Replace(".", ","), 1, CLN__STD.NTSCStr(.Item("cu_haltreindennritenute")).Length - 2)
                    strRiga += "AU001138" & Right("".PadLeft(16) & strImporto, 16)
                End If

                ' Pads to 1889 characters before the tail. With the 89-character header and three
                ' fields (72 characters) the line is 161 long, so 1728 spaces are added, and after
                ' the tail the finished line is 1898 characters. Only a line at or under 1889 is
                ' padded; a longer one keeps its length, so the result then exceeds 1898.
                If strRiga.Length <= 1889 Then strRiga += "".PadLeft(1889 - strRiga.Length)

                ' The tail is 8 spaces plus "A", so the record type marker is always the last
                ' character of the line.
                strRiga += "".PadLeft(8) 'codice pubblicazione
                strRiga += "A" 'Tipo record
            End With

            ' ScriviRigaInFile takes no argument, so it must run only after strRiga is complete.
            ' The counter rises only when both the build and this call finish without an
            ' exception.
            ScriviRigaInFile()
            lCountRecordH += 1

        Catch exc As Exception
            ' On any error the line is abandoned and lCountRecordH is not incremented. The
            ' exception goes to GestError with the application's error info and log file and is
            ' not rethrown by this method.
            CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
