' Stand-in for the host's standard helpers (CLN__STD): conversions, error handling, creation of
' the business classes by name, report formula helpers.
Imports System.IO
Imports System.Reflection

Namespace SytaVan
    Public Module CLN__STD

        Public Function NTSCStr(ByVal o As Object) As String
            If o Is Nothing OrElse TypeOf o Is DBNull Then Return ""
            Return o.ToString
        End Function

        Public Function NTSCDec(ByVal o As Object) As Decimal
            If o Is Nothing OrElse TypeOf o Is DBNull Then Return 0
            If TypeOf o Is Boolean Then Return If(CBool(o), -1, 0)
            Dim d As Decimal
            If Decimal.TryParse(o.ToString.Trim, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            Return 0
        End Function

        Public Function NTSCInt(ByVal o As Object) As Integer
            Return CInt(Math.Truncate(NTSCDec(o)))
        End Function

        Public Function NTSCDate(ByVal o As Object) As Date
            If o Is Nothing OrElse TypeOf o Is DBNull Then Return New Date(1900, 1, 1)
            If TypeOf o Is Date Then Return CDate(o)
            Dim d As Date
            If Date.TryParse(o.ToString, d) Then Return d
            If Date.TryParse(o.ToString, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return New Date(1900, 1, 1)
        End Function

        ''' <summary>A string quoted for SQL or a DataTable filter.</summary>
        Public Function CStrSQL(ByVal o As Object) As String
            Return "'" & NTSCStr(o).Replace("'", "''") & "'"
        End Function

        ''' <summary>Logs the error to the log file and, when asked, shows it; returns the message.</summary>
        Public Function GestError(ByVal ex As Exception, ByVal oForm As Object, Optional ByVal strX As String = "", Optional ByVal strInfo As String = "",
                                  Optional ByVal strLogFile As String = "", Optional ByVal bShow As Boolean = False) As String
            Dim strMsg As String = ex.Message
            Try
                If strLogFile <> "" Then File.AppendAllText(strLogFile, Now.ToString & " " & ex.ToString & vbCrLf)
            Catch
            End Try
            If bShow Then
                Dim frm As FRM__CHIL = TryCast(oForm, FRM__CHIL)
                If frm IsNot Nothing AndAlso frm.oApp IsNot Nothing Then
                    frm.oApp.MsgBoxErr(strMsg)
                Else
                    MessageBox.Show(strMsg)
                End If
            End If
            Return strMsg
        End Function

        ''' <summary>
        ''' Creates a business class by name, as the host does: the names pair a B prefix with CL
        ''' (BEPEM770 is the class CLEPEM770), looked up in the loaded assemblies.
        ''' </summary>
        Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strDll As String, ByVal strClass As String,
                                       ByRef oOut As Object, ByRef strErr As String, ByVal bRemoting As Boolean, ByVal strServer As String, ByVal strPort As String) As Boolean
            Dim strName As String = "SytaVan.CL" & strClass.Substring(1)
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                Dim t As Type = asm.GetType(strName, False, True)
                If t IsNot Nothing Then
                    oOut = Activator.CreateInstance(t)
                    Return True
                End If
            Next
            strErr = "Classe " & strName & " non trovata"
            Return False
        End Function

        ''' <summary>The host's registry settings: the stand-in keeps none.</summary>
        Public Function GetSettingReg(ByVal strApp As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
            Return strDefault
        End Function

        ''' <summary>A date as a report formula literal.</summary>
        Public Function ConvDataRpt(ByVal strDate As String) As String
            Dim d As Date = NTSCDate(strDate)
            Return "Date(" & d.Year & "," & d.Month & "," & d.Day & ")"
        End Function

        ''' <summary>A string as a report formula literal.</summary>
        Public Function ConvStrRpt(ByVal str As String) As String
            Return "'" & str.Replace("'", "''") & "'"
        End Function

        ''' <summary>Joins the report's own selection formula with the program's.</summary>
        Public Function CrpeResolveFormula(ByVal oForm As Object, ByVal strReportFormula As String, ByVal strFormula As String) As String
            If strReportFormula.Trim = "" Then Return strFormula
            If strFormula.Trim = "" Then Return strReportFormula
            Return "(" & strReportFormula & ") And (" & strFormula & ")"
        End Function

        ''' <summary>Starts a program with its arguments; False when it cannot be started.</summary>
        Public Function NTSProcessStart(ByVal strProg As String, ByVal strArgs As String) As Boolean
            Try
                Process.Start(strProg, """" & strArgs & """")
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Module
End Namespace
