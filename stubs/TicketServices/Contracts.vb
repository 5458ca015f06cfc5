' Stand-in for the ticketing web services: the operations of their contracts that the program calls,
' with the program's generated data contracts as wire types.
Imports System.ServiceModel
Imports Taltelor.Validate

<ServiceContract>
Public Interface IAuthentication
    <OperationContract> Function Authenticate(ByVal strUserName As String, ByVal strPassword As String) As svcAutheticationRef.User
End Interface

''' <summary>
''' This stub's IClient has only GetWithActiveActivity; the generated client contract also has
''' GetClients, GetDirClients, GetClientByUID and Save.
''' </summary>
<ServiceContract>
Public Interface IClient
    <OperationContract> Function GetWithActiveActivity() As List(Of svcClientRef.DirClient)
End Interface

<ServiceContract>
Public Interface IActivity
    <OperationContract> Function GetActiveByClient(ByVal intClientUID As Long) As List(Of svcActivityRef.DirActivity)
End Interface

<ServiceContract>
Public Interface ICalendar
    <OperationContract> Function GetCalendarByActivity(ByVal intUID As Long) As List(Of svcCalendarRef.DirCalendar)
End Interface

<ServiceContract>
Public Interface ITicketType
    <OperationContract> Function GetTicketTypeByActivity(ByVal intActivityUID As Long) As List(Of svcTicketTypeRef.DirTicketType)
    <OperationContract> Function GetTicketTypeByCalendar(ByVal intUID As Long) As List(Of svcTicketTypeRef.DirTicketType)
End Interface

<ServiceContract>
Public Interface ITicket
    <OperationContract> Function GetTicketInfoByCode(ByVal intActivityUID As Long, ByVal strCode As String) As svcTicketRef.TicketInfo
    <OperationContract> Function RegisterAccess(ByVal oAccessRegister As svcTicketRef.AccessRegister) As Boolean
    <OperationContract> Function GetTicketsAccessImport(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal dtUpdatedDate As Date) As List(Of svcTicketRef.TicketAccessImport)
    <OperationContract> Function GetTFValidateUsedReport(ByVal intCalendarUID As Long) As DataTable
    <OperationContract> Function GetTFValidateAccessLog(ByVal intCalendarUID As Long) As DataTable
End Interface
