' Stand-in for the yard's SQL Server, the support server and the DRASARIO locate server, started
' together: SqlServerStandIn <repository root> <folder for the databases>.
Imports System.IO

Module Program

    Sub Main(ByVal args() As String)
        Dim root = args(0), dataFolder = args(1)
        Dim stubData = Path.Combine(root, "stubs", "data")

        Dim drasario As New TdsServer(1433, "DRASARIO", "DrasarioProgram", "<password>", Path.Combine(dataFolder, "drasario.db"))
        drasario.Create(Path.Combine(root, "001_AlvoRo", "src", "Schema.sql"), Path.Combine(stubData, "SampleData.sql"))
        drasario.Start()

        Dim support As New TdsServer(3341, "SupportCatalog", "SUPPORT_USER", "SUPPORT_PASSWORD", Path.Combine(dataFolder, "support.db"))
        support.Create(Path.Combine(stubData, "Support.sql"))
        Dim lookup As New Procedure With {.Sql = "SELECT ServerName AS ""@ServerName"" FROM MasterPCs WHERE DRASARIOName = @DRASARIOName"}
        lookup.Parameters.Add(("@DRASARIOName", False))
        lookup.Parameters.Add(("@ServerName", True))
        support.Procedures.Add("GetServerNameByDRASARIOName", lookup)
        support.Start()

        Dim locate As New LocateServer("http://127.0.0.1:8065/DRASARIOLocate/", "LOCATEUSER", "LOCATEPASS", Path.Combine(stubData, "LocateInventory.xml"))
        Console.WriteLine("SQL Server stand-in on 1433 and 3341, locate server on 8065. Ready.")
        locate.Run()
    End Sub

End Module
