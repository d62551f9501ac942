' Stand-in for the host's menu: only the part that starts this module. It creates the host's
' application (company PROVA, a data folder, the example database) and menu objects, then opens
' FRMPEM770 as the host runs a child program: created by name, Init, shown.
Imports System.Globalization
Imports System.Threading

Module Start

    <STAThread>
    Sub Main(ByVal args() As String)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("it-IT")
        Application.EnableVisualStyles()

        ' The data folder is the first argument, or "dati" beside the program.
        Dim strDir As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dati"))
        Directory.CreateDirectory(strDir)
        Dim oApp As New CLE__APP With {.Ditta = "PROVA", .Dir = strDir, .AscDir = strDir,
                                       .DbFile = Path.Combine(strDir, "esempio.db"), .ErrorLogFile = Path.Combine(strDir, "errori.log")}
        ' A fresh copy of the example database when there is none yet.
        If Not File.Exists(oApp.DbFile) Then NTSDatabase.Create(oApp.DbFile, True, GetType(CLEPEM770).Assembly)
        Dim oMenu As New CLE__MENU(oApp)
        NTSZOOM.oApp = oApp

        ' The child program is created by name and initialised before it is shown.
        Dim frm As Object = Activator.CreateInstance(GetType(CLEPEM770).Assembly.GetType("SytaVan.FRMPEM770"))
        If Not frm.Init(oMenu, New CLE__CLDP, oApp.Ditta) Then Return
        Application.Run(CType(frm, Form))
    End Sub
End Module
