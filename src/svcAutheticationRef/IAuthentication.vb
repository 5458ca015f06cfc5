Option Strict On
Option Explicit On


Namespace svcAutheticationRef
    
    ''' <summary>
    ''' This copy shares its wire name and values with every other EnumTypesRules copy. A change
    ''' here needs the same change in each of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.Rules", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesRules
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' The codes are banded by leading digit to match the prefix: 10001 to 10004 for log_,
        ''' 20101 to 20105 for mod_, 30101 to 30107 for act_. For example log_report = 10004 and
        ''' mod_tptickets = 20101, so a new member should take the next free number inside its own
        ''' band.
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
        
        ''' <summary>
        ''' Because EnumMemberAttribute sets no Value, the serializer writes the member name, such
        ''' as act_tpaddtickets, and not 30101. Renaming a member changes the wire text even when
        ''' its number stays the same.
        ''' </summary>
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
        ''' act_tpmovecash is the last rule listed. If the service sends a rule name that is not
        ''' among these members, the whole reply fails to deserialize, not just that field.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovecash = 30107
    End Enum
    
    ''' <summary>
    ''' The wire name is EnumTypes.States, with a dot, in the Taltelor.Model namespace. The VB name
    ''' EnumTypesStates drops the dot, so this attribute, not the VB identifier, is what must match
    ''' the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.States", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesStates
        
        ''' <summary>
        ''' Null at 0 is what an unset state field carries. Real states run from 1 (AC) to 27 (TO).
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        ''' <summary>
        ''' The states are numbered 1 to 27 in alphabetical order of their two-letter names, for
        ''' example AC = 1, DF = 7 and SP = 26. Inserting a state in order would shift every later
        ''' number, changing stored integers but not the names sent on the wire.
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
        ''' TO is a VB keyword, so it needs brackets here. The member name and the text sent on the
        ''' wire both remain TO.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [TO] = 27
    End Enum
    
    ''' <summary>
    ''' ConfigurationName keeps the spelling svcAutheticationRef. The endpoint contract in the
    ''' application config must use that same spelling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="svcAutheticationRef.IAuthentication")>  _
    Public Interface IAuthentication
        
        ''' <summary>
        ''' The user name and password are the two parameters of the request body, and their names
        ''' strUserName and strPassword form its elements. A nil User reply arrives as Nothing, so
        ''' test it before use.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IAuthentication/Authenticate", ReplyAction:="http://tempuri.org/IAuthentication/AuthenticateResponse")>  _
        Function Authenticate(ByVal strUserName As String, ByVal strPassword As String) As User
    End Interface
    
    ''' <summary>
    ''' Null, Opened, Closed and Suspended hold 0 to 3, matching the CashRegisterStatus enums in the
    ''' activity and calendar references. All of them share one wire name, so a change here needs
    ''' the same change in each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesCashRegisterStatus
        
        ''' <summary>
        ''' Null = 0 is the value of an unset field, so a register status that was never assigned is
        ''' sent as Null rather than Opened.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Opened = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Closed = 2
        
        ''' <summary>
        ''' Suspended = 3 is the highest status. An integer above 3 cast to this enum gives an
        ''' undefined value, which fails to serialize because members travel by name.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Suspended = 3
    End Enum
    
    ''' <summary>
    ''' Only this reference defines CashRegisterType. Its PDV is 2 while SimpleTypesSellerType.PDV
    ''' is 1, so convert between the two by name, never by number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.CashRegisterType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Null = 0 is the default, so a register type left unassigned goes out as Null and not as
        ''' Cash.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Cash = 1
        
        ''' <summary>
        ''' As a worked case, casting this PDV through its number 2 into SimpleTypesSellerType gives
        ''' POS, because 2 is POS in that enum.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 2
    End Enum
    
    ''' <summary>
    ''' This SellerType copy must keep the same names and values as the other SellerType copies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.SellerType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesSellerType
        
        ''' <summary>
        ''' Null = 0 marks a seller type that was never set, since an unassigned field of this enum
        ''' holds zero.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        POS = 2
        
        ''' <summary>
        ''' Ecommerce = 3 is the last seller type. The service reads the member names, so POS and
        ''' Ecommerce keep their meaning only while their names match the server's.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Ecommerce = 3
    End Enum
    
    ''' <summary>
    ''' The Seller member here (2) is a warehouse kind and is separate from SimpleTypesSellerType,
    ''' where 2 is POS. Values of the two enums are not interchangeable by number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.WarehouseType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesWarehouseType
        
        ''' <summary>
        ''' Null = 0 means no warehouse type was set. Stock and Seller are the only real kinds.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Stock = 1
        
        ''' <summary>
        ''' Seller = 2 is the highest value. A name the service sends beyond Stock and Seller makes
        ''' the reply fail to deserialize.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Seller = 2
    End Enum
End Namespace
