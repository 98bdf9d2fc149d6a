Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: a stand-in SQL Server on 127.0.0.1 with a fresh temporary database, and the program
''' connected to it as STG.Main connects: a data directory whose cfgdb.sdsbt points at the server,
''' then CFG.Client, its data file and a new clsDataCashBox.
''' </summary>
Public NotInheritable Class ProgramDatabase
    Implements IDisposable

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly DataDirectory As String = Path.Combine(Path.GetTempPath, "dranovo-test-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Answerer As New MessageBoxAnswerer
    Private ReadOnly Server As Process

    Public Sub New()
        Directory.CreateDirectory(DataDirectory)
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Server = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(Root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.exe"), port,
            Path.Combine(DataDirectory, "dranovo.sqlite"), Path.Combine(Root, "002_dranovo", "src", "Database", "dranovo.sql"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Server.StandardOutput.ReadLine()

        Dim connection As New dranovo.clsDbConnector
        connection.DBSystem = dranovo.typDatenbank.MSSQL
        connection.ServerName = "127.0.0.1," & port
        connection.ServerUser = "sa"
        connection.ServerDatenbank = "dranovo"
        File.WriteAllBytes(Path.Combine(DataDirectory, "cfgdb.sdsbt"), connection.ConnectionDataByte)

        dranovo.My.MySettings.Default.ClientDataDirectory = DataDirectory & Path.DirectorySeparatorChar
        dranovo.CFG.Client = New dranovo.CFG.clsClientConfiguration
        dranovo.CFG.Client.InitializeDataDirectory()
        dranovo.CFG.Client.LoadDataFile()
        dranovo.STG.cdCashBox = New dranovo.clsDataCashBox
    End Sub

    ''' <summary>Books straight into a cash-box table, as the stored bookings of a user.</summary>
    Public Shared Sub Book(ByVal Datum As Date, ByVal Einnahme As Double, ByVal Ausgabe As Double, Optional ByVal Table As String = "Kasse", Optional ByVal Text As String = "Buchung")
        Dim op As New dranovo.clsDataOperator
        op.loadDaten(Table, "select * from " & Table & " where Beleg=-1", False)
        op.DataSet1.Tables(Table).Rows.Add(Datum, DBNull.Value, Text, Einnahme, Ausgabe)
        op.speichern(Table, "Beleg")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dranovo.STG.clearCon()
        Data.SqlClient.SqlConnection.ClearAllPools()
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit()
        Answerer.Dispose()
        Directory.Delete(DataDirectory, True)
    End Sub
End Class
