' Client-side data contracts for the model types exchanged with the authentication service, plus
' the proxy that calls it. Client, Seller, CashRegister, Warehouse and UserType all inherit
' Entity. They share one setter pattern: compare the incoming value with the backing field, and
' only when they differ store it and call the inherited RaisePropertyChanged with the property's
' own name. Seller links to CashRegister, Warehouse, Client and User, and CashRegister and
' Warehouse link back to Client, with CashRegister also pointing at a Seller, so one deserialized
' Seller can carry a small object graph. AuthenticationClient passes a user name and password to
' the service channel and returns the User from the reply.
Namespace svcAutheticationRef
''' <summary>
''' Client is the client-side copy of the service's Taltelor.Model Client contract. The Name and
''' Namespace strings, not the VB class name, identify the type on the wire, so they must match the
''' service exactly.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Public Class Client
    Inherits Entity

    ''' <summary>
    ''' OptionalField lets the [Serializable] formatters read data that lacks this member without
    ''' throwing; the field then keeps its default, Nothing for a string. The data contract
    ''' serializer goes by the DataMember attribute on the matching property, and the member name on
    ''' the wire comes from the property, not from this field.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddCityField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddComplementField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddNeighborHoodField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddNumberField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddPostalCodeField As String

    ''' <summary>
    ''' An enum field missing from the message stays at the enum's zero value, so callers cannot
    ''' tell an absent state from one the service sent as zero.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddStateField As EnumTypesStates

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AddStreetField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private BusinessTypeField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CNPJField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ContactField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private DisplayNameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private EmailField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private FaxField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private Fone1Field As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private Fone2Field As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private FullNameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IEField As String

    ''' <summary>
    ''' A Boolean absent from the message reads as False, so a missing flag and an explicit False
    ''' look the same to callers.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IsCorporateField As Boolean

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private SiteField As String

    ''' <summary>
    ''' Every string property in this file has this shape. The name passed to RaisePropertyChanged
    ''' must match the property name exactly, or data-bound views listening for that name will not
    ''' refresh.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddCity() As String
        Get
            Return Me.AddCityField
        End Get
        Set(ByVal value As String)
            ' ReferenceEquals compares string instances, not text. Assigning Nothing over Nothing,
            ' or the same instance again, raises nothing. Assigning a separately built string with
            ' the same text, such as "abc" made at run time over a stored "abc", replaces the
            ' field and raises AddCity.
            If (Object.ReferenceEquals(Me.AddCityField, value) <> True) Then
                Me.AddCityField = value
                Me.RaisePropertyChanged("AddCity")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddComplement() As String
        Get
            Return Me.AddComplementField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.AddComplementField, value) <> True) Then
                Me.AddComplementField = value
                Me.RaisePropertyChanged("AddComplement")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddNeighborHood() As String
        Get
            Return Me.AddNeighborHoodField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.AddNeighborHoodField, value) <> True) Then
                Me.AddNeighborHoodField = value
                Me.RaisePropertyChanged("AddNeighborHood")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddNumber() As String
        Get
            Return Me.AddNumberField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.AddNumberField, value) <> True) Then
                Me.AddNumberField = value
                Me.RaisePropertyChanged("AddNumber")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddPostalCode() As String
        Get
            Return Me.AddPostalCodeField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.AddPostalCodeField, value) <> True) Then
                Me.AddPostalCodeField = value
                Me.RaisePropertyChanged("AddPostalCode")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddState() As EnumTypesStates
        Get
            Return Me.AddStateField
        End Get
        Set(ByVal value As EnumTypesStates)
            ' Enum values are compared by value through Equals, so setting the same state a second
            ' time stores nothing and raises no AddState.
            If (Me.AddStateField.Equals(value) <> True) Then
                Me.AddStateField = value
                Me.RaisePropertyChanged("AddState")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddStreet() As String
        Get
            Return Me.AddStreetField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.AddStreetField, value) <> True) Then
                Me.AddStreetField = value
                Me.RaisePropertyChanged("AddStreet")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property BusinessType() As String
        Get
            Return Me.BusinessTypeField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.BusinessTypeField, value) <> True) Then
                Me.BusinessTypeField = value
                Me.RaisePropertyChanged("BusinessType")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CNPJ() As String
        Get
            Return Me.CNPJField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.CNPJField, value) <> True) Then
                Me.CNPJField = value
                Me.RaisePropertyChanged("CNPJ")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Contact() As String
        Get
            Return Me.ContactField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.ContactField, value) <> True) Then
                Me.ContactField = value
                Me.RaisePropertyChanged("Contact")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DisplayName() As String
        Get
            Return Me.DisplayNameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.DisplayNameField, value) <> True) Then
                Me.DisplayNameField = value
                Me.RaisePropertyChanged("DisplayName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return Me.EmailField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.EmailField, value) <> True) Then
                Me.EmailField = value
                Me.RaisePropertyChanged("Email")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Fax() As String
        Get
            Return Me.FaxField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.FaxField, value) <> True) Then
                Me.FaxField = value
                Me.RaisePropertyChanged("Fax")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Fone1() As String
        Get
            Return Me.Fone1Field
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.Fone1Field, value) <> True) Then
                Me.Fone1Field = value
                Me.RaisePropertyChanged("Fone1")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Fone2() As String
        Get
            Return Me.Fone2Field
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.Fone2Field, value) <> True) Then
                Me.Fone2Field = value
                Me.RaisePropertyChanged("Fone2")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FullName() As String
        Get
            Return Me.FullNameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.FullNameField, value) <> True) Then
                Me.FullNameField = value
                Me.RaisePropertyChanged("FullName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IE() As String
        Get
            Return Me.IEField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IEField, value) <> True) Then
                Me.IEField = value
                Me.RaisePropertyChanged("IE")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsCorporate uses the value-type branch of the pattern: only a real flip between True and
    ''' False is stored and announced.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IsCorporate() As Boolean
        Get
            Return Me.IsCorporateField
        End Get
        Set(ByVal value As Boolean)
            If (Me.IsCorporateField.Equals(value) <> True) Then
                Me.IsCorporateField = value
                Me.RaisePropertyChanged("IsCorporate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Site() As String
        Get
            Return Me.SiteField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.SiteField, value) <> True) Then
                Me.SiteField = value
                Me.RaisePropertyChanged("Site")
            End If
        End Set
    End Property

