' Stand-in for the host's database setup: creates an SQLite database with the host's tables
' (Db/HOST.sql), the tables of the modules given (their embedded *.sql resources) and, when asked,
' the example data (Db/EXAMPLE.sql).
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

Namespace SytaVan
    Public Module NTSDatabase

        Private Function ReadResource(ByVal asm As Assembly, ByVal strName As String) As String
            Using st As Stream = asm.GetManifestResourceStream(strName)
                Using rd As New StreamReader(st)
                    Return rd.ReadToEnd()
                End Using
            End Using
        End Function

        Public Sub Create(ByVal strFile As String, ByVal bExample As Boolean, ByVal ParamArray moduleAssemblies() As Assembly)
            CLD__BASE.CloseDb(strFile)
            If File.Exists(strFile) Then File.Delete(strFile)
            Dim scripts As New List(Of String) From {ReadResource(GetType(NTSDatabase).Assembly, "HOST.sql")}
            For Each asm As Assembly In moduleAssemblies
                For Each strRes As String In asm.GetManifestResourceNames().Where(Function(n) n.EndsWith(".sql", StringComparison.OrdinalIgnoreCase))
                    scripts.Add(ReadResource(asm, strRes))
                Next
            Next
            If bExample Then scripts.Add(ReadResource(GetType(NTSDatabase).Assembly, "EXAMPLE.sql"))
            Using oConn As New SqliteConnection("Data Source=" & strFile)
                oConn.Open()
                For Each strScript As String In scripts
                    Using cmd As New SqliteCommand(strScript, oConn)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        End Sub
    End Module
End Namespace
