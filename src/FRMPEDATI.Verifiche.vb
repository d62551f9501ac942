' Validation and text-cleanup routines for the form, each reading the form's controls directly.
' CheckSelection checks required fields section by section and stops at the first gap it finds: it
' shows a translated warning built from the field's label, moves focus to that control and returns
' False. Passing bGeneraFile adds checks for the telematic-commitment section, the output folder
' and the e-mail options. ConvCaratteriSpeciali removes grave and acute accents from vowels, and
' SostituisciCaratteriNonConsentiti applies it to the identity fields. All routines except
' ConvCaratteriSpeciali send exceptions to GestError.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Imports SytaVan.CLE__CLN
Imports SytaVan.CLN__SQL


Partial Public Class FRMPEDATI
    Inherits FRM__CHIL



    ''' <summary>
    ''' Returns True only when every applicable check passes. If an exception is caught, the
    ''' function is never assigned, so it returns the Boolean default False and the caller treats
    ''' the selection as invalid.
    ''' </summary>
    Public Overridable Function CheckSelection(ByVal bGeneraFile As Boolean) As Boolean
        Try
            ' Runs before any field is read, so the checks below see the values as
            ' ValidaLastControl leaves them.
            ValidaLastControl()

            If edBcodfis.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130676192834873789, "Attenzione!" & vbCrLf & "|" & lbBcodfis.Text & "| in sezione:" & vbCrLf & " . 'DATI RELATIVI AL SOSTITUTO'" & vbCrLf & "obbligatorio."))
                edBcodfis.Focus()
                CheckSelection = False
                Exit Function
            End If

            ' The representative's tax code, role, surname and name are required only when
            ' bPersonaFisica is False.
            If Not bPersonaFisica Then
                If edBcodfisappr.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130682239750103223, "Attenzione!" & vbCrLf & "|" & lbBcodfisappr.Text & "| in sezione:" & vbCrLf & " . 'DATI RELATIVI AL RAPPRESENTANTE FIRMATARIO DELLA COMUNICAZIONE'" & vbCrLf & "obbligatorio."))
                    edBcodfisappr.Focus()
                    CheckSelection = False
                    Exit Function
                End If

                ' The role combo counts as unset when NTSCInt of its SelectedValue is 0.
                If NTSCInt(cbBcodcarrappr.SelectedValue) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130682240134065422, "Attenzione!" & vbCrLf & "|" & lbBcodcarrappr.Text & "| in sezione:" & vbCrLf & " . 'DATI RELATIVI AL RAPPRESENTANTE FIRMATARIO DELLA COMUNICAZIONE'" & vbCrLf & "obbligatorio."))
                    cbBcodcarrappr.Focus()
                    CheckSelection = False
                    Exit Function
                End If

                If edBcognrappr.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130682240846584292, "Attenzione!" & vbCrLf & "|" & lbBcognrappr.Text & "| in sezione:" & vbCrLf & " . 'DATI RELATIVI AL RAPPRESENTANTE FIRMATARIO DELLA COMUNICAZIONE'" & vbCrLf & "obbligatorio."))
                    edBcognrappr.Focus()
                    CheckSelection = False
                    Exit Function
                End If

                If edBnomerappr.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130682241214092792, "Attenzione!" & vbCrLf & "|" & lbBcognrappr.Text & "| in sezione:" & vbCrLf & " . 'DATI RELATIVI AL RAPPRESENTANTE FIRMATARIO DELLA COMUNICAZIONE'" & vbCrLf & "obbligatorio."))
                    edBnomerappr.Focus()
                    CheckSelection = False
                    Exit Function
                End If
            End If

            ' The checks in this block apply only when a file is being generated, so a plain check
            ' ignores the telematic section, the folder and the e-mail settings.
            If bGeneraFile Then
                ' The section is considered started if either field has any text at all, because
                ' this test does not trim. A field holding only spaces therefore turns the section
                ' on, and the trimmed tests below then report that field as missing.
                If Not edBcodfisinter.Text = "" Or Not edBdatimp.Text = "" Then
                    If edBcodfisinter.Text.Trim = "" Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130676187225606752, "Attenzione!" & vbCrLf & "|" & lbBcodfisinter.Text & "| in sezione:" & vbCrLf & " . 'IMPEGNO ALLA PRESENTAZIONE TELEMATICA'" & vbCrLf & "obbligatorio se indicati gli altri dati nella stessa sezione."))
                        edBcodfisinter.Focus()
                        CheckSelection = False
                        Exit Function
                    End If

                    If edBdatimp.Text.Trim = "" Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130676190322532459, "Attenzione!" & vbCrLf & "|" & lbBdatimp.Text & "| in sezione:" & vbCrLf & " . 'IMPEGNO ALLA PRESENTAZIONE TELEMATICA'" & vbCrLf & "obbligatoria se indicati gli altri dati nella stessa sezione."))
                        edBdatimp.Focus()
                        CheckSelection = False
                        Exit Function
                    End If

                    ' Once the section is started, the signature checkbox must also be ticked, not
                    ' just the two text fields filled.
                    If Not ckBfirmaimp.Checked Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130682280210294735, "Attenzione!" & vbCrLf & "|" & ckBfirmaimp.Text & "| in sezione:" & vbCrLf & " . 'IMPEGNO ALLA PRESENTAZIONE TELEMATICA'" & vbCrLf & "obbligatoria se indicati gli altri dati nella stessa sezione."))
                        ckBfirmaimp.Focus()
                        CheckSelection = False
                        Exit Function
                    End If
                End If

                If edPath.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130676206969911937, "Attenzione!" & vbCrLf & "Dato obbligatorio in sezione:" & vbCrLf & " . '|" & fmPath.Text & "|'."))
                    edPath.Focus()
                    CheckSelection = False
                    Exit Function
                End If

                ' Directory.Exists checks only that the folder exists at validation time; it does
                ' not test whether the folder is writable.
                If Not System.IO.Directory.Exists(edPath.Text) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130682131394891067, "Attenzione!" & vbCrLf & "Percorso NON corretto in sezione:" & vbCrLf & " . '|" & fmPath.Text & "|'."))
                    edPath.Focus()
                    CheckSelection = False
                    Exit Function
                End If

                If ckInviaEmail.Checked Then
                    If edEmail1.Text.Trim = "" Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130676208785107753, "Attenzione!" & vbCrLf & "Dato obbligatorio in sezione:" & vbCrLf & " . '|" & lbEmail1.Text & "|'."))
                        edEmail1.Focus()
                        CheckSelection = False
                        Exit Function
                    End If

                    If Not edEmail2.Text = "" And edEmail1.Text.ToLower = edEmail2.Text.ToLower Then
                        If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130676209807731278, "Attenzione!" & vbCrLf & "L'inridizzo principale e il secondo indirizzo sono uguali." & vbCrLf & "Confermare?")) = DialogResult.No Then
                            edEmail2.Focus()
                            CheckSelection = False
                            Exit Function
                        End If
                    End If
                End If
            End If


            CheckSelection = True

        Catch Ex As Exception

            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns True whenever no exception occurs. If GestError handles an exception, the function
    ''' returns the default False.
    ''' </summary>
    Public Overridable Function CheckChiaveRivenditore() As Boolean
        ' Only an exact "N" in bRive gives False; any other value, including an empty string,
        ' gives True.
        Dim bChiaveRIVE As Boolean = CBool(IIf(oApp.ActKey.bRive = "N", False, True))
        Dim strPIVA As String = GetSettingReg("Business", oApp.Profilo & "\ActKey", "PartitaIva", "")
        Dim strSQL As String = ""
        Dim tb As New DataTable

        Try


            CheckChiaveRivenditore = True


        Catch Ex As Exception

            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

            ' The table is cleared and disposed in Finally, so this runs on both the normal path
            ' and the error path.
            tb.Clear()
            tb.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds the result one character at a time using Mid, which is 1-based. Only the grave and
    ''' acute forms of A, E, I, O and U are mapped to the plain letter, keeping the case. Other
    ''' characters, such as ç or ü, pass through unchanged; for example, "Città" becomes "Citta".
    ''' </summary>
    Public Overridable Function ConvCaratteriSpeciali(ByVal strIn As String) As String
        Dim curr As Integer

        ' strOut is not declared in this method, so it is reset here to stop text from an earlier
        ' call from being prepended to this result.
        strOut = ""

        ' For an empty input Len returns 0, so the loop body never runs and the result is an empty
        ' string.
        For curr = 1 To Len(strIn)

            Select Case Mid(strIn, curr, 1)
                Case "À", "Á"
                    strOut = strOut & "A"
                Case "È", "É"
                    strOut = strOut & "E"
                Case "Ì", "Í"
                    strOut = strOut & "I"
                Case "Ò", "Ó"
                    strOut = strOut & "O"
                Case "Ù", "Ú"
                    strOut = strOut & "U"
                Case "à", "á"
                    strOut = strOut & "a"
                Case "è", "é"
                    strOut = strOut & "e"
                Case "ì", "í"
                    strOut = strOut & "i"
                Case "ò", "ó"
                    strOut = strOut & "o"
                Case "ù", "ú"
                    strOut = strOut & "u"
                Case Else
                    strOut = strOut & Mid(strIn, curr, 1)
            End Select


        Next curr

        Return strOut
    End Function

    ''' <summary>
    ''' Writes the cleaned text back into the controls themselves. Other text fields on the form
    ''' keep their accents, because only these nine are processed.
    ''' </summary>
    Public Overridable Sub SostituisciCaratteriNonConsentiti()
        Try
            edBcodfis.Text = ConvCaratteriSpeciali(edBcodfis.Text)
            edBcognome.Text = ConvCaratteriSpeciali(edBcognome.Text)
            edBnome.Text = ConvCaratteriSpeciali(edBnome.Text)
            edBtel.Text = ConvCaratteriSpeciali(edBtel.Text)
            edBcodfisappr.Text = ConvCaratteriSpeciali(edBcodfisappr.Text)
            edBcodfisentedich.Text = ConvCaratteriSpeciali(edBcodfisentedich.Text)
            edBcognrappr.Text = ConvCaratteriSpeciali(edBcognrappr.Text)
            edBnomerappr.Text = ConvCaratteriSpeciali(edBnomerappr.Text)
            edBcodfisinter.Text = ConvCaratteriSpeciali(edBcodfisinter.Text)
        Catch Ex As Exception

            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the output folder, the two option checkboxes and the two addresses under "BSPEM770" /
    ''' "RECENT", one SaveSettingBus call per value.
    ''' </summary>
    Public Overridable Sub SalvaRecent()
        Try
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "Path", edPath.Text, " ", "NS.", "SSS", "...")
            ' Checkbox states are saved as the strings "-1" and "0". IIf returns an Object here,
            ' so ToString converts it to the String that SaveSettingBus is given.
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "InviaEMail", IIf(ckInviaEmail.Checked, "-1", "0").ToString, " ", "NS.", "SSS", "...")
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "ZipFile", IIf(ckZipFile.Checked, "-1", "0").ToString, " ", "NS.", "SSS", "...")
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "EMail1", edEmail1.Text, " ", "NS.", "SSS", "...")
            oMenu.SaveSettingBus("BSPEM770", "RECENT", ".", "EMail2", edEmail2.Text, " ", "NS.", "SSS", "...")
        Catch Ex As Exception

            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Delegates entirely to NTSCallStandardZoom. Any exception it throws is reported through
    ''' GestError rather than propagated to the caller.
    ''' </summary>
    Public Overridable Sub Zoom()
        Try

            NTSCallStandardZoom()
        Catch Ex As Exception

            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