End Class

''' <summary>
''' Seller's CashRegister, Client, User and Warehouse members are nested contract objects rather
''' than plain UIDs, so a reply that includes them brings the related records along with the seller.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"), System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class Seller
    Inherits Entity

    ''' <summary>
    ''' CashRegister has its own Seller member, so a seller and its register can point at each
    ''' other.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CashRegisterField As CashRegister

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClientField As Client

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private DocField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private NameField As String

    ''' <summary>
    ''' Type is a value-type enum, so its setter compares with Equals instead of ReferenceEquals.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TypeField As SimpleTypesSellerType

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private UserField As User

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private WarehouseField As Warehouse

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CashRegister() As CashRegister
        Get
            Return Me.CashRegisterField
        End Get
        Set(ByVal value As CashRegister)
            ' Replacing the register with another instance raises CashRegister even when both
            ' describe the same record, because only references are compared. Editing properties
            ' of the current register raises events on that register, not on the seller.
            If (Object.ReferenceEquals(Me.CashRegisterField, value) <> True) Then
                Me.CashRegisterField = value
                Me.RaisePropertyChanged("CashRegister")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Client() As Client
        Get
            Return Me.ClientField
        End Get
        Set(ByVal value As Client)
            ' Assigning a Client here does not touch the Client of the seller's CashRegister or
            ' Warehouse; each object stores its own reference.
            If (Object.ReferenceEquals(Me.ClientField, value) <> True) Then
                Me.ClientField = value
                Me.RaisePropertyChanged("Client")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Doc() As String
        Get
            Return Me.DocField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.DocField, value) <> True) Then
                Me.DocField = value
                Me.RaisePropertyChanged("Doc")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.NameField, value) <> True) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Type() As SimpleTypesSellerType
        Get
            Return Me.TypeField
        End Get
        Set(ByVal value As SimpleTypesSellerType)
            If (Me.TypeField.Equals(value) <> True) Then
                Me.TypeField = value
                Me.RaisePropertyChanged("Type")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is accepted like any other value: clearing a set User raises User, and clearing an
    ''' already empty one raises nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property User() As User
        Get
            Return Me.UserField
        End Get
        Set(ByVal value As User)
            If (Object.ReferenceEquals(Me.UserField, value) <> True) Then
                Me.UserField = value
                Me.RaisePropertyChanged("User")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Warehouse() As Warehouse
        Get
            Return Me.WarehouseField
        End Get
        Set(ByVal value As Warehouse)
            If (Object.ReferenceEquals(Me.WarehouseField, value) <> True) Then
                Me.WarehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Status, Type and Value are value types, so after deserialization they always hold something,
''' zero when the member is absent.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"), System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Public Class CashRegister
    Inherits Entity

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClientField As Client

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private NameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private SellerField As Seller

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private StatusField As SimpleTypesCashRegisterStatus

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TypeField As SimpleTypesCashRegisterType

    ''' <summary>
    ''' Decimal keeps the amount exact in base ten; an absent Value reads as 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ValueField As Decimal

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Client() As Client
        Get
            Return Me.ClientField
        End Get
        Set(ByVal value As Client)
            If (Object.ReferenceEquals(Me.ClientField, value) <> True) Then
                Me.ClientField = value
                Me.RaisePropertyChanged("Client")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.NameField, value) <> True) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Seller() As Seller
        Get
            Return Me.SellerField
        End Get
        Set(ByVal value As Seller)
            ' Setting a register's Seller does not update that seller's CashRegister member. The
            ' two sides are stored independently and must each be assigned if both should point at
            ' each other.
            If (Object.ReferenceEquals(Me.SellerField, value) <> True) Then
                Me.SellerField = value
                Me.RaisePropertyChanged("Seller")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Status() As SimpleTypesCashRegisterStatus
        Get
            Return Me.StatusField
        End Get
        Set(ByVal value As SimpleTypesCashRegisterStatus)
            If (Me.StatusField.Equals(value) <> True) Then
                Me.StatusField = value
                Me.RaisePropertyChanged("Status")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Type() As SimpleTypesCashRegisterType
        Get
            Return Me.TypeField
        End Get
        Set(ByVal value As SimpleTypesCashRegisterType)
            If (Me.TypeField.Equals(value) <> True) Then
                Me.TypeField = value
                Me.RaisePropertyChanged("Type")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Value() As Decimal
        Get
            Return Me.ValueField
        End Get
        Set(ByVal value As Decimal)
            ' Decimal.Equals compares numeric value and ignores scale. Setting 1.00 over a stored
            ' 1.0 therefore raises no Value event, and the field keeps the old 1.0 representation.
            If (Me.ValueField.Equals(value) <> True) Then
                Me.ValueField = value
                Me.RaisePropertyChanged("Value")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Warehouse carries its Client, Name and a SimpleTypesWarehouseType, and notifies changes through
