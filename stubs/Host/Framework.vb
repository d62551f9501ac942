' Stand-in for the host business program's framework (application, menu, call parameters,
' entity and data-access bases, script engine, company zoom, ZIP helper). The real host cannot
' be had here; these classes hold only what the module calls, written from its callers.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace SytaVan

    ''' <summary>Event the entities raise towards their forms: "KIND:|..." plus a message.</summary>
    Public Class NTSEventArgs
        Inherits EventArgs
        Public Property TipoEvento As String
        Public Property Message As String
        Public Sub New(ByVal strTipoEvento As String, ByVal strMessage As String)
            TipoEvento = strTipoEvento
            Message = strMessage
        End Sub
    End Class
    Public Delegate Sub NTSEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)

    ''' <summary>The host's script engine; no script is loaded by the stand-in.</summary>
    Public Interface INT__SCRIPT
        Function Exec(ByVal strEvent As String, ByVal oForm As Object, ByVal oParam As Object) As Object
    End Interface

    ''' <summary>Parameters a child program receives from its caller.</summary>
    Public Class CLE__CLDP
        Public strPar1 As String = ""
        Public strPar2 As String = ""
        Public strPar3 As String = ""
        Public bPar1 As Boolean
        Public bPar2 As Boolean
        Public nPar1 As Integer
    End Class

    ''' <summary>Controls a host form shares with the child programs it opens.</summary>
    Public Class CLE__EVNT
    End Class

    ''' <summary>The logged-in user.</summary>
    Public Class CLE__USER
        Public Property Nome As String = "user"
    End Class

    ''' <summary>Activation key: the stand-in has no reseller key ("N").</summary>
    Public Class CLE__ACTKEY
        Public ReadOnly Property bRive As String = "N"
    End Class

    ''' <summary>
    ''' The application object: current company, folders, translation and message boxes.
    ''' Message boxes are real dialogs; a test may call <see cref="QueueAnswers"/>, after which the
    ''' messages are recorded in <see cref="MessagesShown"/> and answered from the queue instead.
    ''' </summary>
    Partial Public Class CLE__APP
        Public Property Ditta As String = ""
        Public Property Dir As String = ""
        Public Property ServerDir As String = ""
        Public Property NetDir As String = ""
        Public Property AscDir As String = ""
        Public Property ChildImageDir As String = ""
        Public Property Profilo As String = "Business"
        Public Property InfoError As String = ""
        Public Property ErrorLogFile As String = ""
        Public Property FormatImporti As String = "#,##0.00"
        Public Property DbFile As String = ""
        ''' <summary>The host menu that runs the application: the entities reach its settings and reports through it.</summary>
        Public Property Menu As CLE__MENU
        Public ReadOnly Property User As New CLE__USER
        Public ReadOnly Property ActKey As New CLE__ACTKEY

        Public ReadOnly MessagesShown As New List(Of String)
        Private oAnswers As Queue(Of DialogResult)

        ''' <summary>Test hook: record messages instead of showing them, and answer from this queue.</summary>
        Public Sub QueueAnswers(ByVal ParamArray answers() As DialogResult)
            If oAnswers Is Nothing Then oAnswers = New Queue(Of DialogResult)
            For Each a As DialogResult In answers
                oAnswers.Enqueue(a)
            Next
        End Sub

        ''' <summary>True once a test has taken over the message boxes.</summary>
        Public ReadOnly Property TestMode As Boolean
            Get
                Return oAnswers IsNot Nothing
            End Get
        End Property

        Public Function Tr(ByVal oForm As Object, ByVal lId As Long, ByVal strText As String) As String
            Return strText.Replace("|", "")
        End Function

        Private Function Show(ByVal strMsg As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defAnswer As DialogResult, ByVal defButton As MessageBoxDefaultButton) As DialogResult
            If oAnswers Is Nothing Then Return MessageBox.Show(strMsg, "", buttons, icon, defButton)
            MessagesShown.Add(strMsg)
            If buttons = MessageBoxButtons.OK Then Return DialogResult.OK
            If oAnswers.Count > 0 Then Return oAnswers.Dequeue()
            Return defAnswer
        End Function

        Public Sub MsgBoxInfo(ByVal strMsg As String)
            Show(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, DialogResult.OK, MessageBoxDefaultButton.Button1)
        End Sub
        Public Sub MsgBoxErr(ByVal strMsg As String)
            Show(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Error, DialogResult.OK, MessageBoxDefaultButton.Button1)
        End Sub
        Public Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
            Return Show(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, DialogResult.No, MessageBoxDefaultButton.Button2)
        End Function
        Public Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
            Return Show(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, DialogResult.Yes, MessageBoxDefaultButton.Button1)
        End Function

        ''' <summary>
        ''' Checks an Italian tax code: nType 1 a 16-character personal code (check character),
        ''' 2 an 11-digit VAT number (Luhn-like check digit), 3 either of the two.
        ''' </summary>
        Public Function CheckCfpi(ByVal nType As Integer, ByVal strCode As String) As Boolean
            Dim s As String = strCode.Trim.ToUpper
            If s.Length = 16 AndAlso nType <> 2 Then Return CheckCodiceFiscale(s)
            If s.Length = 11 AndAlso nType <> 1 Then Return CheckPartitaIva(s)
            Return False
        End Function

        Private Shared Function CheckPartitaIva(ByVal s As String) As Boolean
            If Not System.Text.RegularExpressions.Regex.IsMatch(s, "^\d{11}$") Then Return False
            Dim nSum As Integer = 0
            For i As Integer = 0 To 9
                Dim d As Integer = AscW(s(i)) - 48
                If i Mod 2 = 1 Then d *= 2 : If d > 9 Then d -= 9
                nSum += d
            Next
            Return (10 - nSum Mod 10) Mod 10 = AscW(s(10)) - 48
        End Function

        Private Shared Function CheckCodiceFiscale(ByVal s As String) As Boolean
            If Not System.Text.RegularExpressions.Regex.IsMatch(s, "^[A-Z0-9]{15}[A-Z]$") Then Return False
            Dim odd() As Integer = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}
            Dim nSum As Integer = 0
            For i As Integer = 0 To 14
                Dim c As Char = s(i)
                Dim n As Integer = If(Char.IsDigit(c), AscW(c) - 48, AscW(c) - 65)
                nSum += If(i Mod 2 = 0, odd(n), n)
            Next
            Return ChrW(65 + nSum Mod 26) = s(15)
        End Function
    End Class

    ''' <summary>
    ''' The host menu: settings, company change, child programs and the report engine. The report
    ''' engine is a renderer and is not rebuilt: the stand-in records what it is asked and writes it
    ''' to a text file in the application folder (or, exported, to the file asked).
    ''' </summary>
    Partial Public Class CLE__MENU
        Public ReadOnly Property App As CLE__APP
        Public oCleComm As Object
        Public Property ReportSetprinter As Boolean
        Public Property ReportUseLastPrinter As Boolean
        Public ReadOnly ChildrenRun As New List(Of String)
        Public ReadOnly ReportLog As New List(Of String)
        Private ReadOnly oReports As New Dictionary(Of Integer, String)

        Public Sub New(ByVal oApp As CLE__APP)
            App = oApp
            App.Menu = Me
        End Sub

        Public Function Remoting(ByVal strProg As String, ByRef strServer As String, ByRef strPort As String) As Boolean
            strServer = ""
            strPort = ""
            Return False
        End Function

        Private Function SettingsFile() As String
            Return Path.Combine(App.Dir, "settings.txt")
        End Function

        Private Function ReadSettings() As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            If File.Exists(SettingsFile()) Then
                For Each strLine As String In File.ReadAllLines(SettingsFile())
                    Dim n As Integer = strLine.IndexOf("="c)
                    If n > 0 Then d(strLine.Substring(0, n)) = strLine.Substring(n + 1)
                Next
            End If
            Return d
        End Function

        Public Function GetSettingBus(ByVal strProg As String, ByVal strSect As String, ByVal strSub As String, ByVal strKey As String, ByVal strDefault As String, ByVal strUser As String, ByVal strDefault2 As String) As String
            Dim d As Dictionary(Of String, String) = ReadSettings()
            Dim strValue As String = Nothing
            If d.TryGetValue(strProg & "\" & strSect & "\" & strKey, strValue) Then Return strValue
            Return strDefault
        End Function

        Public Sub SaveSettingBus(ByVal strProg As String, ByVal strSect As String, ByVal strSub As String, ByVal strKey As String, ByVal strValue As String, ByVal strUser As String, ByVal strFlag1 As String, ByVal strFlag2 As String, ByVal strFlag3 As String)
            Dim d As Dictionary(Of String, String) = ReadSettings()
            d(strProg & "\" & strSect & "\" & strKey) = strValue.Replace(vbCr, " ").Replace(vbLf, " ")
            File.WriteAllLines(SettingsFile(), d.Select(Function(kv) kv.Key & "=" & kv.Value).ToArray)
        End Sub

        ''' <summary>Company change: the stand-in keeps the company and allows choosing several.</summary>
        Public Function CambioDitta(ByVal oParam As CLE__CLDP, ByVal strDitta As String, ByVal strProg As String, ByVal strX As String,
                                    ByVal m1 As Integer, ByVal m2 As Integer, ByVal m3 As Integer, ByVal m4 As Integer, ByVal m5 As Integer, ByVal m6 As Integer,
                                    ByRef bAzSoloAbilitate As Boolean, ByRef bAzSelezionabili As Boolean) As String
            bAzSoloAbilitate = True
            bAzSelezionabili = True
            Return strDitta
        End Function

        Public Function SetCaptionDitt(ByVal strDitta As String, ByVal strCaption As String) As String
            Dim n As Integer = strCaption.IndexOf(" - Ditta: ")
            If n >= 0 Then strCaption = strCaption.Substring(0, n)
            Return strCaption & " - Ditta: " & strDitta
        End Function

        ''' <summary>Reads one host table row by code (the company from TABANAZ) into oTb.</summary>
        Public Function ValCodiceDb(ByVal strCod As String, ByVal strDitta As String, ByVal strTable As String, ByVal strTipo As String, ByVal strDescr As String,
                                    ByRef oTb As DataTable, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String) As Boolean
            If strTable.ToUpper <> "TABANAZ" Then Return False
            Dim oDb As New CLD__BASE
            oDb.oApp = App
            Dim dt As DataTable = oDb.OpenRecordset("SELECT * FROM tabanaz WHERE codditt = @p0", strCod)
            If oTb Is Nothing Then oTb = New DataTable
            oTb.Merge(dt)
            Return dt.Rows.Count > 0
        End Function

        ''' <summary>Child programs of the host are not part of this module: the call is recorded and said.</summary>
        Public Function RunChild(ByVal strNamespace As String, ByVal strProg As String, ByVal strTitle As String, ByVal strDitta As String, ByVal s1 As String,
                                 ByVal strBus As String, ByVal oParam As Object, ByVal strComando As String, ByVal b1 As Boolean, ByVal b2 As Boolean) As Boolean
            Dim strDesc As String = strProg & " (" & strBus & ")"
            If TypeOf oParam Is CLE__CLDP Then strDesc &= " " & DirectCast(oParam, CLE__CLDP).strPar1
            ChildrenRun.Add(strDesc.Trim)
            App.MsgBoxInfo("Programma " & strProg & " del gestionale: non fa parte di questo modulo.")
            Return True
        End Function

        Public Sub ReportImposta(ByVal oForm As Form)
            ReportLog.Add("IMPOSTA STAMPANTE")
            Using dlg As New PrintDialog
                If App.TestMode Then Return
                dlg.ShowDialog(oForm)
            End Using
        End Sub


        ''' <summary>Opens a report: returns the handles table (row 0 handle, row 2 its formula).</summary>
        Public Function ReportPEInit(ByVal strDitta As String, ByVal oForm As Object, ByVal strProg As String, ByVal strSect As String, ByVal s1 As String,
                                     ByVal n1 As Integer, ByVal nDestin As Integer, ByVal strRpt As String, ByVal b1 As Boolean, ByVal strTitle As String, ByVal b2 As Boolean) As Object
            Dim nHandle As Integer = oReports.Count + 1
            oReports(nHandle) = strRpt & " ditta " & strDitta & " destinazione " & nDestin & ": " & strTitle
            Dim res(15, 1) As Object
            res(0, 1) = nHandle
            res(1, 1) = strTitle
            res(2, 1) = ""
            Return res
        End Function

        Public Function PESetSelectionFormula(ByVal nHandle As Integer, ByVal strFormula As String) As Integer
            oReports(nHandle) &= vbCrLf & "SELEZIONE " & strFormula
            Return 0
        End Function

        Public Function PESetFormula(ByVal nHandle As Integer, ByVal strName As String, ByVal strValue As String) As Integer
            oReports(nHandle) &= vbCrLf & strName & " = " & strValue
            Return 0
        End Function

        ''' <summary>Runs the report: its request is written to a text file beside the application.</summary>
        Public Function ReportPEVai(ByVal nHandle As Integer) As Integer
            ReportLog.Add(oReports(nHandle))
            File.WriteAllText(Path.Combine(App.Dir, "report_" & nHandle & ".txt"), oReports(nHandle))
            Return 0
        End Function

        ''' <summary>
        ''' Runs the report into the given file (export, as the entities print): the request is
        ''' written as its text lines on one PDF page.
        ''' </summary>
        Public Function ReportPEExport(ByVal nHandle As Integer, ByVal strFile As String) As Integer
            ReportLog.Add(oReports(nHandle))
            Dim sbText As New System.Text.StringBuilder("BT /F1 8 Tf 30 810 Td 10 TL")
            For Each strLine As String In oReports(nHandle).Split({vbCrLf}, StringSplitOptions.None)
                sbText.Append(" (" & strLine.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
            Next
            sbText.Append(" ET")
            Dim aObj() As String = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                                    "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 5 0 R >> >> /Contents 4 0 R >>",
                                    "<< /Length " & sbText.Length & " >>" & vbLf & "stream" & vbLf & sbText.ToString & vbLf & "endstream",
                                    "<< /Type /Font /Subtype /Type1 /BaseFont /Courier >>"}
            Dim sbPdf As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim lOffsets As New List(Of Integer)
            For i As Integer = 0 To aObj.Length - 1
                lOffsets.Add(sbPdf.Length)
                sbPdf.Append((i + 1) & " 0 obj" & vbLf & aObj(i) & vbLf & "endobj" & vbLf)
            Next
            Dim nXref As Integer = sbPdf.Length
            sbPdf.Append("xref" & vbLf & "0 " & (aObj.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each n As Integer In lOffsets
                sbPdf.Append(n.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            sbPdf.Append("trailer << /Size " & (aObj.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & nXref & vbLf & "%%EOF" & vbLf)
            ' One byte per character, so the offsets above are byte offsets.
            File.WriteAllText(strFile, sbPdf.ToString, System.Text.Encoding.GetEncoding(28591))
            Return 0
        End Function
    End Class

    ''' <summary>Base of the host's entities: raises RemoteEvent towards the forms.</summary>
    Public Class CLE__BASN
        Public oApp As CLE__APP
        Public oScript As INT__SCRIPT
        Public oCleComm As Object
        Public strTabella As String = ""
        Public Event RemoteEvent As NTSEventHandler

        Public Overridable Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String,
                                         ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
            oApp = App
            oScript = oScriptEngine
            oCleComm = oCleLbmenu
            Me.strTabella = strTabella
            Return True
        End Function

        Public Sub ThrowRemoteEvent(ByVal e As NTSEventArgs)
            RaiseEvent RemoteEvent(Me, e)
        End Sub
    End Class

    ''' <summary>
    ''' Base of the data-access classes: holds the host's database connection (SQLite, whose file is
    ''' the application's DbFile setting). Values go in as parameters @p0, @p1, ...
    ''' </summary>
    Public Class CLD__BASE
        Public oApp As CLE__APP
        Private Shared ReadOnly oConns As New Dictionary(Of String, SqliteConnection)
        Private oTrans As SqliteTransaction

        Public Overridable Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String,
                                         ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
            oApp = App
            Return True
        End Function

        Public ReadOnly Property Connection As SqliteConnection
            Get
                Dim oConn As SqliteConnection = Nothing
                If Not oConns.TryGetValue(oApp.DbFile, oConn) Then
                    oConn = New SqliteConnection("Data Source=" & oApp.DbFile)
                    oConn.Open()
                    oConns(oApp.DbFile) = oConn
                End If
                Return oConn
            End Get
        End Property

        ''' <summary>Closes the shared connection to a database file (tests replace the file).</summary>
        Public Shared Sub CloseDb(ByVal strFile As String)
            Dim oConn As SqliteConnection = Nothing
            If oConns.TryGetValue(strFile, oConn) Then
                oConn.Dispose()
                oConns.Remove(strFile)
            End If
        End Sub

        Private Function Command(ByVal strSQL As String, ByVal values() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(strSQL, Connection)
            cmd.Transaction = oTrans
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Public Function OpenRecordset(ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using cmd As SqliteCommand = Command(strSQL, values)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    ' Every row of the query, also those sharing the key of the table they come from
                    ' (DataTable.Load would merge them).
                    For i As Integer = 0 To rd.FieldCount - 1
                        Dim strNome As String = rd.GetName(i)
                        While dt.Columns.Contains(strNome)
                            strNome &= "1"
                        End While
                        dt.Columns.Add(strNome, rd.GetFieldType(i))
                    Next
                    While rd.Read()
                        Dim oValori(rd.FieldCount - 1) As Object
                        rd.GetValues(oValori)
                        dt.Rows.Add(oValori)
                    End While
                    dt.AcceptChanges()
                End Using
            End Using
            dt.PrimaryKey = Nothing
            For Each c As DataColumn In dt.Columns
                c.ReadOnly = False
                c.AllowDBNull = True
                c.Unique = False
                c.AutoIncrement = False
            Next
            dt.Constraints.Clear()
            Return dt
        End Function

        Public Function Execute(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
            Using cmd As SqliteCommand = Command(strSQL, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar(ByVal strSQL As String, ByVal ParamArray values() As Object) As Object
            Using cmd As SqliteCommand = Command(strSQL, values)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Sub BeginTrans()
            oTrans = Connection.BeginTransaction()
        End Sub
        Public Sub CommitTrans()
            oTrans.Commit()
            oTrans = Nothing
        End Sub
        Public Sub RollbackTrans()
            If oTrans IsNot Nothing Then oTrans.Rollback()
            oTrans = Nothing
        End Sub
    End Class

    ''' <summary>Host table access helper handed to zooms.</summary>
    Public Class CLE__PATB
    End Class

    ''' <summary>
    ''' The host's company zoom: a list of the companies in TABANAZ to tick; the chosen codes are
    ''' left comma separated in strIn. A test may set <see cref="TestAnswer"/> instead.
    ''' </summary>
    Public Class NTSZOOM
        Public Shared strIn As String = ""
        Public Shared oApp As CLE__APP
        Public Shared TestAnswer As String

        Public Shared Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByVal oPATB As CLE__PATB)
            If TestAnswer IsNot Nothing Then
                strIn = TestAnswer
                Return
            End If
            Dim oDb As New CLD__BASE With {.oApp = oApp}
            Dim dt As DataTable = oDb.OpenRecordset("SELECT codditt, tb_azrags1 FROM tabanaz ORDER BY codditt")
            Using frm As New Form With {.Text = "Selezione ditte", .Width = 420, .Height = 320}
                Dim lst As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
                For Each r As DataRow In dt.Rows
                    lst.Items.Add(r("codditt").ToString & " - " & r("tb_azrags1").ToString, strIn.Split(","c).Contains(r("codditt").ToString))
                Next
                Dim cmd As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                frm.Controls.Add(lst)
                frm.Controls.Add(cmd)
                frm.AcceptButton = cmd
                If frm.ShowDialog() = DialogResult.OK Then
                    strIn = String.Join(",", lst.CheckedItems.Cast(Of String).Select(Function(s) s.Split(" "c)(0)))
                End If
            End Using
        End Sub
    End Class

    ''' <summary>The host's ZIP helper: puts every file of a folder into one archive.</summary>
    Public Class CLE__ZIP
        Public Function Zip(ByVal strZipFile As String, ByVal strFolder As String) As Boolean
            If File.Exists(strZipFile) Then File.Delete(strZipFile)
            System.IO.Compression.ZipFile.CreateFromDirectory(strFolder, strZipFile)
            Return True
        End Function
    End Class

    ''' <summary>The host's file picker: a Windows Forms OpenFileDialog with the host's menu.</summary>
    Public Class NTSOpenFileDialog
        Implements IDisposable
        Private ReadOnly dlg As New OpenFileDialog
        Public oMenu As CLE__MENU
        Public Property DefaultExt As String
            Get
                Return dlg.DefaultExt
            End Get
            Set(ByVal value As String)
                dlg.DefaultExt = value
            End Set
        End Property
        Public Property FileName As String
            Get
                Return dlg.FileName
            End Get
            Set(ByVal value As String)
                dlg.FileName = value
            End Set
        End Property
        Public Property Filter As String
            Get
                Return dlg.Filter
            End Get
            Set(ByVal value As String)
                dlg.Filter = value
            End Set
        End Property
        Public Property InitialDirectory As String
            Get
                Return dlg.InitialDirectory
            End Get
            Set(ByVal value As String)
                dlg.InitialDirectory = value
            End Set
        End Property
        Public Property Multiselect As Boolean
            Get
                Return dlg.Multiselect
            End Get
            Set(ByVal value As Boolean)
                dlg.Multiselect = value
            End Set
        End Property
        Public Property ShowHelp As Boolean
            Get
                Return dlg.ShowHelp
            End Get
            Set(ByVal value As Boolean)
                dlg.ShowHelp = value
            End Set
        End Property
        Public Property Title As String
            Get
                Return dlg.Title
            End Get
            Set(ByVal value As String)
                dlg.Title = value
            End Set
        End Property
        ''' <summary>Test hook: the file the next dialog returns without showing.</summary>
        Public Shared TestAnswer As String
        Public Function ShowDialog() As DialogResult
            If TestAnswer IsNot Nothing Then
                dlg.FileName = TestAnswer
                Return DialogResult.OK
            End If
            Return dlg.ShowDialog()
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            dlg.Dispose()
        End Sub
    End Class
End Namespace
