Imports System.Configuration
Imports System.Data.Common
Imports System.Data.SqlServerCe
Imports System.IO
Imports Xunit

''' <summary>
''' The program's local-mode statements, as MainWindow, uscImport and ReportWindow send them, on a copy
''' of the database file that the build puts beside the program.
''' </summary>
Public Class LocalDatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Path.GetTempFileName creates an empty file, which is why the copy below passes True to
    ''' overwrite it. xUnit builds a new instance for each test, so every test starts on its own
    ''' fresh copy of the shipped database.
    ''' </summary>
    Private ReadOnly _file As String = Path.GetTempFileName()
    Private ReadOnly _cn As SqlCeConnection

    ''' <summary>
    ''' The connection opened here stays open for the whole test, and Execute, Fill and the helpers
    ''' built on them all run on it.
    ''' </summary>
    Public Sub New()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbValidate.sdf"), _file, True)
        _cn = New SqlCeConnection("Data Source=" & _file)
        _cn.Open()
    End Sub

    ''' <summary>
    ''' The connection is closed before the delete because the open connection still holds the file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _cn.Close()
        File.Delete(_file)
    End Sub

    Private Shared Sub AddParameters(ByVal cmd As DbCommand, ByVal prms() As Object)
        For i = 0 To prms.Length - 1 Step 2
            Dim prm As DbParameter = cmd.CreateParameter()
            prm.ParameterName = prms(i)
            prm.Value = prms(i + 1)
            cmd.Parameters.Add(prm)
        Next
    End Sub

    ''' <summary>
    ''' The result depends on the text prefix, and the check is case-sensitive. A statement starting
    ''' with SELECT returns the first column of the first row (a Long for COUNT, a Date or DBNull
    ''' for MAX). Anything else returns the affected-row count as an Integer, which is why the tests
    ''' compare counts to 0L but UPDATE and DELETE results to 0.
    ''' </summary>
    Private Function Execute(ByVal sql As String, ParamArray prms() As Object) As Object
        Dim cmd As New SqlCeCommand(sql, _cn)
        AddParameters(cmd, prms)
        If sql.StartsWith("SELECT") Then Return cmd.ExecuteScalar()
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' Used where a test needs column types or several rows rather than one scalar.
    ''' </summary>
    Private Function Fill(ByVal sql As String, ParamArray prms() As Object) As DataTable
        Dim apd As New SqlCeDataAdapter(sql, _cn)
        AddParameters(apd.SelectCommand, prms)
        Fill = New DataTable
        apd.Fill(Fill)
    End Function

    ''' <summary>uscImport.bckImport_DoWork's INSERT, with the date as Format writes it.</summary>
    Private Function Import(ByVal uid As Long, ByVal model As String, ByVal type As String, ByVal code As String, ByVal updated As Date) As Object
        ' UID is concatenated as a number while the other values go in as parameters. The date is
        ' written day/month/year with milliseconds and read back by CONVERT style 103, so 2 March
        ' 2024 09:05:01.250 becomes '02/03/2024 09:05:01.250'. The escaped slashes keep a literal
        ' slash whatever the current culture's date separator is.
        Return Execute("INSERT INTO Tickets (UID, CredentialModel, TicketType, Code, UpdateDate) VALUES (" & uid _
                       & ", @CredentialModel, @TicketType, @Code" _
                       & ", CONVERT(datetime,'" & updated.ToString("dd\/MM\/yyyy HH:mm:ss.fff") & "',103) )",
                       "@CredentialModel", model, "@TicketType", type, "@Code", code)
    End Function

    ''' <summary>
    ''' Stamps UsedDate with the database clock and sets UploadUsed so the access waits in the
    ''' upload queue. It returns 0 when no row has the code.
    ''' </summary>
    Private Function MarkUsed(ByVal code As String) As Object
        Return Execute("UPDATE Tickets SET Used = 1, UsedDate = getdate(), UploadUsed = 1 WHERE Code = @Code", "@Code", code)
    End Function

    ''' <summary>
    ''' Column names are returned in table order, which is the order the report fields are compared
    ''' in.
    ''' </summary>
    Private Shared Function ColumnNames(ByVal table As DataTable) As String()
        Return table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
    End Function

    ''' <summary>
    ''' Reads an embedded report definition from the program and returns the Field names of its
    ''' dsReport dataset in document order. Single throws if the report has no such dataset or more
    ''' than one.
    ''' </summary>
    Private Shared Function ReportFields(ByVal reportID As String) As String()
        Dim rdl As XNamespace = "http://schemas.microsoft.com/sqlserver/reporting/2008/01/reportdefinition"
        ' Loaded for reflection only: the program's windows need WPF, which Mono lacks.
        Dim program = Reflection.Assembly.ReflectionOnlyLoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TaltelorValidate.exe"))
        Using stream = program.GetManifestResourceStream(reportID)
            Dim dataSet = XDocument.Load(stream).Descendants(rdl + "DataSet").Single(Function(d) d.@Name = "dsReport")
            Return dataSet.Descendants(rdl + "Field").Select(Function(f) f.@Name).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DefaultConnectionStringOpensTheFileBesideTheProgram()
        ' This uses the test config's entry under the program's setting name, not the temp copy.
        ' The shipped file is expected to hold no tickets.
        Dim cs = ConfigurationManager.ConnectionStrings("Taltelor.Validate.My.MySettings.dbValidateConnectionString").ConnectionString
        Dim cn As New SqlCeConnection(cs)
        cn.Open()
        Assert.Equal(0L, New SqlCeCommand("SELECT COUNT(*) FROM Tickets", cn).ExecuteScalar())
        cn.Close()
        ' Opening a data source whose file is not there must throw rather than succeed.
        Assert.Throws(Of Microsoft.Data.Sqlite.SqliteException)(Sub() Call New SqlCeConnection("Data Source=|DataDirectory|\missing.sdf").Open())
    End Sub

    <Fact>
    Public Sub ImportInsertsDeletesAndReadsTheLatestUpdateDate()
        ' Three tickets with distinct UpdateDates, the latest being 1 Nov 2024. The 250 ms on the
        ' first checks that milliseconds survive the style-103 round trip.
        Assert.Equal(1, Import(1, "Pista", "Inteira", "A1", New Date(2024, 3, 2, 9, 5, 1, 250)))
        Assert.Equal(1, Import(2, "Pista", "Meia", "A2", New Date(2024, 11, 1, 8, 0, 0)))
        Assert.Equal(1, Import(3, "Camarote", "Inteira", "B1", New Date(2023, 12, 31, 23, 59, 59)))
        ' Importing UID 1 and code A1 a second time must fail, so the table rejects the duplicate
        ' row.
        Assert.ThrowsAny(Of Exception)(Function() Import(1, "Pista", "Inteira", "A1", Now))

        Dim latest = Execute("SELECT MAX(UpdateDate) FROM Tickets")
        Assert.Equal(New Date(2024, 11, 1, 8, 0, 0), latest)
        ' A DELETE that matches nothing reports 0 rows and does not raise an error.
        Assert.Equal(0, Execute("DELETE FROM Tickets WHERE UID = 9"))
        Assert.Equal(1, Execute("DELETE FROM Tickets WHERE UID = 2"))
        ' With the 1 Nov row gone, MAX falls back to the March row, milliseconds included.
        Assert.Equal(New Date(2024, 3, 2, 9, 5, 1, 250), Execute("SELECT MAX(UpdateDate) FROM Tickets"))
        ' No ticket has been scanned, so MAX over UsedDate gives DBNull rather than Nothing.
        Assert.Equal(DBNull.Value, Execute("SELECT MAX(UsedDate) FROM Tickets"))
    End Sub

    <Fact>
    Public Sub ScanMarksUsedAndUndoClearsIt()
        ' A freshly imported row is expected to read as not used, as checked below.
        Import(1, "Pista", "Inteira", "A1", Now)

        Dim dt = Fill("SELECT * FROM Tickets WHERE Code = @Code", "@Code", "A1")
        Assert.Equal(1L, dt.Rows(0)("UID"))
        Assert.False(CBool(dt.Rows(0)("Used")))

        Assert.Equal(1, MarkUsed("A1"))
        ' An unknown code updates no row and raises no error.
        Assert.Equal(0, MarkUsed("ZZ"))
        dt = Fill("SELECT * FROM Tickets WHERE Code = @Code", "@Code", "A1")
        Assert.True(CBool(dt.Rows(0)("Used")))
        Assert.Equal(GetType(Date), dt.Columns("UsedDate").DataType)
        ' getdate() uses the database clock, so a minute either side of Now allows for the time
        ' between the call and the check.
        Assert.InRange(CDate(dt.Rows(0)("UsedDate")), Now.AddMinutes(-1), Now.AddMinutes(1))

        ' Undoing a scan clears only Used. UsedDate and UploadUsed are not touched by this
        ' statement.
        Assert.Equal(1, Execute("UPDATE Tickets SET Used = 0 WHERE Code = @Code", "@Code", "A1"))
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Tickets WHERE Used = 1"))
    End Sub

    <Fact>
    Public Sub CountClearAccessesAndClearBase()
        Import(1, "Pista", "Inteira", "A1", Now)
        Import(2, "Pista", "Inteira", "A2", Now)
        MarkUsed("A1")
        MarkUsed("A2")

        Assert.Equal(2L, Execute("SELECT COUNT(*) FROM Tickets"))
        ' Clearing accesses resets Used on all rows and reports 2 changed. The rows themselves
        ' remain until the DELETE below.
        Assert.Equal(2, Execute("UPDATE Tickets SET Used = 0"))
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Tickets WHERE Used = 1"))
        Assert.Equal(2, Execute("DELETE FROM Tickets"))
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Tickets"))
    End Sub

    <Fact>
    Public Sub LiveCountsGroupByModelTypeAndUsed()
        Import(1, "Pista", "Inteira", "A1", Now)
        Import(2, "Pista", "Inteira", "A2", Now)
        Import(3, "Pista", "Meia", "A3", Now)
        MarkUsed("A1")

        ' Grouping on three keys splits Pista/Inteira into a used row (A1) and an unused row (A2).
        ' With the unused Pista/Meia row that makes 3.
        Dim dt = Fill("SELECT CredentialModel, Tickets.TicketType, Used, COUNT(*) AS Qtde FROM Tickets GROUP BY CredentialModel, TicketType, Used ORDER BY CredentialModel, TicketType, Used ")
        Assert.Equal(3, dt.Rows.Count)
        Dim used = dt.Select("CredentialModel = 'Pista' AND TicketType = 'Inteira' AND Used = 1")
        Assert.Equal(1L, used.Single()("Qtde"))
        Assert.Empty(dt.Select("CredentialModel = 'Pista' AND TicketType = 'Meia' AND Used = 1"))
    End Sub

    <Fact>
    Public Sub UploadSelectsQueuedAccessesAndClearsTheFlag()
        Import(1, "Pista", "Inteira", "A1", Now)
        Import(2, "Pista", "Inteira", "A2", Now)
        MarkUsed("A2")

        ' The upload queue is every used row whose UploadUsed is still 1, and only A2 was scanned.
        Dim dt = Fill("SELECT UID, Code, UsedDate FROM Tickets WHERE Used = 1 AND UploadUsed = 1 ")
        Assert.Equal("A2", dt.Rows.Cast(Of DataRow).Single()("Code"))
        Assert.IsType(Of Date)(dt.Rows(0)("UsedDate"))

        ' Clearing the flag by the queued row's UID empties the queue, so the same access is not
        ' selected for upload again.
        Assert.Equal(1, Execute("UPDATE Tickets SET UploadUsed = 0 WHERE UID = @UID", "@UID", dt.Rows(0)("UID")))
        Assert.Equal(0, Fill("SELECT UID, Code, UsedDate FROM Tickets WHERE Used = 1 AND UploadUsed = 1 ").Rows.Count)
    End Sub

    <Fact>
    Public Sub ReportsJoinModelAndTypeAndFilterUsedDates()
        Import(1, "Pista", "Inteira", "A1", Now)
        Import(2, "Pista", "Inteira", "A2", Now)
        Import(3, "Camarote", "Meia", "B1", Now)
        MarkUsed("A1")
        MarkUsed("B1")
        ' Pins B1's scan to a fixed time in style 120 (yyyy-mm-dd hh:mi:ss) so the date filters
        ' below have known bounds. A1 keeps its scan time from MarkUsed.
        Execute("UPDATE Tickets SET UsedDate = CONVERT(datetime,'2024-05-10 20:00:00',120) WHERE Code = 'B1'")

        ' Each label joins model and type with " - ". Ordering by the alias puts Camarote before
        ' Pista, and UsedQty is a constant 0 in every row.
        Dim types = Fill("SELECT CredentialModel + ' - ' + TicketType AS TicketType, COUNT(*) AS TotalQty, 0 AS UsedQty FROM Tickets GROUP BY CredentialModel, TicketType ORDER BY TicketType ")
        Assert.Equal({"Camarote - Meia", "Pista - Inteira"}, types.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TicketType"))))
        Assert.Equal(2L, types.Rows(1)("TotalQty"))

        ' Matches on the same joined label that the report shows, not on the separate columns.
        Dim sql = "SELECT COUNT(*) AS TotalQty FROM Tickets WHERE CredentialModel + ' - ' + TicketType = @TicketType AND Used = 1"
        Assert.Equal(1L, Execute(sql, "@TicketType", "Camarote - Meia"))
        ' Both bounds are inclusive. The range 10 May 00:00 to 23:59:59 includes B1's 20:00 scan,
        ' while a range starting 11 May leaves it out.
        Dim dated = sql & " AND UsedDate >= CONVERT(datetime,@StartDate,120)" & " AND UsedDate <= CONVERT(datetime,@EndDate,120)"
        Assert.Equal(1L, Execute(dated, "@TicketType", "Camarote - Meia", "@StartDate", "2024-05-10 00:00:00", "@EndDate", "2024-05-10 23:59:59"))
        Assert.Equal(0L, Execute(dated, "@TicketType", "Camarote - Meia", "@StartDate", "2024-05-11 00:00:00", "@EndDate", "2024-06-10 23:59:59"))
        ' The Pista - Inteira label gives 0 over that same day.
        Assert.Equal(0L, Execute(dated, "@TicketType", "Pista - Inteira", "@StartDate", "2024-05-10 00:00:00", "@EndDate", "2024-05-10 23:59:59"))

        Dim log = Fill("SELECT CredentialModel + ' - ' + TicketType AS TicketType, Code AS Codigo, UsedDate AS DataLeitura " &
                       "FROM Tickets " &
                       "WHERE Used = 1 " &
                       "ORDER BY DataLeitura ")
        ' Rows are ordered by scan time, and B1's pinned 2024 time sorts before A1's.
        Assert.Equal({"B1", "A1"}, log.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Codigo"))))
        Assert.Equal(New Date(2024, 5, 10, 20, 0, 0), log.Rows(0)("DataLeitura"))

        ' Each embedded report's dataset dsReport names exactly the columns of its query.
        Assert.Equal(ColumnNames(types), ReportFields("Taltelor.Validate.Report.rdlc"))
        Assert.Equal(ColumnNames(log), ReportFields("Taltelor.Validate.AccessLog.rdlc"))
    End Sub

End Class
