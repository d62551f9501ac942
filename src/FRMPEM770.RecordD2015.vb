Imports SytaVan.CLN__STD

Partial Public Class FRMPEM770
    Inherits FRM__CHIL

    Public Overridable Sub ScriviRigaD_2015(ByVal dtrT As DataRow, ByVal strCodfis As String)
        Dim lRiga As Integer = 0
        Dim strCodStatEst As String = ""

        Dim dtT As New DataTable
        Try

            If Not (oCleM770.RitornaCURIGHE_D(dtrT, dtT)) Then Exit Sub

            lProgrCertif = lProgrCertif + 1

            Dim dtrTemp As DataRow
            dtrTemp = dtT.Rows(0)

            strRiga = "D"
            'Campo 2: codice fiscale percipiente
            strRiga = strRiga & Strings.Left(strCodfis.Trim & "".PadLeft(16), 16)
            'Campo 3: Progressivo di modulo 
            strRiga = strRiga & Strings.Right("".PadLeft(8, "0"c) & "1", 8)
            'Campo 4: codice fiscale sostituto
            strRiga = strRiga & Strings.Left(NTSCStr(dtrTemp("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)
            'Campo 5: Progressivo modello certificazione
            strRiga = strRiga & Strings.Right("".PadLeft(5, "0"c) & NTSCStr(lProgrCertif), 5)
            'Campo 6: Id. INPS del Sostituto successiva modifica
            strRiga = strRiga & Strings.Right("".PadLeft(17, "0"c) & NTSCStr(dtrTemp("cu_didinviosost")), 17)
            'Campo 7: Rif Che verr? inviato all'INPS
            strRiga = strRiga & Strings.Right("".PadLeft(6, "0"c) & NTSCStr(dtrTemp("cu_dprotsost")), 6)
            'Campo 8: vuoto
            strRiga = strRiga & "".PadLeft(14)
            'Campo 9: Tipo del sostituto
            strRiga = strRiga & NTSCStr(dtrTemp("cu_dtiposost"))
            'Campo 10: vuoto
            strRiga = strRiga & "".PadLeft(4)
            'Campo 11: invio dati precedenti
            strRiga = strRiga & NTSCStr(dtrTemp("cu_dflag"))

            'Codice fiscale percepiente 
            If Not strCodfis.Trim = "" Then strRiga = strRiga & "DA001001" & Strings.Left(strCodfis & "".PadLeft(16), 16)

            ' Tipo A Cognome (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dcognome")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcognome")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga) = "" Then
                        If Not strRigaD(lRiga).Trim = "" Then
                            strRiga = strRiga & "DA001002" & strRigaD(lRiga)
                        Else
                            Exit For
                        End If
                    End If
                Next

            End If

            'Tipo A nome (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dnome")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dnome")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga) = "" Then
                        If Not strRigaD(lRiga).Trim = "" Then
                            strRiga = strRiga & "DA001003" & strRigaD(lRiga)
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            'Tipo A comune domicilio fiscale (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dcomune")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcomune")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga) = "" Then
                        If Not strRigaD(lRiga).Trim = "" Then
                            strRiga = strRiga & "DA001004" & strRigaD(lRiga)
                        Else
                            Exit For
                        End If
                    End If
                Next

            End If

            'Tipo A provinciadel comune del domicilio fiscale(non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dprov")).Trim = "" Then
                strRiga = strRiga & "DA001005" & Strings.Left(NTSCStr(dtrTemp("cu_dprov")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Cap del comune di domicilio fiscale(non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcap")).Trim = "" Then
                strRiga = strRiga & "DA001006" & Strings.Left(NTSCStr(dtrTemp("cu_dcap")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A indirizzo del domicilio fiscale (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dindir")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dindir")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga) = "" Then
                        If Not strRigaD(lRiga).Trim = "" Then
                            strRiga = strRiga & "DA001007" & strRigaD(lRiga)
                        Else
                            Exit For
                        End If
                    End If
                Next

            End If

            'Tipo A telefono (non puo? essere gestito con possibilita? di progressivo )
            If Not NTSCStr(dtrTemp("cu_dtelef")).Trim = "" Then
                strRiga = strRiga & "DA001008" & Strings.Left(NTSCStr(dtrTemp("cu_dtelef")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Email (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_demail")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_demail")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga) = "" Then
                        If Not strRigaD(lRiga).Trim = "" Then
                            strRiga = strRiga & "DA001009" & strRigaD(lRiga)
                        Else
                            Exit For
                        End If
                    End If
                Next

            End If

            'Tipo A Codice attivit? principale  (non puo? essere gestito con possibilita? di progressivo )
            If Not NTSCStr(dtrTemp("cu_dcodatt")).Trim = "" Then
                strRiga = strRiga & "DA001010" & Strings.Left(NTSCStr(dtrTemp("cu_dcodatt")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Sede  e codice fiscale
            If Not NTSCStr(dtrTemp("cu_dsede")).Trim = "" Then
            End If

            'Tipo A Codice Fiscale DATORE DI LAVORO (non puo? essere gestito con possibilita? di progressivo )
            If Not NTSCStr(dtrTemp("cu_dcodfisdip")).Trim = "" Then
                strRiga = strRiga & "DA002001" & Strings.Left(NTSCStr(dtrTemp("cu_dcodfisdip")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Cognome  DATORE DI LAVORO (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dcognomedip")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcognomedip")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002002" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If

            'Tipo A Nome DATORE DI LAVORO (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dnomedip")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dnomedip")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002003" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If

            'Tipo A SESSO   (non puo? essere gestito con possibilita? di progressivo )
            If NTSCStr(dtrTemp("an_persfg")) = "F" Then
                strRiga = strRiga & "DA002004" & Strings.Left(NTSCStr(dtrTemp("cu_dsesso")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A DATA DI NASCITA 
            If Not NTSCStr(dtrTemp("cu_ddatnasc")).Trim = "" Then
                strRiga = strRiga & "DA002005" & Strings.Right("".PadLeft(16) & Strings.Right("0" & NTSCDate(dtrTemp("cu_ddatnasc")).Day, 2) & Strings.Right("0" & NTSCDate(dtrTemp("cu_ddatnasc")).Month, 2) & NTSCDate(dtrTemp("cu_ddatnasc")).Year.ToString, 16)
            End If

            'Tipo A Comune di nascita (eventualmente con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcitnasc")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcitnasc")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002006" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If

            'Tipo A provincia del Comune di nascita (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dpronasc")).Trim = "" Then
                strRiga = strRiga & "DA002007" & Strings.Left(NTSCStr(dtrTemp("cu_dpronasc")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Categoria soggetto  (non puo? essere gestito con possibilita? di progressivo )
            If Not NTSCStr(dtrTemp("cu_dcateg")).Trim = "" Then
                strRiga = strRiga & "DA002008" & Strings.Left(NTSCStr(dtrTemp("cu_dcateg")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A eventi eccezionali  (non puo? essere gestito con possibilita? di progressivo )
            If Not NTSCInt(dtrTemp("cu_deventi")) = 0 Then
                strRiga = strRiga & "DA002009" & Strings.Right("".PadLeft(16) & NTSCStr(dtrTemp("cu_deventi")), 16)
            End If


            'Tipo A Comune di Residenza dal  01/01/2004 (eventualmente con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcomune14")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcomune14")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002020" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If

            'Tipo A provincia  di residenza dal  01/01/2004 (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dprov14")).Trim = "" Then
                strRiga = strRiga & "DA002021" & Strings.Left(NTSCStr(dtrTemp("cu_dprov14")).Trim & "".PadLeft(16), 16)
            End If


            'Tipo A Cod. com. res. cessato (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcodcomu14")).Trim = "" Then
                strRiga = strRiga & "DA002022" & Strings.Left(NTSCStr(dtrTemp("cu_dcodcomu14")).Trim & "".PadLeft(16), 16)
            End If


            'Tipo A Comune di Residenza dal  01/01/2005 (eventualmente con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcomune15")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcomune15")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002023" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If

            'Tipo A provincia  di residenza dal  01/01/2005 (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dprov15")).Trim = "" Then
                strRiga = strRiga & "DA002024" & Strings.Left(NTSCStr(dtrTemp("cu_dprov15")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A Cod. com. res. cessato di residenza dal  01/01/2005 (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcodcomu15")).Trim = "" Then
                strRiga = strRiga & "DA002025" & Strings.Left(NTSCStr(dtrTemp("cu_dcodcomu15")).Trim & "".PadLeft(16), 16)
            End If


            'Tipo A codice fiscale del rappresentante o amministratore (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcodfisrapp")).Trim = "" Then
                strRiga = strRiga & "DA002030" & Strings.Left(NTSCStr(dtrTemp("cu_dcodfisrapp")).Trim & "".PadLeft(16), 16)
            End If

            'Tipo A codice fiscale dell'erede (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCStr(dtrTemp("cu_dcodfisest")).Trim = "" Then
                strRiga = strRiga & "DA002040" & Strings.Left(NTSCStr(dtrTemp("cu_dcodfisest")).Trim & "".PadLeft(16), 16)
            End If


            'Tipo A Citta dell'erede  (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dcitest")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dcitest")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002041" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If


            'Tipo A indirizzo dell'erede  (eventualmente con possibilita? di progressivo ) (fine riga ?#?) 
            If Not NTSCStr(dtrTemp("cu_dindirest")).Trim = "" Then
                RiempiVettore(NTSCStr(dtrTemp("cu_dindirest")).Trim)
                For lRiga = 1 To 20
                    If Not strRigaD(lRiga).Trim = "" Then
                        strRiga = strRiga & "DA002042" & strRigaD(lRiga)
                    Else
                        Exit For
                    End If
                Next

            End If


            'Tipo A Stato estero di residenza (non puo? essere gestito con possibilita? di progressivo ) 
            If Not NTSCInt(dtrTemp("cu_dcodstatest")) = 0 Then
                strCodStatEst = Strings.Right("".PadLeft(3, "0"c) & NTSCStr(dtrTemp("cu_dcodstatest")).Trim, 3)
                strRiga = strRiga & "DA002043" & Strings.Right("".PadLeft(16) & strCodStatEst, 16)
            End If


            'Tipo A Firma del dichiarante 
            If Not NTSCStr(dtrTemp("cu_ddatfirm")).Trim = "" Then
                strRiga = strRiga & "DA003001" & Strings.Right("".PadLeft(16) & Strings.Right("0" & NTSCDate(dtrTemp("cu_ddatfirm")).Day, 2) & Strings.Right("0" & NTSCDate(dtrTemp("cu_ddatfirm")).Month, 2) & NTSCDate(dtrTemp("cu_ddatfirm")).Year.ToString, 16)
            End If

            strRiga = strRiga & "DA003002" & Strings.Right("".PadLeft(16) & NTSCStr(dtrTemp("cu_bfirma")), 16)

            'Completo la riga di "D" aggiungendo spazi fino a raggiungere il numero di 1889
            If strRiga.Length <= 1889 Then
                strRiga = strRiga & "".PadLeft(1889 - strRiga.Length)
            End If
            strRiga = strRiga & "".PadLeft(8)
            strRiga = strRiga & "A"

            dtrTemp = Nothing

            ScriviRigaInFile()
            lCountRecordD = lCountRecordD + 1

        Catch ex As Exception
            Dim strMessage As String
            strMessage = CLN__STD.GestError(ex, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        Finally
            dtT.Clear()
            dtT.Dispose()
        End Try

    End Sub

End Class
