' Lets a signed-in user pull ticket data from remote services into a local validation database,
' either on demand or on a repeating countdown. Logging in unlocks a client → activity → calendar
' cascade: each selection reloads the next list and ends by filling a panel of ticket-type check
' boxes. Import collects the checked types on the UI thread and hands them to a BackgroundWorker.
' The worker inserts or deletes rows in the local Tickets table and returns an ImportLog, which
' the completion handler adds to the log grid. _status, _checkUpdDate and the DispatcherTimer link
' one run to the next: the timer counts down and then calls Import again, and a fully successful
' run makes the next run ask only for tickets changed since the latest local UpdateDate.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Data.Common

Partial Public Class uscImport

#Region " Fields "

    ''' <summary>
    ''' Run history shown in grdImportLog; RunWorkerCompleted inserts each log at index 0, so the
    ''' newest run comes first.
    ''' </summary>
    Private _Logs As List(Of ImportLog)
    ''' <summary>
    ''' Set only after a successful login; AddCredentials and LoadClients read its AuthKey and
    ''' Client.
    ''' </summary>
    Private _LoggedUser As svcAutheticationRef.User
    Private WithEvents bckImport As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Ticks every 10 ms; each tick takes one interval off _Time until it reaches zero and Import
    ''' runs.
    ''' </summary>
    Private WithEvents timer As System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Time left before the next automatic import.
    ''' </summary>
    Private _Time As TimeSpan
    ''' <summary>
    ''' When this is Active, btnImport cancels the running import instead of starting another.
    ''' </summary>
    Private _status As ImportStatus
    ''' <summary>
    ''' True only after a run that finished with Success. LoadTicketTypes clears it, so a new
    ''' selection always gets a full fetch.
    ''' </summary>
    Private _checkUpdDate As Boolean = False

#End Region

#Region " Subclasses "

    ''' <summary>
    ''' Inactive = auto import off, Active = a worker run in progress, Wait = countdown started by
    ''' the user, Iddle = countdown started after a run.
    ''' </summary>
    Public Enum ImportStatus
        Inactive
        Active
        Wait
        Iddle
    End Enum

    ''' <summary>
    ''' One import run as shown in the log grid. QtdTypes counts the ticket types that changed at
    ''' least one local row, not every type processed.
    ''' </summary>
    Public Class ImportLog
        Public Property Success As Boolean
        Public Property StartDate As DateTime
        Public Property FinishDate As DateTime
        Public Property Status As String
        Public Property QtdTypes As Integer
        Public Property QtdAdded As Integer
        Public Property QtdRemoved As Integer
        Public Property Obs As String

    End Class

    ''' <summary>
    ''' Carries everything DoWork needs, because the worker thread cannot read the WPF controls. A
    ''' calendarUID of 0 means all calendars of the activity.
    ''' </summary>
    Private Structure ImportArgs
        Public items As List(Of svcTicketTypeRef.DirTicketType)
        Public calendarUID As Long
        Public updatedDate As Date
    End Structure

#End Region