''' the inherited RaisePropertyChanged like the other contracts here.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"), System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Public Class Warehouse
    Inherits Entity

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClientField As Client

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private NameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TypeField As SimpleTypesWarehouseType

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Client() As Client
        Get
            Return Me.ClientField
        End Get
        Set(ByVal value As Client)
            If (Object.ReferenceEquals(Me.ClientField, value) <> True) Then
                Me.ClientField = value
                Me.RaisePropertyChanged("Client")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.NameField, value) <> True) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Type() As SimpleTypesWarehouseType
        Get
            Return Me.TypeField
        End Get
        Set(ByVal value As SimpleTypesWarehouseType)
            If (Me.TypeField.Equals(value) <> True) Then
                Me.TypeField = value
                Me.RaisePropertyChanged("Type")
            End If
        End Set
    End Property

End Class

''' <summary>
''' UserType lives in the Taltelor.Model.Security namespace, unlike the other contracts here, and
''' must keep exactly that namespace to be recognised.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"), System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class UserType
    Inherits Entity

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private DescriptionField As String

    ''' <summary>
    ''' When Rules is present in the message the serializer fills a list for it; when absent the
    ''' field stays Nothing, so callers must check before iterating.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private RulesField As System.Collections.Generic.List(Of EnumTypesRules)

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TypeNameField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.DescriptionField, value) <> True) Then
                Me.DescriptionField = value
                Me.RaisePropertyChanged("Description")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Rules() As System.Collections.Generic.List(Of EnumTypesRules)
        Get
            Return Me.RulesField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of EnumTypesRules))
            ' Only swapping in a different List instance raises Rules. Calling Add or Remove on
            ' the current list changes its contents with no notification, so a caller that needs
            ' bound views to refresh must assign a new list.
            If (Object.ReferenceEquals(Me.RulesField, value) <> True) Then
                Me.RulesField = value
                Me.RaisePropertyChanged("Rules")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TypeName() As String
        Get
            Return Me.TypeNameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.TypeNameField, value) <> True) Then
                Me.TypeNameField = value
                Me.RaisePropertyChanged("TypeName")
            End If
        End Set
    End Property

End Class

''' <summary>
''' AuthenticationClient derives from ClientBase, which builds and owns the channel to the service.
''' A proxy whose channel has faulted cannot be used again, so a new instance is needed after a
''' failure.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class AuthenticationClient
    Inherits Global.System.ServiceModel.ClientBase(Of Taltelor.Validate.svcAutheticationRef.IAuthentication)
    Implements Taltelor.Validate.svcAutheticationRef.IAuthentication
    
    ''' <summary>
    ''' Takes the endpoint for IAuthentication from the application configuration file.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' endpointConfigurationName must match the name of an endpoint element for this contract in
    ''' configuration.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' remoteAddress replaces the address of the configured endpoint while its binding and
    ''' behaviors still come from configuration. As a string it must parse as an absolute URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As Global.System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Builds the endpoint entirely in code from the given binding and address, so no configuration
    ''' entry is needed.
    ''' </summary>
    Public Sub New(ByVal binding As Global.System.ServiceModel.Channels.Binding, ByVal remoteAddress As Global.System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Both strings go to the service unchanged through MyBase.Channel, which opens the proxy on
    ''' first use. The User returned is whatever the reply carries. Transport errors and service
    ''' faults surface as exceptions thrown from this call.
    ''' </summary>
    Public Function Authenticate(ByVal strUserName As String, ByVal strPassword As String) As Taltelor.Validate.svcAutheticationRef.User Implements Taltelor.Validate.svcAutheticationRef.IAuthentication.Authenticate
        Return MyBase.Channel.Authenticate(strUserName, strPassword)
    End Function
End Class
End Namespace
