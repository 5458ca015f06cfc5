' Stand-in for the ticketing web services: a console program that hosts them with WCF on basicHttpBinding,
' at the client endpoints of the program's config, answering from the data of seed.xml held in memory.
Imports System.Configuration
Imports System.ServiceModel
Imports System.ServiceModel.Configuration
Imports Taltelor.Validate

' Under Mono a fault's message reaches the client only with the exception detail.
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, IncludeExceptionDetailInFaults:=True)>
Public Class TicketServices
    Implements IAuthentication, IClient, IActivity, ICalendar, ITicketType, ITicket

    Private ReadOnly _seed As XElement
    ''' <summary>The signed-in users, by the AuthKey each was given.</summary>
    Private ReadOnly _users As New Dictionary(Of Guid, XElement)

    Public Sub New(ByVal seedFile As String)
        _seed = XElement.Load(seedFile)
    End Sub

    ''' <summary>Serves each contract at the address of the config's client endpoint for it.</summary>
    Public Shared Function Start(ByVal seedFile As String) As ServiceHost
        Dim host As New ServiceHost(New TicketServices(seedFile))
        Dim contracts = GetType(TicketServices).GetInterfaces()
        For Each endpoint As ChannelEndpointElement In CType(ConfigurationManager.GetSection("system.serviceModel/client"), ClientSection).Endpoints
            host.AddServiceEndpoint(contracts.Single(Function(c) endpoint.Contract.EndsWith("." & c.Name)), New BasicHttpBinding, endpoint.Address)
        Next
        host.Open()
        Return host
    End Function

    Public Shared Sub Main()
        Dim host = Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))
        For Each endpoint In host.Description.Endpoints
            Console.WriteLine(endpoint.Address)
        Next
        Console.WriteLine("Serviços no ar; Ctrl+C encerra.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Sub CheckSignedIn()
        Dim headers = OperationContext.Current.IncomingMessageHeaders
        Dim index = headers.FindHeader("AuthKey", "http://tempuri.org/")
        Dim key As Guid
        If index < 0 OrElse Not Guid.TryParse(headers.GetHeader(Of String)(index), key) OrElse Not _users.ContainsKey(key) Then
            Throw New FaultException("Usuário não autenticado")
        End If
    End Sub

    Private Function Tickets(ByVal calendarUID As Long) As IEnumerable(Of XElement)
        Return _seed.<Ticket>.Where(Function(t) calendarUID = 0 OrElse CLng(t.@CalendarUID) = calendarUID)
    End Function

    Private Function Calendar(ByVal ticket As XElement) As XElement
        Return _seed.<Calendar>.Single(Function(c) c.@UID = ticket.@CalendarUID)
    End Function

    Private Function TicketType(ByVal ticket As XElement) As XElement
        Return _seed.<TicketType>.Single(Function(t) t.@UID = ticket.@TicketTypeUID)
    End Function

    ''' <summary>"Model - Type", as the local reports label a ticket.</summary>
    Private Function Label(ByVal ticket As XElement) As String
        Dim type = TicketType(ticket)
        Return type.@CredentialModel & " - " & type.@Name
    End Function

    Private Shared Function Status(ByVal ticket As XElement) As svcTicketRef.SimpleTypesTicketStatus
        Return [Enum].Parse(GetType(svcTicketRef.SimpleTypesTicketStatus), ticket.@Status)
    End Function

    Private Shared Function ToDirTicketType(ByVal type As XElement) As svcTicketTypeRef.DirTicketType
        Return New svcTicketTypeRef.DirTicketType With {.UID = CLng(type.@UID), .CredentialModelName = type.@CredentialModel, .TicketTypeName = type.@Name}
    End Function

    Private Function ActiveActivities(ByVal clientUID As Long) As IEnumerable(Of XElement)
        Return _seed.<Activity>.Where(Function(a) CLng(a.@ClientUID) = clientUID AndAlso a.@Inactive <> "true")
    End Function

    Public Function Authenticate(ByVal strUserName As String, ByVal strPassword As String) As svcAutheticationRef.User Implements IAuthentication.Authenticate
        Dim seedUser = _seed.<User>.SingleOrDefault(Function(u) u.@UserName = strUserName AndAlso u.@Password = strPassword)
        If seedUser Is Nothing Then Throw New FaultException("Login ou senha inválidos")

        Dim user As New svcAutheticationRef.User With {
            .UID = CLng(seedUser.@UID), .UserName = strUserName, .Name = seedUser.@Name, .AuthKey = Guid.NewGuid(),
            .Client = New svcAutheticationRef.Client With {.UID = CLng(seedUser.@ClientUID)},
            .UserType = New svcAutheticationRef.UserType With {
                .Rules = seedUser.@Rules.Split(" "c).Select(Function(r) CType([Enum].Parse(GetType(svcAutheticationRef.EnumTypesRules), r), svcAutheticationRef.EnumTypesRules)).ToList()}}
        _users(user.AuthKey) = seedUser
        Return user
    End Function

    Public Function GetWithActiveActivity() As List(Of svcClientRef.DirClient) Implements IClient.GetWithActiveActivity
        CheckSignedIn()
        Return _seed.<Client>.Where(Function(c) ActiveActivities(CLng(c.@UID)).Any()).Select(
            Function(c) New svcClientRef.DirClient With {.UID = CLng(c.@UID), .DisplayName = c.@DisplayName, .FullName = c.@FullName}).ToList()
    End Function

    Public Function GetActiveByClient(ByVal intClientUID As Long) As List(Of svcActivityRef.DirActivity) Implements IActivity.GetActiveByClient
        CheckSignedIn()
        Return ActiveActivities(intClientUID).Select(Function(a) New svcActivityRef.DirActivity With {.UID = CLng(a.@UID), .Name = a.@Name}).ToList()
    End Function

    Public Function GetCalendarByActivity(ByVal intUID As Long) As List(Of svcCalendarRef.DirCalendar) Implements ICalendar.GetCalendarByActivity
        CheckSignedIn()
        Return _seed.<Calendar>.Where(Function(c) CLng(c.@ActivityUID) = intUID).Select(
            Function(c) New svcCalendarRef.DirCalendar With {.UID = CLng(c.@UID), .StartDate = CDate(c.Attribute("StartDate"))}).ToList()
    End Function

    Public Function GetTicketTypeByActivity(ByVal intActivityUID As Long) As List(Of svcTicketTypeRef.DirTicketType) Implements ITicketType.GetTicketTypeByActivity
        CheckSignedIn()
        Return _seed.<TicketType>.Where(Function(t) CLng(t.@ActivityUID) = intActivityUID).Select(AddressOf ToDirTicketType).ToList()
    End Function

    ''' <summary>The types that have tickets on that calendar.</summary>
    Public Function GetTicketTypeByCalendar(ByVal intUID As Long) As List(Of svcTicketTypeRef.DirTicketType) Implements ITicketType.GetTicketTypeByCalendar
        CheckSignedIn()
        Return Tickets(intUID).Select(AddressOf TicketType).Distinct().Select(AddressOf ToDirTicketType).ToList()
    End Function

    Public Function GetTicketInfoByCode(ByVal intActivityUID As Long, ByVal strCode As String) As svcTicketRef.TicketInfo Implements ITicket.GetTicketInfoByCode
        CheckSignedIn()
        Dim ticket = _seed.<Ticket>.FirstOrDefault(Function(t) t.@Code = strCode AndAlso CLng(Calendar(t).@ActivityUID) = intActivityUID)
        If ticket Is Nothing Then Return New svcTicketRef.TicketInfo

        Return New svcTicketRef.TicketInfo With {
            .UID = CLng(ticket.@UID), .CredentialCode = ticket.@Code, .TicketStatus = Status(ticket),
            .CredentialModelName = TicketType(ticket).@CredentialModel, .TicketTypeName = TicketType(ticket).@Name,
            .StartDate = CDate(Calendar(ticket).Attribute("StartDate"))}
    End Function

    ''' <summary>An active ticket becomes Used, and the access is kept for the access log.</summary>
    Public Function RegisterAccess(ByVal oAccessRegister As svcTicketRef.AccessRegister) As Boolean Implements ITicket.RegisterAccess
        CheckSignedIn()
        Dim ticket = _seed.<Ticket>.SingleOrDefault(Function(t) CLng(t.@UID) = oAccessRegister.Ticket.UID)
        If ticket Is Nothing OrElse Status(ticket) <> svcTicketRef.SimpleTypesTicketStatus.Active Then Return False

        ticket.@Status = svcTicketRef.SimpleTypesTicketStatus.Used.ToString()
        ticket.SetAttributeValue("UpdateDate", Now)
        _seed.Add(<Access TicketUID=<%= ticket.@UID %> AccessDate=<%= oAccessRegister.AccessDate %> ResourceID=<%= oAccessRegister.ResourceID %>/>)
        Return True
    End Function

    Public Function GetTicketsAccessImport(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal dtUpdatedDate As Date) As List(Of svcTicketRef.TicketAccessImport) Implements ITicket.GetTicketsAccessImport
        CheckSignedIn()
        Return Tickets(intCalendarUID).Where(Function(t) CLng(t.@TicketTypeUID) = intTicketTypeUID AndAlso CDate(t.Attribute("UpdateDate")) > dtUpdatedDate).Select(
            Function(t) New svcTicketRef.TicketAccessImport With {
                .UID = CLng(t.@UID), .CredentialCode = t.@Code, .TicketStatus = Status(t), .TicketTypeUID = intTicketTypeUID,
                .UpdateDate = CDate(t.Attribute("UpdateDate")), .CalendarStartDate = CDate(Calendar(t).Attribute("StartDate"))}).ToList()
    End Function

    Public Function GetTFValidateUsedReport(ByVal intCalendarUID As Long) As DataTable Implements ITicket.GetTFValidateUsedReport
        CheckSignedIn()
        Dim report As New DataTable("dsReport")
        report.Columns.Add("TicketType", GetType(String))
        report.Columns.Add("TotalQty", GetType(Integer))
        report.Columns.Add("UsedQty", GetType(Integer))
        For Each group In Tickets(intCalendarUID).GroupBy(AddressOf Label).OrderBy(Function(g) g.Key)
            report.Rows.Add(group.Key, group.Count(), group.Count(Function(t) Status(t) = svcTicketRef.SimpleTypesTicketStatus.Used))
        Next
        Return report
    End Function

    Public Function GetTFValidateAccessLog(ByVal intCalendarUID As Long) As DataTable Implements ITicket.GetTFValidateAccessLog
        CheckSignedIn()
        Dim report As New DataTable("dsReport")
        report.Columns.Add("TicketType", GetType(String))
        report.Columns.Add("Codigo", GetType(String))
        report.Columns.Add("DataLeitura", GetType(Date))
        For Each access In _seed.<Access>.OrderBy(Function(a) CDate(a.Attribute("AccessDate")))
            Dim ticket = Tickets(intCalendarUID).SingleOrDefault(Function(t) t.@UID = access.@TicketUID)
            If ticket IsNot Nothing Then report.Rows.Add(Label(ticket), ticket.@Code, CDate(access.Attribute("AccessDate")))
        Next
        Return report
    End Function

End Class
