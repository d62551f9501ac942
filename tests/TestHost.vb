' Shared set-up of the tests: a fresh database with the host's tables and CURIGHE, the host's
' application and menu objects, and the module's entity created as FRMPEM770.Init creates it.
Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class TestHost
    Implements IDisposable

    Public ReadOnly Dir As String
    Public ReadOnly App As CLE__APP
    Public ReadOnly Menu As CLE__MENU

    Public Sub New(Optional ByVal bExample As Boolean = False)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Dir = Path.Combine(Path.GetTempPath(), "cutest_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Dir)
        App = New CLE__APP With {.Ditta = "PROVA", .Dir = Dir, .AscDir = Dir, .DbFile = Path.Combine(Dir, "test.db"),
                                 .ErrorLogFile = Path.Combine(Dir, "errors.log")}
        NTSDatabase.Create(App.DbFile, bExample, GetType(CLEPEM770).Assembly)
        App.QueueAnswers()
        Menu = New CLE__MENU(App)
        NTSZOOM.oApp = App
    End Sub

    ''' <summary>The entity, created by name and initialised as the main window does.</summary>
    Public Function NewEntity() As CLEPEM770
        Dim oTmp As Object = Nothing
        Dim strErr As String = ""
        Assert.True(NTSIstanziaDll("", "", "BNPEM770", "BEPEM770", oTmp, strErr, False, "", ""), strErr)
        Dim cle As CLEPEM770 = CType(oTmp, CLEPEM770)
        Assert.True(cle.Init(App, Nothing, Nothing, "", False, "", ""))
        Return cle
    End Function

    ''' <summary>Runs SQL on the test database (test data only).</summary>
    Public Function Sql(ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
        Dim oDb As New CLD__BASE With {.oApp = App}
        Return oDb.OpenRecordset(strSQL, values)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        FRM__CHIL.ModalAnswers.Clear()
        NTSZOOM.TestAnswer = Nothing
        NTSOpenFileDialog.TestAnswer = Nothing
        CLD__BASE.CloseDb(App.DbFile)
        Try
            IO.Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub
End Class
