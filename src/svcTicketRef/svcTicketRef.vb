Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Namespace svcTicketRef
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Client
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Client record exchanged with the service under the contract name and namespace above,
        ''' which must match what the service uses. Every backing field is marked optional so a
        ''' stream that lacks it still loads. A missing field keeps its default: Nothing for strings
        ''' and records, zero for numbers and enums, False for Boolean.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddCityField As String
        
        ''' <summary>
        ''' The [Serializable] formatter records each member under its backing field name, such as
        ''' AddComplementField. Renaming any of these ...Field members therefore stops older streams
        ''' from that formatter filling it, whatever the DataMember name on the property says.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddComplementField As String
        
        ''' <summary>
        ''' Like the other address parts, AddNeighborHood takes any string, including Nothing and
        ''' the empty string. The two stay distinct: an omitted element leaves Nothing, while an
        ''' empty element gives an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNeighborHoodField As String
        
        ''' <summary>
        ''' AddNumber is text, not a number, so a value such as "12A" is stored unchanged. No
        ''' arithmetic, padding or numeric ordering is applied to it anywhere in this record.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNumberField As String
        
        ''' <summary>
        ''' Because the postal code is kept as text, leading zeros and separators survive exactly as
        ''' supplied. Two records whose postal codes read the same can still hold different string
        ''' instances, which matters to the reference check in the setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddPostalCodeField As String
        
        ''' <summary>
        ''' An absent or unset state reads as the zero value of EnumTypesStates, whether or not that
        ''' value names a real state.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        ''' <summary>
        ''' AddStreet holds only the street. Number, complement, neighborhood, city, postal code and
        ''' state are separate members, and nothing here joins them into one address line or checks
        ''' that they agree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        ''' <summary>
        ''' BusinessType is free text, unlike the enum-typed Type members of Seller, CashRegister
        ''' and Warehouse. Any string is accepted, and no list of allowed values is enforced here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BusinessTypeField As String
        
        ''' <summary>
        ''' CNPJ and IE are plain strings; nothing in this record checks their format or length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CNPJField As String
        
        ''' <summary>
        ''' Contact is a single string; nothing splits it or ties it to Email, Fone1 or Fone2.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContactField As String
        
        ''' <summary>
        ''' DisplayName and FullName are independent members. Setting one never fills or clears the
        ''' other, so a record can hold a DisplayName while FullName is still Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        ''' <summary>
        ''' Email is stored as given, with no check of its form; an empty string and Nothing are
        ''' both accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmailField As String
        
        ''' <summary>
        ''' Fax, Fone1 and Fone2 are plain strings with no format rule, and each one is set on its
        ''' own.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaxField As String
        
        ''' <summary>
        ''' Fone1 need not be filled before Fone2; either may be Nothing while the other holds a
        ''' number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FullNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IEField As String
        
        ''' <summary>
        ''' Defaults to False when the stream omits it, so an omitted value looks the same as an
        ''' explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsCorporateField As Boolean
        
        ''' <summary>
        ''' Site is kept as a plain string, and nothing here checks that it forms a usable address.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SiteField As String
        
        ''' <summary>
        ''' No Name is given to DataMemberAttribute, so the property name is the element name on the
        ''' wire. Renaming the property means the service no longer fills it. No Order is given
        ''' either, so members are written alphabetically, after the members of Entity.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                ' The getter returns the field untouched, so an unset AddCity comes back as
                ' Nothing, not as an empty string. Callers that concatenate it or read its Length
                ' must handle Nothing themselves.
                Return Me.AddCityField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning an equal string
                ' held in another instance still raises AddCity, while Nothing over Nothing raises
                ' nothing. Every String, list and record property in these classes follows the
                ' same rule.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    ' The field is written before the event is raised, so a listener that reads
                    ' AddCity sees the new value.
                    Me.AddCityField = value
                    ' The literal passed here must match the property name exactly. Renaming the
                    ' property without changing this string leaves listeners keyed on "AddCity"
                    ' hearing a name that no longer exists, and bindings stop updating.
                    Me.RaisePropertyChanged("AddCity")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Because DataMember sits on the property and not on the field, the data-contract
        ''' serializer writes through this getter and reads through the setter. The reference check
        ''' and the event therefore also run while a record is being loaded.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddComplement() As String
            Get
                ' Getters only read their field and raise nothing. A PropertyChanged handler that
                ' reads other properties of the same record sees the values already stored.
                Return Me.AddComplementField
            End Get
            Set
                ' Worked case: the field is Nothing and the caller assigns "".
                ' ReferenceEquals(Nothing, "") is False, so "" is stored and AddComplement is
                ' raised. Assigning the same literal "" again is silent, because compiled string
                ' literals are interned and share one reference.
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
                ' When both the field and value are Nothing, ReferenceEquals returns True and the
                ' setter does nothing. Clearing an already clear member is therefore silent.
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
                ' Assigning Nothing over a stored number is a real change here: the field becomes
                ' Nothing and AddNumber is raised.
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
                ' A postal code built at run time, for example by concatenation, is a new
                ' instance. It raises AddPostalCode even when its text equals the stored one.
                If (Object.ReferenceEquals(Me.AddPostalCodeField, value) <> true) Then
                    Me.AddPostalCodeField = value
                    Me.RaisePropertyChanged("AddPostalCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddState() As EnumTypesStates
            Get
                Return Me.AddStateField
            End Get
            Set
                ' Value-typed members compare with Equals, so assigning the state the record
                ' already holds raises no event.
                If (Me.AddStateField.Equals(value) <> true) Then
                    ' An enum field accepts any value of its underlying type. For example,
                    ' CType(99, EnumTypesStates) is stored and raised whether or not 99 names a
                    ' defined state; nothing here calls Enum.IsDefined.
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
                If (Object.ReferenceEquals(Me.AddStreetField, value) <> true) Then
                    ' Writing the field before raising keeps the event consistent: handlers never
                    ' observe the old AddStreet after being told it changed.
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
                If (Object.ReferenceEquals(Me.BusinessTypeField, value) <> true) Then
                    ' Changing BusinessType raises only BusinessType. No other member, such as
                    ' IsCorporate, is adjusted or notified as a consequence.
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
                If (Object.ReferenceEquals(Me.CNPJField, value) <> true) Then
                    ' A formatted and an unformatted form of the same CNPJ are different strings.
                    ' Swapping one for the other stores the new text and raises CNPJ.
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
                If (Object.ReferenceEquals(Me.ContactField, value) <> true) Then
                    ' Contact raises its own name only; no combined or derived property is
                    ' notified.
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
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> true) Then
                    ' Only DisplayName is raised here. Listeners that show FullName are not told,
                    ' because the two members are not linked.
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
                If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
                    ' Email is raised on any new reference, including a change only of letter
                    ' case, since no comparison of text is made.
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
                If (Object.ReferenceEquals(Me.FaxField, value) <> true) Then
                    ' The event name "Fax" is the only link between this setter and its listeners,
                    ' so it must be kept equal to the property name.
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
                If (Object.ReferenceEquals(Me.Fone1Field, value) <> true) Then
                    ' Fone1 and Fone2 each raise their own name, so a listener that watches both
                    ' must subscribe to both names.
                    Me.Fone1Field = value
                    Me.RaisePropertyChanged("Fone1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
                If (Object.ReferenceEquals(Me.FullNameField, value) <> true) Then
                    ' FullName raises only FullName; a DisplayName derived from it by callers must
                    ' be updated by them.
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
                If (Object.ReferenceEquals(Me.IEField, value) <> true) Then
                    ' IE is stored as text and never checked against CNPJ or IsCorporate.
                    Me.IEField = value
                    Me.RaisePropertyChanged("IE")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsCorporate() As Boolean
            Get
                ' Nothing in this record ties IsCorporate to CNPJ or IE. A True flag with an empty
                ' CNPJ, or False with a CNPJ filled, is stored as given.
                Return Me.IsCorporateField
            End Get
            Set
                ' Assigning the same Boolean again raises nothing; only a real flip notifies
                ' listeners.
                If (Me.IsCorporateField.Equals(value) <> true) Then
                    ' Only a real flip reaches this line, so each IsCorporate event marks an
                    ' actual change between True and False.
                    Me.IsCorporateField = value
                    Me.RaisePropertyChanged("IsCorporate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Site() As String
            Get
                Return Me.SiteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SiteField, value) <> true) Then
                    ' Site raises on any new string instance, even with identical text.
                    Me.SiteField = value
                    Me.RaisePropertyChanged("Site")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Seller
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Seller and CashRegister each hold a reference to the other. Setting Seller.CashRegister
        ''' never sets CashRegister.Seller, so callers must keep both sides in step.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As CashRegister
        
        ''' <summary>
        ''' Seller.Client is its own reference. Seller.Client, Seller.Warehouse.Client and
        ''' Seller.CashRegister.Client can each point at a different Client object, and nothing here
        ''' makes them agree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' Doc is a plain string with no format check, and it is not compared with Client.CNPJ or
        ''' any other document member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocField As String
        
        ''' <summary>
        ''' Name belongs to the seller record alone. It is not copied from or to User, Client or
        ''' CashRegister names.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' An absent or unset id reads as 0, which cannot be told apart from a real id of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SWSalesChannelIdField As Integer
        
        ''' <summary>
        ''' When absent, the seller type reads as the zero value of SimpleTypesSellerType, whether
        ''' or not that value is a defined member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesSellerType
        
        ''' <summary>
        ''' The User reference is stored as given, and a Seller may hold Nothing here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As User
        
        ''' <summary>
        ''' Warehouse is a shared reference: two Sellers may hold the same Warehouse instance, and
        ''' edits made through one are seen by both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Warehouse
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As CashRegister
            Get
                ' The getter hands out the live CashRegister instance. Editing its Name through
                ' this reference raises Name on the register, not CashRegister on the Seller.
                Return Me.CashRegisterField
            End Get
            Set
                ' Records are compared by reference, so a different CashRegister with identical
                ' contents still counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    ' Replacing the register tells neither register anything. The old one keeps
                    ' its Seller pointing here, and the new one's Seller is left as it was.
                    Me.CashRegisterField = value
                    Me.RaisePropertyChanged("CashRegister")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    ' Assigning Nothing over a stored Client clears the link and raises Client;
                    ' the Client record itself is untouched.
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
                If (Object.ReferenceEquals(Me.DocField, value) <> true) Then
                    ' Doc follows the same rule as other strings: new instance, new event; same
                    ' instance or Nothing over Nothing, no event.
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
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    ' Listeners must filter by sender as well as by name, because CashRegister,
                    ' Warehouse, Attraction, AttractionGenre and Hall also raise "Name".
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SWSalesChannelId() As Integer
            Get
                Return Me.SWSalesChannelIdField
            End Get
            Set
                ' Equal integers raise nothing, so setting 5 over 5 is silent.
                If (Me.SWSalesChannelIdField.Equals(value) <> true) Then
                    ' No range check applies, so negative values are stored and raised like any
                    ' other.
                    Me.SWSalesChannelIdField = value
                    Me.RaisePropertyChanged("SWSalesChannelId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesSellerType
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    ' Worked case: Type holds the zero value and zero is assigned again. Equals
                    ' returns True, so nothing is stored or raised; only a different enum value
                    ' reaches this line.
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User() As User
            Get
                Return Me.UserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                    ' Switching to a different User instance raises User even if both describe the
                    ' same person, because the test is by reference.
                    Me.UserField = value
                    Me.RaisePropertyChanged("User")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warehouse() As Warehouse
            Get
                Return Me.WarehouseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    ' The previous Warehouse is simply dropped from this Seller; it is not told
                    ' and may still be held elsewhere.
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class CashRegister
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' CashRegister record. Client, Seller and Status are independent references and values;
        ''' nothing here ties Seller.Client to Client.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' A register Name is independent of the Seller and Client names and is not checked for
        ''' uniqueness here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' SellerField is stored without checking that the Seller's CashRegister points back to
        ''' this register.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        ''' <summary>
        ''' The status reads as the zero value of SimpleTypesCashRegisterStatus when absent, and no
        ''' transition between statuses is enforced.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesCashRegisterStatus
        
        ''' <summary>
        ''' The register type defaults to the zero value of SimpleTypesCashRegisterType, like the
        ''' other enum members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Defaults to 0 when absent, the same as a register whose value really is zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    ' CashRegister.Client may differ from Seller.Client on the linked Seller; this
                    ' setter sets only its own field.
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
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    ' Name raises on any new string instance, so a Name rebuilt at run time
                    ' notifies listeners even with the same text.
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    ' Pointing the register at another Seller leaves the old Seller's CashRegister
                    ' still referring to this register until a caller changes it.
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesCashRegisterStatus
            Get
                Return Me.StatusField
            End Get
            Set
                If (Me.StatusField.Equals(value) <> true) Then
                    ' Any status may follow any other. For example, assigning the zero value over
                    ' a non-zero status stores it and raises Status with no check.
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesCashRegisterType
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    ' Type and Status are raised separately, so changing both needs two
                    ' assignments and gives two events, in the order the caller makes them.
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' The getter returns the decimal with whatever scale was last stored, which the
                ' Equals test in the setter may have preserved.
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals ignores scale, so setting 1.00 over 1.0 raises no event and keeps
                ' the old scale. A later serialization then writes 1.0.
                If (Me.ValueField.Equals(value) <> true) Then
                    ' No range check applies: zero and negative amounts are stored and raised
                    ' exactly as given.
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Warehouse
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Warehouse record; its Client reference is separate from any Seller or CashRegister
        ''' Client and is not kept in step with them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' A Warehouse Name is stored as given, and nothing here checks it for uniqueness.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' The warehouse type reads as the zero value of SimpleTypesWarehouseType when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    ' Changing Warehouse.Client does not touch any Seller that holds this
                    ' Warehouse.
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
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    ' A Name change raises "Name" from this Warehouse only; no Seller holding it
                    ' raises anything.
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesWarehouseType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Equal enum values raise nothing, so reassigning the current Type is silent.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security")>  _
    Partial Public Class UserType
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' UserType is the only record here whose contract namespace ends in Security. Moving it to
        ''' the common namespace would break matching with the service.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Defaults to Nothing, not an empty list, when the stream omits Rules. Callers must test
        ''' for Nothing before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As System.Collections.Generic.List(Of EnumTypesRules)
        
        ''' <summary>
        ''' TypeName is free text and is not tied to the contents of Rules.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    ' Description raises on any new string instance.
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As System.Collections.Generic.List(Of EnumTypesRules)
            Get
                ' The getter returns the live list, so a caller who adds to it changes this record
                ' directly, and the change is also what the serializer writes.
                Return Me.RulesField
            End Get
            Set
                ' Only replacing the whole list raises Rules. Add, Remove or Clear on the current
                ' list keep the same reference and notify no one.
                If (Object.ReferenceEquals(Me.RulesField, value) <> true) Then
                    ' Assigning Nothing drops the list and raises Rules. Afterwards the getter
                    ' returns Nothing until a new list is assigned.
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
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    ' TypeName is compared by reference like the other strings, so equal text from
                    ' a new instance still raises.
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ActivityType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class ActivityType
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' ActivityType record with only a name and a description.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' ActivityType keeps TypeName and Description as separate, unchecked strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    ' Each string member raises only its own name; nothing derived is notified.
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
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    ' Nothing over Nothing is silent here, while Nothing over a value clears it
                    ' and raises TypeName.
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Calendar", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Calendar
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Calendar record linking an activity, attraction, hall and seating map to a time span.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' Calendar.Attraction and Calendar.Activity are separate references. A calendar may point
        ''' at an Attraction whose own Activity is a different object.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttractionField As Attraction
        
        ''' <summary>
        ''' Nothing here checks that EndDate falls on or after StartDate; an end earlier than the
        ''' start is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EndDateField As Date
        
        ''' <summary>
        ''' Hall is a shared reference: many Calendars may hold the same Hall, and edits to its
        ''' address are seen by all of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallField As Hall
        
        ''' <summary>
        ''' An absent or unset id reads as 0, indistinguishable from a real 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SWPerformanceIdField As Integer
        
        ''' <summary>
        ''' SeatingMap is stored as given; nothing checks that it belongs to the chosen Hall.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeatingMapField As SeatingMap
        
        ''' <summary>
        ''' An absent date reads as Date.MinValue, not Nothing, because Date is a value type.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    ' Assigning a new Activity raises Activity only; Attraction on this Calendar
                    ' is left unchanged.
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attraction() As Attraction
            Get
                Return Me.AttractionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AttractionField, value) <> true) Then
                    ' Replacing the Attraction does not change Activity, even when the new
                    ' Attraction carries a different Activity.
                    Me.AttractionField = value
                    Me.RaisePropertyChanged("Attraction")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EndDate() As Date
            Get
                Return Me.EndDateField
            End Get
            Set
                ' DateTime.Equals compares ticks only. A value with the same ticks but a different
                ' Kind, such as Utc over Local, raises nothing and the old Kind is kept.
                If (Me.EndDateField.Equals(value) <> true) Then
                    ' Worked case: StartDate is 10:00 and EndDate is set to 09:00 on the same day.
                    ' The value is stored and raised, and EndDate minus StartDate then gives a
                    ' negative one-hour TimeSpan.
                    Me.EndDateField = value
                    Me.RaisePropertyChanged("EndDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hall() As Hall
            Get
                Return Me.HallField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HallField, value) <> true) Then
                    ' Changing Hall raises Hall only; SeatingMap keeps its old reference and may
                    ' no longer match.
                    Me.HallField = value
                    Me.RaisePropertyChanged("Hall")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SWPerformanceId() As Integer
            Get
                Return Me.SWPerformanceIdField
            End Get
            Set
                If (Me.SWPerformanceIdField.Equals(value) <> true) Then
                    ' A change from 0 to a real id raises once; the id is not checked against
                    ' Activity or Attraction.
                    Me.SWPerformanceIdField = value
                    Me.RaisePropertyChanged("SWPerformanceId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SeatingMap() As SeatingMap
            Get
                Return Me.SeatingMapField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SeatingMapField, value) <> true) Then
                    ' SeatingMap follows the reference rule, so an equal map in a new instance
                    ' still raises.
                    Me.SeatingMapField = value
                    Me.RaisePropertyChanged("SeatingMap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartDate() As Date
            Get
                Return Me.StartDateField
            End Get
            Set
                ' The Kind rule for EndDate applies here too; only a change in ticks notifies
                ' listeners.
                If (Me.StartDateField.Equals(value) <> true) Then
                    ' StartDate may be set before or after EndDate; the two setters never check
                    ' each other, so a temporary reversed span is allowed.
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Attraction", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Attraction
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Attraction record. Its Activity reference is independent of the one on any Calendar that
        ''' points at this attraction; setting one never updates the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' Description is stored as plain text with no length limit here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Featured, Rating and Release are kept as strings with no parsing or checking in this
        ''' record.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FeaturedField As String
        
        ''' <summary>
        ''' MasterGenre is a single reference. Several attractions can share one AttractionGenre
        ''' instance, and a change made through one is seen by all of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MasterGenreField As AttractionGenre
        
        ''' <summary>
        ''' Name and Title are separate members; setting one leaves the other as it was.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Rating is text, so a value such as "PG" and a numeric string are both accepted and never
        ''' compared.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        ''' <summary>
        ''' Release is kept as a string, not a Date, so it is never parsed and any text is accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        ''' <summary>
        ''' The status reads as the zero value of SimpleTypesAttractionStatus when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesAttractionStatus
        
        ''' <summary>
        ''' Title is stored as given and raises only Title when it changes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TitleField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    ' Setting this Activity never updates a Calendar that points at this
                    ' Attraction.
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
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
        Public Property Featured() As String
            Get
                Return Me.FeaturedField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FeaturedField, value) <> true) Then
                    ' Featured is stored as text; a string like "true" is not turned into a
                    ' Boolean here.
                    Me.FeaturedField = value
                    Me.RaisePropertyChanged("Featured")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MasterGenre() As AttractionGenre
            Get
                Return Me.MasterGenreField
            End Get
            Set
                ' A different AttractionGenre with the same Name still counts as a change, because
                ' the comparison is by reference.
                If (Object.ReferenceEquals(Me.MasterGenreField, value) <> true) Then
                    ' The previous genre is simply released; other Attractions still holding it
                    ' keep it.
                    Me.MasterGenreField = value
                    Me.RaisePropertyChanged("MasterGenre")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    ' Name raises only from this Attraction; a Calendar holding it raises nothing.
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rating() As String
            Get
                Return Me.RatingField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
                    ' Rating raises on any new string instance, even with the same text.
                    Me.RatingField = value
                    Me.RaisePropertyChanged("Rating")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Release() As String
            Get
                Return Me.ReleaseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
                    ' Release changes are never checked against Calendar dates.
                    Me.ReleaseField = value
                    Me.RaisePropertyChanged("Release")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesAttractionStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Equal status values raise nothing, so reassigning the current status is silent.
                If (Me.StatusField.Equals(value) <> true) Then
                    ' Status changes raise only Status; Featured and other members stay as they
                    ' were.
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Title() As String
            Get
                Return Me.TitleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TitleField, value) <> true) Then
                    ' Title follows the reference rule: Nothing over Nothing is silent, and new
                    ' text raises Title.
                    Me.TitleField = value
                    Me.RaisePropertyChanged("Title")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AttractionGenre", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class AttractionGenre
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' AttractionGenre record with only a name and a description.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Genre Name is stored as given; nothing here makes it unique among genres.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    ' Because genres are shared, this event reaches listeners of this genre only,
                    ' not of each Attraction that holds it.
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Renaming a shared genre changes what every Attraction holding it shows, yet only
                ' this genre raises Name.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Hall", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")>  _
    Partial Public Class Hall
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Hall holds its own copy of the address fields that Client also has. The two are not
        ''' linked, and a change to one never reaches the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddCityField As String
        
        ''' <summary>
        ''' The Hall address members mirror Client's but are stored separately, each accepting any
        ''' string, including Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddComplementField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNeighborHoodField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNumberField As String
        
        ''' <summary>
        ''' The postal code is text, so its leading zeros stay as supplied.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddPostalCodeField As String
        
        ''' <summary>
        ''' An absent or unset state reads as the zero value of EnumTypesStates, as in Client.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        ''' <summary>
        ''' Description is plain text with no limit applied here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' MapLink and WebSite are plain strings; nothing here checks their form.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapLinkField As String
        
        ''' <summary>
        ''' Hall Name is stored as given and not checked for uniqueness.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As HallType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WebSiteField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                Return Me.AddCityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    ' AddCity on a Hall raises only from this Hall, never from a Client with the
                    ' same city.
                    Me.AddCityField = value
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
                If (Object.ReferenceEquals(Me.AddComplementField, value) <> true) Then
                    ' Like the other string members, this raises on any new instance and stays
                    ' silent on the same reference.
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
                If (Object.ReferenceEquals(Me.AddNumberField, value) <> true) Then
                    ' AddNumber is text here too, so values with letters are stored unchanged.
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
                If (Object.ReferenceEquals(Me.AddPostalCodeField, value) <> true) Then
                    ' A rebuilt postal code string raises even with equal text.
                    Me.AddPostalCodeField = value
                    Me.RaisePropertyChanged("AddPostalCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddState() As EnumTypesStates
            Get
                Return Me.AddStateField
            End Get
            Set
                If (Me.AddStateField.Equals(value) <> true) Then
                    ' The same rule holds as for Client.AddState: any value of the underlying type
                    ' is stored, whether or not it names a defined state.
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
                If (Object.ReferenceEquals(Me.AddStreetField, value) <> true) Then
                    ' Changing AddStreet leaves the other address parts untouched; callers must
                    ' update them together.
                    Me.AddStreetField = value
                    Me.RaisePropertyChanged("AddStreet")
                End If
            End Set
        End Property
        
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
        Public Property MapLink() As String
            Get
                Return Me.MapLinkField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MapLinkField, value) <> true) Then
                    ' MapLink raises whenever a new instance is assigned; its text is never
                    ' parsed.
                    Me.MapLinkField = value
                    Me.RaisePropertyChanged("MapLink")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    ' "Name" is raised from a Hall as well, so listeners must check the sender.
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As HallType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Type is compared with ReferenceEquals here, unlike the Type members of Seller,
                ' CashRegister and Warehouse, which use Equals. Any different instance raises Type
                ' even when its contents match.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    ' Assigning Nothing over a set Type clears it and raises Type.
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WebSite() As String
            Get
                Return Me.WebSiteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.WebSiteField, value) <> true) Then
                    ' WebSite follows the same rule as MapLink: stored as given, raised on any new
                    ' reference.
                    Me.WebSiteField = value
                    Me.RaisePropertyChanged("WebSite")
                End If
            End Set
        End Property
    End Class
    
End Namespace