#Region " Events "

    ''' <summary>
    ''' Raised after a run that added or removed at least one local row.
    ''' </summary>
    Public Event QuantityChanged()

#End Region

    ''' <summary>
    ''' The two AddHandler calls run after InitializeComponent, once the timer and worker exist, so
    ''' these handlers never run while those fields are still unset.
    ''' </summary>
    Sub New()

        Me.InitializeComponent()

        bckImport = New System.ComponentModel.BackgroundWorker
        bckImport.WorkerReportsProgress = True
        bckImport.WorkerSupportsCancellation = True

        timer = New System.Windows.Threading.DispatcherTimer
        ' 10 ms per tick. A wait of N seconds therefore takes N × 100 ticks, each one subtracting
        ' 10 ms from _Time.
        timer.Interval = New TimeSpan(0, 0, 0, 0, 10)

        _Logs = New List(Of ImportLog)

        AddHandler chkImportAuto.Checked, AddressOf chkImportAuto_Checked
        AddHandler numImportTime.TextChanged, AddressOf numImportTime_ValueChanged

    End Sub

    ''' <summary>
    ''' Authenticates through the WCF service and accepts only users whose type has the
    ''' log_ticketprint rule. On success it enables the source group and starts the client cascade.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnLogin.Click

        If Len(Trim(txtUserName.Text)) = 0 OrElse Len(Trim(txtPassword.Password)) = 0 Then
            MessageBox.Show("Preencha o login e senha", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            Exit Sub
        End If

        Dim auth As New svcAutheticationRef.AuthenticationClient
        auth.ClientCredentials.UserName.UserName = txtUserName.Text
        auth.ClientCredentials.UserName.Password = txtPassword.Password

        Try
            Dim user As svcAutheticationRef.User = auth.Authenticate(txtUserName.Text, txtPassword.Password)

            ' A user who passes authentication but lacks this rule is refused, and _LoggedUser
            ' stays unset.
            If Not user.UserType.Rules.Contains(svcAutheticationRef.EnumTypesRules.log_ticketprint) Then

                MessageBox.Show("Não autorizado", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
                Exit Sub

            Else

                ' Keeps the typed password on the stored user object.
                user.Password = txtPassword.Password
                _LoggedUser = user

                grbSource.IsEnabled = True
                LoadClients()

            End If

        Catch ex As System.ServiceModel.Security.MessageSecurityException

            If ex.InnerException IsNot Nothing AndAlso ex.InnerException.GetType Is GetType(System.ServiceModel.FaultException) Then

                MessageBox.Show(DirectCast(ex.InnerException, System.ServiceModel.FaultException).Message, "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)

            Else

                MessageBox.Show("Falha de segurança", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)

            End If

        Catch ex As Exception

            MessageBox.Show("Falha no sistema: " & ex.Message, "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        Finally

            ' A faulted client can only be aborted; Close would throw.
            If auth.State = CommunicationState.Faulted Then auth.Abort() Else auth.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Enter in either login box acts like the login button, and focus then returns to the box that
    ''' was used.
    ''' </summary>
    Private Sub Login_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Input.KeyEventArgs) Handles txtUserName.KeyDown, txtPassword.KeyDown

        If e.Key = System.Windows.Input.Key.Enter Then
            btnLogin_Click(sender, e)
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A user with Client.UID 0 sees every client with an active activity, and an empty DirClient
    ''' is placed first and selected. Any other user sees only their own client. LoadActivities then
    ''' fills the next combo.
    ''' </summary>
    Public Sub LoadClients()

        Dim clientLst As List(Of svcClientRef.DirClient)
        Using bsnclient As New svcClientRef.ClientClient, scope As OperationContextScope = AddCredentials(bsnclient)
            clientLst = bsnclient.GetWithActiveActivity
        End Using
        If Me._LoggedUser.Client.UID = 0 Then
            clientLst.Insert(0, New svcClientRef.DirClient)
        Else
            clientLst.RemoveAll(Function(x) x.UID <> _LoggedUser.Client.UID)
        End If
        cboClient.ItemsSource = clientLst
        cboClient.SelectedIndex = 0

        LoadActivities()

    End Sub

    ''' <summary>
    ''' Clears the activity list when there is no client selection or its value is 0. Otherwise it
    ''' loads that client's active activities and selects the first, which in turn triggers
    ''' LoadCalendars.
    ''' </summary>
    Public Sub LoadActivities()

        Dim activitiesLst As List(Of svcActivityRef.DirActivity)

        If cboClient.SelectedValue Is Nothing OrElse cboClient.SelectedValue = 0 Then
            cboActivity.ItemsSource = Nothing
            Exit Sub
        End If

        Using bsnActivity As New svcActivityRef.ActivityClient, scope As OperationContextScope = AddCredentials(bsnActivity)
            activitiesLst = bsnActivity.GetActiveByClient(cboClient.SelectedValue)
        End Using

        cboActivity.ItemsSource = activitiesLst
        cboActivity.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Calendars are listed newest StartDate first, so selecting index 0 picks the most recent one.
    ''' That selection then loads its ticket types.
    ''' </summary>
    Public Sub LoadCalendars()

        Dim calendarLst As List(Of svcCalendarRef.DirCalendar)
        If cboActivity.SelectedValue Is Nothing Then
            cboCalendar.ItemsSource = Nothing
            Exit Sub
        End If

        Using bsnCalendar As New svcCalendarRef.CalendarClient, scope As OperationContextScope = AddCredentials(bsnCalendar)
            calendarLst = bsnCalendar.GetCalendarByActivity(CType(cboActivity.SelectedValue, Long))
        End Using

        cboCalendar.ItemsSource = calendarLst.OrderByDescending(Function(x) x.StartDate)
        cboCalendar.SelectedIndex = 0

    End Sub

    Private Sub cboClient_SelectedValueChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs) Handles cboClient.SelectionChanged

        LoadActivities()

    End Sub

    Private Sub cboActivity_SelectedValueChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs) Handles cboActivity.SelectionChanged

        LoadCalendars()

    End Sub

    Private Sub cboCalendar_SelectedValueChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs) Handles cboCalendar.SelectionChanged

        LoadTicketTypes()
        ' Import is enabled only for a real calendar, one whose value is above 0. For a user bound
        ' to a client this also switches on auto import, which starts the countdown through
        ' chkImportAuto_Checked.
        If Me.cboCalendar.SelectedItem IsNot Nothing AndAlso cboCalendar.SelectedValue > 0 Then
            grbImport.IsEnabled = True
            If Me._LoggedUser.Client.UID > 0 Then
                Me.chkImportAuto.IsChecked = True
            End If
        Else
            grbImport.IsEnabled = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the ticket-type check boxes for the current selection, all checked. With
    ''' chkCalendarAll checked the types come from the whole activity; otherwise they come from the
    ''' chosen calendar.
    ''' </summary>
    Private Sub LoadTicketTypes()

        ' A different selection must not reuse the last local UpdateDate, so the next import
        ' fetches everything again.
        _checkUpdDate = False

        pnlTicketTypes.Children.Clear()
        If cboCalendar.SelectedValue IsNot Nothing Then

            Dim ticketTypesLst As List(Of svcTicketTypeRef.DirTicketType)

            Using bsnType As New svcTicketTypeRef.TicketTypeClient, scope As OperationContextScope = AddCredentials(bsnType)
                If chkCalendarAll.IsChecked Then
                    ticketTypesLst = bsnType.GetTicketTypeByActivity(cboActivity.SelectedValue)
                Else
                    ticketTypesLst = bsnType.GetTicketTypeByCalendar(cboCalendar.SelectedValue)
                End If
            End Using

            If Not ticketTypesLst Is Nothing Then

                Dim chbox As CheckBox

                For Each item As svcTicketTypeRef.DirTicketType In ticketTypesLst

                    chbox = New CheckBox

                    ' Import later reads the DirTicketType back from DataContext for each checked
                    ' box.
                    chbox.DataContext = item
                    chbox.Content = item.CredentialModelName & " - " & item.TicketTypeName
                    chbox.IsChecked = True

                    pnlTicketTypes.Children.Add(chbox)

                Next

            End If

        End If

    End Sub

#Region " Import "

    ''' <summary>
    ''' OperationContext.Current belongs to the calling thread, so this must run on the thread that
    ''' makes the calls. DoWork calls it for its own client. Service must expose InnerChannel. The
    ''' caller disposes the returned scope after its calls, which restores the thread's context.
    ''' </summary>
    Public Function AddCredentials(ByRef Service As Object) As OperationContextScope

        Dim scope As New OperationContextScope(CType(Service.InnerChannel, IServiceChannel))

        Dim mh As New MessageHeader(Of String)(_LoggedUser.AuthKey.ToString())
        Dim untyped As MessageHeader = mh.GetUntypedHeader("AuthKey", "http://tempuri.org/")
        OperationContext.Current.OutgoingMessageHeaders.Add(untyped)
        Return scope

    End Function

    ''' <summary>
    ''' Adds a named parameter through the provider-neutral DbCommand, so the same code serves SqlCe
    ''' and SqlClient. A Nothing value is stored as an empty string.
    ''' </summary>
    Private Sub AddParameter(ByVal cmd As DbCommand, ByVal name As String, ByVal value As String)

        Dim prm As DbParameter = cmd.CreateParameter()
        prm.ParameterName = name
        prm.Value = If(value, "")
        cmd.Parameters.Add(prm)

    End Sub

    ''' <summary>
    ''' The same button either starts an import or requests cancellation of the one running. DoWork
    ''' sees the request at its next per-type or per-ticket check.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnImport.Click

        If _status = ImportStatus.Active Then
            bckImport.CancelAsync()
            Exit Sub
        End If

        Import()

    End Sub

    Private Sub chkImportAuto_Checked(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

        numImportTime.IsEnabled = True
        ' A run in progress stays Active; its completion starts the countdown.
        If _status <> ImportStatus.Active Then SetImportStatus(ImportStatus.Wait)

    End Sub

    Private Sub chkImportAuto_Unchecked(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles chkImportAuto.Unchecked

        numImportTime.IsEnabled = False

        timer.Stop()
        ' A run in progress stays Active, so the button still cancels it instead of starting another.
        If _status <> ImportStatus.Active Then SetImportStatus(ImportStatus.Inactive)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It refuses to run in online-validation mode and otherwise builds
    ''' ImportArgs and starts the worker. Both the button and timer_Tick call it.
    ''' </summary>
    Public Sub Import()

        If Me.chkUseWeb.IsChecked Then
            MsgBox("A importação não pode ser ativada no modo validação online!")
            Me.chkImportAuto.IsChecked = False
            Exit Sub
        End If

        ' Stops the countdown so no tick fires while the run is active. SetImportStatus restarts
        ' it after completion when auto import is on.
        timer.Stop()

        Dim dateUpd As New Date(2000, 1, 1)
        Dim conn As DbConnection = Nothing
        Dim IsCE As Boolean
        ' A connection string containing ".sdf" selects SQL Server Compact; any other string
        ' selects SQL Server. DoWork makes the same choice.
        If My.MySettings.Default.dbValidateConnectionString.Contains(".sdf") Then
            conn = New SqlServerCe.SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            IsCE = True
        Else
            conn = New SqlClient.SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            IsCE = False
        End If
        conn.Open()

        ' After a successful run, only tickets newer than the latest local UpdateDate are
        ' requested. Otherwise the date stays at 1 Jan 2000.
        If _checkUpdDate Then
            Dim sqlCmd As String = "SELECT MAX(UpdateDate) FROM Tickets"
            Try

                Dim cmd As DbCommand
                If IsCE Then
                    cmd = New SqlServerCe.SqlCeCommand(sqlCmd, conn)
                Else
                    cmd = New SqlClient.SqlCommand(sqlCmd, conn)
                End If

                Dim obj As Object = cmd.ExecuteScalar
                ' MAX over an empty table returns DBNull, and the 2000 default is kept. Any error
                ' in this query also leaves the default.
                If Not IsDBNull(obj) Then
                    dateUpd = CType(obj, Date)
                End If

            Catch ex As Exception

            End Try
        End If
        If conn.State = ConnectionState.Open Then conn.Close()

        Dim items As New List(Of svcTicketTypeRef.DirTicketType)
        ' Gathered here because the worker thread cannot touch pnlTicketTypes.
        For Each obj As CheckBox In pnlTicketTypes.Children
            If obj.IsChecked Then
                items.Add(obj.DataContext)
            End If
        Next

        If items.Count = 0 Then
            MessageBox.Show("Nenhum tipo para importação", "Importar", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            Exit Sub
        End If

        Dim args As ImportArgs
        args.items = items
        ' cboCalendar is disabled while chkCalendarAll is checked, so 0 is passed, which stands
        ' for all calendars.
        args.calendarUID = IIf(cboCalendar.IsEnabled, cboCalendar.SelectedValue, 0)
        args.updatedDate = dateUpd

        ' The status is set before the worker starts, so a second click in the meantime cancels
        ' the run rather than starting a new one.
        SetImportStatus(ImportStatus.Active)
        bckImport.RunWorkerAsync(args)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. For each type it fetches tickets changed since args.updatedDate
    ''' and applies each one to the local Tickets table. Cancelled, Returned and ForSale tickets are
    ''' deleted by UID, and all others are inserted. Every path sets e.Result to an ImportLog.
    ''' </summary>
    Private Sub bckImport_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bckImport.DoWork

        Dim log As New ImportLog
        log.StartDate = Now

        Dim args As ImportArgs = CType(e.Argument, ImportArgs)

        Dim reportMsg As String

        Dim ticketBsn As New svcTicketRef.TicketClient
        Dim scope As OperationContextScope = AddCredentials(ticketBsn)

        Dim tickets As List(Of svcTicketRef.TicketAccessImport)

        Dim conn As DbConnection = Nothing
        Dim IsCE As Boolean
        If My.MySettings.Default.dbValidateConnectionString.Contains(".sdf") Then
            conn = New SqlServerCe.SqlCeConnection(My.MySettings.Default.dbValidateConnectionString)
            IsCE = True
        Else
            conn = New SqlClient.SqlConnection(My.MySettings.Default.dbValidateConnectionString)
            IsCE = False
        End If

        Try

            conn.Open()

            Dim count As Integer = 0
            Dim hasComit As Boolean
            Dim total As Integer
            Dim totalTask As Integer

            hasComit = False

            ' Cancellation is checked before each type and before each ticket. A cancelled run
            ' returns a log with Status "Cancelado", which RunWorkerCompleted recognises.
            For Each obj As svcTicketTypeRef.DirTicketType In args.items

                If bckImport.CancellationPending Then
                    conn.Close()
                    log.Success = False
                    log.FinishDate = Now
                    log.Status = "Cancelado"
                    log.Obs = "Operação cancelada pelo usuário"
                    e.Result = log
                    Return
                End If

                count += 1
                reportMsg = "Importanto ingressos (tipo " & count & " de " & args.items.Count & ")"
                ' Resets the progress bar to 0 at the start of each type. Only the text names the
                ' type position, e.g. "tipo 2 de 5".
                bckImport.ReportProgress(0, reportMsg)

                ' A type that returns Nothing is skipped and does not count toward QtdTypes.
                tickets = ticketBsn.GetTicketsAccessImport(args.calendarUID, obj.UID, args.updatedDate)
                If tickets Is Nothing Then Continue For
                total = tickets.Count
                totalTask = 0

                For Each ticket As svcTicketRef.TicketAccessImport In tickets

                    If bckImport.CancellationPending Then
                        conn.Close()
                        log.Success = False
                        log.FinishDate = Now
                        log.Status = "Cancelado"
                        log.Obs = "Operação cancelada pelo usuário"
                        e.Result = log
                        Return
                    End If

                    ' A deleted row counts toward QtdRemoved only if a row with that UID existed
                    ' locally.
                    If ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Cancelled Or _
                       ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.Returned Or
                        ticket.TicketStatus = svcTicketRef.SimpleTypesTicketStatus.ForSale Then
                        Dim sqlCmd As String = "DELETE FROM Tickets WHERE UID = " & ticket.UID
                        Try
                            Dim cmd As DbCommand
                            If IsCE Then
                                cmd = New SqlServerCe.SqlCeCommand(sqlCmd, conn)
                            Else
                                cmd = New SqlClient.SqlCommand(sqlCmd, conn)
                            End If

                            If cmd.ExecuteNonQuery > 0 Then
                                log.QtdRemoved += 1
                                hasComit = True
                            End If

                        Catch ex As Exception

                        End Try
                    Else
                        ' The UID is placed in the statement text and the three text fields are
                        ' passed as parameters. UpdateDate is written as dd/MM/yyyy text and read
                        ' back by CONVERT style 103, the day-first format.
                        Dim sqlCmd As String = "INSERT INTO Tickets (UID, CredentialModel, TicketType, Code, UpdateDate) VALUES (" & ticket.UID _
                                             & ", @CredentialModel, @TicketType, @Code" _
                                             & ", CONVERT(datetime,'" & Format(ticket.UpdateDate, "dd/MM/yyyy HH:mm:ss.fff") & "',103) )"
                        Try
                            Dim cmd As DbCommand
                            If IsCE Then
                                cmd = New SqlServerCe.SqlCeCommand(sqlCmd, conn)
                            Else
                                cmd = New SqlClient.SqlCommand(sqlCmd, conn)
                            End If
                            AddParameter(cmd, "@CredentialModel", obj.CredentialModelName)
                            AddParameter(cmd, "@TicketType", obj.TicketTypeName)
                            AddParameter(cmd, "@Code", ticket.CredentialCode)

                            ' A row that fails to insert or delete is skipped without stopping the
                            ' run and adds nothing to the counts.
                            If cmd.ExecuteNonQuery > 0 Then
                                log.QtdAdded += 1
                                hasComit = True
                            End If

                        Catch ex As Exception

                        End Try
                    End If
                    totalTask += 1

                    ' The percentage is a Double converted to the Integer argument. For example, 1
                    ' of 3 tickets gives 33.3, reported as 33, and 3 of 3 gives 100.
                    bckImport.ReportProgress(100 / total * totalTask, reportMsg)

                Next

                ' A type counts once, however many rows it changed. hasComit is reset so the next
                ' type starts uncounted.
                If hasComit Then log.QtdTypes += 1
                hasComit = False

            Next

            log.Success = True
            log.FinishDate = Now
            log.Status = "Concluído"
            log.Obs = "Importação concluída com sucesso"
            e.Result = log

        Catch ex As Exception

            log.Success = False
            log.FinishDate = Now
            log.Status = "Erro"
            log.Obs = ex.Message
            e.Result = log

        Finally

            ' Closes the connection on error. The cancel paths close it themselves before
            ' returning. The scope and the client are released on every path.
            If conn.State = ConnectionState.Open Then conn.Close()
            scope.Dispose()
            If ticketBsn.State = CommunicationState.Faulted Then ticketBsn.Abort() Else ticketBsn.Close()

        End Try


    End Sub

    ''' <summary>
    ''' Runs on the UI thread. UserState carries the message text set in DoWork.
    ''' </summary>
    Private Sub bckImport_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bckImport.ProgressChanged
        prbImport.Value = e.ProgressPercentage
        lblStatus.Text = e.UserState
    End Sub

    ''' <summary>
    ''' e.Result is read late-bound as the ImportLog from DoWork. The cancel status is tested before
    ''' Success, since a cancelled log also has Success False.
    ''' </summary>
    Private Sub bckImport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bckImport.RunWorkerCompleted

        If e.Result.Status = "Cancelado" Then
            lblStatus.Text = "Importação cancelada!"
            imgStatus.Source = Resources.Item("imgFailed")
        ElseIf e.Result.Success Then
            lblStatus.Text = "Importação concluída com sucesso!"
            imgStatus.Source = Resources.Item("imgSuccess")
        Else
            lblStatus.Text = "Importação concluída com erro!"
            imgStatus.Source = Resources.Item("imgFailed")
        End If

        prbImport.Value = 100

        ' List(Of T) raises no change notifications, so clearing ItemsSource and setting it again
        ' makes the grid show the new entry.
        _Logs.Insert(0, e.Result)
        grdImportLog.ItemsSource = Nothing
        grdImportLog.ItemsSource = _Logs

        ' Iddle restarts the countdown when auto import is on, so a run is followed by the next
        ' wait.
        SetImportStatus(ImportStatus.Iddle)
        Dim result As ImportLog = CType(e.Result, ImportLog)
        If result.QtdAdded + result.QtdRemoved > 0 Then RaiseEvent QuantityChanged()
        ' Only a run that went through every type lets later runs ask only for tickets newer than
        ' the latest local UpdateDate. After a cancelled or failed run the next one fetches all.
        _checkUpdDate = result.Success

    End Sub

#End Region

#Region "Timer"

    ''' <summary>
    ''' Keeps the status that btnImport_Click reads. After a run (Iddle) or when the countdown
    ''' starts (Wait), automatic import counts numImportTime seconds down to the next Import.
    ''' </summary>
    Private Sub SetImportStatus(ByVal status As ImportStatus)

        ' Both branches read chkImportAuto, so with auto import off no status starts the timer.
        ' For example, numImportTime "30" sets _Time to 30 s.
        _status = status
        If (status = ImportStatus.Wait OrElse status = ImportStatus.Iddle) AndAlso chkImportAuto.IsChecked Then
            _Time = New TimeSpan(0, 0, CInt(Val(numImportTime.Text)))
            timer.Start()
        End If

    End Sub

    Private Sub numImportTime_ValueChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.TextChangedEventArgs)

        ' A new wait restarts a running countdown from it.
        If timer.IsEnabled Then SetImportStatus(ImportStatus.Wait)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Once _Time reaches exactly zero, Import stops the timer, so each
    ''' countdown starts at most one run.
    ''' </summary>
    Private Sub timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer.Tick

        If _Time.TotalSeconds = 0 Then
            Import()
        Else
            ' Whole-second waits are multiples of the 10 ms interval, so _Time lands exactly on
            ' zero. The label shows fractional seconds, e.g. "Aguardando [4.99]".
            _Time = _Time.Subtract(timer.Interval)
            lblStatus.Text = "Aguardando [" & _Time.TotalSeconds & "]"
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Clears only the displayed history; the rows in the local database stay as they are.
    ''' </summary>
    Private Sub btnClearLog_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnClearLog.Click

        grdImportLog.ItemsSource = Nothing
        _Logs.Clear()

    End Sub

    ''' <summary>
    ''' Checked and Unchecked share this handler. Leaving the calendar combo disabled is also what
    ''' makes Import pass calendar 0.
    ''' </summary>
    Private Sub chkCalendarAll_Checked(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles chkCalendarAll.Checked, chkCalendarAll.Unchecked

        cboCalendar.IsEnabled = Not chkCalendarAll.IsChecked
        LoadTicketTypes()

    End Sub

End Class
