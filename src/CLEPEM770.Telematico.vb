Imports System.IO
Imports System.Net.Mail

''' <summary>Entity members of the telematic file: its rows, the printed model and the e-mail.</summary>
Partial Public Class CLEPEM770

    ''' <summary>The income rows of the payee of dtrPerc (its H records); False when it has none.</summary>
    Public Function RitornaCURIGHE_Righe(ByVal lIDElab As Integer, ByVal dtrPerc As DataRow, ByRef dtt As DataTable) As Boolean
        dtt = oCldM770.RitornaCURIGHE_Righe(strDittaCorrente, lIDElab, NTSCInt(dtrPerc("cu_dprogr")))
        Return dtt.Rows.Count > 0
    End Function

    ''' <summary>The payees of the certification (the count of the B record).</summary>
    Public Function RitornaNumeroComunicazioni(ByVal lIDElab As Integer) As Integer
        Return oCldM770.RitornaNumeroComunicazioni(strDittaCorrente, lIDElab)
    End Function

    ''' <summary>
    ''' When the model is asked (bDatiStampaModello), prints it through the host's report engine
    ''' into a .pdf file beside the telematic file, then asks the form to show it (VISFILEPDF).
    ''' </summary>
    Public Function GeneraPdf(ByVal lIDElab As Integer) As Boolean
        Dim res As Object
        Dim strFilePdf As String
        Dim i As Integer
        '
        If Not bDatiStampaModello Then Return True
        strFilePdf = Strings.Left(strNomeFileCU, strNomeFileCU.Length - 4) & ".pdf"
        If File.Exists(strFilePdf) Then File.Delete(strFilePdf)
        '
        res = oApp.Menu.ReportPEInit(strDittaCorrente, Nothing, "BSPEM770", "Reports2", " ", 0, 0, "BSPEM770CU.RPT", False, "Modello Certificazione Unica", False)
        If res Is Nothing Then Return False
        For i = 1 To UBound(res, 2)
            oApp.Menu.PESetSelectionFormula(NTSCInt(res(0, i)), CrpeResolveFormula(Nothing, CStr(res(2, i)),
                                            "{CURIGHE.codditt} = " & ConvStrRpt(strDittaCorrente) & " And {CURIGHE.cu_idelab} = " & lIDElab.ToString))
            ' 1 ordinario, 2 sintetico
            oApp.Menu.PESetFormula(NTSCInt(res(0, i)), "TIPOMODELLO", "'" & nDatiTipoModello.ToString & "'")
            oApp.Menu.PESetFormula(NTSCInt(res(0, i)), "NUMERO", lDatiNumero.ToString)
            oApp.Menu.ReportPEExport(NTSCInt(res(0, i)), strFilePdf)
        Next
        '
        ThrowRemoteEvent(New NTSEventArgs("VISFILEPDF", strFilePdf))
        Return True
    End Function

    ''' <summary>
    ''' Sends the telematic file (its .zip when bDatiZipFile) from the company's address to
    ''' strDatiEmail1 and strDatiEmail2. The SMTP server, its port and an optional pickup folder
    ''' (the messages written there instead of sent) are settings of the program. False with the
    ''' reason in strRagione when it cannot.
    ''' </summary>
    Public Function InviaEmail(ByVal strOggetto As String, ByVal strMessaggio As String, ByRef strRagione As String) As Boolean
        Dim strFile As String = strNomeFileCU
        Dim strMittente As String
        Dim strCartella As String
        '
        If bDatiZipFile Then strFile = Strings.Left(strNomeFileCU, strNomeFileCU.Length - 4) & ".zip"
        If Not File.Exists(strFile) Then
            strRagione = "File da inviare " & strFile & " inesistente."
            Return False
        End If
        strMittente = oCldM770.RitornaEmailDitta(strDittaCorrente).Trim
        If strMittente = "" Then
            strRagione = "Indirizzo di posta elettronica della ditta (mittente) non indicato."
            Return False
        End If
        '
        Try
            Using oMail As New MailMessage()
                oMail.From = New MailAddress(strMittente)
                If strDatiEmail1.Trim <> "" Then oMail.To.Add(strDatiEmail1.Trim)
                If strDatiEmail2.Trim <> "" Then oMail.To.Add(strDatiEmail2.Trim)
                oMail.Subject = strOggetto
                oMail.Body = strMessaggio
                oMail.Attachments.Add(New Attachment(strFile))
                Using oSmtp As New SmtpClient(oApp.Menu.GetSettingBus("BSPEM770", "OPZIONI", ".", "ServerSmtp", "localhost", " ", "localhost"),
                                              NTSCInt(oApp.Menu.GetSettingBus("BSPEM770", "OPZIONI", ".", "PortaSmtp", "25", " ", "25")))
                    strCartella = oApp.Menu.GetSettingBus("BSPEM770", "OPZIONI", ".", "CartellaPrelievoSmtp", "", " ", "")
                    If strCartella <> "" Then
                        oSmtp.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                        oSmtp.PickupDirectoryLocation = strCartella
                    End If
                    oSmtp.Send(oMail)
                End Using
            End Using
            Return True
        Catch ex As Exception
            strRagione = "Invio e-mail del file " & strFile & " non riuscito:" & vbCrLf & ex.Message &
                         IIf(ex.InnerException Is Nothing, "", vbCrLf & ex.GetBaseException.Message).ToString
            Return False
        End Try
    End Function
End Class
