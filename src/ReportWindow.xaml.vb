' Shows one of two embedded RDLC reports in the window's report viewer. Its data comes from the
' ticket web service, a SQL Server CE database or a SQL Server database. LoadReport picks the
' loader for the requested report type, stores its arguments in three fields, and binds the
' returned table under the name dsReport. The refresh button calls LoadReport again with the
' stored arguments, so the date pickers are read anew. Each loader shows its own error in a
' message box and returns Nothing, which LoadReport turns into False.
Imports Microsoft.Reporting.WinForms
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Telerik.Windows.Controls
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Windows
Imports Taltelor.Validate.svcTicketRef
Imports System.Windows.Forms.Integration
Public Class ReportWindow

    ''' <summary>
    ''' Selects where the data comes from: Sql is 0, Ce is 1 and Web is 2. Ce and Sql read the same
    ''' connection string setting and differ only in the provider classes used.
    ''' </summary>
    Public Enum connTypes
        Sql = 0
        Ce
        Web
    End Enum
    ''' <summary>
    ''' Types counts tickets per model and type; AccessLog lists each used ticket.
    ''' </summary>
    Public Enum reportTypes
        Types = 0
        AccessLog
    End Enum

    ''' <summary>
    ''' These three fields hold the arguments of the last LoadReport call so btnRefreshLog_Click can
    ''' repeat it. Before any call they are Types, Sql and 0.
    ''' </summary>
    Private _reportType As reportTypes
    Private _connType As connTypes
    Private _calendarUID As Long

    Public Function LoadReport(ByVal reportType As reportTypes, ByVal connType As connTypes, Optional ByVal calendarUID As Long = 0) As Boolean

        LoadReport = True

        _reportType = reportType
        _connType = connType
        _calendarUID = calendarUID

        Try

            Dim dtReport As DataTable = Nothing
            Dim rptData As ReportDataSource

            Dim reportID As String = String.Empty

            Select Case reportType
                Case reportTypes.Types
                    dtReport = LoadDSType(connType, calendarUID)
                    reportID = "Taltelor.Validate.Report.rdlc"
                Case reportTypes.AccessLog
                    dtReport = LoadDSAccessLog(connType, calendarUID)
                    reportID = "Taltelor.Validate.AccessLog.rdlc"
            End Select

            ' Nothing means the loader already showed its error, or reportType matched no case;
            ' the viewer then keeps what it showed before and False is returned.
            If dtReport Is Nothing Then
                Return False
            End If

            ' The name dsReport must match the dataset name the RDLC files declare, or the viewer
            ' finds no data for them.
            rptData = New ReportDataSource("dsReport", dtReport)

            With rptViewer
                .LocalReport.ReportEmbeddedResource = reportID
                ' Clearing first leaves only the new table bound when switching reports or
                ' refreshing.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(rptData)
                .LocalReport.Refresh()
                .RefreshReport()
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.FullPage
            End With

        Catch exErr As Exception
            ' Catches failures in the viewer itself, such as an embedded resource that cannot be
            ' found. The loaders catch their own errors.
            MessageBox.Show("Erro ao carregar relatório" & vbCrLf & exErr.Message, "Relatório", MessageBoxButton.OK, MessageBoxImage.Error)
            LoadReport = False
        End Try

    End Function

    ''' <summary>
    ''' One grouped query gives TotalQty per model and type, then a COUNT query per row fills in
    ''' UsedQty. Only the Web path passes calendarUID; the local queries read the whole Tickets
    ''' table.
    ''' </summary>
    Private Function LoadDSType(ByVal connType As connTypes, ByVal calendarUID As Long) As DataTable

        Dim cnt As DbConnection = Nothing

        LoadDSType = New DataTable

        Try

            ' AddCredentials makes this client's channel current and adds the signed-in user's
            ' AuthKey header, which goes out with the call below. The scope and the client are
            ' disposed after it. The date pickers are not applied on this path.
            If connType = connTypes.Web Then
                Using webClient As New TicketClient, scope As OperationContextScope = CType(Owner, MainWindow).uscImport.AddCredentials(webClient)
                    Return webClient.GetTFValidateUsedReport(calendarUID)
                End Using
            End If

            ' The Ce and Sql branches run the same SQL text; only the connection, adapter and
            ' command classes differ.
            Dim isCe As Boolean = connType = connTypes.Ce

            If isCe Then
                cnt = New SqlCeConnection(My.Settings.dbValidateConnectionString)
            Else
                cnt = New SqlConnection(My.Settings.dbValidateConnectionString)
            End If

            cnt.Open()

            Dim sql As String

            ' UsedQty starts as the constant 0 so the column exists as an integer before the loop
            ' writes each count into it. The composite TicketType text is the key the loop matches
            ' on.
            sql = "SELECT CredentialModel + ' - ' + TicketType AS TicketType, COUNT(*) AS TotalQty, 0 AS UsedQty FROM Tickets GROUP BY CredentialModel, TicketType ORDER BY TicketType "

            Dim datAdapter As DbDataAdapter

            If isCe Then
                datAdapter = New SqlCeDataAdapter(sql, CType(cnt, SqlCeConnection))
            Else
                datAdapter = New SqlDataAdapter(sql, CType(cnt, SqlConnection))
            End If

            datAdapter.Fill(LoadDSType)

            ' Example: a group with TotalQty 10, three of whose tickets have Used = 1 and a
            ' UsedDate inside the picked range, ends with UsedQty 3. With both pickers empty,
            ' every used ticket counts whatever its date.
            For Each row In LoadDSType.Rows
                sql = "SELECT COUNT(*) AS TotalQty FROM Tickets WHERE CredentialModel + ' - ' + TicketType = @TicketType AND Used = 1"

                ' CONVERT style 120 parses the yyyy-MM-dd HH:mm:ss text built below, so the format
                ' string and the style must change together.
                If dtpRepLogStartDate.SelectedValue.HasValue Then
                    sql &= " AND UsedDate >= CONVERT(datetime,@StartDate,120)"
                End If

                If dtpRepLogEndDate.SelectedValue.HasValue Then
                    sql &= " AND UsedDate <= CONVERT(datetime,@EndDate,120)"
                End If

                Dim cmd As DbCommand

                If isCe Then
                    cmd = New SqlCeCommand(sql, CType(cnt, SqlCeConnection))
                Else
                    cmd = New SqlCommand(sql, CType(cnt, SqlConnection))
                End If

                ' The group text from the first query is passed back as a parameter rather than
                ' joined into the SQL.
                AddParameter(cmd, "@TicketType", row("TicketType"))

                If dtpRepLogStartDate.SelectedValue.HasValue Then
                    AddParameter(cmd, "@StartDate", Format(dtpRepLogStartDate.SelectedValue, "yyyy-MM-dd HH:mm:ss"))
                End If

                If dtpRepLogEndDate.SelectedValue.HasValue Then
                    AddParameter(cmd, "@EndDate", Format(dtpRepLogEndDate.SelectedValue, "yyyy-MM-dd HH:mm:ss"))
                End If

                row("UsedQty") = cmd.ExecuteScalar()
            Next

        Catch exErr As Exception
            MessageBox.Show("Erro ao carregar relatório" & vbCrLf & exErr.Message, "Relatório", MessageBoxButton.OK, MessageBoxImage.Error)
            LoadDSType = Nothing
        Finally
            ' cnt is still Nothing if the constructor threw, and is not Open if Open failed;
            ' either way nothing is closed.
            If Not cnt Is Nothing AndAlso cnt.State = ConnectionState.Open Then
                cnt.Close()
            End If
        End Try


    End Function

    ''' <summary>
    ''' CreateParameter yields the provider's own parameter class, so one helper serves both SqlCe
    ''' and SqlClient commands. The database type is inferred from the value.
    ''' </summary>
    Private Shared Sub AddParameter(ByVal cmd As DbCommand, ByVal name As String, ByVal value As Object)
        Dim prm As DbParameter = cmd.CreateParameter()
        prm.ParameterName = name
        prm.Value = value
        cmd.Parameters.Add(prm)
    End Sub

    ''' <summary>
    ''' Returns one row per used ticket: its model and type text, Code as Codigo and UsedDate as
    ''' DataLeitura, ordered by read time. The date pickers are not applied here, and calendarUID
    ''' reaches only the web call.
    ''' </summary>
    Private Function LoadDSAccessLog(ByVal connType As connTypes, ByVal calendarUID As Long) As DataTable

        Dim cnt As DbConnection = Nothing

        LoadDSAccessLog = New DataTable

        Try

            If connType = connTypes.Web Then
                Using webClient As New TicketClient, scope As OperationContextScope = CType(Owner, MainWindow).uscImport.AddCredentials(webClient)
                    Return webClient.GetTFValidateAccessLog(calendarUID)
                End Using
            End If

            Dim isCe As Boolean = connType = connTypes.Ce

            If isCe Then
                cnt = New SqlCeConnection(My.Settings.dbValidateConnectionString)
            Else
                cnt = New SqlConnection(My.Settings.dbValidateConnectionString)
            End If

            cnt.Open()

            Dim sql As String

            sql = "SELECT CredentialModel + ' - ' + TicketType AS TicketType, Code AS Codigo, UsedDate AS DataLeitura " & _
                  "FROM Tickets " & _
                  "WHERE Used = 1 " & _
                  "ORDER BY DataLeitura "

            Dim datAdapter As DbDataAdapter

            If isCe Then
                datAdapter = New SqlCeDataAdapter(sql, CType(cnt, SqlCeConnection))
            Else
                datAdapter = New SqlDataAdapter(sql, CType(cnt, SqlConnection))
            End If

            datAdapter.Fill(LoadDSAccessLog)

        Catch exErr As Exception
            MessageBox.Show("Erro ao carregar relatório" & vbCrLf & exErr.Message, "Relatório", MessageBoxButton.OK, MessageBoxImage.Error)
            LoadDSAccessLog = Nothing
        Finally
            If Not cnt Is Nothing AndAlso cnt.State = ConnectionState.Open Then
                cnt.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the last report from its stored source and calendar. For Types on a local database,
    ''' this picks up changed date pickers.
    ''' </summary>
    Private Sub btnRefreshLog_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles btnRefreshLog.Click
        LoadReport(_reportType, _connType, _calendarUID)
    End Sub

End Class
