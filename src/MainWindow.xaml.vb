' Runs a ticket-checking window. A code entered in txtTicketCode is looked up either through the
' svcTicketRef service or in a local Tickets table. The local table is SQL Server Compact when the
' connection string names an .sdf file, and SQL Server otherwise. The result is shown as a status
' text and a background color, and an accepted code is marked used and added to a strip of recent
' codes. Every local data method opens its own connection from dbValidateConnectionString, chooses
' the SqlCe or SqlClient classes from the shared isCe flag, and closes the connection in Finally.
' A 5-second report timer rebuilds a per-model summary of used tickets, and a 30-second upload
' timer hands locally queued accesses to a BackgroundWorker; each timer is restarted only after
' its work ends.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Animation
Imports System.Windows.Threading

Class MainWindow

    ''' <summary>
    ''' Holds the code of the last active ticket read while auto-confirm is checked; AddNewCode
    ''' resets it to an empty string.
    ''' </summary>
    Private _LastCode As String
    ''' <summary>
    ''' Background used for every rejected or failed read; Clear puts the neutral WhiteSmoke back
    ''' before each new read.
    ''' </summary>
    Private ColorError As Color = Color.FromArgb(255, 255, 98, 113)
    ''' <summary>
    ''' Upper bound for the recent-codes strip in AddNewCode: with 34, inserting a 35th block
    ''' removes the one at index 34, which is the oldest.
    ''' </summary>
    Private MaxCount As Integer = 34
    ''' <summary>
    ''' Stopped at the start of LoadReport and restarted on each of its exit paths, so the 5-second
    ''' interval counts from the end of the previous load.
    ''' </summary>
    Private WithEvents timReport As DispatcherTimer
    Private WithEvents timUpload As DispatcherTimer
    ''' <summary>
    ''' Runs bckUpload_DoWork off the UI thread; timUpload is stopped before each start and
    ''' restarted in RunWorkerCompleted, so RunWorkerAsync is not called again while the worker is
    ''' busy.
    ''' </summary>
    Private WithEvents bckUpload As BackgroundWorker
    ''' <summary>
    ''' Raised by LoadReport with a fully built summary panel, so the visible report is replaced in
    ''' a single step.
    ''' </summary>
    Event ReportReloaded(ByVal panel As StackPanel)
    ''' <summary>
    ''' True when the validate connection string names an .sdf file; each data method uses it to
    ''' choose between SqlCe and SqlClient classes.
    ''' </summary>
    Private isCe As Boolean

    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        txtTicketCode.Focus()
        ' The .sdf test must run before anything else here, because UpadteSQLDatabase and every
        ' later query branch on isCe.
        If My.MySettings.Default.dbValidateConnectionString.Contains(".sdf") Then
            isCe = True
        Else
            isCe = False
            ' Runs only for SQL Server, so the UploadUsed column exists before UpdateUsed and the
            ' upload worker use it.
            UpadteSQLDatabase()
        End If
        bckUpload = New BackgroundWorker

        ' timReport must exist before LoadReport runs, since LoadReport stops and restarts it; it
        ' is not started here because LoadReport starts it when it finishes.
        timReport = New DispatcherTimer
        timReport.Interval = New TimeSpan(0, 0, 5)
        LoadReport()

        timUpload = New DispatcherTimer
        timUpload.Interval = New TimeSpan(0, 0, 30)
        ' The first upload attempt comes 30 seconds after the window loads.
        timUpload.Start()

    End Sub

    ''' <summary>
    ''' Pressing Enter completes a read. With auto-confirm unchecked, every failed check paints
    ''' ColorError and returns, and an active ticket is registered at once. With auto-confirm
    ''' checked, failures only set the status text, and an active ticket's code is kept in _LastCode
    ''' without anything being written.
    ''' </summary>
    Private Sub txtTicketCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTicketCode.KeyDown

        If e.Key = Key.Enter Then
            ' Clear runs before the code is copied into lblTicketCode, so the previous read's
            ' labels and color do not linger.
            Clear()
            lblTicketCode.Text = txtTicketCode.Text
            Dim ticket As svcTicketRef.TicketInfo

            If uscImport.chkUseWeb.IsChecked Then
                If uscImport.cboActivity.SelectedItem Is Nothing Then
                    MessageBox.Show("Selecione a atividade", "Erro")
                    Exit Sub
                End If

                ' The service may return Nothing, and a failed call gives Nothing too. That case is
                ' shown as "Erro" below.
                Try
                    ' The client and the scope returned by uscImport.AddCredentials are both
                    ' disposed at End Using, in reverse order of creation.
                    Using srv As New svcTicketRef.TicketClient, scope As ServiceModel.OperationContextScope = uscImport.AddCredentials(srv)
                        ticket = srv.GetTicketInfoByCode(uscImport.cboActivity.SelectedValue, txtTicketCode.Text)
                    End Using
                Catch ex As Exception
                    ticket = Nothing
                End Try

            Else
                ' GetCode returns an empty table on a miss and Nothing on any database error; the
                ' two cases are told apart below.
                Dim ds As DataTable = GetCode(txtTicketCode.Text)
                ' A local miss leaves this new TicketInfo with UID 0, which is reported as "Não
                ' encontrado". A failed lookup (Nothing) is shown as "Erro".
                ticket = New svcTicketRef.TicketInfo

                If ds Is Nothing Then
                    ticket = Nothing
                ElseIf ds.Rows.Count > 0 Then
                    Dim rw = ds.Rows(0)
                    ' Columns are read by name from SELECT *, so Tickets must have UID, Code,
                    ' CredentialModel, TicketType and Used columns.
                    ticket.UID = rw("UID")
                    ticket.CredentialCode = rw("Code")
                    ticket.CredentialModelName = rw("CredentialModel")
                    ticket.TicketTypeName = rw("TicketType")
                    ' Used is read as a Boolean, so a local lookup can only yield the Used or
                    ' Active status, never Cancelled or Created.
                    If rw("Used") Then
                        ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Used
                    Else
                        ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Active
                    End If
                End If
            End If

            ' The input box is emptied before the result is shown, so the next scan starts from a
            ' blank box whichever branch follows.
            txtTicketCode.Text = ""

            ' When auto-confirm is checked, each failure branch keeps its status text but skips
            ' the error color and falls through to the end of the handler without registering
            ' anything.
            If ticket Is Nothing Then
                lblStatus.Text = "Erro"
                If Not chkAutoConfirm.IsChecked Then
                    bckColor.Color = ColorError
                    Exit Sub
                End If
            ElseIf ticket.UID = 0 Then
                lblStatus.Text = "Não encontrado"
                If Not chkAutoConfirm.IsChecked Then
                    bckColor.Color = ColorError
                    Exit Sub
                End If
            Else
                lblCredentialModel.Text = ticket.CredentialModelName
                lblTicketType.Text = ticket.TicketTypeName

                ' Statuses are tested in the order Used, Cancelled, Created; any other status goes
                ' on to the date check.
                If ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Used Then
                    lblStatus.Text = "Já utilizado"
                    If Not chkAutoConfirm.IsChecked Then
                        bckColor.Color = ColorError
                        Exit Sub
                    End If
                ElseIf ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Cancelled Then
                    lblStatus.Text = "Ingresso cancelado"
                    If Not chkAutoConfirm.IsChecked Then
                        bckColor.Color = ColorError
                        Exit Sub
                    End If
                ElseIf ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Created Then
                    lblStatus.Text = "Ingresso não ativo"
                    If Not chkAutoConfirm.IsChecked Then
                        bckColor.Color = ColorError
                        Exit Sub
                    End If
                Else
                    ' The date check applies only to web reads. For example, a ticket whose
                    ' StartDate differs from the StartDate of the selected calendar entry shows
                    ' "Data inválida".
                    If uscImport.chkUseWeb.IsChecked AndAlso ticket.StartDate <> CType(uscImport.cboCalendar.SelectedItem, svcCalendarRef.DirCalendar).StartDate Then
                        lblStatus.Text = "Data inválida"
                        If Not chkAutoConfirm.IsChecked Then
                            bckColor.Color = ColorError
                            Exit Sub
                        End If
                    Else
                        lblStatus.Text = "Ativo"
                        If Not chkAutoConfirm.IsChecked Then
                            ' The success color is set before registration; a failed registration
                            ' below overwrites it with ColorError.
                            bckColor.Color = Color.FromArgb(255, 72, 214, 143)
                        End If
                        If Not chkAutoConfirm.IsChecked Then
                            If uscImport.chkUseWeb.IsChecked Then
                                ' Builds the access record from the selected activity, the ticket
                                ' UID and credential code from the lookup, this machine's name as
                                ' the resource, and the local clock time.
                                Dim acceReg As New svcTicketRef.AccessRegister
                                acceReg.Activity = New svcTicketRef.Activity
                                acceReg.Activity.UID = uscImport.cboActivity.SelectedValue
                                acceReg.Ticket = New svcTicketRef.Ticket
                                acceReg.Ticket.UID = ticket.UID
                                acceReg.CredentialCode = ticket.CredentialCode
                                acceReg.ResourceID = System.Environment.MachineName
                                acceReg.AccessDate = Now()

                                ' The code joins the recent strip only if the server accepted the
                                ' access. A failed call is shown as "Erro".
                                Try
                                    Using srv As New svcTicketRef.TicketClient, scope As ServiceModel.OperationContextScope = uscImport.AddCredentials(srv)
                                        If srv.RegisterAccess(acceReg) Then AddNewCode(lblTicketCode.Text)
                                    End Using
                                Catch ex As Exception
                                    lblStatus.Text = "Erro"
                                    bckColor.Color = ColorError
                                End Try
                            Else
                                ' On the local path, UpdateUsed marks the row used and queues it
                                ' for upload; only a row that was actually updated adds the code
                                ' to the strip.
                                If UpdateUsed(lblTicketCode.Text) Then AddNewCode(lblTicketCode.Text)
                            End If
                            txtTicketCode.Text = ""
                            Exit Sub
                        Else
                            ' In auto-confirm mode nothing is written to the database; the code is
                            ' only remembered.
                            _LastCode = lblTicketCode.Text
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up one code in the local Tickets table. The parameter comes from the provider-neutral
    ''' CreateParameter, so the same code serves both providers. Returns the filled table, with zero
    ''' rows on a miss, or Nothing on any exception; Finally closes the connection in both cases.
    ''' </summary>
    Private Function GetCode(ByVal strCode As String) As DataTable

        Dim cn As DbConnection = Nothing
        Try
            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim ApdTk As DbDataAdapter

            If isCe Then
                ApdTk = New SqlCeDataAdapter("SELECT * FROM Tickets WHERE Code = @Code", cn)
            Else
                ApdTk = New SqlDataAdapter("SELECT * FROM Tickets WHERE Code = @Code", cn)
            End If

            Dim prmCode As DbParameter = ApdTk.SelectCommand.CreateParameter()
            prmCode.ParameterName = "@Code"
            ' A Nothing code is sent as an empty string, so the parameter always has a value.
            prmCode.Value = If(strCode, "")
            ApdTk.SelectCommand.Parameters.Add(prmCode)

            Dim dtTk As New DataTable
            ApdTk.Fill(dtTk)

            Return dtTk
        Catch ex As Exception
            Return Nothing
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Marks every row with the given code as used, stamps UsedDate with the database server's
    ''' getdate(), and sets UploadUsed = 1 so bckUpload_DoWork will send the row. Returns True only
    ''' when at least one row changed, after refreshing the report. An unknown code changes zero
    ''' rows and returns False without showing an error.
    ''' </summary>
    Private Function UpdateUsed(ByVal strCode As String) As Boolean
        Dim cn As DbConnection = Nothing
        Try
            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim cmdTk As DbCommand
            If isCe Then
                cmdTk = New SqlCeCommand("UPDATE Tickets SET Used = 1, UsedDate = getdate(), UploadUsed = 1 WHERE Code = @Code", cn)
            Else
                cmdTk = New SqlCommand("UPDATE Tickets SET Used = 1, UsedDate = getdate(), UploadUsed = 1 WHERE Code = @Code", cn)
            End If

            Dim prmCode As DbParameter = cmdTk.CreateParameter()
            prmCode.ParameterName = "@Code"
            prmCode.Value = If(strCode, "")
            cmdTk.Parameters.Add(prmCode)

            ' Reloading here shows the new use in the summary at once, instead of waiting up to 5
            ' seconds for the timer.
            If cmdTk.ExecuteNonQuery > 0 Then
                LoadReport()
                Return True
            End If

            Return False
        Catch ex As Exception
            ' The ticket was not marked used, so it is shown as an error and not as active.
            lblStatus.Text = "Erro"
            bckColor.Color = ColorError
            Return False
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Resets only the result area to its neutral look; txtTicketCode and the recent-codes strip
    ''' are left untouched.
    ''' </summary>
    Private Sub Clear()
        bckColor.Color = Colors.WhiteSmoke
        lblTicketCode.Text = ""
        lblStatus.Text = ""
        lblCredentialModel.Text = ""
        lblTicketType.Text = ""
    End Sub

    Private Sub mnuImport_Click(sender As Object, e As RoutedEventArgs) Handles mnuImport.Click
        tabMain.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Shows the total row count of Tickets; any error is reported in a message box rather than
    ''' raised. The Exit Sub inside Try still runs Finally, so the connection is closed on every
    ''' path.
    ''' </summary>
    Private Sub mnuCount_Click(sender As Object, e As RoutedEventArgs) Handles mnuCount.Click

        Dim cn As DbConnection = Nothing
        Try

            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim cmdCount As DbCommand
            If isCe Then
                cmdCount = New SqlCeCommand("SELECT COUNT(*) FROM Tickets", cn)
            Else
                cmdCount = New SqlCommand("SELECT COUNT(*) FROM Tickets", cn)
            End If

            MessageBox.Show("Quantidade total de registros no banco: " & cmdCount.ExecuteScalar(), "Contar", MessageBoxButton.OK, MessageBoxImage.Information)

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Contar", MessageBoxButton.OK, MessageBoxImage.Information)
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try

    End Sub

    Private Sub mnuClear_Click(sender As Object, e As RoutedEventArgs) Handles mnuClear.Click

        ' Any answer other than Yes returns before a connection is opened.
        If MessageBox.Show("Confirma a exclusão de todos registros do banco?", "Limpar Base", MessageBoxButton.YesNo, MessageBoxImage.Question) <> Windows.MessageBoxResult.Yes Then Exit Sub

        Dim cn As DbConnection = Nothing

        Try

            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim cmdClear As DbCommand
            If isCe Then
                cmdClear = New SqlCeCommand("DELETE FROM Tickets", cn)
            Else
                cmdClear = New SqlCommand("DELETE FROM Tickets", cn)
            End If

            ' ExecuteNonQuery returns the number of deleted rows, which goes into the message; the
            ' report reload that follows finds no rows and empties pnlReport.
            MessageBox.Show("Quantidade de registros excluídos: " & cmdClear.ExecuteNonQuery, "Limpar Base", MessageBoxButton.OK, MessageBoxImage.Information)
            LoadReport()

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Limpar Base", MessageBoxButton.OK, MessageBoxImage.Information)
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the summary of used tickets per credential model and ticket type. An empty table
    ''' clears pnlReport and restarts the timer. A successful build raises ReportReloaded, whose
    ''' handler shows the panel and restarts the timer. An exception restarts the timer and leaves
    ''' the previous report on screen.
    ''' </summary>
    Private Sub LoadReport()

        timReport.Stop()

        Dim cn As DbConnection = Nothing
        Try

            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            ' Returns one row per (CredentialModel, TicketType, Used) with its count in Qtde; the
            ' ORDER BY fixes the display order of models and types.
            Dim strSQL As String = "SELECT CredentialModel, Tickets.TicketType, Used, COUNT(*) AS Qtde FROM Tickets GROUP BY CredentialModel, TicketType, Used ORDER BY CredentialModel, TicketType, Used "

            Dim apd As DbDataAdapter
            If isCe Then
                apd = New SqlCeDataAdapter(strSQL, cn)
            Else
                apd = New SqlDataAdapter(strSQL, cn)
            End If

            Dim tblResultado As New DataTable
            apd.Fill(tblResultado)
            If tblResultado.Rows.Count = 0 Then
                pnlReport.Children.Clear()
                timReport.Start()
                Exit Sub
            End If

            ' The distinct models, in query order, drive the outer loop; each becomes a heading
            ' followed by a grid of types.
            Dim tblModelos As DataTable = tblResultado.DefaultView.ToTable(True, "CredentialModel")

            Dim pnlResults As New StackPanel
            Grid.SetColumn(pnlResults, 2)
            pnlResults.VerticalAlignment = VerticalAlignment.Top

            For Each rowModelo In tblModelos.Rows

                Dim pnlModelo As New StackPanel
                pnlModelo.Margin = New Thickness(0, 0, 0, 10)

                Dim lblModelo As New TextBlock
                lblModelo.Text = rowModelo("CredentialModel")
                lblModelo.FontSize = 16
                lblModelo.FontFamily = New FontFamily("Segoe UI Semibold")
                lblModelo.Margin = New Thickness(0, 0, 0, 3)
                pnlModelo.Children.Add(lblModelo)

                Dim grdResult As New Grid
                grdResult.Margin = New Thickness(10, 0, 0, 0)
                grdResult.ColumnDefinitions.Add(New ColumnDefinition With {.Width = New GridLength(0, GridUnitType.Auto)})
                grdResult.ColumnDefinitions.Add(New ColumnDefinition With {.Width = New GridLength(0, GridUnitType.Auto)})

                ' Takes distinct (model, type) pairs, filtered per model below, so each type gets
                ' exactly one grid row even if none of its tickets are used.
                Dim tblTiposModelos As DataTable = tblResultado.DefaultView.ToTable(True, "CredentialModel", "TicketType")

                ' Single quotes are doubled because the name is placed inside a DataTable.Select
                ' string literal; Kid's becomes 'Kid''s'.
                Dim rowsTipo As DataRow() = tblTiposModelos.Select("CredentialModel = '" & Replace(rowModelo("CredentialModel"), "'", "''") & "'")
                Dim rowCount As Integer = 0
                For Each rowTipo In rowsTipo

                    grdResult.RowDefinitions.Add(New RowDefinition With {.Height = New GridLength(0, GridUnitType.Auto)})
                    Dim txtTipo As New TextBlock
                    txtTipo.FontSize = 13
                    txtTipo.Margin = New Thickness(0, 0, 8, 3)
                    txtTipo.Text = rowTipo("TicketType") & ":"
                    Grid.SetRow(txtTipo, rowCount)
                    grdResult.Children.Add(txtTipo)

                    Dim txtQtde As New TextBlock
                    txtQtde.FontSize = 13
                    txtQtde.FontWeight = FontWeights.Bold

                    Dim qtdeUsed As Integer = 0
                    ' Only the Used = 1 group is read, so the number shown counts used tickets,
                    ' and a type with none used shows 0. For example, groups (A, Inteira, 0, 5)
                    ' and (A, Inteira, 1, 3) display "Inteira:" 3.
                    Dim rowsResult As DataRow() = tblResultado.Select("CredentialModel = '" & Replace(rowModelo("CredentialModel"), "'", "''") & "' AND TicketType = '" & Replace(rowTipo("TicketType"), "'", "''") & "' AND Used = 1")
                    If rowsResult.Length > 0 Then
                        qtdeUsed = rowsResult(0)("Qtde")
                    End If

                    txtQtde.Text = qtdeUsed

                    Grid.SetColumn(txtQtde, 1)
                    Grid.SetRow(txtQtde, rowCount)
                    grdResult.Children.Add(txtQtde)
                    ' rowCount keeps each type's label and its count on the same grid row.
                    rowCount += 1
                Next

                pnlModelo.Children.Add(grdResult)
                pnlResults.Children.Add(pnlModelo)
            Next

            ' The timer is not restarted here on success; the ReportReloaded handler does it after
            ' swapping in the panel.
            RaiseEvent ReportReloaded(pnlResults)
        Catch ex As Exception
            ' After a failed load the last report stays visible, and the next attempt comes in 5
            ' seconds.
            timReport.Start()
            Exit Sub
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the whole report in one step and only then restarts timReport, which completes the
    ''' successful path of LoadReport.
    ''' </summary>
    Private Sub MainWindow_ReportReloaded(panel As StackPanel) Handles Me.ReportReloaded
        pnlReport.Children.Clear()
        pnlReport.Children.Add(panel)
        timReport.Start()
    End Sub

    Private Sub timReport_Tick(sender As Object, e As EventArgs) Handles timReport.Tick
        LoadReport()
    End Sub

    ''' <summary>
    ''' After confirmation, sets Used = 0 on every ticket and reloads the summary; only the Used
    ''' column is changed.
    ''' </summary>
    Private Sub mnuClearUsed_Click(sender As Object, e As RoutedEventArgs) Handles mnuClearUsed.Click
        If MessageBox.Show("Confirma a exclusão de acessos do banco?", "Limpar Acessos", MessageBoxButton.YesNo, MessageBoxImage.Question) <> Windows.MessageBoxResult.Yes Then Exit Sub

        Dim cn As DbConnection = Nothing

        Try

            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim cmdClear As DbCommand
            If isCe Then
                cmdClear = New SqlCeCommand("UPDATE Tickets SET Used = 0", cn)
            Else
                cmdClear = New SqlCommand("UPDATE Tickets SET Used = 0", cn)
            End If

            cmdClear.ExecuteNonQuery()
            MessageBox.Show("Acessos excluído", "Limpar Acessos", MessageBoxButton.OK, MessageBoxImage.Information)
            LoadReport()

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Limpar Acessos", MessageBoxButton.OK, MessageBoxImage.Information)
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Puts a code at the front of the recent strip and clears _LastCode. Each block is white,
    ''' plays the stbNewCode storyboard when it loads, and when clicked offers to undo the access
    ''' through UsedCode_Clicked. FindResource throws if stbNewCode cannot be found.
    ''' </summary>
    Private Sub AddNewCode(ByVal strCode As String)

        _LastCode = ""

        Dim nCode As New TextBlock
        nCode.Margin = New Thickness(5)
        nCode.FontSize = 16
        nCode.Text = strCode
        nCode.Background = New SolidColorBrush(Colors.White)
        nCode.Padding = New Thickness(8, 3, 8, 3)
        nCode.Cursor = Cursors.No
        AddHandler nCode.MouseLeftButtonDown, AddressOf UsedCode_Clicked

        Dim beginNew As New BeginStoryboard
        beginNew.Storyboard = CType(Me.FindResource("stbNewCode"), Storyboard)
        Dim newTrigger As New EventTrigger(FrameworkElement.LoadedEvent)
        newTrigger.Actions.Add(beginNew)
        nCode.Triggers.Add(newTrigger)

        ' Inserting at index 0 keeps the newest code first, so the trim below always drops the
        ' oldest one.
        pnlCodes.Children.Insert(0, nCode)

        If pnlCodes.Children.Count > MaxCount Then
            pnlCodes.Children.RemoveAt(MaxCount)
        End If

    End Sub

    ''' <summary>
    ''' Both Checked and Unchecked return focus to the input box, so scanning continues without an
    ''' extra click.
    ''' </summary>
    Private Sub chkAutoConfirm_Checked(sender As Object, e As RoutedEventArgs) Handles chkAutoConfirm.Checked, chkAutoConfirm.Unchecked
        txtTicketCode.Focus()
    End Sub

    ''' <summary>
    ''' Undoes one access. After confirmation it sets Used = 0 for the block's code and removes the
    ''' block; on an error the block stays and the message is shown. The summary picks up the change
    ''' on the next report tick.
    ''' </summary>
    Private Sub UsedCode_Clicked(ByVal sender As Object, e As MouseButtonEventArgs)

        Dim nCode As TextBlock = sender
        If MessageBox.Show("Confirma a exclusão de acesso para o código " & nCode.Text & "?", "Excluir Acesso", MessageBoxButton.YesNo, MessageBoxImage.Question) <> Windows.MessageBoxResult.Yes Then Exit Sub

        Dim cn As DbConnection = Nothing

        Try

            If isCe Then
                cn = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cn = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cn.Open()

            Dim cmdClear As DbCommand
            If isCe Then
                cmdClear = New SqlCeCommand("UPDATE Tickets SET Used = 0 WHERE Code = @Code", cn)
            Else
                cmdClear = New SqlCommand("UPDATE Tickets SET Used = 0 WHERE Code = @Code", cn)
            End If

            Dim prmCode As DbParameter = cmdClear.CreateParameter()
            prmCode.ParameterName = "@Code"
            prmCode.Value = If(nCode.Text, "")
            cmdClear.Parameters.Add(prmCode)

            cmdClear.ExecuteNonQuery()
            MessageBox.Show("Acesso excluído: " & nCode.Text, "Excluir Acesso", MessageBoxButton.OK, MessageBoxImage.Information)

            pnlCodes.Children.Remove(nCode)

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Excluir Acesso", MessageBoxButton.OK, MessageBoxImage.Information)
        Finally
            If cn IsNot Nothing Then
                If cn.State = ConnectionState.Open Then cn.Close()
            End If
        End Try

    End Sub

    Private Sub mnuReport_Click(sender As Object, e As RoutedEventArgs) Handles mnuReport.Click
        LoadReports(ReportWindow.reportTypes.Types)
    End Sub

    Private Sub mnuAccessLog_Click(sender As Object, e As RoutedEventArgs) Handles mnuAccessLog.Click
        LoadReports(ReportWindow.reportTypes.AccessLog)
    End Sub

    ''' <summary>
    ''' Opens ReportWindow as a modal dialog owned by this window. Web mode passes the selected
    ''' calendar's value as calID; the local modes pass 0, with Ce or Sql chosen by isCe. The window
    ''' is shown only if its LoadReport returns True.
    ''' </summary>
    Private Sub LoadReports(ByVal reportType As ReportWindow.reportTypes)
        Dim winRpt As New ReportWindow
        winRpt.Owner = Me

        Dim calID As Long = 0
        Dim connType As ReportWindow.connTypes
        If uscImport.chkUseWeb.IsChecked Then
            connType = ReportWindow.connTypes.Web
            calID = uscImport.cboCalendar.SelectedValue
        Else
            If isCe Then
                connType = ReportWindow.connTypes.Ce
            Else
                connType = ReportWindow.connTypes.Sql
            End If
        End If

        If winRpt.LoadReport(reportType, connType, calID) Then
            winRpt.ShowDialog()
        End If
    End Sub

    Private Sub uscImport_QuantityChanged() Handles uscImport.QuantityChanged

    End Sub

    ''' <summary>
    ''' Uploads run only while web mode is off; in web mode the timer keeps ticking and does
    ''' nothing. Stopping the timer before RunWorkerAsync keeps a second start from happening while
    ''' the worker is busy.
    ''' </summary>
    Private Sub timUpload_Tick(sender As Object, e As EventArgs) Handles timUpload.Tick
        If uscImport.chkUseWeb.IsChecked = False Then
            timUpload.Stop()
            bckUpload.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' For SQL Server only, and only when web mode is off at load time, adds the UploadUsed bit
    ''' column if COL_LENGTH reports it missing. DEFAULT (0) NOT NULL gives existing rows 0, so none
    ''' of them is queued for upload. Any error is swallowed.
    ''' </summary>
    Private Sub UpadteSQLDatabase()
        If uscImport.chkUseWeb.IsChecked = False AndAlso isCe = False Then

            Dim cn As DbConnection = Nothing
            Try

                cn = New SqlClient.SqlConnection(My.MySettings.Default.dbValidateConnectionString)
                cn.Open()

                Dim strSQL As String = "IF COL_LENGTH('dbo.Tickets', 'UploadUsed') IS NULL " & vbNewLine _
                                     & "BEGIN " & vbNewLine _
                                     & "    ALTER TABLE [Tickets] ADD [UploadUsed] bit DEFAULT (0) NOT NULL ; " & vbNewLine _
                                     & "END "

                Dim cmd As New SqlCommand(strSQL, cn)
                cmd.ExecuteNonQuery()
                Exit Sub
            Catch ex As Exception
                Exit Sub
            Finally
                If cn IsNot Nothing Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and sends each local ticket with Used = 1 and UploadUsed = 1 to the
    ''' database named by dbWebConnectionString. For each row it calls sp_AccessRegister_Add, then
    ''' sp_Ticket_UpdStatus, and only then clears UploadUsed locally so the row is not sent twice.
    ''' An exception stops the loop silently: rows already sent are cleared, and the rest stay
    ''' queued for the next tick.
    ''' </summary>
    Private Sub bckUpload_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bckUpload.DoWork
        Dim cnLoc As DbConnection = Nothing
        Dim cnWeb As SqlConnection = Nothing
        Try

            If isCe Then
                cnLoc = New SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            Else
                cnLoc = New SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            End If
            cnLoc.Open()

            Dim strSQL As String = "SELECT UID, Code, UsedDate FROM Tickets WHERE Used = 1 AND UploadUsed = 1 "
            Dim apd As DbDataAdapter
            If isCe Then
                apd = New SqlCeDataAdapter(strSQL, cnLoc)
            Else
                apd = New SqlDataAdapter(strSQL, cnLoc)
            End If

            Dim dt As New DataTable
            apd.Fill(dt)
            ' The web connection is opened only when there is at least one row to send.
            If dt.Rows.Count > 0 Then

                cnWeb = New SqlConnection(My.MySettings.Default.dbWebConnectionString)
                cnWeb.Open()

                Dim cmd As New SqlCommand
                cmd.Connection = cnWeb

                ' One command object serves both procedures; Parameters.Clear before each call
                ' keeps the previous procedure's parameters from being sent.
                cmd.CommandType = CommandType.StoredProcedure

                For Each dr In dt.Rows

                    cmd.CommandText = "sp_AccessRegister_Add"
                    cmd.Parameters.Clear()

                    ' @UID is an output parameter whose returned value is not read; ActivityUID 0
                    ' and User 1 are the same for every upload.
                    cmd.Parameters.Add(New SqlParameter("@UID", 0) With {.Direction = ParameterDirection.Output})
                    cmd.Parameters.Add(New SqlParameter("@ActivityUID", 0))

                    cmd.Parameters.Add(New SqlParameter("@TicketUID", dr("UID")))
                    cmd.Parameters.Add(New SqlParameter("@CredentialCode", dr("Code")))
                    cmd.Parameters.Add(New SqlParameter("@ResourceID", System.Environment.MachineName))
                    cmd.Parameters.Add(New SqlParameter("@AccessDate", dr("UsedDate")))
                    cmd.Parameters.Add(New SqlParameter("@User", 1))

                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "sp_Ticket_UpdStatus"

                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New SqlParameter("@TicketUID", dr("UID")))
                    ' The enum value is passed as its integer.
                    cmd.Parameters.Add(New SqlParameter("@TicketStatusUID", CInt(svcTicketRef.SimpleTypesTicketStatus.Used)))

                    cmd.ExecuteNonQuery()

                    strSQL = "UPDATE Tickets SET UploadUsed = 0 WHERE UID = @UID"
                    Dim cmdUpdate As DbCommand
                    If isCe Then
                        cmdUpdate = New SqlCeCommand(strSQL, cnLoc)
                    Else
                        cmdUpdate = New SqlCommand(strSQL, cnLoc)
                    End If
                    Dim prmUID As DbParameter = cmdUpdate.CreateParameter()
                    prmUID.ParameterName = "@UID"
                    ' The local row is matched by UID, the same value that was sent as @TicketUID.
                    prmUID.Value = dr("UID")
                    cmdUpdate.Parameters.Add(prmUID)
                    cmdUpdate.ExecuteNonQuery()
                Next
            End If

            Exit Sub
        Catch ex As Exception
            Exit Sub
        Finally
            If cnLoc IsNot Nothing Then
                If cnLoc.State = ConnectionState.Open Then cnLoc.Close()
            End If
            If cnWeb IsNot Nothing Then
                If cnWeb.State = ConnectionState.Open Then cnWeb.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Restarts the upload timer whether DoWork ran to the end or returned early from its Catch.
    ''' </summary>
    Private Sub bckUpload_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bckUpload.RunWorkerCompleted
        timUpload.Start()
    End Sub
End Class
