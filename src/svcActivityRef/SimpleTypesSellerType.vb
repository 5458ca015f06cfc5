' Declares the seller-kind values exchanged with the service. The serializer writes each member by
' its name, and Null, at zero, is the value any unset field holds.
Option Strict On
Option Explicit On


Namespace svcActivityRef
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SimpleTypes.SellerType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Public Enum SimpleTypesSellerType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [Null] = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PDV = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        POS = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Ecommerce = 3
    End Enum
End Namespace
