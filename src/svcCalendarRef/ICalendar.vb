' Declares the calendar service contract that a client proxy uses: the ICalendar interface with
' five operations, alongside enums declared as data contracts in the service's model namespace. A
' call on a channel built from ICalendar goes out as a message tagged with that operation's
' Action. Its Long arguments are serialized under their parameter names, and the reply is matched
' by ReplyAction and deserialized into the declared return type. Each enum is serialized by member
' name under the contract name and namespace given in its DataContract attribute. So those strings
' and the member names, not the VB type names, must match the service. Each enum starts at Null =
' 0, which is the value an enum field holds when nothing else is assigned.
Option Strict On
Option Explicit On


Namespace svcCalendarRef
    
    ''' <summary>
    ''' The numbers are CLR values used only inside this process, while the serializer sends member
    ''' names. Renumbering changes stored or cast integers but not messages; renaming changes the
    ''' messages.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumTypes.Rules", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum EnumTypesRules
        
        ''' <summary>
        ''' Zero, so a Rules field that is never assigned reads as Null. A name the service sends
        ''' that is not listed here makes deserialization fail rather than mapping to Null.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is the highest value, and the values are not contiguous. Iterate with
        ''' [Enum].GetValues rather than counting up from Null, which would pass through thousands
        ''' of unnamed integers.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        act_tpmovecash = 30107
    End Enum
    
    ''' <summary>
    ''' Twenty-seven two-letter codes are numbered 1 to 27 in alphabetical order after Null = 0, so
    ''' an integer cast matches alphabetical position. For example, AC is 1 and [TO] is 27.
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
        ''' The brackets escape the VB keyword To. The member's name, and so its serialized form, is
        ''' TO.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [TO] = 27
    End Enum
    
    ''' <summary>
    ''' ConfigurationName is the string that an endpoint's contract setting in the application
    ''' configuration must use to bind to this interface. Because it is explicit, renaming the
    ''' interface does not change it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="svcCalendarRef.ICalendar")>  _
    Public Interface ICalendar
        
        ''' <summary>
        ''' Takes an id passed as intUID and returns DirCalendar items, whereas GetCalendars takes
        ''' intActivityUID and returns Calendar items. Parameter names become the request's element
        ''' names, so renaming either parameter changes the message the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICalendar/GetCalendarByActivity", ReplyAction:="http://tempuri.org/ICalendar/GetCalendarByActivityResponse")>  _
        Function GetCalendarByActivity(ByVal intUID As Long) As System.Collections.Generic.List(Of DirCalendar)
        
        ''' <summary>
        ''' The wire carries an ordered sequence of elements. List(Of Calendar) is only how the
        ''' client holds that sequence once it is deserialized.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICalendar/GetCalendars", ReplyAction:="http://tempuri.org/ICalendar/GetCalendarsResponse")>  _
        Function GetCalendars(ByVal intActivityUID As Long) As System.Collections.Generic.List(Of Calendar)
        
        ''' <summary>
        ''' Single lookup by a Long id. Over a channel the result is a newly deserialized Calendar
        ''' that shares nothing with a list fetched earlier, so edits to one don't appear in the
        ''' other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICalendar/GetCalendarByUID", ReplyAction:="http://tempuri.org/ICalendar/GetCalendarByUIDResponse")>  _
        Function GetCalendarByUID(ByVal intUID As Long) As Calendar
        
        ''' <summary>
        ''' Sends the whole Calendar and receives one back. Over a channel the argument is not
        ''' updated from the reply, so a caller that needs what the service returned must use the
        ''' returned object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICalendar/Save", ReplyAction:="http://tempuri.org/ICalendar/SaveResponse")>  _
        Function Save(ByVal oCalendar As Calendar) As Calendar
        
        ''' <summary>
        ''' Has the same shape as Save: the request carries the entire Calendar rather than only an
        ''' id, and a Calendar comes back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICalendar/Delete", ReplyAction:="http://tempuri.org/ICalendar/DeleteResponse")>  _
        Function Delete(ByVal oCalendar As Calendar) As Calendar
    End Interface
    
    ''' <summary>
    ''' Null = 0 keeps an unset status distinct from Active and Inactive. A test for "not Active" is
    ''' therefore also true for Null.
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
    ''' Uses the same names and numbers as SimpleTypesActivityStatus, but it is a distinct type with
    ''' a different contract name. Under Option Strict, values pass between the two only through an
    ''' explicit conversion, which keeps the number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.AttractionStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesAttractionStatus
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Active = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Inactive = 2
    End Enum
    
    ''' <summary>
    ''' Has three non-null states numbered 1 to 3. A test for Opened alone is false for both Closed
    ''' and Suspended.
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
    ''' PDV is 2 here but 1 in SimpleTypesSellerType. Converting between these enums by number would
    ''' turn this PDV (2) into POS, so any mapping between them has to go by name.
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
    ''' Shares its contract name and namespace with svcActivityRef.SimpleTypesSellerType and the
    ''' copy in svcClientRef, so all three read the same messages. They are still separate CLR types
    ''' that need an explicit conversion; because their numbers agree, CType keeps the member.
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
    ''' Seller here shares a word, not a value scheme, with SimpleTypesSellerType. Converting one to
    ''' the other by number maps Seller (2) to POS.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.WarehouseType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Null = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Stock = 1
        
        ''' <summary>
        ''' This is the last member. A warehouse kind added on either side must exist under the same
        ''' name on the other, or messages carrying it fail to deserialize.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Seller = 2
    End Enum
End Namespace
