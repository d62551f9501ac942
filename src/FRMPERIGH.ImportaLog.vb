' Helpers for an import run: one parses amount text into a Decimal, the other appends messages to
' a log where each record's line is written once before its messages.
Option Explicit On
Imports System
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports BEPEM770
Imports BE__BASN
Imports BE__CZOO

Partial Public Class FRMPERIGH
    Inherits FRM__CHIL

    Function GetImporto(ByVal strVal As String, ByRef dImporto As Decimal) As Boolean

        Try
            ' A comma becomes the current culture's currency decimal separator, so "12,50" reads
            ' as 12.50 where that separator is ".".
            dImporto = CLN__STD.NTSCDec(strVal.Trim.Replace(",", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator))
            Return True

        Catch ex As Exception
            dImporto = 0
            ' Leaves without setting the result, so the function returns False with the amount
            ' zero.
            Exit Function
        End Try

    End Function
    Overridable Sub WriteLogImport(ByRef strLog As Text.StringBuilder, _
                         ByRef blineOriginale As Boolean, _
                         ByRef nRec As Integer, _
                         ByRef lineOriginale As String, _
                         ByRef strMessagge As String)
        Try
            ' The ByRef flag stops the header repeating for further messages on the same record;
            ' the caller must reset it per record.
            If blineOriginale = False Then
                strLog.Append(vbCrLf & "ELABORANDO IL FILE ALLA RIGA " & nRec & ", RECORD:" & vbCrLf & lineOriginale & vbCrLf)
                blineOriginale = True
            End If
            strLog.Append((strMessagge) & vbCrLf)
        Catch ex As Exception
            Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
