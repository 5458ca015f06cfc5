' Defines the data shapes exchanged with the activity service and a proxy class that calls it.
' Client, Seller, CashRegister, Warehouse, UserType and ActivityType inherit Entity and keep their
' state in private fields behind data-member properties. Each data-member setter stores the new
' value and calls RaisePropertyChanged only when it differs from the stored one: strings and
' object references are compared by identity, value types by Equals. DirActivity stands apart with
' its own change event and extension-data slot. ActivityClient hands each operation unchanged to
' the channel its base class provides, so arguments and results cross the wire through the
' serializer, which reads and writes these properties.
Option Strict On
Option Explicit On


Imports System.Runtime.Serialization

Namespace svcActivityRef
    
    '''<summary>
    '''Client
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Client
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' Starts as Nothing. OptionalField lets the binary-formatter path read a stream that lacks
        ''' this field, leaving it Nothing; the DataContract serializer relies on the property's
        ''' DataMember instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddComplementField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNeighborHoodField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddPostalCodeField As String
        
        ''' <summary>
        ''' An enum field starts at the member whose underlying value is 0, so a new Client reports
        ''' that state rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As Taltelor.Validate.svcActivityRef.EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BusinessTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CNPJField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContactField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaxField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FullNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IEField As String
        
        ''' <summary>
        ''' Starts False. The serializer cannot tell an omitted value from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsCorporateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SiteField As String
        
        ''' <summary>
        ''' With no Name or Order given, the element is called "AddCity" and members are written
        ''' alphabetically after the base members. Renaming the property changes the wire name, and
        ''' the service would no longer fill it. IsRequired defaults to False, so a reply without
        ''' this element leaves AddCity Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                ' Returns the stored reference as is. Callers get the same string instance that
                ' was assigned or deserialized.
                Return Me.AddCityField
            End Get
            Set
                ' The test is reference identity, not text equality. Example: if the stored
                ' "Centro" came from deserialization and a freshly built "Centro" is assigned, the
                ' two are different instances, so the field is replaced and the event fires.
                ' Assigning the same instance, or Nothing over Nothing, changes nothing.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    Me.AddCityField = value
                    ' Runs after the field is updated, so a handler that reads AddCity sees the
                    ' new value. The literal must match the property name exactly, or bound
                    ' listeners will not refresh.
                    Me.RaisePropertyChanged("AddCity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddComplement() As String
            Get
                Return Me.AddComplementField
            End Get
            Set
                ' Same identity rule as AddCity. An empty string over Nothing counts as a change
                ' and fires the event.
                If (Object.ReferenceEquals(Me.AddComplementField, value) <> true) Then
                    Me.AddComplementField = value
                    Me.RaisePropertyChanged("AddComplement")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddNeighborHood() As String
            Get
                Return Me.AddNeighborHoodField
            End Get
            Set
                ' The text is stored verbatim. No trimming or validation happens here, so whatever
                ' the caller or the service supplies is kept.
                If (Object.ReferenceEquals(Me.AddNeighborHoodField, value) <> true) Then
                    Me.AddNeighborHoodField = value
                    Me.RaisePropertyChanged("AddNeighborHood")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddNumber() As String
            Get
                Return Me.AddNumberField
            End Get
            Set
                ' AddNumber is text, not a number. "12A" and "0012" are kept exactly as given and
                ' never parsed.
                If (Object.ReferenceEquals(Me.AddNumberField, value) <> true) Then
                    Me.AddNumberField = value
                    Me.RaisePropertyChanged("AddNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddPostalCode() As String
            Get
                Return Me.AddPostalCodeField
            End Get
            Set
                ' Reference comparison again. Reformatting the same postal code into a new string
                ' fires the event even if the characters match.
                If (Object.ReferenceEquals(Me.AddPostalCodeField, value) <> true) Then
                    Me.AddPostalCodeField = value
                    Me.RaisePropertyChanged("AddPostalCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddState() As Taltelor.Validate.svcActivityRef.EnumTypesStates
            Get
                Return Me.AddStateField
            End Get
            Set
                ' Enums compare by value through Equals. Assigning the member already held is
                ' silent, and on a new Client assigning the member with underlying value 0 is
                ' silent too, because the field already holds it.
                If (Me.AddStateField.Equals(value) <> true) Then
                    Me.AddStateField = value
                    Me.RaisePropertyChanged("AddState")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddStreet() As String
            Get
                Return Me.AddStreetField
            End Get
            Set
                ' The identity check keeps a repeated assignment of the same street instance from
                ' raising a second notification.
                If (Object.ReferenceEquals(Me.AddStreetField, value) <> true) Then
                    Me.AddStreetField = value
                    Me.RaisePropertyChanged("AddStreet")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BusinessType() As String
            Get
                Return Me.BusinessTypeField
            End Get
            Set
                ' Free text. Nothing here restricts it to a fixed set of values.
                If (Object.ReferenceEquals(Me.BusinessTypeField, value) <> true) Then
                    Me.BusinessTypeField = value
                    Me.RaisePropertyChanged("BusinessType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CNPJ() As String
            Get
                Return Me.CNPJField
            End Get
            Set
                ' Stored exactly as supplied; no formatting or check-digit logic runs in this
                ' setter.
                If (Object.ReferenceEquals(Me.CNPJField, value) <> true) Then
                    Me.CNPJField = value
                    Me.RaisePropertyChanged("CNPJ")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Contact() As String
            Get
                Return Me.ContactField
            End Get
            Set
                ' Follows the same identity-based change test as the other string members.
                If (Object.ReferenceEquals(Me.ContactField, value) <> true) Then
                    Me.ContactField = value
                    Me.RaisePropertyChanged("Contact")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DisplayName() As String
            Get
                Return Me.DisplayNameField
            End Get
            Set
                ' Kept separately from FullName; setting one never updates the other.
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> true) Then
                    Me.DisplayNameField = value
                    Me.RaisePropertyChanged("DisplayName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Email() As String
            Get
                Return Me.EmailField
            End Get
            Set
                ' No address validation happens on assignment. Only the identity test decides
                ' whether listeners hear of the change.
                If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
                    Me.EmailField = value
                    Me.RaisePropertyChanged("Email")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fax() As String
            Get
                Return Me.FaxField
            End Get
            Set
                ' Same rule: a new instance with equal text still counts as a change.
                If (Object.ReferenceEquals(Me.FaxField, value) <> true) Then
                    Me.FaxField = value
                    Me.RaisePropertyChanged("Fax")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fone1() As String
            Get
                Return Me.Fone1Field
            End Get
            Set
                ' Fone1 and Fone2 are independent slots. Nothing moves a number from one slot to
                ' the other.
                If (Object.ReferenceEquals(Me.Fone1Field, value) <> true) Then
                    Me.Fone1Field = value
                    Me.RaisePropertyChanged("Fone1")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike most attributes in this file, this one ends without a line-continuation marker.
        ''' The attribute still applies to the next declaration.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Fone2() As String
            Get
                Return Me.Fone2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.Fone2Field, value) <> true) Then
                    Me.Fone2Field = value
                    Me.RaisePropertyChanged("Fone2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FullName() As String
            Get
                Return Me.FullNameField
            End Get
            Set
                ' Same identity rule. Clearing the name to Nothing fires the event once, and a
                ' second clear is silent.
                If (Object.ReferenceEquals(Me.FullNameField, value) <> true) Then
                    Me.FullNameField = value
                    Me.RaisePropertyChanged("FullName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IE() As String
            Get
                Return Me.IEField
            End Get
            Set
                ' Stored verbatim, like CNPJ. No pairing rule between the two is enforced in this
                ' class.
                If (Object.ReferenceEquals(Me.IEField, value) <> true) Then
                    Me.IEField = value
                    Me.RaisePropertyChanged("IE")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsCorporate() As Boolean
            Get
                Return Me.IsCorporateField
            End Get
            Set
                ' Boolean.Equals compares values. Setting True over True does nothing, and only a
                ' flip raises "IsCorporate".
                If (Me.IsCorporateField.Equals(value) <> true) Then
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
            Set
                ' The identity test means rebuilding the same site text raises the event again.
                If (Object.ReferenceEquals(Me.SiteField, value) <> true) Then
                    Me.SiteField = value
                    Me.RaisePropertyChanged("Site")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Seller
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Seller
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' Holds a reference, not a copy. CashRegister also has a Seller member, so two objects can
        ''' point at each other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As Taltelor.Validate.svcActivityRef.CashRegister
        
        ''' <summary>
        ''' Starts as Nothing. A Seller deserialized without a Client element keeps it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcActivityRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Starts at the enum member whose underlying value is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Taltelor.Validate.svcActivityRef.SimpleTypesSellerType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As Taltelor.Validate.svcActivityRef.User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Taltelor.Validate.svcActivityRef.Warehouse
        
        ''' <summary>
        ''' If this CashRegister's Seller points back to this Seller, the graph has a cycle. The
        ''' DataContract serializer rejects such a graph unless reference tracking is turned on,
        ''' because these contracts do not set IsReference.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As Taltelor.Validate.svcActivityRef.CashRegister
            Get
                Return Me.CashRegisterField
            End Get
            Set
                ' Compares object identity only. A different CashRegister instance with identical
                ' contents still replaces the field and fires the event.
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    Me.CashRegisterField = value
                    Me.RaisePropertyChanged("CashRegister")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcActivityRef.Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Only replacing the reference raises "Client" here. Changing a property on the
                ' Client already held raises that Client's own event, not Seller's.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Doc() As String
            Get
                Return Me.DocField
            End Get
            Set
                ' String identity test, as in Client.
                If (Object.ReferenceEquals(Me.DocField, value) <> true) Then
                    Me.DocField = value
                    Me.RaisePropertyChanged("Doc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Same rule. Name here is unrelated to Client.FullName or DisplayName.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Taltelor.Validate.svcActivityRef.SimpleTypesSellerType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Enum value comparison. Re-assigning the current seller type is silent.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User() As Taltelor.Validate.svcActivityRef.User
            Get
                Return Me.UserField
            End Get
            Set
                ' Reference identity. Swapping in a reloaded User object with the same UID still
                ' counts as a change.
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                    Me.UserField = value
                    Me.RaisePropertyChanged("User")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warehouse() As Taltelor.Validate.svcActivityRef.Warehouse
            Get
                Return Me.WarehouseField
            End Get
            Set
                ' Same identity rule as the other navigation members. Nothing is copied, so the
                ' Warehouse is shared with whoever else holds it.
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''CashRegister
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CashRegister
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' A navigation reference shared by reference with any other holder.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcActivityRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' The back-reference that can close a cycle with Seller.CashRegister. See the note on that
        ''' property before sending linked objects.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Taltelor.Validate.svcActivityRef.Seller
        
        ''' <summary>
        ''' Starts at the status whose underlying value is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As Taltelor.Validate.svcActivityRef.SimpleTypesCashRegisterStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Taltelor.Validate.svcActivityRef.SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Starts at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcActivityRef.Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity comparison. Replacing the Client with another instance fires, and
                ' editing the held Client does not.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' String identity rule, as elsewhere.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Taltelor.Validate.svcActivityRef.Seller
            Get
                Return Me.SellerField
            End Get
            Set
                ' Assigning a Seller here does not set that Seller's CashRegister. The two sides
                ' are maintained separately by callers.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As Taltelor.Validate.svcActivityRef.SimpleTypesCashRegisterStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Status and Type are separate enums, and each raises its own event name.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Taltelor.Validate.svcActivityRef.SimpleTypesCashRegisterType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Compared by enum value, so the event fires only when the register type actually
                ' changes.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal, so amounts keep exact base-ten digits, without binary rounding.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. Example: with 10.5 stored,
                ' assigning 10.50 gives Equals True, so no event fires and the field keeps 10.5
                ' with one decimal place.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Warehouse
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Warehouse
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' A reference to the owning Client, not a copy; Nothing until assigned or deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcActivityRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Taltelor.Validate.svcActivityRef.SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcActivityRef.Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test on the Client reference, as in Seller and CashRegister.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Same string identity rule.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Taltelor.Validate.svcActivityRef.SimpleTypesWarehouseType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Enum value comparison. Only a different warehouse type raises "Type".
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''UserType
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Partial Public Class UserType
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Starts as Nothing, not as an empty list. Callers must create or assign a list before
        ''' adding rules.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.EnumTypesRules)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.EnumTypesRules)
            Get
                ' Returns the live list. Adding to or removing from it changes this UserType
                ' directly.
                Return Me.RulesField
            End Get
            Set
                ' Only replacing the list fires "Rules". Calling Add or Remove on the held list
                ' raises nothing, because List(Of T) has no change notification. Assigning the
                ' same list back after editing it is also silent.
                If (Object.ReferenceEquals(Me.RulesField, value) <> true) Then
                    Me.RulesField = value
                    Me.RaisePropertyChanged("Rules")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                Return Me.TypeNameField
            End Get
            Set
                ' String identity rule. TypeName and Description are independent.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''ActivityType
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ActivityType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ActivityType
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' Starts as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Reference identity decides whether the change is announced.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                Return Me.TypeNameField
            End Get
            Set
                ' Same rule as Description.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''DirActivity
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DirActivity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Direct"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DirActivity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from the binary formatter. It only matters to the DataContract serializer,
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Starts as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Starts at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        ''' <summary>
        ''' On read, the DataContract serializer stores here any elements it does not recognise, and
        ''' on write it emits them again. Members added by the service therefore survive a round
        ''' trip through this class. Browsable False hides the property from property grids. The
        ''' setter raises no change event.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Identity test, as in the Entity-based types. DirActivity has its own
                ' RaisePropertyChanged, declared below.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' Long.Equals compares values, so assigning the current UID is silent.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' DirActivity does not inherit Entity, so it declares and owns this event itself.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on
            ' the thread that called the setter. If a handler throws, the exception leaves the
            ' setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class ActivityClient
        Inherits System.ServiceModel.ClientBase(Of Taltelor.Validate.svcActivityRef.IActivity)
        Implements Taltelor.Validate.svcActivityRef.IActivity
        
        ''' <summary>
        ''' Reads the client endpoint for IActivity from configuration. Construction fails if no
        ''' endpoint, or more than one, is configured for that contract without a name being given.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Chooses the configured endpoint by its name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and behaviours, but sends to the given address instead
        ''' of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an EndpointAddress, which can also carry identity
        ''' and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all. The caller supplies both the binding and the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Channel is created on first use, and that call opens the connection. Service faults,
        ''' timeouts and communication errors surface as exceptions from this call. After a
        ''' communication failure the client is faulted and a new ActivityClient must be created.
        ''' </summary>
        Public Function GetActivities(ByVal intClientUID As Long, ByVal intActivityStatus As Taltelor.Validate.svcActivityRef.SimpleTypesActivityStatus) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.Activity) Implements Taltelor.Validate.svcActivityRef.IActivity.GetActivities
            Return MyBase.Channel.GetActivities(intClientUID, intActivityStatus)
        End Function
        
        Public Function GetActivityByUID(ByVal intUID As Long) As Taltelor.Validate.svcActivityRef.Activity Implements Taltelor.Validate.svcActivityRef.IActivity.GetActivityByUID
            ' Forwards the UID unchanged. What the service returns for an unknown UID depends
            ' entirely on the service; nothing here checks it.
            Return MyBase.Channel.GetActivityByUID(intUID)
        End Function
        
        Public Function GetActiveByClient(ByVal intClientUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity) Implements Taltelor.Validate.svcActivityRef.IActivity.GetActiveByClient
            ' The result is a freshly deserialized list of DirActivity objects. Editing it has no
            ' effect on the service.
            Return MyBase.Channel.GetActiveByClient(intClientUID)
        End Function
        
        Public Function GetActiveSaleByClient(ByVal intClientUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity) Implements Taltelor.Validate.svcActivityRef.IActivity.GetActiveSaleByClient
            ' Same forwarding pattern as GetActiveByClient, against a different service operation.
            Return MyBase.Channel.GetActiveSaleByClient(intClientUID)
        End Function
        
        Public Function GetActiveEcommerce(ByVal intClientUID As Long, ByVal blnShowInactive As Boolean) As System.Collections.Generic.List(Of Taltelor.Validate.svcActivityRef.DirActivity) Implements Taltelor.Validate.svcActivityRef.IActivity.GetActiveEcommerce
            ' Both arguments are passed as given. The Boolean is interpreted only by the service.
            Return MyBase.Channel.GetActiveEcommerce(intClientUID, blnShowInactive)
        End Function
        
        Public Function Save(ByVal oActivity As Taltelor.Validate.svcActivityRef.Activity) As Taltelor.Validate.svcActivityRef.Activity Implements Taltelor.Validate.svcActivityRef.IActivity.Save
            ' The argument is serialized and the reply deserialized into a different object. Any
            ' values the service sets, such as a new UID, appear only on the returned Activity,
            ' not on oActivity.
            Return MyBase.Channel.Save(oActivity)
        End Function
    End Class
End Namespace
