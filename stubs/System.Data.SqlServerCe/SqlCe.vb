' Stand-in for SQL Server Compact (System.Data.SqlServerCe): the same classes, working on an SQLite file
' through Microsoft.Data.Sqlite, with the SQL Server Compact meaning of what the program's statements use.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Opens the file that Data Source names; |DataDirectory| is the program's folder. Dates are kept
    ''' as text in DateFormat, so that they compare and sort as dates.
    ''' </summary>
    Public Class SqlCeConnection
        Inherits SqliteConnection

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

        Public Sub New(ByVal connectionString As String)
            MyBase.New(ToSqlite(connectionString))
            CreateFunction("getdate", New Func(Of String)(Function() Now.ToString(DateFormat, CultureInfo.InvariantCulture)), False)
            CreateFunction("CONVERT", New Func(Of String, Long, String)(AddressOf ConvertDate))
        End Sub

        Private Shared Function ToSqlite(ByVal connectionString As String) As String
            Dim ce As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim file As String = CStr(ce("Data Source")).Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c))
            ' A missing file is an error, as in SQL Server Compact, not a new empty database.
            Return New SqliteConnectionStringBuilder With {.DataSource = file.Replace("\"c, Path.DirectorySeparatorChar), .Mode = SqliteOpenMode.ReadWrite}.ToString()
        End Function

        ''' <summary>CONVERT(datetime, text, style) for style 103 (dd/mm/yyyy) and 120 (yyyy-mm-dd), with or without the time.</summary>
        Private Shared Function ConvertDate(ByVal text As String, ByVal style As Long) As String
            If text Is Nothing Then Return Nothing
            Dim formats As String()
            Select Case style
                Case 103
                    formats = {"dd/MM/yyyy HH:mm:ss.fff", "dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy"}
                Case 120
                    formats = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd"}
                Case Else
                    Throw New NotSupportedException("CONVERT style " & style)
            End Select
            Return Date.ParseExact(text.Trim(), formats, CultureInfo.InvariantCulture, DateTimeStyles.None).ToString(DateFormat, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A value stored in DateFormat reads back as a Date.</summary>
        Friend Shared Function ReadValue(ByVal value As Object) As Object
            Dim result As Date
            If TypeOf value Is String AndAlso Date.TryParseExact(CStr(value), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, result) Then Return result
            Return value
        End Function
    End Class

    ''' <summary>
    ''' Turns SQL Server Compact's CONVERT(datetime, ...) into the connection's CONVERT function, and a
    ''' + beside a string literal into SQLite's ||.
    ''' </summary>
    Public Class SqlCeCommand
        Inherits SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            MyBase.New(commandText, connection)
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return MyBase.CommandText
            End Get
            Set(value As String)
                If value IsNot Nothing Then
                    value = Regex.Replace(value, "CONVERT\s*\(\s*datetime\s*,", "CONVERT(", RegexOptions.IgnoreCase)
                    value = Regex.Replace(value, "('(?:[^']|'')*')(\s*\+)?|\+(?=\s*')",
                                          Function(m) If(m.Groups(1).Success, m.Groups(1).Value & If(m.Groups(2).Success, " ||", ""), "||"))
                End If
                MyBase.CommandText = value
            End Set
        End Property

        Public Overrides Function ExecuteScalar() As Object
            Return SqlCeConnection.ReadValue(MyBase.ExecuteScalar())
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>Fills as usual, then makes each text column whose values are all dates a Date column.</summary>
        Protected Overrides Function Fill(ByVal dataTables() As DataTable, ByVal startRecord As Integer, ByVal maxRecords As Integer, ByVal command As IDbCommand, ByVal behavior As CommandBehavior) As Integer
            Fill = MyBase.Fill(dataTables, startRecord, maxRecords, command, behavior)
            For Each table In dataTables
                For Each column In table.Columns.Cast(Of DataColumn).Where(Function(c) c.DataType Is GetType(String)).ToList()
                    Dim values = table.Rows.Cast(Of DataRow).Select(Function(r) SqlCeConnection.ReadValue(r(column))).ToList()
                    If Not values.Any(Function(v) TypeOf v Is Date) OrElse values.Any(Function(v) TypeOf v Is String) Then Continue For
                    Dim dates As New DataColumn(column.ColumnName & "_", GetType(Date))
                    table.Columns.Add(dates)
                    For i = 0 To values.Count - 1
                        table.Rows(i)(dates) = values(i)
                    Next
                    dates.SetOrdinal(column.Ordinal)
                    table.Columns.Remove(column)
                    dates.ColumnName = column.ColumnName
                Next
            Next
        End Function
    End Class

End Namespace
