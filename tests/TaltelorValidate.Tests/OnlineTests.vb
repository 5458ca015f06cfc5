Imports System.IO
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports Taltelor.Validate
Imports Xunit

''' <summary>Starts the stand-in web services once for the online tests, on the data of its seed.xml.</summary>
Public Class StandInServices
    Implements IDisposable

    ''' <summary>
    ''' The initializer starts the host when xUnit creates the fixture, which happens once for the
    ''' whole OnlineTests class. The seed data is read from the test output folder.
    ''' </summary>
    Public ReadOnly Host As ServiceHost = TicketServices.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))

    ''' <summary>
    ''' The host is closed when the fixture is disposed, after the class's last test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Close()
    End Sub
End Class

''' <summary>
''' The online jobs through the program's generated clients and its App.config, each call after sign-in
''' carrying the AuthKey header as uscImport.AddCredentials adds it. Each test reads its own part of the seed.
''' </summary>
Public Class OnlineTests
    Implements IClassFixture(Of StandInServices)

    ''' <summary>
    ''' Each sign-in builds a new authentication client from App.config. A failed sign-in surfaces
    ''' as a FaultException.
    ''' </summary>
    Private Shared Function SignIn(ByVal userName As String, ByVal password As String) As svcAutheticationRef.User
        Return New svcAutheticationRef.AuthenticationClient().Authenticate(userName, password)
    End Function

    ''' <summary>
    ''' Service is typed Object so any generated client fits, and InnerChannel is resolved
    ''' late-bound. While the returned scope lives, the client's channel is current and every call
    ''' carries the AuthKey header as a string. Disposing the scope ends this, which is why callers
    ''' wrap their calls in Using.
    ''' </summary>
    Private Shared Function AddCredentials(ByVal Service As Object, ByVal user As svcAutheticationRef.User) As OperationContextScope
        Dim scope As New OperationContextScope(CType(Service.InnerChannel, IContextChannel))
        Dim mh As New MessageHeader(Of String)(user.AuthKey.ToString())
        OperationContext.Current.OutgoingMessageHeaders.Add(mh.GetUntypedHeader("AuthKey", "http://tempuri.org/"))
        Return scope
    End Function

    <Fact>
    Public Sub SignInGivesKeyClientAndRules()
        Dim user = SignIn("portaria", "portaria123")
        ' A successful sign-in returns a non-empty key. This user is bound to client 1, and admin
        ' to client 0 below.
        Assert.NotEqual(Guid.Empty, user.AuthKey)
        Assert.Equal(1L, user.Client.UID)
        Assert.Contains(svcAutheticationRef.EnumTypesRules.log_ticketprint, user.UserType.Rules)

        Assert.Equal(0L, SignIn("admin", "admin123").Client.UID)
        ' The rule list depends on the user's type: the sales user lacks log_ticketprint.
        Assert.DoesNotContain(svcAutheticationRef.EnumTypesRules.log_ticketprint, SignIn("vendas", "vendas123").UserType.Rules)
    End Sub

    <Fact>
    Public Sub SignInWithWrongPasswordIsAFault()
        Dim fault = Assert.ThrowsAny(Of FaultException)(Function() SignIn("portaria", "errada"))
        ' The fault's message is the text the service sends back.
        Assert.Equal("Login ou senha inválidos", fault.Message)
    End Sub

    <Fact>
    Public Sub CallWithoutSignInIsAFault()
        ' A call made without the AuthKey header is refused with a fault.
        Dim fault = Assert.ThrowsAny(Of FaultException)(Function() New svcClientRef.ClientClient().GetWithActiveActivity())
        Assert.Equal("Usuário não autenticado", fault.Message)
    End Sub

    <Fact>
    Public Sub ClientActivitiesCalendarsAndTicketTypesInTurn()
        Dim user = SignIn("admin", "admin123")

        Dim srvClient As New svcClientRef.ClientClient
        Using AddCredentials(srvClient, user)
            Assert.Equal({"Arena Norte", "Teatro Sul"}, srvClient.GetWithActiveActivity().Select(Function(c) c.DisplayName))
        End Using

        Dim srvActivity As New svcActivityRef.ActivityClient
        Using AddCredentials(srvActivity, user)
            ' Client 1 has exactly one active activity, UID 10.
            Assert.Equal(10L, srvActivity.GetActiveByClient(1).Single().UID)
        End Using

        Dim srvCalendar As New svcCalendarRef.CalendarClient
        Using AddCredentials(srvCalendar, user)
            Dim calendars = srvCalendar.GetCalendarByActivity(10)
            Assert.Equal({100L, 101L}, calendars.Select(Function(c) c.UID))
            ' Calendars come back in UID order, and the second one, 101, starts 16 Jan 2027 at
            ' 20:00.
            Assert.Equal(New Date(2027, 1, 16, 20, 0, 0), calendars(1).StartDate)
        End Using

        Dim srvType As New svcTicketTypeRef.TicketTypeClient
        Using AddCredentials(srvType, user)
            Assert.Equal({"Pista - Inteira", "Pista - Meia", "Camarote - Inteira"},
                         srvType.GetTicketTypeByActivity(10).Select(Function(t) t.CredentialModelName & " - " & t.TicketTypeName))
        End Using
        ' A second client is created, and it gets its own scope on its own channel.
        srvType = New svcTicketTypeRef.TicketTypeClient
        Using AddCredentials(srvType, user)
            Assert.Equal({1000L, 1001L}, srvType.GetTicketTypeByCalendar(101).Select(Function(t) t.UID))
        End Using
    End Sub

    ''' <summary>MainWindow's online scan of an active ticket on calendar 100, then of the same code again.</summary>
    <Fact>
    Public Sub OnlineScanRegistersAccessOnce()
        Dim user = SignIn("portaria", "portaria123")
        ' Both resources are disposed at End Using, the scope before the client.
        Using srv As New svcTicketRef.TicketClient, scope As OperationContextScope = AddCredentials(srv, user)
            Dim ticket = srv.GetTicketInfoByCode(10, "FV100002")
            Assert.Equal(50002L, ticket.UID)
            Assert.Equal(svcTicketRef.SimpleTypesTicketStatus.Active, ticket.TicketStatus)
            Assert.Equal("Pista", ticket.CredentialModelName)
            Assert.Equal(New Date(2027, 1, 15, 20, 0, 0), ticket.StartDate)

            ' The access carries the ticket's code, this machine's name, the time, activity 10 and
            ' the ticket UID.
            Dim acceReg As New svcTicketRef.AccessRegister With {.CredentialCode = ticket.CredentialCode, .ResourceID = Environment.MachineName, .AccessDate = Now}
            acceReg.Activity = New svcTicketRef.Activity With {.UID = 10}
            acceReg.Ticket = New svcTicketRef.Ticket With {.UID = ticket.UID}
            Assert.True(srv.RegisterAccess(acceReg))

            Assert.Equal(svcTicketRef.SimpleTypesTicketStatus.Used, srv.GetTicketInfoByCode(10, "FV100002").TicketStatus)
            ' The ticket is now Used, so registering the same access again returns False and the
            ' access is counted once.
            Assert.False(srv.RegisterAccess(acceReg))
            ' The same code looked up under activity 20 gives an empty ticket with UID 0 rather
            ' than a fault.
            Assert.Equal(0L, srv.GetTicketInfoByCode(20, "FV100002").UID)
        End Using
    End Sub

    ''' <summary>uscImport's ticket list for calendar 200, and for every calendar (0).</summary>
    <Fact>
    Public Sub ImportListHasTicketsOfTheTypeUpdatedAfterTheDate()
        Dim user = SignIn("admin", "admin123")
        Dim srv As New svcTicketRef.TicketClient
        Using AddCredentials(srv, user)
            ' Calendar 200, type 2000, updated after 2 Dec 2026 yields two tickets. One is
            ' Returned, so the list does not filter on status.
            Dim tickets = srv.GetTicketsAccessImport(200, 2000, New Date(2026, 12, 2))
            Assert.Equal({"AN200002", "AN200003"}, tickets.Select(Function(t) t.CredentialCode))
            Assert.Equal(svcTicketRef.SimpleTypesTicketStatus.Returned, tickets(0).TicketStatus)
            Assert.Equal(New Date(2026, 12, 10, 18, 20, 0), tickets(1).UpdateDate)

            ' Calendar 0 widens the list to all calendars, giving 3 tickets of type 2000 since
            ' 2000.
            Assert.Equal(3, srv.GetTicketsAccessImport(0, 2000, New Date(2000, 1, 1)).Count)
        End Using
    End Sub

    ''' <summary>ReportWindow's web reports for calendar 101, after one access on it.</summary>
    <Fact>
    Public Sub WebReportsCountAndListAccesses()
        Dim user = SignIn("portaria", "portaria123")
        Dim srv As New svcTicketRef.TicketClient
        Using AddCredentials(srv, user)
            ' This access sets only its date and ticket UID.
            Dim acceReg As New svcTicketRef.AccessRegister With {.AccessDate = New Date(2027, 1, 16, 19, 30, 0)}
            acceReg.Ticket = New svcTicketRef.Ticket With {.UID = 50006}
            Assert.True(srv.RegisterAccess(acceReg))

            Dim used = srv.GetTFValidateUsedReport(101)
            Assert.Equal({"Pista - Inteira", "Pista - Meia"}, used.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TicketType"))))
            ' Per type on calendar 101 the totals are 2 and 1, and the single access makes the
            ' used counts 1 and 0.
            Assert.Equal({2, 1}, used.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("TotalQty"))))
            Assert.Equal({1, 0}, used.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("UsedQty"))))

            Dim log = srv.GetTFValidateAccessLog(101)
            ' The log holds just that one access, with the date given when it was registered.
            Assert.Equal("FV101002", log.Rows.Cast(Of DataRow).Single()("Codigo"))
            Assert.Equal(New Date(2027, 1, 16, 19, 30, 0), log.Rows(0)("DataLeitura"))
        End Using
    End Sub

End Class
