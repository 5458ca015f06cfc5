' Declares the client-side WCF contracts for a ticket-type service. The ITicketType interface
' defines operations that look up, save and delete ticket types. Enums alongside it carry
' data-contract names and a namespace so they match the types the service exchanges. Each enum
' member is marked EnumMember without an explicit Value, so DataContractSerializer writes the
' member name rather than its number: renaming a member changes the wire format, while renumbering
' it does not. All enums but SimpleTypesCodeImageECCLevels reserve Null = 0, so a default or unset
' value stays apart from a real choice.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace svcTicketTypeRef
    
    '''<summary>
    '''Tipos enumeradores
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.Rules", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum EnumTypesRules
        
        ''' <summary>
        ''' Null is the enum's zero and so its default value; a Rules field that is never set, or is
        ''' omitted from a message, reads as Null.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' Values are grouped by prefix: log_ members take 10001–10004, mod_ members 20101–20105
        ''' and act_ members 30101–30107. Only names travel over the wire, so these numbers matter
        ''' only to local code that casts or compares them.
        ''' </summary>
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
        
        ''' <summary>
        ''' Last member; a member name received from the service that is not listed here cannot be
        ''' mapped, and DataContractSerializer rejects the message instead of substituting a value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovecash = 30107
        
    End Enum
    
    '''<summary>
    '''Tipos enumeradores
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.States", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum EnumTypesStates
        
        ''' <summary>
        ''' Null = 0 is the default, so an unset or omitted state reads as Null and never as one of
        ''' the coded members.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' Members run from 1 to 27 in alphabetical order of their names, so each number is that
        ''' name's position in the sorted list; for example, DF is seventh and has the value 7.
        ''' </summary>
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
        ''' TO is a Visual Basic keyword, so the brackets escape it as an identifier; the serialized
        ''' member name is still TO.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [TO] = 27
        
    End Enum
    
    ''' <summary>
    ''' ConfigurationName is the string an endpoint's contract attribute in configuration must match
    ''' exactly for this interface to be bound to that endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="svcTicketTypeRef.ITicketType")>  _
    Public Interface ITicketType
        
        ''' <summary>
        ''' Each Action is tempuri.org/ITicketType/ plus the operation name, and the ReplyAction
        ''' adds Response. The service routes on these strings, so they must match its side exactly.
        ''' This lookup returns DirTicketType items, a different element type from GetTicketTypes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/GetTicketTypeByCalendar", ReplyAction:="http://tempuri.org/ITicketType/GetTicketTypeByCalendarResponse")>  _
        Function GetTicketTypeByCalendar(ByVal intUID As Long) As System.Collections.Generic.List(Of DirTicketType)
        
        ''' <summary>
        ''' The id is a 64-bit Long despite its int prefix; the result is a list of DirTicketType,
        ''' like the calendar lookup.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/GetTicketTypeByActivity", ReplyAction:="http://tempuri.org/ITicketType/GetTicketTypeByActivityResponse")>  _
        Function GetTicketTypeByActivity(ByVal intActivityUID As Long) As System.Collections.Generic.List(Of DirTicketType)
        
        ''' <summary>
        ''' Filters by a credential model UID and returns full TicketType objects, not the
        ''' DirTicketType items of the two lookups above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/GetTicketTypes", ReplyAction:="http://tempuri.org/ITicketType/GetTicketTypesResponse")>  _
        Function GetTicketTypes(ByVal intCredentialModelUID As Long) As System.Collections.Generic.List(Of TicketType)
        
        ''' <summary>
        ''' Unlike the other three lookups, this returns a single TicketType instead of a list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/GetTicketTypeByUID", ReplyAction:="http://tempuri.org/ITicketType/GetTicketTypeByUIDResponse")>  _
        Function GetTicketTypeByUID(ByVal intUID As Long) As TicketType
        
        ''' <summary>
        ''' The argument is serialized and sent, not shared, so any change the service makes reaches
        ''' the caller only through the returned TicketType; code that keeps using the original
        ''' instance will not see it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/Save", ReplyAction:="http://tempuri.org/ITicketType/SaveResponse")>  _
        Function Save(ByVal oTicketType As TicketType) As TicketType
        
        ''' <summary>
        ''' Delete also sends a whole TicketType and gets one back, under the same copy rules as
        ''' Save.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ITicketType/Delete", ReplyAction:="http://tempuri.org/ITicketType/DeleteResponse")>  _
        Function Delete(ByVal oTicketType As TicketType) As TicketType
    End Interface
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.ActivityStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesActivityStatus
        
        ''' <summary>
        ''' Visual Basic names cannot contain a dot, so the Name attribute keeps the wire name
        ''' SimpleTypes.ActivityStatus while the enum is called SimpleTypesActivityStatus; Null = 0
        ''' is the default for an unset status.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Active = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Inactive = 2
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesCashRegisterStatus
        
        ''' <summary>
        ''' Null = 0 keeps an unset status apart from Opened, Closed and Suspended; a register field
        ''' left at its default reads as Null.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Opened = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Closed = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Suspended = 3
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Null = 0 is the default cash register type.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Cash = 1
        
        ''' <summary>
        ''' PDV is 2 here but 1 in SimpleTypesSellerType; the two are separate types, so converting
        ''' between them by casting the number gives the wrong member, for example PDV = 2 here
        ''' becomes POS there.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 2
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CodeImageECCLevels", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesCodeImageECCLevels
        
        ''' <summary>
        ''' This is the only enum here without a Null member: L is 0, so a default or omitted value
        ''' deserializes as L and cannot be told apart from an explicit L.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        L = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        M = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Q = 2
        
        ''' <summary>
        ''' Numbers rise from L = 0 to H = 3 in declaration order, so comparing values numerically
        ''' follows that order.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        H = 3
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CodeImageTypes", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesCodeImageTypes
        
        ''' <summary>
        ''' Null = 0 is the default, so an unset image type selects no symbology.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' Values 1–14 follow declaration order. Where a plain form exists, its Checksum variant
        ''' comes right after it; for example, Code11 is 1 and Code11Checksum is 2.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code11 = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code11Checksum = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code25Standard = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code25StandardChecksum = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code25Interleaved = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code25InterleavedChecksum = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code39 = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code39Checksum = 8
        
        ''' <summary>
        ''' Code93, Code128, EAN13 and EAN8 appear only in Checksum form, with no plain member.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code93Checksum = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Code128Checksum = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CodeEAN13Checksum = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CodeEAN8Checksum = 12
        
        ''' <summary>
        ''' CodePDF417 and CodeQR have no Checksum pair and are the last two values, 13 and 14.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CodePDF417 = 13
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CodeQR = 14
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.SellerType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesSellerType
        
        ''' <summary>
        ''' Null = 0 is the default seller type.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' PDV is 1 here but 2 in SimpleTypesCashRegisterType; match the two enums by name, not by
        ''' number.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        POS = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Ecommerce = 3
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.TicketLayoutType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesTicketLayoutType
        
        ''' <summary>
        ''' Null = 0 is the default layout, so an unset layout is neither Laser nor Zebra.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Laser = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Zebra = 2
        
    End Enum
    
    '''<summary>
    '''Tipos simples
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.WarehouseType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum SimpleTypesWarehouseType
        
        ''' <summary>
        ''' Null = 0 is the default warehouse type; Stock and Seller are the only other members.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Stock = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Seller = 2
        
    End Enum
    
End Namespace
