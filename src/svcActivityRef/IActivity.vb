' Declares the enumerations and the service contract that the activity service uses on the wire,
' so each DataContract Name and Namespace pair, and each member name, must match what the remote
' side expects. A caller invokes an IActivity operation on a channel, which sends a message tagged
' with that operation's Action string, matches the reply by ReplyAction and reads it back into the
' declared return type. All six enums start with Null = 0, which is what any unset field of those
' types holds.
Imports System.Runtime.Serialization

Namespace svcActivityRef
    
    ''' <summary>
    ''' The contract name here is EnumTypes.Rules, with a dot, while the VB identifier has none. The
    ''' serializer uses the Name given in the attribute, so renaming the VB enum leaves the wire
    ''' unchanged, but editing Name breaks agreement with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.Rules", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesRules
        
        ''' <summary>
        ''' EnumMemberAttribute without a Value writes the member's name, not its number. Renaming a
        ''' member therefore changes the text on the wire, while renumbering it changes nothing the
        ''' other side sees. A number cast to this type that matches no listed member cannot be
        ''' serialized at all.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' The values fall into three bands by prefix. The log_ members run 10001 to 10004, the
        ''' mod_ members 20101 to 20105 and the act_ members 30101 to 30107. A member added later
        ''' must be numbered by hand to stay in its band.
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
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovecash = 30107
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.States", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesStates
        
        ''' <summary>
        ''' Null = 0 is the default for this enum, so a field that was never assigned, or a message
        ''' that omits it, reads back as Null. For example, casting 28 to this type gives a value
        ''' with no member, and serializing it fails instead of sending anything.
        ''' </summary>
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
        ''' TO is a VB keyword, so the member name is bracketed. The brackets are not part of the
        ''' name, and the serialized text is plain TO.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [TO] = 27
    End Enum
    
    ''' <summary>
    ''' This enum is the type of the status argument to GetActivities. Null is a legal value to pass
    ''' there, since the contract accepts every listed member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.ActivityStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesActivityStatus
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Active = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Inactive = 2
    End Enum
    
    ''' <summary>
    ''' Of the six enums, only this one has four members: Null plus three states.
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
    
    ''' <summary>
    ''' ConfigurationName is the string an endpoint's contract attribute in the configuration file
    ''' must use. ClientBase constructors that read configuration locate the endpoint for this
    ''' contract by that string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
           System.ServiceModel.ServiceContractAttribute(ConfigurationName:="svcActivityRef.IActivity")>  _
    Public Interface IActivity
        
        ''' <summary>
        ''' Each Action and ReplyAction pair must equal the strings the service uses for the same
        ''' operation. The reply is accepted only if its action matches ReplyAction. Each call here
        ''' is synchronous and blocks until the reply or a timeout.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/GetActivities", ReplyAction:="http://tempuri.org/IActivity/GetActivitiesResponse")>  _
        Function GetActivities(ByVal intClientUID As Long, ByVal intActivityStatus As Taltelor.Validate.svcActivityRef.SimpleTypesActivityStatus) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.Activity)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/GetActivityByUID", ReplyAction:="http://tempuri.org/IActivity/GetActivityByUIDResponse")>  _
        Function GetActivityByUID(ByVal intUID As Long) As Taltelor.Validate.svcActivityRef.Activity
        
        ''' <summary>
        ''' GetActiveByClient and GetActiveSaleByClient take the same single argument and return the
        ''' same list type. They differ only in which service operation their Action strings select.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/GetActiveByClient", ReplyAction:="http://tempuri.org/IActivity/GetActiveByClientResponse")>  _
        Function GetActiveByClient(ByVal intClientUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/GetActiveSaleByClient", ReplyAction:="http://tempuri.org/IActivity/GetActiveSaleByClientResponse")>  _
        Function GetActiveSaleByClient(ByVal intClientUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity)
        
        ''' <summary>
        ''' Unlike the two operations above, this one takes a second Boolean argument, which is sent
        ''' as part of the request message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/GetActiveEcommerce", ReplyAction:="http://tempuri.org/IActivity/GetActiveEcommerceResponse")>  _
        Function GetActiveEcommerce(ByVal intClientUID As Long, ByVal blnShowInactive As Boolean) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity)
        
        ''' <summary>
        ''' The reply is deserialized into a new Activity object. The instance passed in is not
        ''' updated, so any values the service fills in reach the caller only through the return
        ''' value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IActivity/Save", ReplyAction:="http://tempuri.org/IActivity/SaveResponse")>  _
        Function Save(ByVal oActivity As Taltelor.Validate.svcActivityRef.Activity) As Taltelor.Validate.svcActivityRef.Activity
        
    End Interface
End Namespace
