' Declares the client service contract: five operations on IClient, plus enums shared with the
' service's model as data contracts. The two list queries without arguments return either Client
' or DirClient items, GetClientByUID fetches one Client by a Long id, and Save sends a Client and
' gets one back. Each enum here repeats, name for name and number for number, the enum with the
' same contract name in svcCalendarRef. So every namespace's copy reads the same messages, yet
' each is its own CLR type and needs CType to cross over.
Option Strict On
Option Explicit On


Namespace svcClientRef
    
    ''' <summary>
    ''' Values leave gaps; for example, log_report is 10004 and mod_tptickets is 20101. An integer
    ''' from a gap cast into this enum yields an unnamed value that the serializer refuses to write.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.Rules", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesRules
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        log_admin = 10001
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        log_ticketprint = 10002
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        log_seller = 10003
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        log_report = 10004
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        mod_tptickets = 20101
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        mod_tpimpressions = 20102
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        mod_tpwarehouses = 20103
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        mod_tpcashregisters = 20104
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        mod_tpreports = 20105
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpaddtickets = 30101
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpconfigprinter = 30102
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpprintbylot = 30103
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpprintbynumber = 30104
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpreprint = 30105
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovetickets = 30106
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovecash = 30107
    End Enum
    
    ''' <summary>
    ''' Holds the same 27 codes as svcCalendarRef.EnumTypesStates. A value converted between the two
    ''' with CType keeps its number, so 19 stays RJ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.States", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesStates
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AC = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AL = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AM = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AP = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BA = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CE = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DF = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ES = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GO = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MA = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MG = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MS = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MT = 13
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PA = 14
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PB = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PE = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PI = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PR = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RJ = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RN = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RO = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RR = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RS = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SC = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SE = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SP = 26
        
        ''' <summary>
        ''' Value 27, the last. These numbers have no gaps, so a loop from 1 To 27 covers every
        ''' non-Null member.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [TO] = 27
    End Enum
    
    ''' <summary>
    ''' Bound through its ConfigurationName, so the endpoint configuration names
    ''' svcClientRef.IClient wherever the interface is referenced from.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="svcClientRef.IClient")>  _
    Public Interface IClient
        
        ''' <summary>
        ''' Takes no arguments, so the request carries only the Action. The reply's items become a
        ''' List(Of Client).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IClient/GetClients", ReplyAction:="http://tempuri.org/IClient/GetClientsResponse")>  _
        Function GetClients() As System.Collections.Generic.List(Of Client)
        
        ''' <summary>
        ''' Has the same request shape as GetClients, but its reply deserializes into DirClient
        ''' items, a different declared type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IClient/GetDirClients", ReplyAction:="http://tempuri.org/IClient/GetDirClientsResponse")>  _
        Function GetDirClients() As System.Collections.Generic.List(Of DirClient)
        
        ''' <summary>
        ''' The id travels under the element name intUID, so renaming the parameter changes the
        ''' request the service parses.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IClient/GetClientByUID", ReplyAction:="http://tempuri.org/IClient/GetClientByUIDResponse")>  _
        Function GetClientByUID(ByVal intUID As Long) As Client
        
        ''' <summary>
        ''' Also returns DirClient items. The request carries no filter, so which clients qualify is
        ''' decided entirely by the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IClient/GetWithActiveActivity", ReplyAction:="http://tempuri.org/IClient/GetWithActiveActivityResponse")>  _
        Function GetWithActiveActivity() As System.Collections.Generic.List(Of DirClient)
        
        ''' <summary>
        ''' Returns the Client from the reply. Over a channel this is a new object, so a caller that
        ''' keeps only the argument won't see values set in the response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IClient/Save", ReplyAction:="http://tempuri.org/IClient/SaveResponse")>  _
        Function Save(ByVal oClient As Client) As Client
    End Interface
    
    ''' <summary>
    ''' Mirrors the calendar copy: Opened is 1, Closed is 2 and Suspended is 3, with Null at 0 for
    ''' an unset field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesCashRegisterStatus
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Opened = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Closed = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Suspended = 3
    End Enum
    
    ''' <summary>
    ''' PDV is 2 here but 1 in SimpleTypesSellerType below. Cast one to the other by number and PDV
    ''' becomes POS.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesCashRegisterType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Cash = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 2
    End Enum
    
    ''' <summary>
    ''' This is one of three copies of this contract, alongside the activity and calendar
    ''' namespaces. Values moved between copies need CType; since the numbers match, Ecommerce (3)
    ''' stays Ecommerce.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.SellerType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesSellerType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        POS = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Ecommerce = 3
    End Enum
    
    ''' <summary>
    ''' Null, Stock and Seller are numbered 0 to 2. An integer outside that range can be cast in but
    ''' fails when serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.WarehouseType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Stock = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Seller = 2
    End Enum
    
End Namespace
